/*
 * Static helpers for a Windows Forms application. They hide ListView checkboxes through a Win32
 * SendMessage call, derive a code string from the current date, and map a date to a weekday
 * abbreviation. Others send a summary e-mail through a SOAP service, append log lines to files at
 * fixed paths, turn raw values into SQL literal text by column type, and format elapsed time.
 * Several helpers read or write shared static state in Parametros: the server date, license fields
 * and the error flag. The single-argument AddLogError also closes the shared Conexao and ends the
 * application.
 */
using System;
using System.Linq;
using System.Text;
using System.Windows.Forms;
using System.Runtime.InteropServices;
using System.Data;
using System.IO;
using Classes;
using ICSharpCode.SharpZipLib.Zip;

namespace Classes
{
    public static class Funcoes
    {
        /// <summary>
        /// The name of the member, not its number, is what AddSqlError writes to the log.
        /// </summary>
        public enum statusExecucaoCommand
        {
            OK = 1,
            ERRO = -1,
            WARNING = 2
        }
        #region Constantes

        public const Int32 LVIF_STATE = 0x8;
        public const Int32 LVIS_STATEIMAGEMASK = 0xF000;
        public const Int32 LVM_FIRST = 0x1000;
        public const Int32 LVM_SETITEM = (LVM_FIRST + 76);

        /// <summary>
        /// Field order and types must follow the native LVITEM layout, because the struct is
        /// marshalled by reference to SendMessage. lpszText is marshalled as a platform string.
        /// </summary>
        public struct LVITEM
        {
            public Int32 mask;
            public Int32 iItem;
            public Int32 iSubItem;
            public Int32 state;
            public Int32 stateMask;
            [MarshalAs(UnmanagedType.LPTStr)]
            public String lpszText;
            public Int32 cchTextMax;
            public Int32 iImage;
            public IntPtr iParam;
        }

        [DllImport("user32.dll", EntryPoint = "SendMessage")]
        public static extern IntPtr SendMessage(IntPtr hWnd, UInt32 Msg, IntPtr wParam, ref LVITEM lParam);

        /// <summary>
        /// Sends LVM_SETITEM with only the state-image bits selected and their value set to 0.
        /// State image 0 means no state image, so the item's checkbox is not drawn. Reading
        /// lvw.Handle creates the native control if it does not exist yet. The item must belong to
        /// lvw, because its Index is the row that gets changed.
        /// </summary>
        public static void HideCheckbox(ListView lvw, ListViewItem item)
        {
            LVITEM lvi = new LVITEM();
            lvi.iItem = item.Index;
            lvi.mask = LVIF_STATE;
            lvi.stateMask = LVIS_STATEIMAGEMASK;
            lvi.state = 0;
            SendMessage(lvw.Handle, LVM_SETITEM, IntPtr.Zero, ref lvi);
        }
        #endregion
        /// <summary>
        /// Adds day, month and two-digit year, multiplies the sum by 7, drops the first digit, then
        /// appends yy, MM and dd. For example, if the parts sum to 32, iConta is 224 and becomes
        /// "24", and the two-digit year, month and day follow. The smallest product is 14, so
        /// Substring(1) always has a digit to skip. On an exception AddLogError ends the
        /// application and the method returns "".
        /// </summary>
        public static string getSenhaDia()
        {
            string senha = "";
            try
            {
                int iConta = 0;
                string sDia = "";
                string sMes = "";
                string sAno = "";
                sDia = DateTime.Now.Day.ToString("00");
                sMes = DateTime.Now.Month.ToString("00");
                sAno = DateTime.Now.Year.ToString();
                sAno = sAno.Substring(2, 2);
                iConta = (int.Parse(sDia) + int.Parse(sMes) + int.Parse(sAno)) * 7;
                string s = iConta.ToString().Substring(1);
                s += sAno + sMes + sDia;
                senha = s;
            }
            catch(Exception ex)
            {
                AddLogError(ex);
            }
            return senha;
        }

