/*
 * Gathers SQL text from an assembly resource or from the .sql files in a folder, splits it into
 * GO-separated batches and runs each against the configured data connection. The work is handed to
 * an AsyncManager, which also holds the progress percentage and message. Silent and
 * ShowProgressBar are read once execution starts, so set them first.
 */
using System;
using System.IO;
using System.Reflection;
using System.Text;
using System.Text.RegularExpressions;
using System.Threading;
using ClassesMisterChefNet.BancoDados.Util;
using ClassesMisterChefNet.Configuracoes;
using Util;

namespace ScriptRunner
{
    public class Runner
    {
        private AsyncManager m_AsyncManager;
        public bool ShowProgressBar { get; set; }
        public bool Silent { get; set; }

        /// <summary>
        /// This is backed by the AsyncManager created in the constructor, so it can be set right
        /// after construction.
        /// </summary>
        public string MessageProgressBar
        {
            get { return m_AsyncManager.MessageProgressBar; }
            set { m_AsyncManager.MessageProgressBar = value; }
        }

        public Runner()
        {
            m_AsyncManager = new AsyncManager();
        }
        public void Execute(string script)
        {
            // Empty text, such as from a missing resource or a folder with no .sql files, ends
            // here and invokes nothing.
            if (string.IsNullOrWhiteSpace(script))
                return;

            m_AsyncManager.InvokeAsync(new ThreadStart(() => execute(script)), ShowProgressBar);
        }

        private void execute(string script)
        {
            // Splits on lines that begin with the word GO, ignoring case and leading whitespace.
            // Text after GO on that line stays in the next batch.
            string[] scripts = Regex.Split(script, "^\\s*GO\\b[\\s$]*", RegexOptions.Multiline | RegexOptions.IgnoreCase);

            for (int i = 0; i < scripts.Length; i++)
            {
                string scmd = scripts[i];
                // Blank batches, such as the one before a GO on the first line, are skipped but
                // still count toward progress.
                if (scmd.Trim() != "")
                {
                    DBUtil.QueryExecuteBD(Config.ConexaoDados, scmd, false, !Silent, false);
                }
                // The integer percentage for 3 batches goes 33, 66, 100, and the last batch always
                // gives 100.
                m_AsyncManager.ProgressValue = (((i + 1) * 100) / scripts.Length);
            }
        }

        public void ExecuteFromResource(String filePath, String resourcePath)
        {
            Execute(extractResource(filePath, resourcePath));
        }
        public void ExecuteFromDirectory(string path)
        {
            Execute(getScriptDirectory(path));
        }

        private string extractResource(string filePath, string resourcePath)
        {
            Assembly assembly = Assembly.LoadFile(filePath);
            Stream stream = assembly.GetManifestResourceStream(resourcePath);

            string content = string.Empty;
            // If the resource name isn't found, the stream is null and an empty string is
            // returned.
            if (stream != null)
            {
                StreamReader reader = new StreamReader(stream, Encoding.Default);
                content = reader.ReadToEnd();
            }
            return content;
        }

        private string getScriptDirectory(string path)
        {
            System.IO.DirectoryInfo hdDirectoryInWhichToSearch = new System.IO.DirectoryInfo(path);
            System.Text.StringBuilder content = new System.Text.StringBuilder();

            foreach (System.IO.FileInfo fileToFind in hdDirectoryInWhichToSearch.GetFiles("*.sql"))
            {
                // If the file has a byte order mark, that mark overrides the Default encoding.
                StreamReader streamReader = new StreamReader(fileToFind.FullName, Encoding.Default, true);
                // AppendLine makes the next file start on a new line, so a GO at its top still
                // matches the line-anchored split.
                content.AppendLine(streamReader.ReadToEnd());
            }
            return content.ToString();
        }
    }
}
