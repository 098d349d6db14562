/*
 * Reads a settings-file path from the application config and fills the properties below from INI
 * sections through IniFileManager.ReadString. The passwords come from
 * claSenhaConexao.GetSenhaConexao. It then composes SQL Server connection strings for three
 * targets: a remote server, a local server, and a server on the current machine. All of this
 * happens in the constructor, so each new instance re-reads the file and rebuilds the strings.
 * After construction the properties are plain settable values that nothing here recomputes.
 */
using System;
using System.IO;
using System.Data.SqlClient;
using System.Configuration;

namespace Classes
{
    public class ConfiguracoesIniciaisINI
    {
        #region Variáveis
        /// <summary>
        /// Remote server, instance, database and user are read from section "Rede"; the password is
        /// filled separately.
        /// </summary>
        public String servidorBancoDadosRemoto { get; set; }
        public String servidorBancoDadosLocal { get; set; }
        public String instanciaDadosRemoto { get; set; }
        public String bancoDados { get; set; }
        public String usuarioDadosRemoto { get; set; }
        public String senhaDadosRemoto { get; set; }

        /// <summary>
        /// The three remote strings point at the configured database, at master, and at a fixed
        /// photos database. All three carry Pooling=false, so ADO.NET opens a new physical
        /// connection each time.
        /// </summary>
        public String strConexaoDadosRemoto{ get; set; }
        public String strConexaoDadosMaster { get; set; }
        public String strConexaoDadosFotosRemoto { get; set; }

        /// <summary>
        /// Filled from section "Rede Local" and combined the same way as the remote values.
        /// </summary>
        public String servidorDadosLocal { get; set; }
        public String instanciaDadosLocal { get; set; }
        public String bancoDadosLocal { get; set; }
        public String usuarioDadosLocal { get; set; }
        public String senhaDadosLocal { get; set; }

        /// <summary>
        /// Local connection strings to a fixed database name and to master.
        /// </summary>
        public String conexaoDadosLocal { get; set; }
        public String conexaoDadosLocalMaster { get; set; }

        /// <summary>
        /// Set to the machine name, so the third target is always a server on the computer running
        /// this code.
        /// </summary>
        public String dtSourceMDB
        {
            get;
            set;
        }

        public String dtInstanciaMDB
        {
            get;
            set;
        }

        public String dtBaseMDB
        {
            get;
            set;
        }

        public String userIdMDB
        {
            get;
            set;
        }

        public String pwdIdMDB
        {
            get;
            set;
        }

        /// <summary>
        /// Built from the "Rede MDB" values plus dtSourceMDB.
        /// </summary>
        public string conexaoMDB
        {
            get;
            set;
        }

        public String ConexaoMDBMaster
        {
            get;
            set;
        }

        /// <summary>
        /// Read from section "Dados do Cliente", key "Loja".
        /// </summary>
        public String Loja
        {
            get;
            set;
        }


        #endregion