        /// <summary>
        /// Uses the server date kept in Parametros unless localMachine is true. Returns the
        /// three-letter Portuguese abbreviation of that date's weekday.
        /// </summary>
        public static string retornaDiaSemana(bool localMachine)
        {
            string res = "";
            DateTime data = Parametros._dataServidor;
            if(localMachine)
                data = DateTime.Now;
            switch(data.DayOfWeek)
            {
                case DayOfWeek.Friday:
                    res = "Sex";
                    break;
                case DayOfWeek.Monday:
                    res = "Seg";
                    break;
                case DayOfWeek.Saturday:
                    res = "Sab";
                    break;
                case DayOfWeek.Sunday:
                    res = "Dom";
                    break;
                case DayOfWeek.Thursday:
                    res = "Qui";
                    break;
                case DayOfWeek.Tuesday:
                    res = "Ter";
                    break;
                case DayOfWeek.Wednesday:
                    res = "Qua";
                    break;
            }
            return res;
        }

        /// <summary>
        /// Builds an HTML body from the license fields in Parametros and the arguments. It sends
        /// the body through the consultasmaster SOAP client to the address in the
        /// "DestinatarioEmailSuporte" app setting. That setting must exist, or ToString throws.
        /// </summary>
        public static void EnviaEmailSuporte(string versaoCardapio, string status, string tempoProcessamento, string lojas)
        {
            StringBuilder corpoEmail = new StringBuilder();
            corpoEmail.Append(string.Format("<font face='verdana' size='2'>Uma loja acabou de efetuar a atualização do cardápio<br><br>Confira as informações da loja abaixo:<br><br>CNPJ: {0}<br>",Parametros._licencaMisterChef.cnpj));
            corpoEmail.Append(string.Format("Razão Social: {0}<br>", Parametros._licencaMisterChef.razaoSocial));
            corpoEmail.Append(string.Format("Nome Fantasia: {0}<br>", Parametros._licencaMisterChef.nomeFantasia));
            corpoEmail.Append(string.Format("Licença: {0}<br>", Parametros._licencaMisterChef.licenca));
            corpoEmail.Append(string.Format("PC: {0}<br>", Parametros._licencaMisterChef.versaoPCMisterChef));
            corpoEmail.Append(string.Format("Data Atualização: {0}<br>", DateTime.Now.ToString()));
            corpoEmail.Append(string.Format("Versão Cardápio: {0}<br>", versaoCardapio));
            corpoEmail.Append(string.Format("Loja(s): {0}<br>", lojas));
            corpoEmail.Append(string.Format("Tempo Estimado: {0}<br>",tempoProcessamento));
            corpoEmail.Append(string.Format("Status: {0}<br></font>", status));

            AtualizaCardapio.ws_master.consultasmasterSoapClient ws = new AtualizaCardapio.ws_master.consultasmasterSoapClient();
            string destinatario = System.Configuration.ConfigurationManager.AppSettings["DestinatarioEmailSuporte"].ToString();
            bool retorno = ws.EnviaEmail("<USUARIO_WS>",
                                        "<SENHA_WS>",
                                        "Atualizador de Cardápio - Peltebex",
                                        destinatario,
                                        "E-mail Automático - Não responder",
                                        corpoEmail.ToString(), 
                                        "");
            corpoEmail = null;
        }


