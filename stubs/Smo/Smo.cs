// Stand-in for SQL Server Management Objects (SMO: Microsoft.SqlServer.Management.Smo and .Common).
// The served package (Microsoft.SqlServer.SqlManagementObjects, all served versions are 161 or later)
// takes Microsoft.Data.SqlClient connections, not the System.Data.SqlClient ones the suite passes
// (the cast fails at run time), and Microsoft.Data.SqlClient does not run under Mono (it calls
// kernel32 and its Windows-only native SNI DLL). This does the same work over System.Data.SqlClient:
// scripts split into batches at GO lines as SMO does, databases and their files from
// master..sysdatabases/sysaltfiles, BACKUP DATABASE with its progress messages.
using System;
using System.Collections.Generic;
using System.Data;
using System.Data.SqlClient;
using System.Text;
using System.Text.RegularExpressions;

namespace Microsoft.SqlServer.Management.Common
{
    public class ServerConnection
    {
        public ServerConnection(SqlConnection sqlConnection)
        {
            SqlConnectionObject = sqlConnection;
        }

        public SqlConnection SqlConnectionObject { get; }

        // SMO's default statement timeout (seconds)
        internal const int Timeout = 600;

        internal SqlConnection Aberta()
        {
            if (SqlConnectionObject.State != ConnectionState.Open) SqlConnectionObject.Open();
            return SqlConnectionObject;
        }

        public int ExecuteNonQuery(string sqlCommand)
        {
            int linhas = 0;
            foreach (var lote in Lotes(sqlCommand))
                using (var cmd = new SqlCommand(lote, Aberta()) { CommandTimeout = Timeout })
                    linhas += Math.Max(0, cmd.ExecuteNonQuery());
            return linhas;
        }

        static readonly Regex LinhaGo = new Regex(@"^\s*GO(?:\s+(\d+))?\s*(?:--.*)?$", RegexOptions.IgnoreCase);

        // batches between GO lines ("GO n" runs the batch n times); a GO inside a string or a /* */ comment is text
        static IEnumerable<string> Lotes(string script)
        {
            var lote = new StringBuilder();
            bool texto = false, comentario = false;
            foreach (var linha in script.Replace("\r\n", "\n").Split('\n'))
            {
                var go = texto || comentario ? null : LinhaGo.Match(linha);
                if (go != null && go.Success)
                {
                    if (lote.ToString().Trim().Length > 0)
                        for (int n = go.Groups[1].Success ? int.Parse(go.Groups[1].Value) : 1; n > 0; n--) yield return lote.ToString();
                    lote.Clear();
                    continue;
                }
                for (int i = 0; i < linha.Length; i++)
                {
                    char c = linha[i], p = i + 1 < linha.Length ? linha[i + 1] : '\0';
                    if (texto) { if (c == '\'') { if (p == '\'') i++; else texto = false; } }
                    else if (comentario) { if (c == '*' && p == '/') { comentario = false; i++; } }
                    else if (c == '\'') texto = true;
                    else if (c == '/' && p == '*') { comentario = true; i++; }
                    else if (c == '-' && p == '-') break;
                }
                lote.Append(linha).Append('\n');
            }
            if (lote.ToString().Trim().Length > 0) yield return lote.ToString();
        }
    }
}

namespace Microsoft.SqlServer.Management.Smo
{
    using Microsoft.SqlServer.Management.Common;

    public class Server
    {
        public Server(ServerConnection serverConnection)
        {
            ConnectionContext = serverConnection;
        }

        public ServerConnection ConnectionContext { get; }

        public DatabaseCollection Databases
        {
            get
            {
                var bancos = new DatabaseCollection();
                using (var cmd = new SqlCommand("SELECT name, dbid FROM master..sysdatabases ORDER BY name", ConnectionContext.Aberta()))
                using (var r = cmd.ExecuteReader())
                    while (r.Read()) bancos.Add(new Database(this, r.GetString(0), Convert.ToInt32(r.GetValue(1))));
                return bancos;
            }
        }
    }

