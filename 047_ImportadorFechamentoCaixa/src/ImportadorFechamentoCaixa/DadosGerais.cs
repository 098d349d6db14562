/*
 * Gives the importer one process-wide point for its helper objects, its settings and its FTP
 * connection data. The helper objects and the FTP settings are built lazily on first access and
 * then reused. The FTP settings are taken from a security string, a config file, a database
 * procedure and finally built-in values, in that order. The flag and interval properties keep no
 * state of their own: each get and set goes straight to an INI file through ComCls, so touching
 * any of them first creates and sets up ComCls.
 */
using System;
using ClassesMisterChefNet;
using RenroNex.Extensions;
using System.Windows.Forms;
using ClassesMisterChefNet.Configuracoes;
using System.Globalization;
using Util;
using SegurancaMisterChef;
using System.Data;

namespace ImportadorFechamentoCaixa
{
    public static class DadosGerais
    {
        public static ClasseFuncoesGerais ComCls
        {
            get
            {
                // The object is created on first use and then reused; ConfiguracaoMrCHEF(false,
                // false) runs once, right after construction, before any caller receives the
                // instance.
                if (m_ComCls == null)
                {
                    m_ComCls = new ClasseFuncoesGerais();

                    m_ComCls.ConfiguracaoMrCHEF(false, false);
                }

                return m_ComCls;
            }
        }
        public static ClasseSegurancaInterna ComSeg
        {
            get
            {
                if (m_ComSeg == null)
                {
                    m_ComSeg = new ClasseSegurancaInterna();
                }

                return m_ComSeg;
            }
        }
        public static SegurancaMisterChef.ClasseCriptografia ComCript
        {
            get
            {
                if (m_ComCript == null)
                {
                    m_ComCript = new SegurancaMisterChef.ClasseCriptografia();
                }

                return m_ComCript;
            }
        }

        public static ConfiguracaoFTPDTO ConfiguracaoFTP
        {
            get 
            {
                // If loading throws, the field stays null, so the next access tries again. Once
                // loaded, nothing in this class clears it, so later edits to the config file or
                // database are not seen here.
                if (m_ConfiguracaoFTP == null)
                {
                    m_ConfiguracaoFTP = carregarConfiguracaoFTP(new ConfiguracaoFTPDTO());
                }

                return m_ConfiguracaoFTP; 
            }
        }

        public const string ARQUIVO_CONFIGURACAO_IMPORTADOR = "C:\\Ms\\Misterchefnet\\Importacao.ini";
        
        public const string SENHA__ARQUIVO_ZIP = "<ZIP_PASSWORD>";
        public static CultureInfo CULTURA_PADRAO = new CultureInfo("pt-BR");

        private static ClasseFuncoesGerais m_ComCls;
        private static ClasseSegurancaInterna m_ComSeg;
        private static ClasseCriptografia m_ComCript;

        private static ConfiguracaoFTPDTO m_ConfiguracaoFTP;

