using System;
using System.Diagnostics;
using System.IO;
using System.Linq;
using System.Windows.Forms;
using Xunit;

namespace EncerraWindows.Tests
{
    /// <summary>
    /// The second process: the program's window as its Main runs it, its question answered with
    /// the button named in args[0]; the program ends the process itself.
    /// </summary>
    public static class Programa
    {
        [STAThread]
        public static void Main(string[] args)
        {
            Timer relogio = new Timer() { Interval = 100 };
            relogio.Tick += (s, e) =>
            {
                foreach (Form f in Application.OpenForms.Cast<Form>().Where(x => x.GetType().Name == "MessageBoxForm").ToList())
                    f.Controls.OfType<Button>().First(b => b.Text.Replace("&", "") == args[0]).PerformClick();
            };
            relogio.Start();
            Encerra_Windows.Form1.Main();
        }
    }

    public class EncerraWindowsTests
    {
        // At the end of the installation "Deseja reiniciar o windows agora?" answered Yes:
        // the program takes the shutdown privilege and asks Windows to restart (the user32
        // stand-in keeps the request in ExitWindowsEx.log), then ends
        [Fact]
        public void SimPedeReinicioDoWindows()
        {
            string pasta = Path.Combine(Path.GetTempPath(), "encerra" + Guid.NewGuid().ToString("N"));
            Directory.CreateDirectory(pasta);
            Process processo = Process.Start(new ProcessStartInfo("mono", "\"" + Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "EncerraWindows.Tests.exe") + "\" Yes")
            {
                UseShellExecute = false,
                WorkingDirectory = pasta
            });
            Assert.True(processo.WaitForExit(60000));
            Assert.Contains("ExitWindowsEx flags=2 (restart)", File.ReadAllText(Path.Combine(pasta, "ExitWindowsEx.log")));
            Directory.Delete(pasta, true);
        }
    }
}
