/*
 * Static helpers run a SQL query through Util.Banco into a DataTable, list the cash registers
 * dated within a range as one text line, and write a StringBuilder's text to a file. Each helper
 * wraps any failure in a new Exception that carries its own message followed by the inner message.
 */
using System;
using System.Text;
using System.Windows.Forms;
using System.Data;
using System.IO;
using Util;

using UteisExtensions;

namespace Fiscal.ClassesSped
{
    class DaoSped
    {
        #region verificacoes

        public static string CaixaAberto(string conexaoDados, DateTime dataInicial, DateTime dataFinal, int loja)
        {return VerificarCaixaAberto(conexaoDados,dataInicial, dataFinal, loja);}
        private static string VerificarCaixaAberto(string conexaoDados, DateTime dataInicial, DateTime dataFinal, int loja)
        {
            DataTable dt = new DataTable();
            string caixa=string.Empty;
            try
            {
                // Both dates are cut to yyyy-MM-dd, and BETWEEN includes both ends, so a register
                // dated on dataFinal is listed.
                dt = MontarDataTable(conexaoDados, @"SELECT * FROM [Caixas em Uso] WHERE [Data Caixa] BETWEEN '" + dataInicial.ToString("yyyy-MM-dd") + "' AND '" + dataFinal.ToString("yyyy-MM-dd") + "' ORDER BY [Numero Caixa] ");
                foreach (DataRow row in dt.Rows)
			    {
                    // Entries are joined with no separator, for example "3-X (date)4-Y (date)".
                    // The date form follows the current culture.
                    caixa = caixa + row["Numero Caixa"].ToString() + "-" + row["Nome Caixa"].ToString() + " (" + Convert.ToDateTime(row["Data Caixa"].ToString()).ToShortDateString() + ")";
			    }
                
                // An empty string means no rows matched.
                return caixa;

            }
            catch (Exception ex)
            {
                throw new Exception("Erro ao verificar Caixa Aberto!" + Environment.NewLine + ex.Message);
            }

        }
        #endregion

        #region gravacao em arquivo
        public static void GeraArquivoPafEcf(string pathAndFileName, StringBuilder strTxt)
        {
            WriteFileIO(pathAndFileName, strTxt);
        }

        //Write to a file
        private static void WriteFileIO(string file, StringBuilder texto)
        {
            try
            {
                FileInfo f = new FileInfo(file);
                // Deleting the old file first makes the new text fully replace it.
                if (f.Exists) f.Delete();

                // StreamWriter(string) writes UTF-8, and disposing it flushes the text to disk.
                using (StreamWriter sr = new StreamWriter(file))
                {
                    sr.Write(texto);
                }
            }
            catch (Exception ex)
            {
                throw new Exception("Erro ao verificar Caixa Aberto!" + Environment.NewLine + ex.Message);
            }

        }
        #endregion
        public static DataTable MontarDataTable(string conexaoDados, string StrComandoSql)
        {
            Util.Banco db = null;
            DataSet dt = new DataSet();
            try
            {
                db = new Util.Banco(conexaoDados);
                dt = db.ds(StrComandoSql, false);
                // Only the first result table is used. A query with no result set yields an empty
                // table rather than null.
                if (dt.Tables.Count > 0)
                {
                    return dt.Tables[0];
                }
                else
                {
                    return new DataTable();
                }
            }
            catch (Exception err)
            {
                // The failing SQL text is put into the message.
                throw new Exception("Erro ao recuperar registro!" + Environment.NewLine + "Comando: " + StrComandoSql + Environment.NewLine + err.Message);
            }
        }

    }
}