        /// <summary>
        /// Appends one semicolon-separated line per call to a fixed log file. Replacing the space
        /// in the timestamp splits date and time into separate fields, and "WS;" is added only when
        /// ws is true. Line breaks in the command become spaces so each entry stays on one line.
        /// Minus signs are removed from tempo. A line looks like date;time;WS;COMMAND;Tempo: t;OK.
        /// The month abbreviation follows the current culture.
        /// </summary>
        public static void AddSqlError(string command, string tempo, statusExecucaoCommand status, bool ws)
        {
            string caminhoArquivo = "C:\\ms\\SelleRioNet\\AtualizaCardapioSql.log";
            using (StreamWriter sw = new StreamWriter(caminhoArquivo, true))
            {
                StringBuilder sb = new StringBuilder();
                if(ws)
                    sb.Append(DateTime.Now.ToString("dd/MMM/yyyy HH:mm:ss").Replace(" ",";")+";WS;");
                else
                    sb.Append(DateTime.Now.ToString("dd/MMM/yyyy HH:mm:ss").Replace(" ", ";") + ";");
                sb.Append(command.ToUpper().Replace("\n"," ").Replace("\r"," ")+";");
                sb.Append("Tempo: " + tempo.Replace("-", "") + ";");
                sb.Append(status.ToString());
                sw.WriteLine(sb.ToString());
                sw.Close();
            }
        }

        /// <summary>
        /// Joins the columnName of every entry in listaColunas with commas, in list order. An empty
        /// list gives "".
        /// </summary>
        public static string getCamposTabela(string tabela, ListDataBaseFields listaColunas)
        {
            return string.Join(",", (from m in listaColunas select m.columnName).ToArray());
        }

        /// <summary>
        /// A loja that fails to parse becomes 0, and only an int is placed in the query text. The
        /// query reads the last four characters of the product name for product code 999999 in that
        /// store. It returns the first column of the first row, or "0.0" when there is no row. It
        /// relies on RetornaDataSet returning at least one table.
        /// </summary>
        public static string getVersaoCardapio(string loja)
        {
            int codigoLoja;
            int.TryParse(loja, out codigoLoja);
            string sql = "SELECT RIGHT([Nome Produto], 4) AS [Versão Cardápio] FROM [Estoque] WHERE [Código Produto]=999999 AND Loja="+codigoLoja;
            DataSet resultado = DataBaseManager.RetornaDataSet(sql);
            string retorno = "";
            if (resultado.Tables[0].Rows.Count > 0)
                retorno = resultado.Tables[0].Rows[0].ItemArray[0].ToString();
            else
                retorno = "0.0";
            return retorno;
        }

        /// <summary>
        /// The file at the fixed path is opened in append mode, and so created, on every call. Only
        /// commands containing "Composições" are written. The extra "\n" leaves a blank line after
        /// each entry.
        /// </summary>
        public static void AddScriptLog(string command)
        {
            using (StreamWriter sw = new StreamWriter("C:\\log.txt", true))
            {
                if (command.Contains("Composições"))
                {
                    sw.WriteLine(DateTime.Now.ToString() + " - " + command + "\n");
                    sw.Close();
                }
            }
        }

