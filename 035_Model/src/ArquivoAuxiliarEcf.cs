/*
 * Keeps the ECF serial number, grand total and MD5 value that are stored in the file at
 * Config.arqECFseg as three segments joined by "||". Decriptografar reads and splits the file,
 * then fills each plain property by passing its segment to
 * ClasseSegurancaInterna.CriptografaMisterChef with false. Criptografar does the reverse: it
 * passes each plain property to the same routine with true. Both methods rebuild
 * TextoCriptografado, which is what ToString returns and GravarArquivoAuxiliarEcf writes, so one
 * of them must run before a write. RecomporArquivoAuxiliar runs Criptografar and then writes. Both
 * methods throw FileNotFoundException when the file is missing.
 */
using System;
using ClassesMisterChefNet;
using ClassesMisterChefNet.Configuracoes;
using System.Text.RegularExpressions;


using System.IO;

using UteisExtensions;
namespace Model
{
    /// <summary>
    /// Classe usada para o controle do arquivo auxiliar do ECF
    /// </summary>
    [Serializable]
    public class ArquivoAuxiliarEcf
    {
        /// <summary>
        /// Serial Do ECF
        /// </summary>
        public string NumSerie { get; set; }
        public string GrandeTotal { get; set; }
        /// <summary>
        /// Valor MD5 ( protocolo gerado no arquivo de controle )
        /// </summary>
        public string MD5 { get; set; }
        public string NumSerieCriptografado { get; set; }

        public string GrandeTotalCriptografado { get; set; }

        public string MD5Criptografado { get; set; }
        public string TextoCriptografado { get; set; }

        /// <summary>
        /// Returns null until Decriptografar or Criptografar has built the text.
        /// </summary>
        public override string ToString()
        {
            return TextoCriptografado;
        }

        public ArquivoAuxiliarEcf Decriptografar()
        {
            // When Config.arqECFseg does not exist, this throws FileNotFoundException before
            // anything is read.
            VerificarExisteArquivoAuxiliarEcf();

            ClasseSegurancaInterna funcoesSeguranca = new ClasseSegurancaInterna();
            string texto = LerArquivoAuxiliarEcf();
            // Splits on the literal two-character separator ||. For example, "A||B||C" followed by
            // a newline gives A, B, and C plus the newline, and that newline is stripped below.
            // The file needs at least one separator, otherwise index 1 throws
            // IndexOutOfRangeException.
            string[] conteudoArquivo = Regex.Split(texto, @"\|\|");
            NumSerieCriptografado = conteudoArquivo[0];
            GrandeTotalCriptografado = conteudoArquivo[1];
            // When the file has only two segments, MD5Criptografado keeps its previous value,
            // which is null on a new object, and that value is what gets passed to the routine
            // below.
            if (conteudoArquivo.Length > 2)
            {
                MD5Criptografado = conteudoArquivo[2].Replace(Environment.NewLine, "");
            }

            NumSerie = funcoesSeguranca.CriptografaMisterChef(NumSerieCriptografado, false);
            GrandeTotal = funcoesSeguranca.CriptografaMisterChef(GrandeTotalCriptografado, false);
            MD5 = funcoesSeguranca.CriptografaMisterChef(MD5Criptografado, false);

            // Rebuilt from the parsed segments, so the trailing newline and any segments after the
            // third are dropped.
            TextoCriptografado = string.Format("{0}||{1}||{2}", NumSerieCriptografado, GrandeTotalCriptografado, MD5Criptografado);

            return this;
        }

        public ArquivoAuxiliarEcf Criptografar()
        {
            VerificarExisteArquivoAuxiliarEcf();
            ClasseSegurancaInterna funcoesSeguranca = new ClasseSegurancaInterna();

            NumSerieCriptografado = funcoesSeguranca.CriptografaMisterChef(NumSerie, true);
            GrandeTotalCriptografado = funcoesSeguranca.CriptografaMisterChef(GrandeTotal, true);
            MD5Criptografado = funcoesSeguranca.CriptografaMisterChef(MD5, true);
            // From here on the plain properties hold the encoded values as well, so a second call
            // to Criptografar encodes them again.
            NumSerie = NumSerieCriptografado;
            GrandeTotal = GrandeTotalCriptografado;
            MD5 = MD5Criptografado;
            TextoCriptografado = string.Format("{0}||{1}||{2}", NumSerieCriptografado, GrandeTotalCriptografado, MD5Criptografado);
            return this;
        }

        public void RecomporArquivoAuxiliar()
        {
            // The order is needed because the write uses TextoCriptografado, which Criptografar
            // has just rebuilt.
            Criptografar();
            GravarArquivoAuxiliarEcf();
        }

        private string LerArquivoAuxiliarEcf()
        {
            return File.ReadAllText(Config.arqECFseg);
        }

        public void GravarArquivoAuxiliarEcf()
        {
            // Replaces the whole file with the current text and adds no trailing newline.
            File.WriteAllText(Config.arqECFseg, TextoCriptografado);
        }

        private void VerificarExisteArquivoAuxiliarEcf()
        {
            if (!File.Exists(Config.arqECFseg))
            {
                throw new FileNotFoundException("Arquivo auxiliar de configuração do ECF não encontrado!");
            }
        }
    }




}