    public class DatabaseCollection : List<Database> { }

    public class Database
    {
        readonly Server servidor;
        readonly int id;

        internal Database(Server servidor, string nome, int id)
        {
            this.servidor = servidor;
            this.id = id;
            Name = nome;
        }

        public string Name { get; }

        // the data files of the database (the log is in no filegroup), in one PRIMARY filegroup
        public FileGroupCollection FileGroups
        {
            get
            {
                var grupo = new FileGroup();
                using (var cmd = new SqlCommand("SELECT name, filename FROM master..sysaltfiles WHERE dbid = @dbid AND groupid <> 0 ORDER BY fileid", servidor.ConnectionContext.Aberta()))
                {
                    cmd.Parameters.AddWithValue("@dbid", id);
                    using (var r = cmd.ExecuteReader())
                        while (r.Read()) grupo.Files.Add(new DataFile { Name = r.GetString(0), FileName = r.GetString(1) });
                }
                var grupos = new FileGroupCollection();
                if (grupo.Files.Count > 0) grupos.Add(grupo);
                return grupos;
            }
        }
    }

    public class FileGroupCollection : List<FileGroup> { }

    public class FileGroup
    {
        public DataFileCollection Files { get; } = new DataFileCollection();
    }

    public class DataFileCollection : List<DataFile> { }

    public class DataFile
    {
        public string Name { get; internal set; }
        public string FileName { get; internal set; }
    }

    public enum BackupActionType { Database }

    public enum DeviceType { File }

    public class BackupDeviceList : List<string>
    {
        public void AddDevice(string name, DeviceType deviceType)
        {
            Add(name);
        }
    }

    public class PercentCompleteEventArgs : EventArgs
    {
        public PercentCompleteEventArgs(int percent) { Percent = percent; }
        public int Percent { get; }
    }

    public delegate void PercentCompleteEventHandler(object sender, PercentCompleteEventArgs e);

    public class Backup
    {
        public BackupActionType Action { get; set; }
        public string Database { get; set; }
        public BackupDeviceList Devices { get; } = new BackupDeviceList();
        public string BackupSetName { get; set; }
        public string BackupSetDescription { get; set; }
        public bool Initialize { get; set; }

        public event PercentCompleteEventHandler PercentComplete;

        public void SqlBackup(Server srv)
        {
            var cn = srv.ConnectionContext.Aberta();
            var sql = new StringBuilder("BACKUP DATABASE [" + Database.Replace("]", "]]") + "] TO ");
            using (var cmd = new SqlCommand { Connection = cn, CommandTimeout = ServerConnection.Timeout })
            {
                for (int i = 0; i < Devices.Count; i++)
                {
                    sql.Append(i > 0 ? ", " : "").Append("DISK = @disco" + i);
                    cmd.Parameters.AddWithValue("@disco" + i, Devices[i]);
                }
                sql.Append(" WITH ").Append(Initialize ? "INIT" : "NOINIT").Append(", STATS = 10");
                if (BackupSetName != null) { sql.Append(", NAME = @nome"); cmd.Parameters.AddWithValue("@nome", BackupSetName); }
                if (BackupSetDescription != null) { sql.Append(", DESCRIPTION = @descricao"); cmd.Parameters.AddWithValue("@descricao", BackupSetDescription); }
                cmd.CommandText = sql.ToString();
                // "n percent processed." (message 3211) is the server's progress, as SMO reads it
                SqlInfoMessageEventHandler progresso = (s, e) =>
                {
                    foreach (SqlError m in e.Errors)
                    {
                        var n = Regex.Match(m.Message, @"^\s*(\d+) percent");
                        if (m.Number == 3211 && n.Success) PercentComplete?.Invoke(this, new PercentCompleteEventArgs(int.Parse(n.Groups[1].Value)));
                    }
                };
                cn.InfoMessage += progresso;
                try { cmd.ExecuteNonQuery(); }
                finally { cn.InfoMessage -= progresso; }
            }
        }
    }
}
