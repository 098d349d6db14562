using System;
using System.IO;
using RenroNex.Helpers;
using Xunit;

// the INI test changes the process's working folder, which the other test classes share
[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace RenroNex.Tests
{
    public class IniHelperTests
    {
        // A value written to the system INI (c:\ms\misterchefnet\misterchefnet.ini) and read back
        [Fact]
        public void ValorGravadoNoIniDoSistemaELidoDeVolta()
        {
            string pasta = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString());
            string anterior = Environment.CurrentDirectory;
            Directory.CreateDirectory(Path.Combine(pasta, "c:/ms/misterchefnet"));
            Environment.CurrentDirectory = pasta;
            try
            {
                IniHelper.GravarValorIni("Geral", "TamanhoLogMb", " 12 ");
                IniHelper.GravarValorIni("Geral", "Porta", "COM3");
                string ini = "c:\\ms\\misterchefnet\\misterchefnet.ini";

                Assert.Equal("12", IniHelper.LerValorIni("Geral", "TamanhoLogMb", "5", ini));
                Assert.Equal("COM3", IniHelper.LerValorIni("geral", "porta", "", ini));
                Assert.Equal("5", IniHelper.LerValorIni("Geral", "Ausente", "5", ini));
                Assert.Equal("5", IniHelper.LerValorIni("Geral", "TamanhoLogMb", "5", "c:\\ms\\misterchefnet\\outro.ini"));
            }
            finally
            {
                Environment.CurrentDirectory = anterior;
                Directory.Delete(pasta, true);
            }
        }
    }
}
