// Stands in for SQL Server's sqlcmd: runs a T-SQL script (batches split at GO lines) or a query
// through System.Data.SqlClient, prints result sets and messages; exits 1 if a batch failed.
// sqlcmd [-S server] [-d database] [-U user] [-P password] (-i file | -Q query)
using System;
using System.Data.SqlClient;
using System.IO;
using System.Text;
using System.Text.RegularExpressions;

static class Sqlcmd
{
    static int Main(string[] args)
    {
        string servidor = "localhost", banco = "master", usuario = "sa", senha = "", arquivo = null, consulta = null;
        for (int i = 0; i + 1 < args.Length; i += 2)
            switch (args[i])
            {
                case "-S": servidor = args[i + 1]; break;
                case "-d": banco = args[i + 1]; break;
                case "-U": usuario = args[i + 1]; break;
                case "-P": senha = args[i + 1]; break;
                case "-i": arquivo = args[i + 1]; break;
                case "-Q": consulta = args[i + 1]; break;
                default: Console.Error.WriteLine("usage: sqlcmd [-S server] [-d database] [-U user] [-P password] (-i file | -Q query)"); return 2;
            }
        string texto = arquivo != null ? File.ReadAllText(arquivo, Encoding.UTF8) : consulta;
        if (texto == null) { Console.Error.WriteLine("sqlcmd: -i file or -Q query"); return 2; }
        int falhas = 0;
        var cs = new SqlConnectionStringBuilder { DataSource = servidor, InitialCatalog = banco, UserID = usuario, Password = senha, Pooling = false };
        using (var cn = new SqlConnection(cs.ConnectionString))
        {
            cn.InfoMessage += (s, e) => Console.WriteLine(e.Message);
            cn.Open();
            foreach (var lote in Regex.Split(texto, @"^\s*GO\s*(?:--.*)?$", RegexOptions.Multiline | RegexOptions.IgnoreCase))
            {
                if (lote.Trim().Length == 0) continue;
                try
                {
                    using (var cmd = new SqlCommand(lote, cn) { CommandTimeout = 0 })
                    using (var r = cmd.ExecuteReader())
                        do
                        {
                            if (r.FieldCount == 0) continue;
                            var nomes = new string[r.FieldCount];
                            for (int i = 0; i < r.FieldCount; i++) nomes[i] = r.GetName(i);
                            Console.WriteLine(string.Join("\t", nomes));
                            int n = 0;
                            while (r.Read())
                            {
                                var v = new object[r.FieldCount]; r.GetValues(v); n++;
                                Console.WriteLine(string.Join("\t", Array.ConvertAll(v, x => x is DBNull ? "NULL" : Convert.ToString(x))));
                            }
                            Console.WriteLine("(" + n + " rows affected)");
                        } while (r.NextResult());
                }
                catch (SqlException e)
                {
                    falhas++;
                    foreach (SqlError x in e.Errors) Console.Error.WriteLine("Msg " + x.Number + ", Level " + x.Class + ", State " + x.State + ", Line " + x.LineNumber + "\n" + x.Message);
                }
            }
        }
        return falhas > 0 ? 1 : 0;
    }
}
