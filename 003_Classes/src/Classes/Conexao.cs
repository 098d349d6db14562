/*
 * Holds three shared static SQL Server connections, each created on first use. conn and coonBackup
 * use the remote connection string and connMaster uses the master one, all read from
 * ConfiguracoesIniciaisINI. Each Open method reuses the same object and reopens it only when its
 * state is Closed. The close methods act only on open connections, and conn and coonBackup stay
 * open until Parametros._backupCompleted is true.
 */
using System.Data.SqlClient;
using System.Data;

namespace Classes
{
    public static class Conexao
    {
        private static SqlConnection conn;

        private static SqlConnection connMaster;
        private static SqlConnection coonBackup;


        /// <summary>
        /// Abre a conexão com o BD
        /// </summary>
        public static SqlConnection OpenConnection()
        {

            if (null == conn)
            {
                // Settings are read only when the connection is first created, so later changes to
                // the connection string are not picked up.
                ConfiguracoesIniciaisINI _configuracoesIniciaisINI = new ConfiguracoesIniciaisINI();
                conn = new SqlConnection(_configuracoesIniciaisINI.strConexaoDadosRemoto);               
            }

            if (conn.State == ConnectionState.Closed)
                conn.Open();

            return conn;
        }
        public static SqlConnection OpenConnectionMaster()
        {

             // Unlike OpenConnection, the settings object is built on every call, though its
             // string is used only the first time.
             ConfiguracoesIniciaisINI _configuracoesIniciaisINI = new ConfiguracoesIniciaisINI();

            if (connMaster == null)
                connMaster = new SqlConnection( _configuracoesIniciaisINI.strConexaoDadosMaster );

            if (connMaster.State == ConnectionState.Closed)
                connMaster.Open();

            return connMaster;
        }

        public static SqlConnection OpenConnectionBackup()
        {

            ConfiguracoesIniciaisINI _configuracoesIniciaisINI = new ConfiguracoesIniciaisINI();

            if (coonBackup == null)
                coonBackup = new SqlConnection(_configuracoesIniciaisINI.strConexaoDadosRemoto);

            if (coonBackup.State == ConnectionState.Closed)
                coonBackup.Open();


            return coonBackup;
        }



        /// <summary>
        /// fecha a conexão com o BD
        /// </summary>
        public static void CloseConnection()
        {
            if (null == conn)
                return;

            if (conn.State == ConnectionState.Open)
            {
                // While no backup has completed, this call leaves the connection open, and later
                // OpenConnection calls reuse it.
                if (Parametros._backupCompleted)
                {
                    conn.Close();
                }
            }
        }

        public static void CloseConnectionMaster()
        {
            if (null == connMaster)
                return;

            if (connMaster.State == ConnectionState.Open)
            {
                    connMaster.Close();
            }
        }

        public static void CloseConnectionBackup()
        {
            if (null == coonBackup)
                return;

            if (coonBackup.State == ConnectionState.Open)
            {
                if (Parametros._backupCompleted)
                {
                    coonBackup.Close();
                }
            }
        }
    }
}