        /// <summary>
        /// Turns a raw value into SQL literal text for an upper-case type name. Matching is exact
        /// and case-sensitive, and unlisted types pass through except for the comma and "?" rules
        /// at the end. Empty input becomes the unquoted word null, which numeric types then turn
        /// into 0.
        /// </summary>
        public static string FormatByType(string type, string valorInserir)
        {
            if (valorInserir.Length == 0)
                valorInserir = "null";

            // A date that does not parse is left as the raw text.
            if(type == "SMALLDATETIME" || type == "DATETIME")
            {
                if (valorInserir != "null")
                {
                    DateTime fsldata;
                    if(DateTime.TryParse(valorInserir,out fsldata))
                        valorInserir = "'" + fsldata.ToString("yyyy-MM-dd")+"'";
                }
            }

            // Double.Parse uses the current culture and throws on non-numeric text. Its ToString
            // may produce a comma decimal that the comma rule below converts.
            if(type == "MONEY")
            {
                if (valorInserir != "null")
                    valorInserir = (Double.Parse(valorInserir)).ToString();
                else
                    valorInserir = "0";
            }

            // Single quotes are doubled so the value stays one literal; null stays unquoted.
            if (type == "NVARCHAR" || type == "VARCHAR")
            {
                if (valorInserir != "null")
                    valorInserir = "'" + valorInserir.Replace("'", "''") + "'";
            }

            if (type == "FLOAT" || type == "NUMERIC")
            {
                if(valorInserir != "null")
                    valorInserir = Double.Parse(valorInserir).ToString();
                else
                    valorInserir = "0";
            }

            // Only FALSE, 0 or null give 0; any other text, including "no", gives 1.
            if (type == "BIT")
            {
                if (valorInserir.ToUpper() == "FALSE" || valorInserir.Trim() == "0" || valorInserir == "null")
                    valorInserir = "0";
                else valorInserir = "1";
            }
            // Values already holding a quote, such as quoted strings, skip this rule. Numeric
            // types get a comma decimal turned into a point: under a comma-decimal culture "12,50"
            // parses to 12.5, prints "12,5" and becomes 12.5. Any other type containing a comma is
            // wrapped in quotes.
            if (valorInserir.Contains(','))
                if (!valorInserir.Contains('\''))
                {
                    if (type == "FLOAT" || type == "MONEY" || type == "NUMERIC")
                        valorInserir = valorInserir.Replace(",", ".");
                    else
                        valorInserir = "'" + valorInserir + "'";
                }
            if (valorInserir == "?")
                valorInserir = "'" + valorInserir + "'"; 
            return valorInserir;
        }

        /// <summary>
        /// Joins only the non-zero parts of days, hours, minutes and seconds, with no padding. For
        /// example, 1 h 0 min 5 s gives "1:5", 2 min 0 s gives "2:", and zero gives "".
        /// Milliseconds are dropped.
        /// </summary>
        public static String GetElapsedTimeString(TimeSpan ts_timeElapsed)
        {
            string retorno = "";
            int iDays = ts_timeElapsed.Days;
            double iHours = ts_timeElapsed.Hours;
            double iMinutes = ts_timeElapsed.Minutes;
            double iSeconds = ts_timeElapsed.Seconds;

            if (iDays != 0)
            {
                retorno += iDays.ToString() + ":";
            }
            if (iHours != 0)
            {
                retorno += iHours.ToString() + ":";
            }
            if (iMinutes != 0)
            {
                retorno += iMinutes.ToString() + ":";
            }
            if (iSeconds != 0)
            {
                retorno += iSeconds.ToString() ;
            }
            return retorno;
        }

        /// <summary>
        /// Closes the shared connection, shows the message and sets _finalizouComErro before
        /// calling Application.Exit. Exit asks the message loops to end and then returns, so the
        /// caller keeps running after this call.
        /// </summary>
        public static void AddLogError(Exception ex)
        {
            Conexao.CloseConnection();
            MessageBox.Show("Aconteceu um erro: "
                + ex.Message.ToString(),
                "Aviso de erro",
                MessageBoxButtons.OK,
                MessageBoxIcon.Hand,
                MessageBoxDefaultButton.Button1);
            Parametros._finalizouComErro = true;
            System.Windows.Forms.Application.Exit();
        }

        /// <summary>
        /// Creates a new ConfiguracoesIniciaisINI to show the remote connection string, so this
        /// call re-reads the INI file and throws if it is missing. Unlike the single-argument form,
        /// it neither sets the error flag nor exits.
        /// </summary>
        public static void AddLogError(Exception ex, String Query)
        {
            Conexao.CloseConnection();
            ConfiguracoesIniciaisINI c = new ConfiguracoesIniciaisINI();
            MessageBox.Show("Aconteceu um erro: "
                + ex.Message + "\n"
                + "Conexão: " + c.strConexaoDadosRemoto,
                "Aviso de erro",
                MessageBoxButtons.OK,
                MessageBoxIcon.Hand,
                MessageBoxDefaultButton.Button1);
        }
    }
}
