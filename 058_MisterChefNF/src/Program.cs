/*
 * Starts the Windows Forms NFe application with only one running instance, enforced by a named
 * mutex keyed on the assembly's Guid attribute. It then sets the configuration mode to NFe and
 * runs the SistemaNFe startup checks, showing the main frmNF window only if every check passes.
 * Any exception raised during startup is logged through claErro and shown in an error box.
 */
using ClassesMisterChefNet.Configuracoes;
using NFe;
using System;
using System.Reflection;
using System.Runtime.InteropServices;
using System.Threading;
using System.Windows.Forms;

namespace MisterChefNF
{
    static class Program
    {
        static ClassesMisterChefNet.claErro cErro = new ClassesMisterChefNet.claErro();

        /// <summary>
        /// The main entry point for the application.
        /// </summary>
        [STAThread]
        static void Main()
        {
            try
            {
                // Can only run one instance of this application at runtime                         
                bool createdNew = true;

                // Get the guid value                                                               
                Assembly assembly = Assembly.GetExecutingAssembly();
                // The assembly must carry a GuidAttribute: with none, the [0] index throws, and
                // the catch below logs the exception and shows it.
                GuidAttribute guidAttr = (GuidAttribute)assembly.GetCustomAttributes(typeof(
                    GuidAttribute), true)[0];

                // Create mutex.                                                                    
                Mutex m = new Mutex(true, guidAttr.Value, out createdNew);
                if (!createdNew)
                {
                    MessageBox.Show("É permitido executar apenas uma instância deste aplicativo!",
                        "Aviso",
                        MessageBoxButtons.OK,
                        MessageBoxIcon.Warning,
                        MessageBoxDefaultButton.Button1);
                    return;
                }

                Application.EnableVisualStyles();
                Application.SetCompatibleTextRenderingDefault(false);

                Config.DefineModoSistema(new string[] { "", "NFe" });

                SistemaNFe sis = new SistemaNFe();

                // A false result means a check already told the user why, so Main just returns
                // without opening the main form.
                if (!sis.IniciarSistema())
                    return;

                Application.Run(new frmNF());
                // Keeps the mutex reachable until the message loop ends, so it is not collected
                // and released while the main form is open.
                GC.KeepAlive(m);
            }
            catch (Exception ex)
            {
                cErro.GravaLogErro(ex, null);
                MessageBox.Show(ex.Message, "Erro", MessageBoxButtons.OK, MessageBoxIcon.Error);
            }
        }
    }
}