        public static bool PararImportacao
        {
            get
            {
                // Only the exact text "1" reads as true. A missing key falls back to "1", so an
                // absent entry makes this true. Each get reads the file again, so a value written
                // by another process shows up on the next read.
                return ComCls.ReadConfig("Geral", "Stop", "1", ARQUIVO_CONFIGURACAO_IMPORTADOR) == "1";
            }
            set
            {
                ComCls.WriteFileINI("Geral", "Stop", value ? "1" : "0", ARQUIVO_CONFIGURACAO_IMPORTADOR);
            }
        }
        public static bool PedirSenha
        {
            get
            {
                return ComCls.ReadConfig("Geral", "Password", "1", ARQUIVO_CONFIGURACAO_IMPORTADOR) == "1";
            }
            set
            {
                ComCls.WriteFileINI("Geral", "Password", value ? "1" : "0", ARQUIVO_CONFIGURACAO_IMPORTADOR);
            }
        }
        public static bool ValidarIntegridade
        {
            get
            {
                return ComCls.ReadConfig("Geral", "Integridade Arquivo Fechamento", "1", ARQUIVO_CONFIGURACAO_IMPORTADOR) == "1";
            }
            set
            {
                ComCls.WriteFileINI("Geral", "Integridade Arquivo Fechamento", value ? "1" : "0", ARQUIVO_CONFIGURACAO_IMPORTADOR);
            }
        }
        public static bool ForcarImportacaoSequencial
        {
            get
            {
                return ComCls.ReadConfig("Geral", "Sequencial", "1", ARQUIVO_CONFIGURACAO_IMPORTADOR) == "1";
            }
            set
            {
                ComCls.WriteFileINI("Geral", "Sequencial", value ? "1" : "0", ARQUIVO_CONFIGURACAO_IMPORTADOR);
            }
        }
        public static bool MostrarTempoTotalImportacao
        {
            get
            {
                // Unlike the neighbouring flags, a missing key defaults to "0", so this reads
                // false until it is written as true.
                return ComCls.ReadConfig("Geral", "Tempo", "0", ARQUIVO_CONFIGURACAO_IMPORTADOR) == "1";
            }
            set
            {
                ComCls.WriteFileINI("Geral", "Tempo", value ? "1" : "0", ARQUIVO_CONFIGURACAO_IMPORTADOR);
            }
        }
        public static bool IniciarImportacaoAutomaticamente
        {
            get
            {
                return ComCls.ReadConfig("Geral", "AutoStart", "1", ARQUIVO_CONFIGURACAO_IMPORTADOR) == "1";
            }
            set
            {
                ComCls.WriteFileINI("Geral", "AutoStart", value ? "1" : "0", ARQUIVO_CONFIGURACAO_IMPORTADOR);
            }
        }
        public static int IntervaloImportacaoEmMinutos
        {
            get
            {
                // The lower bound is applied only when writing; a value already in the file is
                // returned as ToInt converts it, with no check.
                return ComCls.ReadConfig("Tempo", "Minutos", "5", ARQUIVO_CONFIGURACAO_IMPORTADOR).ToInt();
            }
            set
            {
                // Zero and negative intervals are saved as 5: setting 0 or -3 writes "5", while
                // setting 10 writes "10".
                if (value < 1)
                {
                    value = 5;
                }

                ComCls.WriteFileINI("Tempo", "Minutos", value.ToString(), ARQUIVO_CONFIGURACAO_IMPORTADOR);
            }
        }
        /// <summary>
        /// Qual input de configuração'C:\\ms\\misterchefnet\\misterchefnet.ini'
        /// </summary>
        public static bool Inventario
        {
            get
            {
                // This is the only flag that uses a different INI file, and it is false when the
                // key is absent.
                return ComCls.ReadConfig("Inventario", "Folha Inventario", "0", "C:\\ms\\misterchefnet\\misterchefnet.ini") == "1";
            }
            set
            {
                ComCls.WriteFileINI("Inventario", "Folha Inventario", value ? "1" : "0", "C:\\ms\\misterchefnet\\misterchefnet.ini");
            }
        }
        public static bool ConciliacaoAutomatica
        {
            get
            {
                return ComCls.ReadConfig("Conciliacao", "Automatica", "0", ARQUIVO_CONFIGURACAO_IMPORTADOR) == "1";
            }
            set
            {
                ComCls.WriteFileINI("Conciliacao", "Automatica", value ? "1" : "0", ARQUIVO_CONFIGURACAO_IMPORTADOR);
            }
        }
        public static bool EnviarArquivoSolicitacaoPendente
        {
            get
            {
                return ComCls.ReadConfig("Geral", "EnviarArquivoSolicitacaoPendente", "1", ARQUIVO_CONFIGURACAO_IMPORTADOR) == "1";
            }
            set
            {
                ComCls.WriteFileINI("Geral", "EnviarArquivoSolicitacaoPendente", value ? "1" : "0", ARQUIVO_CONFIGURACAO_IMPORTADOR);
            }
        }
        public static bool ImportarECFLog
        {
            get
            {
                return ComCls.ReadConfig("Geral", "ImportarECFLog", "1", ARQUIVO_CONFIGURACAO_IMPORTADOR) == "1";
            }
            set
            {
                ComCls.WriteFileINI("Geral", "ImportarECFLog", value ? "1" : "0", ARQUIVO_CONFIGURACAO_IMPORTADOR);
            }
        }

