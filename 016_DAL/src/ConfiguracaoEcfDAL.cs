/*
 * Reads the ECF model name and port from one of two local settings tables into a ConfiguracaoEcf,
 * opening its own connection to the local data source rather than using the inherited Conn.
 */
using ClassesMisterChefNet;
using GerenciadorDeConexoes;
using Model;
using System;
using System.Data.SqlClient;
using UteisExtensions;

namespace DAL
{
    public class ConfiguracaoEcfDAL : DalPadrao
    {
        public ConfiguracaoEcfDAL(ClasseFuncoesGerais comCls) : base(comCls) { }

        public ConfiguracaoEcf GetEcfConfiguracoes(bool gEcf)
        {
            SqlDataReader spdr = null;
            ConfiguracaoEcf ce = null;
            ConnectionManager connLocal = new ConnectionManager(Configuracoes.Config.ConexaoDadosLocal);
            try
            {
                string query = "";
                // True selects the G-ECF settings table and false the peripherals table; both must
                // expose the Modelo ECF and Porta ECF columns.
                if (gEcf)
                {
                    query = "SELECT * FROM [G-ECF Configurações]";
                }
                else
                {
                    query = "SELECT * FROM [Configurações Periféricos]";
                }
                spdr = connLocal.GetDataReader(query);
                ce = new ConfiguracaoEcf();
                // Each row overwrites the same object, so with several rows the last one read
                // wins; with none, the empty ConfiguracaoEcf created above is returned rather than
                // null.
                while (spdr.Read())
                {
                    ce.NomeModeloEcf = spdr["Modelo ECF"].ToString();
                    ce.Porta = spdr["Porta ECF"].ToStringDBNull();
                }
            }
            catch (Exception ex)
            {
                throw ex;
            }
            finally
            {
                if (spdr != null)
                    spdr.Close();
            }
            return ce;
        }
    }
}
