/*
 * Starts the closing-import application. A lock on a fixed file keeps a second instance from
 * running, then the skin and WinForms settings are applied. The license string and, when
 * configured, a password are checked before the import form opens. Both global exception handlers
 * only show the exception message in a box.
 */
using System;
using System.Windows.Forms;
using Util;
using ClassesMisterChefNet.Configuracoes;
using DevExpress.UserSkins;
using RenroNex.Extensions;
using DevExpress.Skins;
using System.Threading;

namespace ImportadorFechamentoCaixa
{
    static class Program
    {
        /// <summary>
        /// The main entry point for the application.
        /// </summary>
        [STAThread]
        static void Main()
        {
            AppDomain.CurrentDomain.UnhandledException += CurrentDomain_UnhandledException;
            Application.ThreadException += Application_ThreadException;

            int idArq = 0;
            // A false result is taken to mean another instance holds the file, so the program just
            // shows the notice and ends.
            if (!Util.File.tranca(@"C:\ms\misterchefnet\Importacao.txt", ref idArq))
            {
                MessageBox.Show("Outra instância do aplicativo [Importacao] está em execução !", Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Information);
            }
            else
            {
                //registra o assembly da skin
                SkinManager.Default.RegisterAssembly(typeof(TaldaviaMisterChefSkindefault).Assembly);

                Application.EnableVisualStyles();
                Application.SetCompatibleTextRenderingDefault(false);
                System.Windows.Forms.Control.CheckForIllegalCrossThreadCalls = false;

                // The import form opens only when every license and password check passes;
                // otherwise Main returns and the process exits.
                if (validarEntrada())
                {
                    Application.Run(new frmImportacao());
                }
            }
        }

        private static void CurrentDomain_UnhandledException(object sender, UnhandledExceptionEventArgs e)
        {
            MessageBox.Show((e.ExceptionObject as Exception).Message, "Erro", MessageBoxButtons.OK, MessageBoxIcon.Error);
        }

        private static void Application_ThreadException(object sender, ThreadExceptionEventArgs e)
        {
            MessageBox.Show(e.Exception.Message, "Erro", MessageBoxButtons.OK, MessageBoxIcon.Error);
        }


        /// <summary>
        /// Returns true only when the license string passes every check and any required password
        /// prompt succeeds. Any exception, including a Substring out of range on a license string
        /// that is too short, is shown and yields false.
        /// </summary>
        private static bool validarEntrada()
        {

            try
            {

                string c = DadosGerais.ComSeg.VerificaSeguranca();
                if (String.IsNullOrWhiteSpace(c)) { throw new Exception("Arquivo de licença não encontrado !"); }
                // A string starting with "Erro" is itself the error text, so it is raised as the
                // message.
                if (c.Substring(0, 4) == "Erro") { throw new Exception(c); }

                string erroDataOuSerial = "";

                // Fields are read at fixed offsets in the license string. The checks run as an
                // else-if chain, so only the first failing one sets the message. For the count
                // check, values 10 and 10 fail because the first must be strictly less.
                if (DadosGerais.ComCript.RetornaSerialHD() != c.Substring(1130, 100).Trim())
                    erroDataOuSerial = "A chave de segurança 1 encontrada no seu computador não confere com a da sua licença, entre em contato com seu revendedor !";
                                      
                else if (DateTime.Now.Date > DateTime.ParseExact(c.Substring(1330, 10).Trim(), "dd/M/yyyy", DadosGerais.CULTURA_PADRAO)) erroDataOuSerial = "Data de execução expirada !\nÉ necessário autenticar novamente no site !";
                else if (c.Substring(1350, 10).ToInt() >= c.Substring(1360, 10).ToInt()) erroDataOuSerial = "Numero máximo de execuções expirado !\nÉ necessário autenticar novamente no site !";
               
                else if (String.IsNullOrWhiteSpace(c.Substring(1880, 10))) erroDataOuSerial = "Para uso desta versão é necessário autenticar novamente esta licenca !";
               
                                
                // On a failed check, the external authenticator is started so the license can be
                // renewed, and startup is refused.
                if (!String.IsNullOrWhiteSpace(erroDataOuSerial))
                {
                    MessageBox.Show(erroDataOuSerial, Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Error);
                    System.Diagnostics.Process.Start(@"c:\ms\misterchefnet\Uteis\Autenticador.exe");
                    return false;
                }               
                // The password prompt is shown only when PedirSenha is set, and a false result
                // from it blocks startup.
                if (DadosGerais.PedirSenha)
                {
                    if (!TalraRel.FuncoesDados.TelaPassword(true, "RECEBER FECHAMENTOS DE CAIXA", "Visualizar", true))
                        return false;
                }

                return true;
            }
            catch (Exception e)
            {
                MessageBox.Show(e.Message, Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Hand);
            }
            return false;
        }
    }
}
