/*
 * Reads command-line switches and passes them to a Runner, which runs SQL script text taken either
 * from a directory's .sql files or from an assembly resource. Switches are matched
 * case-insensitively anywhere in the argument list. The first argument not starting with a slash
 * is used as the path.
 */
using System;
using System.Linq;
using System.Windows.Forms;

namespace ScriptRunner
{
    static class Program
    {
        private const int ATTACH_PARENT_PROCESS = -1;

        [System.Runtime.InteropServices.DllImport("kernel32.dll")]
        static extern bool AttachConsole(int dwProcessId);

        [STAThread]
        static void Main(string[] args)
        {
            // These handlers are attached before any argument is read, so exceptions thrown by the
            // later First calls or by the Runner are shown in an error message box.
            AppDomain.CurrentDomain.UnhandledException += new UnhandledExceptionEventHandler(CurrentDomain_UnhandledException);
            Application.ThreadException += new System.Threading.ThreadExceptionEventHandler(Application_ThreadException);

            if (args.Length == 0)
                return;

            // Help goes to the console of the launching process, since a Windows Forms app has no
            // console of its own; nothing else runs after it.
            if (args.Any(a=>(a.ToUpper() == "/?")))
            {
                AttachConsole(ATTACH_PARENT_PROCESS);
                Console.WriteLine("Uso:");
                Console.WriteLine("     ScriptRunner /S /P /D [path]");
                Console.WriteLine("");
                Console.WriteLine("");
                Console.WriteLine("Opções:");
                Console.WriteLine("     /S       Silent");
                Console.WriteLine("     /P       Show Progress Bar");
                Console.WriteLine("     /D       From Directory      ScriptRunner /D [path]");
                Console.WriteLine("     /R       From Resource       ScriptRunner /R [filePath,resourcePath]");
                return;
            }
            Application.EnableVisualStyles();
            Application.SetCompatibleTextRenderingDefault(false);
            Runner runner = new Runner();
            runner.Silent = args.Any(a => (a.ToUpper() == "/S"));
            runner.ShowProgressBar = args.Any(a => (a.ToUpper() == "/P"));
            // Only the prefix test uses ToUpper, so the message keeps its case; Substring(3) drops
            // the three characters of /M:, turning /m:Loading into Loading.
            if (args.Any(a=>(a.ToUpper().StartsWith("/M:"))))
            {
                string msg = args.First(a => a.ToUpper().StartsWith("/M:"));
                runner.MessageProgressBar = msg.Substring(3);
            }

            // /D takes precedence when both /D and /R are given; with neither, the runner is
            // configured but nothing runs.
            if (args.Any(a => (a.ToUpper() == "/D")))
            {
                runner.ExecuteFromDirectory(args.First(a=>!a.StartsWith("/")));
            }
            else if (args.Any(a => (a.ToUpper() == "/R")))
            {
                // The path argument holds the assembly file and resource name separated by a
                // comma; an argument without a comma makes index 1 throw.
                string[] firstParam = args.First(a => !a.StartsWith("/")).Split(',');
                runner.ExecuteFromResource(firstParam[0], firstParam[1]);
            }
        }

        private static void CurrentDomain_UnhandledException(object sender, UnhandledExceptionEventArgs e)
        {
            MessageBox.Show((e.ExceptionObject as Exception).Message, "Erro", MessageBoxButtons.OK, MessageBoxIcon.Error);
        }

        private static void Application_ThreadException(object sender, System.Threading.ThreadExceptionEventArgs e)
        {
            MessageBox.Show( e.Exception.Message, "Erro", MessageBoxButtons.OK, MessageBoxIcon.Error);
        }
    }

}
