using System;
using System.Configuration;
using System.Data;
using System.Data.SqlClient;
using System.IO;
using System.Linq;
using System.Security.Cryptography;
using System.Xml.Linq;
using ICSharpCode.SharpZipLib.Zip;

namespace Classes
{
    /// <summary>
    /// Builds the files of the menu update package (zips listed with their hash in Versao.xml, in
    /// the CaminhoZip folder), backs up the store database and reads the licence record.
    /// </summary>
    public class ExportCore : IExportContract
    {
        public delegate void OnBackupCompleted(EventsArgsBackup e);
        public event OnBackupCompleted OnBackupCompletedEvent;

        // The three downloads run on their own threads and each writes its hash into Versao.xml.
        private static readonly object _versao = new object();

        #region Backup

        public bool EfetuaBackupBanco(string bancoDados, string caminhoBackup)
        {
            try
            {
                SqlCommand comando = Conexao.OpenConnectionBackup().CreateCommand();
                comando.CommandText = "BACKUP DATABASE [" + bancoDados.Replace("]", "]]") + "] TO DISK = @caminho WITH INIT";
                comando.Parameters.AddWithValue("@caminho", caminhoBackup);
                comando.CommandTimeout = 0;
                comando.ExecuteNonQuery();
                if (OnBackupCompletedEvent != null)
                    OnBackupCompletedEvent(new EventsArgsBackup() { fileSize = File.Exists(caminhoBackup) ? new FileInfo(caminhoBackup).Length : 0 });
                return true;
            }
            catch (Exception ex)
            {
                Funcoes.AddLogError(ex);
                return false;
            }
        }

        public void EfetuaDownloadAtualizacao()
        {
            AtualizaCardapio.Server.AtualizacaoServer.RetornaAtualizacao();
        }

        /// <summary>
        /// Keeps only the newest of the updater's backups (AC_*.BAK) in the folder.
        /// </summary>
        public void LimpaBackupAntigo(string caminhoBackup)
        {
            foreach (FileInfo antigo in new DirectoryInfo(caminhoBackup).GetFiles("AC_*.BAK").OrderByDescending(f => f.LastWriteTime).Skip(1))
                antigo.Delete();
        }

        #endregion

        #region Licença

        /// <summary>
        /// The store's licence record (Licenca.seg, deciphered).
        /// </summary>
        public string ObtemArquivoLicenca()
        {
            return new ClassesMisterChefNet.ClasseSegurancaInterna().VerificaSeguranca();
        }

        /// <summary>
        /// Reads the fixed-width licence record; a missing, unreadable or expired licence is refused.
        /// </summary>
        public LicencaMisterChef ValidaLicenca(string licenca)
        {
            if (string.IsNullOrEmpty(licenca) || licenca.StartsWith("Erro"))
                throw new Exception("Licença não encontrada ou inválida.");
            if (DateTime.Today > DateTime.Parse(Campo(licenca, 1331, 10), new System.Globalization.CultureInfo("pt-BR")))
                throw new Exception("Data de execução expirada!");

            return new LicencaMisterChef()
            {
                licenca = Campo(licenca, 1, 10),
                configLicenca = Campo(licenca, 1, 10),
                configTerminal = (Convert.ToDouble("0" + Campo(licenca, 11, 2)) + 31).ToString(),
                razaoSocial = Campo(licenca, 31, 100),
                nomeFantasia = Campo(licenca, 131, 100),
                endereco = Campo(licenca, 231, 100),
                numero = Campo(licenca, 331, 100),
                complemento = Campo(licenca, 431, 100),
                cidade = Campo(licenca, 531, 100),
                estado = Campo(licenca, 631, 100),
                cep = Campo(licenca, 731, 100),
                telefone = Campo(licenca, 831, 100),
                fax = Campo(licenca, 931, 100),
                cnpj = Campo(licenca, 1031, 50),
                ie = Campo(licenca, 1081, 50),
                licenca_Multilojas_Lojas = Campo(licenca, 1651, 10) == "" ? "1" : Campo(licenca, 1651, 10)
            };
        }

        private static string Campo(string registro, int inicio, int tamanho)
        {
            return inicio > registro.Length ? "" : registro.Substring(inicio - 1, Math.Min(tamanho, registro.Length - inicio + 1)).Trim();
        }

        /// <summary>
        /// Puts in store 1 under the licence's trade name when the store database has no store.
        /// </summary>
        public void InsereLojaPadrao(LicencaMisterChef licenca)
        {
            SqlCommand comando = Conexao.OpenConnection().CreateCommand();
            comando.CommandText = "INSERT INTO [Lojas] ([Código Loja], [NOME LOJA], [CNPJ]) VALUES (1, @nome, @cnpj)";
            comando.Parameters.AddWithValue("@nome", licenca.nomeFantasia ?? "");
            comando.Parameters.AddWithValue("@cnpj", licenca.cnpj ?? "");
            comando.ExecuteNonQuery();
        }

        #endregion

        #region Pacote

        /// <summary>
        /// Writes the stream as entry nomeArquivo of a new zip and records the zip's MD5 under
        /// secao in Versao.xml.
        /// </summary>
        public void GeraZip(MemoryStream ms, string caminhoZip, string nomeArquivo, string secao)
        {
            using (ZipOutputStream zip = new ZipOutputStream(File.Create(caminhoZip)))
            {
                zip.PutNextEntry(new ZipEntry(nomeArquivo) { DateTime = DateTime.Now });
                ms.WriteTo(zip);
                zip.CloseEntry();
            }

            string hash;
            using (MD5 md5 = MD5.Create())
            using (FileStream arquivo = File.OpenRead(caminhoZip))
                hash = BitConverter.ToString(md5.ComputeHash(arquivo)).Replace("-", "");

            string caminhoVersao = ConfigurationManager.AppSettings["CaminhoZip"] + "Versao.xml";
            lock (_versao)
            {
                if (!File.Exists(caminhoVersao)) return;
                XDocument doc = XDocument.Load(caminhoVersao);
                doc.Root.Element(secao).Element("Hash").Value = hash;
                doc.Save(caminhoVersao);
            }
        }

        /// <summary>
        /// The central store's group and subgroup order, as OrdenaCardapio.zip.
        /// </summary>
        public void DownloadOrdenaCardapio()
        {
            DataSet ds = DataBaseManager.RetornaDataSetMaster("SELECT [Código], [Grupo], [Descrição], [Ordem] FROM [Grupo Subgrupo] WHERE [Loja] = 1", true, "Grupo Subgrupo");
            GeraZip(Xml(ds), ConfigurationManager.AppSettings["CaminhoZip"] + "OrdenaCardapio.zip", "OrdenaCardapio.xml", "OrdenaCardapio");
        }

        /// <summary>
        /// The pictures of the photos database, as Imagens.zip.
        /// </summary>
        public void DownloadImagens()
        {
            DataSet ds = new DataSet();
            using (SqlDataAdapter adapter = new SqlDataAdapter("SELECT [Código Cliente], [Foto], [Loja] FROM [Fotos]", new ConfiguracoesIniciaisINI().strConexaoDadosFotosRemoto))
                adapter.Fill(ds);
            GeraZip(Xml(ds), ConfigurationManager.AppSettings["CaminhoZip"] + "Imagens.zip", "Imagens.xml", "Imagens");
        }

        private static MemoryStream Xml(DataSet ds)
        {
            MemoryStream ms = new MemoryStream();
            ds.WriteXml(ms, XmlWriteMode.WriteSchema);
            return ms;
        }

        #endregion
    }
}