        public ConfiguracoesIniciaisINI()
        {
            // If the "caminhoArquivoIni" key is absent, AppSettings returns null and ToString
            // throws NullReferenceException before the file check runs.
            string path = System.Configuration.ConfigurationManager.AppSettings["caminhoArquivoIni"].ToString();
            // The existence check comes first so the failure message names the expected path.
            if (!File.Exists(path))
                throw new Exception("Arquivo de configuração .ini não existe no diretório padrão: "+path);
            this.servidorBancoDadosRemoto = IniFileManager.ReadString(path, "Rede", "Servidor");
            this.instanciaDadosRemoto = IniFileManager.ReadString(path, "Rede", "Instancia");
            this.usuarioDadosRemoto = IniFileManager.ReadString(path, "Rede", "Usuario");
            this.bancoDados = IniFileManager.ReadString(path, "Rede", "Banco");
            // The remote password is never read from the INI file.
            this.senhaDadosRemoto = ClassesMisterChefNet.claSenhaConexao.GetSenhaConexao(ClassesMisterChefNet.claSenhaConexao.EnuSenhaConexao.Enum_SenhaDados);

            // These default strings use the bare server name. They are kept only when no instance
            // is configured.
            this.strConexaoDadosRemoto = @"data source="+this.servidorBancoDadosRemoto+";database="+this.bancoDados+"; UID="+this.usuarioDadosRemoto+"; pwd="+this.senhaDadosRemoto+";Pooling = false; ";
            this.strConexaoDadosMaster = @"data source="+this.servidorBancoDadosRemoto+";database=master; UID="+this.usuarioDadosRemoto+"; pwd="+this.senhaDadosRemoto+";Pooling = false;";
            this.strConexaoDadosFotosRemoto = @"data source=" + this.servidorBancoDadosRemoto + ";database=SELLERIONETFOTOS; UID=" + this.usuarioDadosRemoto + "; pwd=" + this.senhaDadosRemoto + ";Pooling = false;";

            // A non-empty instance turns the data source into server\instance. For example, server
            // SRV with instance SQLEXPRESS gives "data source=SRV\SQLEXPRESS". An empty instance
            // keeps the default-instance strings built above.
            if (this.instanciaDadosRemoto.Length > 0)
            {
                this.strConexaoDadosRemoto = @"data source=" + this.servidorBancoDadosRemoto + @"\" + this.instanciaDadosRemoto + ";database=" + this.bancoDados + "; UID=" + this.usuarioDadosRemoto + "; pwd=" + this.senhaDadosRemoto + ";Pooling = false;";
                this.strConexaoDadosFotosRemoto = @"data source=" + this.servidorBancoDadosRemoto + @"\" + this.instanciaDadosRemoto + ";database=SELLERIONETFOTOS; UID=" + this.usuarioDadosRemoto + "; pwd=" + this.senhaDadosRemoto + ";Pooling = false;";
            }

            // The master string follows the same instance rule as the two strings above.
            if (this.instanciaDadosRemoto.Length > 0)
            {
                this.strConexaoDadosMaster = @"data source=" + this.servidorBancoDadosRemoto + @"\" + this.instanciaDadosRemoto + ";database=master; UID=" + this.usuarioDadosRemoto + "; pwd=" + this.senhaDadosRemoto + ";Pooling = false;";
            }
             
            //Dados banco local
            this.servidorDadosLocal = IniFileManager.ReadString(path, "Rede Local", "Servidor");
            this.instanciaDadosLocal = IniFileManager.ReadString(path, "Rede Local", "Instancia");
            this.bancoDadosLocal = IniFileManager.ReadString(path, "Rede Local", "Instancia");
            this.usuarioDadosLocal = IniFileManager.ReadString(path, "Rede Local", "Usuario");
            // The local password comes from a different claSenhaConexao entry than the remote one.
            this.senhaDadosLocal = ClassesMisterChefNet.claSenhaConexao.GetSenhaConexao(ClassesMisterChefNet.claSenhaConexao.EnuSenhaConexao.Enum_SenhaDadosLocal);
            // The local strings use a fixed database name rather than a value from the file.
            this.conexaoDadosLocal = @"data source=" + this.servidorDadosLocal + ";database=SELLERIONET; UID=" + this.usuarioDadosLocal + "; pwd=" + this.senhaDadosLocal + ";Pooling = false;";
            this.conexaoDadosLocalMaster = @"data source=" + this.servidorDadosLocal + ";database=master; UID=" + this.usuarioDadosLocal + "; pwd=" + this.senhaDadosLocal + ";Pooling = false;";


            // Same instance rule as for the remote strings: server\instance only when Instancia is
            // non-empty.
            if (this.instanciaDadosLocal.Length > 0)
            {
                this.conexaoDadosLocal = @"data source=" + this.servidorDadosLocal + @"\" + this.instanciaDadosLocal + ";database=SELLERIONET; UID=" + this.usuarioDadosLocal + "; pwd=" + this.senhaDadosLocal + ";Pooling = false;";
                this.conexaoDadosLocalMaster = @"data source=" + this.servidorDadosLocal + @"\" + this.instanciaDadosLocal + ";database=master; UID=" + this.usuarioDadosLocal + "; pwd=" + this.senhaDadosLocal + ";Pooling = false;";
            }

            this.dtSourceMDB = System.Environment.MachineName;
            this.dtInstanciaMDB = IniFileManager.ReadString(path, "Rede MDB", "Instancia");
            this.dtBaseMDB = IniFileManager.ReadString(path, "Rede MDB", "Banco");
            this.userIdMDB = IniFileManager.ReadString(path, "Rede MDB", "Usuario");
            this.pwdIdMDB = ClassesMisterChefNet.claSenhaConexao.GetSenhaConexao(ClassesMisterChefNet.claSenhaConexao.EnuSenhaConexao.Enum_pwdIdMDB);
            this.conexaoMDB = "data source=" + this.dtSourceMDB + ";database=" + this.dtBaseMDB + "; UID=" + this.userIdMDB + "; pwd=" + this.pwdIdMDB + ";Pooling = false;";
            this.ConexaoMDBMaster = "data source=" + this.dtSourceMDB + ";database=master; UID=" + this.userIdMDB + "; pwd=" + this.pwdIdMDB + ";Pooling = false;";
            // "\\" in a regular string literal is a single backslash, the same separator as @"\"
            // above.
            if (this.dtInstanciaMDB.Length > 0)
            {
                this.conexaoMDB = "data source=" + this.dtSourceMDB + "\\" + this.dtInstanciaMDB + ";database=" + this.dtBaseMDB + "; UID=" + this.userIdMDB + "; pwd=" + this.pwdIdMDB + ";Pooling = false;";
                this.ConexaoMDBMaster = "data source=" + this.dtSourceMDB + "\\" + this.dtInstanciaMDB + ";database=master; UID=" + this.userIdMDB + "; pwd=" + this.pwdIdMDB + ";Pooling = false;";
            }

            this.Loja = IniFileManager.ReadString(path,"Dados do Cliente","Loja");
        }
    }
}
