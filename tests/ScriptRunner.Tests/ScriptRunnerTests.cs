using System.IO;
using System.Reflection;
using BLL.Tests;
using Xunit;

namespace ScriptRunner.Tests
{
    /// <summary>
    /// The runner's two jobs, /D (the .sql files of a folder) and /R (a script embedded in an
    /// assembly), run through the SQL Server stand-in on Config's connection. The progress bar
    /// makes Execute wait for its batches, as /P does.
    /// </summary>
    public class ScriptRunnerTests
    {
        public ScriptRunnerTests()
        {
            Ambiente.Prepara();
        }

        private static void Apaga(params string[] tabelas)
        {
            foreach (string t in tabelas)
                Ambiente.Consulta("IF OBJECT_ID('" + t + "') IS NOT NULL DROP TABLE [" + t + "]");
        }

        [Fact]
        public void PastaRodaOsScriptsDeCadaArquivoSeparadosPorGO()
        {
            Apaga("ScriptRunner Um", "ScriptRunner Dois");
            string pasta = Path.Combine(Ambiente.Pasta, "Scripts");
            Directory.CreateDirectory(pasta);
            File.WriteAllText(Path.Combine(pasta, "um.sql"),
                "CREATE TABLE [ScriptRunner Um] ([Código] int NOT NULL)\r\n  go\r\nINSERT INTO [ScriptRunner Um] ([Código]) VALUES (1)\r\nGO\r\n");
            File.WriteAllText(Path.Combine(pasta, "dois.sql"), "CREATE TABLE [ScriptRunner Dois] ([Código] int NOT NULL)");
            File.WriteAllText(Path.Combine(pasta, "leia.txt"), "CREATE TABLE [ScriptRunner Tres] ([Código] int NOT NULL)");
            try
            {
                new Runner { Silent = true, ShowProgressBar = true }.ExecuteFromDirectory("Scripts");

                Assert.Equal(1, Ambiente.Consulta("SELECT COUNT(*) FROM [ScriptRunner Um]").Rows[0][0]);
                Assert.Equal(0, Ambiente.Consulta("SELECT COUNT(*) FROM [ScriptRunner Dois]").Rows[0][0]);
                Assert.Equal(0, Ambiente.Consulta("SELECT COUNT(*) FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'ScriptRunner Tres'").Rows[0][0]);
            }
            finally
            {
                Apaga("ScriptRunner Um", "ScriptRunner Dois");
            }
        }

        [Fact]
        public void UmLoteComErroNaoImpedeOsSeguintes()
        {
            Apaga("ScriptRunner Erro");
            string pasta = Path.Combine(Ambiente.Pasta, "ScriptsErro");
            Directory.CreateDirectory(pasta);
            File.WriteAllText(Path.Combine(pasta, "erro.sql"),
                "INSERT INTO [ScriptRunner Nao Existe] VALUES (1)\r\nGO\r\nCREATE TABLE [ScriptRunner Erro] ([Código] int NOT NULL)\r\nGO\r\n");
            try
            {
                new Runner { Silent = true, ShowProgressBar = true }.ExecuteFromDirectory("ScriptsErro");

                Assert.Equal(1, Ambiente.Consulta("SELECT COUNT(*) FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME = 'ScriptRunner Erro'").Rows[0][0]);
            }
            finally
            {
                Apaga("ScriptRunner Erro");
            }
        }

        [Fact]
        public void LinhaQueComecaPorGoNaoSeparaOLote()
        {
            Apaga("ScriptRunner Gorjeta");
            string pasta = Path.Combine(Ambiente.Pasta, "ScriptsGorjeta");
            Directory.CreateDirectory(pasta);
            File.WriteAllText(Path.Combine(pasta, "gorjeta.sql"),
                "CREATE TABLE [ScriptRunner Gorjeta] ([Código] int NOT NULL,\r\nGorjeta decimal(10, 2) NULL)\r\nGO\r\n");
            try
            {
                new Runner { Silent = true, ShowProgressBar = true }.ExecuteFromDirectory("ScriptsGorjeta");

                Assert.Equal(1, Ambiente.Consulta("SELECT COUNT(*) FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'ScriptRunner Gorjeta' AND COLUMN_NAME = 'Gorjeta'").Rows[0][0]);
            }
            finally
            {
                Apaga("ScriptRunner Gorjeta");
            }
        }

        // `/R <dll>,<resource>`: the runner's resource job, given the assembly's absolute
        // path (from the command line no path form reaches it under Mono: a Unix path starts with
        // the switches' slash, and LoadFile refuses a Windows one as not rooted)
        [Fact]
        public void RecursoRodaOScriptEmbutidoNaDll()
        {
            Apaga("ScriptRunner Recurso");
            try
            {
                new Runner { Silent = true, ShowProgressBar = true }.ExecuteFromResource(Assembly.GetExecutingAssembly().Location, "ScriptRunner.Tests.Recurso.sql");

                Assert.Equal("recurso", Ambiente.Consulta("SELECT [Nome] FROM [ScriptRunner Recurso] WHERE [Código] = 7").Rows[0][0]);
            }
            finally
            {
                Apaga("ScriptRunner Recurso");
            }
        }
    }
}