        /// <summary>
        /// Carrega a configuração do FTP
        /// </summary>
        private static ConfiguracaoFTPDTO carregarConfiguracaoFTP(ConfiguracaoFTPDTO configuracaoFTP)
        {
            string psha = string.Empty;
            psha = ComSeg.VerificaSeguranca();
            // Takes the 10 characters at positions 1670 to 1679 of the string from
            // VerificaSeguranca, trimmed. Substring throws if that string is shorter than 1680
            // characters. Diretorio is set this way whichever source supplies the other fields.
            configuracaoFTP.Diretorio = psha.Substring(1670, (1680 - 1670)).Trim();
            // The config file is the first source for site, user and password. Porta is not read
            // here, so it stays null unless the database row supplies it.
            configuracaoFTP.Site = Util.ConfigFile.Ler("FTP", "Site", "", Util.ConfigFile.file);
            configuracaoFTP.Usuario = Util.ConfigFile.Ler("FTP", "Usuario", "", Util.ConfigFile.file);
            configuracaoFTP.Senha = Util.ConfigFile.Ler("FTP", "Senha", "", Util.ConfigFile.file);
            
            // Reset so the result reports false unless the built-in values at the end are used.
            configuracaoFTP.Padrao = false;
            try
            {
                // The database is consulted only when all three values are empty. If any one came
                // from the config file, the others are kept as read, even when empty.
                if (string.IsNullOrEmpty(configuracaoFTP.Site) && string.IsNullOrEmpty(configuracaoFTP.Usuario) && string.IsNullOrEmpty(configuracaoFTP.Senha))
                {
                    // When the database query fails, the catch below passes the error on to the
                    // caller, so no incomplete configuration is cached.
                    DataSet ds = ComCls.RetornaDataSet(Config.ConexaoDadosLocal, "Execute [FTP_Filtrar]", false, true);
                    // Reads a column of the first row and turns DBNull into an empty string. It is
                    // invoked only after the check below confirms that the table and row exist.
                    Func<string, string> pegaValor = delegate(string campo)
                    {
                        return ds.Tables[0].Rows[0][campo] != DBNull.Value ? ds.Tables[0].Rows[0][campo].ToString() : "";
                    };

                    // An empty result leaves the empty config-file values in place, which then
                    // leads to the built-in values below.
                    if (ds.Tables.Count > 0 && ds.Tables[0].Rows.Count > 0)
                    {
                        configuracaoFTP.Site = pegaValor("Servidor");
                        configuracaoFTP.Usuario = pegaValor("Usuario");
                        configuracaoFTP.Senha = pegaValor("Senha");
                        configuracaoFTP.Porta = pegaValor("Porta");
                    }

                    // Same all-empty test as above, so a row whose three columns are all null or
                    // empty also falls through to the built-in values.
                    if (string.IsNullOrEmpty(configuracaoFTP.Site) && string.IsNullOrEmpty(configuracaoFTP.Usuario) && string.IsNullOrEmpty(configuracaoFTP.Senha))
                    {
                        configuracaoFTP.Site = "ftp.fornecedor.example";
                        configuracaoFTP.Usuario = "<FTP_USER>";
                        configuracaoFTP.Senha = "<FTP_PASSWORD>";
                        // Marks that the connection data came from these fixed values and not from
                        // the config file or the database.
                        configuracaoFTP.Padrao = true;
                    }
                }
            }
            catch (Exception)
            {
                throw;
            }

            return configuracaoFTP;
        }
    }
}
