// Stands in for SQL Server's query processor: runs T-SQL batches, sp_executesql and stored
// procedures statement by statement on one MariaDB connection. Control flow (IF, WHILE, BEGIN/END,
// TRY/CATCH, RETURN, cursors), variables, transactions, procedures (kept as T-SQL text in
// tds.procedimentos) and DDL are carried out here; queries and DML go to MariaDB as the Tradutor
// writes them, with the variables as parameters. Results go back as TDS tokens.
using System.Collections.Concurrent;
using System.Text;
using System.Text.RegularExpressions;
using Microsoft.SqlServer.TransactSql.ScriptDom;
using MySqlConnector;

namespace SqlServer;

class ErroSql : Exception
{
    public int Numero; public byte Classe;
    public ErroSql(int numero, string msg, byte classe = 16) : base(msg) { Numero = numero; Classe = classe; }
}

class Var { public string Tipo; public object Valor = DBNull.Value; }

class Escopo
{
    public Dictionary<string, Var> Vars = new(StringComparer.OrdinalIgnoreCase);
    public bool Proc, Saiu, Parar, Continuar;
    public int Retorno;
    public ErroSql Erro;
}

class Cursor { public SelectStatement Consulta; public Tradutor Tr; public List<object[]> Linhas; public int Pos; }

class Executor : IDisposable
{
    readonly MySqlConnection cn; readonly TdsEscritor w; readonly int spid;
    public string Banco = "master";
    public readonly HashSet<string> Temporarias = new(StringComparer.OrdinalIgnoreCase);
    readonly Dictionary<string, Dictionary<string, string>> colunas = new(StringComparer.OrdinalIgnoreCase);
    readonly Dictionary<string, Cursor> cursores = new(StringComparer.OrdinalIgnoreCase);
    readonly HashSet<string> pontos = new(StringComparer.OrdinalIgnoreCase);
    object ultimoId = DBNull.Value;
    long linhas, transId;
    int trancount, ultimoErro, fetch = -1;
    string ultimaMsg = "";
    bool nocount, fmtonly;
    Escopo atual;
    static readonly bool log = Environment.GetEnvironmentVariable("SQLSERVER_LOG_SQL") == "1";
    static readonly ConcurrentDictionary<string, TSqlFragment> analisados = new();

    public Executor(MySqlConnection cn, TdsEscritor w, int spid)
    {
        this.cn = cn; this.w = w; this.spid = spid;
        Exec("SET NAMES utf8mb4 COLLATE utf8mb4_uca1400_as_ci, SESSION wait_timeout = 31536000");
    }

    public void Dispose() => cn.Dispose();

    void Exec(string sql) { using var c = new MySqlCommand(sql, cn); c.ExecuteNonQuery(); }

    public bool Existe(string banco)
    {
        using var c = new MySqlCommand("SELECT COUNT(*) FROM information_schema.schemata WHERE schema_name = @b", cn);
        c.Parameters.AddWithValue("@b", banco);
        return Convert.ToInt32(c.ExecuteScalar()) > 0;
    }

    public void TrocarBanco(string banco, bool avisar = true)
    {
        if (!Existe(banco)) throw new ErroSql(911, $"Database '{banco}' does not exist. Make sure that the name is entered correctly.");
        cn.ChangeDatabase(banco);
        string velho = Banco; Banco = banco; colunas.Clear();
        if (avisar)
        {
            w.EnvChange(1, banco, velho);
            w.Mensagem(false, 5701, 0, $"Changed database context to '{banco}'.");
        }
    }

    public void Reiniciar(string banco)
    {
        if (trancount > 0) { Exec("ROLLBACK"); trancount = 0; }
        foreach (var t in Temporarias) Exec("DROP TEMPORARY TABLE IF EXISTS " + Tradutor.Q(t));
        Temporarias.Clear(); cursores.Clear(); nocount = fmtonly = false;
        if (!Banco.Equals(banco, StringComparison.OrdinalIgnoreCase)) TrocarBanco(banco, false);
    }

    /// <summary>Columns of a table (temporary ones too) with their MariaDB types.</summary>
    public Dictionary<string, string> Colunas(string tabela)
    {
        if (colunas.TryGetValue(tabela, out var d)) return d;
        d = new(StringComparer.OrdinalIgnoreCase);
        try
        {
            using var c = new MySqlCommand("SHOW COLUMNS FROM " + Tradutor.Q(tabela), cn);
            using var r = c.ExecuteReader();
            while (r.Read()) d[r.GetString(0)] = r.GetString(1) + (r.GetString(5).Contains("auto_increment") ? " identity" : "");
        }
        catch (MySqlException) { }
        return colunas[tabela] = d;
    }

    public char TipoVariavel(string nome) => atual != null && atual.Vars.TryGetValue(nome, out var v) ? Tipos.Tipo(v.Tipo) : '?';

    public string Global(string nome, Tradutor tr) => tr.Var(nome.ToUpperInvariant());

    object ValorGlobal(string nome) => nome switch
    {
        "@@IDENTITY" => ultimoId,
        "@@ROWCOUNT" => (int)linhas,
        "@@TRANCOUNT" => trancount,
        "@@ERROR" => ultimoErro,
        "@@ERROR_MESSAGE" => ultimaMsg,
        "@@FETCH_STATUS" => fetch,
        "@@SPID" => spid,
        "@@SERVERNAME" => Servidor.Nome,
        "@@SERVICENAME" => "MSSQLSERVER",
        "@@LANGUAGE" => "us_english",
        "@@DATEFIRST" => 7,
        "@@VERSION" => "Microsoft SQL Server 2008 R2 (RTM) - 10.50.1600.1 (stand-in on MariaDB)",
        _ => DBNull.Value
    };

    // ---------- entry points ----------

    public void Lote(string sql)
    {
        try { Texto(sql, new Escopo()); }
        catch (Exception x) { Erro(Falha(x, sql)); w.Done(0xFD, TdsEscritor.DoneErro, 0, 0); return; }
        w.Done(0xFD, 0, 0, 0);
    }

    public void Rpc(string nome, List<Argumento> args)
    {
        int ret = 0;
        var saidas = new List<(int ordem, Argumento a, object valor)>();
        try
        {
            var pars = args.Select(a => (a.Nome, a.Valor, a.Saida, a.Tipo)).ToList();
            var e = new Escopo { Proc = true };
            var res = Procedimento(nome, pars, e);
            ret = res.ret;
            for (int i = 0; i < args.Count; i++)
                if (args[i].Saida) saidas.Add((i, args[i], res.saidas.TryGetValue(i, out var v) ? v : DBNull.Value));
        }
        catch (Exception x) { Erro(Falha(x, nome)); w.Done(0xFE, TdsEscritor.DoneErro, 0, 0); return; }
        w.B(0x79); w.I32(ret);
        foreach (var (ordem, a, valor) in saidas)
        {
            var m = Regex.Match(a.Tipo ?? "", @"\((\d+),(\d+)\)");
            var col = Coluna.De(a.Nome, Tipos.Clr(a.Tipo), 4000, m.Success ? int.Parse(m.Groups[1].Value) : 18, m.Success ? int.Parse(m.Groups[2].Value) : 4);
            if (col.Tipo == 0x6A && !m.Success && valor is decimal dv) { col.Precisao = 38; col.Escala = (byte)Math.Min(10, (decimal.GetBits(dv)[3] >> 16) & 0xFF); }
            w.B(0xAC); w.U16(ordem); w.BVarchar(a.Nome); w.B(1); w.I32(0); w.U16(1);
            col.TipoInfo(w); col.Valor(w, valor);
        }
        w.Done(0xFE, 0, 0, 0);
    }

    /// <summary>Any failure as the SQL error the client gets.</summary>
    ErroSql Falha(Exception x, string sql) => x switch
    {
        ErroSql e => e,
        MySqlException m => Traduzir(m, sql),
        _ => Registrar(x, sql)
    };

    ErroSql Registrar(Exception x, string sql)
    {
        Console.WriteLine($"[{spid}] {x}\n  {sql}");
        return new ErroSql(50000, x.Message);
    }

    void Erro(ErroSql x)
    {
        ultimoErro = x.Numero; ultimaMsg = x.Message;
        w.Mensagem(true, x.Numero, x.Classe, x.Message);
    }

    // ---------- transactions ----------

    public void Comecar(int iso = 0)
    {
        if (trancount == 0)
        {
            string nivel = iso switch { 1 => "READ UNCOMMITTED", 2 => "READ COMMITTED", 3 => "REPEATABLE READ", 4 or 5 => "SERIALIZABLE", _ => null };
            if (nivel != null) Exec("SET TRANSACTION ISOLATION LEVEL " + nivel);
            Exec("START TRANSACTION");
            transId++;
            w.EnvChangeBytes(8, BitConverter.GetBytes(transId), Array.Empty<byte>());
        }
        trancount++;
    }

    public void Confirmar()
    {
        if (trancount == 0) throw new ErroSql(3902, "The COMMIT TRANSACTION request has no corresponding BEGIN TRANSACTION.");
        if (--trancount > 0) return;
        Exec("COMMIT"); pontos.Clear();
        w.EnvChangeBytes(9, Array.Empty<byte>(), BitConverter.GetBytes(transId));
    }

    public void Desfazer(string nome)
    {
        if (!string.IsNullOrEmpty(nome) && pontos.Contains(nome)) { Exec("ROLLBACK TO SAVEPOINT " + Tradutor.Q(nome)); return; }
        if (trancount == 0) throw new ErroSql(3903, "The ROLLBACK TRANSACTION request has no corresponding BEGIN TRANSACTION.");
        Exec("ROLLBACK"); trancount = 0; pontos.Clear();
        w.EnvChangeBytes(10, Array.Empty<byte>(), BitConverter.GetBytes(transId));
    }

    public void Salvar(string nome) { Exec("SAVEPOINT " + Tradutor.Q(nome)); pontos.Add(nome); }

    // ---------- statements ----------

    TSqlFragment Analisar(string sql)
    {
        if (analisados.TryGetValue(sql, out var f)) return f;
        var p = new TSql160Parser(true);
        f = p.Parse(new StringReader(sql), out var erros);
        if (erros.Count > 0)
        {
            var e = erros[0];
            Console.WriteLine($"[{spid}] T-SQL parse error: {e.Message}\n{sql}");
            throw new ErroSql(102, $"Incorrect syntax near line {e.Line}: {e.Message}");
        }
        if (analisados.Count > 5000) analisados.Clear();
        return analisados[sql] = f;
    }

    void Texto(string sql, Escopo e)
    {
        if (log) Console.WriteLine($"[{spid}] {Banco}> {sql}");
        var f = Analisar(sql);
        var tr = new Tradutor(f, this);
        foreach (var b in ((TSqlScript)f).Batches) Lista(b.Statements, tr, e);
    }

    void Lista(IList<TSqlStatement> l, Tradutor tr, Escopo e)
    {
        foreach (var s in l)
        {
            if (e.Saiu || e.Parar || e.Continuar) return;
            var ant = atual; atual = e;
            try { Comando(s, tr, e); }
            finally { atual = ant; }
        }
    }

    void Feito(Escopo e, int cmd, long n, bool conta)
    {
        linhas = n;
        w.Done(e.Proc ? (byte)0xFF : (byte)0xFD, TdsEscritor.DoneMais | (conta && !nocount ? TdsEscritor.DoneContagem : 0), cmd, n);
    }

    MySqlCommand Cmd(string sql, Tradutor tr, Escopo e)
    {
        // variables go in as literals: MySqlConnector would escape backslashes, which MariaDB
        // (NO_BACKSLASH_ESCAPES, as T-SQL strings) keeps as text
        if (tr.Parametros.Count > 0)
        {
            var valores = new Dictionary<string, string>();
            foreach (var (nome, p) in tr.Parametros)
            {
                object v;
                if (nome.StartsWith("@@")) v = ValorGlobal(nome);
                else if (e.Vars.TryGetValue(nome, out var x)) v = x.Valor;
                else if (sql.Contains(p)) throw new ErroSql(137, $"Must declare the scalar variable \"{nome}\".", 15);
                else continue;
                valores[p] = Literal(v);
            }
            sql = Regex.Replace(sql, @"@v\d+_", m => valores.TryGetValue(m.Value, out var l) ? l : m.Value);
        }
        if (log) Console.WriteLine($"[{spid}]   -> {sql}");
        return new MySqlCommand(sql, cn);
    }

    static string Literal(object v) => v switch
    {
        null or DBNull => "NULL",
        string s => Tradutor.L(s),
        bool b => b ? "1" : "0",
        DateTime d => d.ToString("\\'yyyy-MM-dd HH:mm:ss.fff\\'", System.Globalization.CultureInfo.InvariantCulture),
        TimeSpan t => "'" + t.ToString("c") + "'",
        byte[] b => "X'" + Convert.ToHexString(b) + "'",
        Guid g => "'" + g + "'",
        double f => f.ToString("R", System.Globalization.CultureInfo.InvariantCulture),
        float f => ((double)f).ToString("R", System.Globalization.CultureInfo.InvariantCulture),
        IFormattable n => n.ToString(null, System.Globalization.CultureInfo.InvariantCulture),
        _ => Tradutor.L(v.ToString())
    };

    ErroSql Traduzir(MySqlException x, string sql)
    {
        Console.WriteLine($"[{spid}] MariaDB {x.Number}: {x.Message}\n  {sql}");
        string m = x.Message;
        string Nome(string padrao) { var g = Regex.Match(m, padrao); return g.Success ? g.Groups[1].Value : ""; }
        return x.Number switch
        {
            1062 => new ErroSql(2627, $"Violation of PRIMARY KEY constraint '{Nome(@"for key '([^']*)'")}'. Cannot insert duplicate key in object. The duplicate key value is ({Nome(@"entry '([^']*)'")}).", 14),
            1146 => new ErroSql(208, $"Invalid object name '{Nome(@"Table '[^.]*\.([^']*)'")}'."),
            1054 => new ErroSql(207, $"Invalid column name '{Nome(@"column '(?:[^.']*\.)?([^']*)'")}'."),
            1048 => new ErroSql(515, $"Cannot insert the value NULL into column '{Nome(@"Column '([^']*)'")}'; column does not allow nulls. INSERT fails."),
            1451 or 1452 => new ErroSql(547, "The statement conflicted with the FOREIGN KEY constraint. " + m),
            1406 => new ErroSql(8152, "String or binary data would be truncated."),
            1264 or 1690 => new ErroSql(8115, "Arithmetic overflow error converting expression to data type numeric."),
            1292 or 1366 or 1411 => new ErroSql(245, "Conversion failed. " + m),
            1365 => new ErroSql(8134, "Divide by zero error encountered."),
            1050 => new ErroSql(2714, $"There is already an object named '{Nome(@"Table '([^']*)'")}' in the database."),
            1051 => new ErroSql(3701, $"Cannot drop the table '{Nome(@"table '(?:[^.']*\.)?([^']*)'")}', because it does not exist or you do not have permission."),
            1049 => new ErroSql(911, $"Database '{Nome(@"database '([^']*)'")}' does not exist. Make sure that the name is entered correctly."),
            1007 => new ErroSql(1801, $"Database '{Nome(@"database '([^']*)'")}' already exists. Choose a different database name."),
            1213 => new ErroSql(1205, "Transaction was deadlocked on lock resources with another process and has been chosen as the deadlock victim. Rerun the transaction.", 13),
            1205 => new ErroSql(1222, "Lock request time out period exceeded."),
            1064 => new ErroSql(102, "Incorrect syntax: " + m, 15),
            _ => new ErroSql(50000, m)
        };
    }

    long NaoConsulta(string sql, Tradutor tr, Escopo e)
    {
        using var c = Cmd(sql, tr, e);
        try
        {
            long n = c.ExecuteNonQuery();
            if (c.LastInsertedId > 0) ultimoId = (decimal)c.LastInsertedId;
            return n;
        }
        catch (MySqlException x) { throw Traduzir(x, sql); }
    }

    List<object[]> Linhas(string sql, Tradutor tr, Escopo e)
    {
        using var c = Cmd(sql, tr, e);
        try
        {
            using var r = c.ExecuteReader();
            var l = new List<object[]>();
            while (r.Read()) { var v = new object[r.FieldCount]; r.GetValues(v); l.Add(v); }
            return l;
        }
        catch (MySqlException x) { throw Traduzir(x, sql); }
    }

    object Escalar(string sql, Tradutor tr, Escopo e)
    {
        var l = Linhas(sql, tr, e);
        return l.Count > 0 ? l[0][0] : DBNull.Value;
    }

    /// <summary>Runs a query and sends its rows as a result set.</summary>
    void Consulta(string sql, Tradutor tr, Escopo e)
    {
        using var c = Cmd(sql, tr, e);
        List<object[]> rows = new();
        System.Collections.ObjectModel.ReadOnlyCollection<System.Data.Common.DbColumn> esquema;
        try
        {
            using var r = c.ExecuteReader();
            esquema = r.GetColumnSchema();
            if (!fmtonly) while (r.Read()) { var v = new object[r.FieldCount]; r.GetValues(v); rows.Add(v); }
        }
        catch (MySqlException x) { throw Traduzir(x, sql); }
        var cols = new Coluna[esquema.Count];
        for (int i = 0; i < cols.Length; i++)
        {
            var d = esquema[i];
            var tipo = d.DataType ?? typeof(string);
            bool calculada = string.IsNullOrEmpty(d.BaseColumnName);
            int k = i;
            if (tipo == typeof(ulong) || tipo == typeof(uint)) tipo = typeof(long);
            if (tr.Forcados.TryGetValue(d.ColumnName, out var forcado)) { tipo = forcado; calculada = false; }
            else if (tr.ForcadosBit.TryGetValue(d.ColumnName, out var bit) && bit()) { tipo = typeof(bool); calculada = false; }
            if (calculada && (tipo == typeof(long) || tipo == typeof(decimal) && (d.NumericScale ?? 0) == 0)
                && rows.All(x => x[k] is DBNull || Convert.ToDecimal(x[k]) is var n && n == Math.Truncate(n) && n >= int.MinValue && n <= int.MaxValue))
                tipo = typeof(int);
            string nome = d.ColumnName.StartsWith("__sem_nome") ? "" : d.ColumnName;
            cols[i] = Coluna.De(nome, tipo, d.ColumnSize ?? 0, d.NumericPrecision ?? 18, d.NumericScale ?? 0);
            if (tipo == typeof(decimal) && d.NumericPrecision > 38) { cols[i].Precisao = 38; cols[i].Escala = (byte)Math.Min((int)cols[i].Escala, 18); }
        }
        w.B(0x81); w.U16(cols.Length);
        for (int i = 0; i < cols.Length; i++)
        {
            w.I32(0); w.U16(0x0009 | (esquema[i].IsAutoIncrement == true ? 0x10 : 0));
            cols[i].TipoInfo(w); w.BVarchar(cols[i].Nome);
        }
        foreach (var row in rows)
        {
            w.B(0xD1);
            for (int i = 0; i < cols.Length; i++) cols[i].Valor(w, row[i]);
        }
        Feito(e, 0xC1, rows.Count, true);
    }

    /// <summary>A procedure's argument: a bare name (EXEC sp_helpindex [Grupo Subgrupo]) is the
    /// text of that name, as SQL Server takes it.</summary>
    object Argumento(ScalarExpression x, Tradutor tr, Escopo e) => x switch
    {
        IdentifierLiteral id => id.Value,
        ColumnReferenceExpression c when c.MultiPartIdentifier?.Identifiers.Count == 1 => c.MultiPartIdentifier.Identifiers[0].Value,
        _ => Avaliar(x, tr, e)
    };

    object Avaliar(ScalarExpression x, Tradutor tr, Escopo e) => x switch
    {
        null => DBNull.Value,
        NullLiteral => DBNull.Value,
        StringLiteral s => s.Value,
        IntegerLiteral i => long.Parse(i.Value),
        VariableReference v when e.Vars.TryGetValue(v.Name, out var variavel) => variavel.Valor,
        _ => Escalar("SELECT " + tr.T(x), tr, e)
    };

    bool Condicao(BooleanExpression p, Tradutor tr, Escopo e) =>
        Convert.ToInt32(Escalar($"SELECT CASE WHEN {tr.T(p)} THEN 1 ELSE 0 END", tr, e)) == 1;

    static object Coagir(object v, string tipo)
    {
        if (v == null || v is DBNull || string.IsNullOrEmpty(tipo)) return v ?? DBNull.Value;
        var t = Tipos.Clr(tipo);
        try
        {
            if (t == typeof(string))
            {
                string s = v is DateTime d ? d.ToString("MMM d yyyy h:mmtt", System.Globalization.CultureInfo.InvariantCulture)
                    : v is byte[] b ? Encoding.UTF8.GetString(b) : Convert.ToString(v, System.Globalization.CultureInfo.InvariantCulture);
                var m = Regex.Match(tipo, @"char\s*\((\d+)\)", RegexOptions.IgnoreCase);
                return m.Success && s.Length > int.Parse(m.Groups[1].Value) ? s[..int.Parse(m.Groups[1].Value)] : s;
            }
            if (t == typeof(bool)) return v is string texto ? texto.Trim() is "1" or "true" or "True" : Convert.ToDecimal(v) != 0;
            if (t == typeof(byte[]) || t == typeof(Guid)) return v;
            if (t == typeof(TimeSpan)) return v is TimeSpan ? v : TimeSpan.Parse(v.ToString());
            if (t == typeof(DateTime) && v is string ds) return DateTime.Parse(ds, System.Globalization.CultureInfo.InvariantCulture);
            // an empty (or blank) string becomes 0 in an integer, float or money, as SQL Server converts it;
            // decimal and numeric refuse it there too
            if (v is string vazio && vazio.Trim() == "" && (t != typeof(decimal) || Regex.IsMatch(tipo, @"^\s*(small)?money\b", RegexOptions.IgnoreCase))) v = 0;
            if ((t == typeof(int) || t == typeof(long) || t == typeof(short) || t == typeof(byte)) && v is not string) v = Math.Truncate(Convert.ToDecimal(v));
            return Convert.ChangeType(v, t, System.Globalization.CultureInfo.InvariantCulture);
        }
        catch (Exception x) when (x is FormatException or InvalidCastException or OverflowException)
        {
            throw new ErroSql(245, $"Conversion failed when converting the value '{v}' to data type {tipo}.");
        }
    }

    void Atribuir(Escopo e, string nome, object v)
    {
        if (!e.Vars.TryGetValue(nome, out var x)) throw new ErroSql(137, $"Must declare the scalar variable \"{nome}\".", 15);
        x.Valor = Coagir(v, x.Tipo);
    }

    string Fonte(TSqlFragment f) => f == null ? "" : string.Concat(Enumerable.Range(f.FirstTokenIndex, f.LastTokenIndex - f.FirstTokenIndex + 1).Select(i => f.ScriptTokenStream[i].Text));

    void Comando(TSqlStatement s, Tradutor tr, Escopo e)
    {
        switch (s)
        {
            case SelectStatement sel: Selecionar(sel, tr, e); break;
            case InsertStatement or UpdateStatement or DeleteStatement or MergeStatement:
                if (fmtonly) break;
                if (s is InsertStatement ins && ins.InsertSpecification.InsertSource is ExecuteInsertSource) throw new ErroSql(50000, "INSERT ... EXEC is not supported by the stand-in.");
                Feito(e, s is InsertStatement ? 0xC3 : s is DeleteStatement ? 0xC4 : 0xC5, NaoConsulta(tr.T(s), tr, e), true);
                break;
            case DeclareVariableStatement d:
                foreach (var v in d.Declarations)
                {
                    e.Vars[v.VariableName.Value] = new Var { Tipo = Fonte(v.DataType) };
                    if (v.Value != null) Atribuir(e, v.VariableName.Value, Avaliar(v.Value, tr, e));
                }
                break;
            case DeclareTableVariableStatement dt:
                {
                    string nome = dt.Body.VariableName.Value;
                    Exec("DROP TEMPORARY TABLE IF EXISTS " + Tradutor.Q(nome));
                    Exec(CriarTabela(nome, dt.Body.Definition, tr, true));
                    Temporarias.Add(nome); break;
                }
            case SetVariableStatement sv:
                {
                    string nome = sv.Variable.Name;
                    object v = sv.AssignmentKind switch
                    {
                        AssignmentKind.Equals => Avaliar(sv.Expression, tr, e),
                        var k => Escalar($"SELECT {tr.T(sv.Variable)} {(k == AssignmentKind.AddEquals ? "+" : k == AssignmentKind.SubtractEquals ? "-" : k == AssignmentKind.MultiplyEquals ? "*" : "/")} ({tr.T(sv.Expression)})", tr, e)
                    };
                    if (sv.AssignmentKind == AssignmentKind.AddEquals && TipoVariavel(nome) == 't') v = Escalar($"SELECT CONCAT({tr.T(sv.Variable)}, {tr.T(sv.Expression)})", tr, e);
                    Atribuir(e, nome, v); break;
                }
            case IfStatement i:
                if (Condicao(i.Predicate, tr, e)) Comando(i.ThenStatement, tr, e);
                else if (i.ElseStatement != null) Comando(i.ElseStatement, tr, e);
                break;
            case WhileStatement wh:
                for (int n = 0; !e.Saiu && Condicao(wh.Predicate, tr, e); n++)
                {
                    if (n > 10_000_000) throw new ErroSql(50000, "WHILE loop did not end.");
                    Comando(wh.Statement, tr, e);
                    if (e.Parar) { e.Parar = false; break; }
                    e.Continuar = false;
                }
                break;
            case BreakStatement: e.Parar = true; break;
            case ContinueStatement: e.Continuar = true; break;
            case BeginEndBlockStatement b: Lista(b.StatementList.Statements, tr, e); break;
            case TryCatchStatement tc:
                try { Lista(tc.TryStatements.Statements, tr, e); }
                catch (ErroSql x) { ultimoErro = x.Numero; ultimaMsg = x.Message; Lista(tc.CatchStatements.Statements, tr, e); }
                break;
            case ReturnStatement r:
                e.Retorno = r.Expression == null ? 0 : Convert.ToInt32(Avaliar(r.Expression, tr, e));
                e.Saiu = true; break;
            case PrintStatement p: w.Mensagem(false, 0, 0, Convert.ToString(Avaliar(p.Expression, tr, e))); break;
            case RaiseErrorStatement re:
                {
                    string msg = Convert.ToString(Avaliar(re.FirstParameter, tr, e));
                    int sev = Convert.ToInt32(Avaliar(re.SecondParameter, tr, e));
                    var args = re.OptionalParameters.Select(x => Avaliar(x, tr, e)).ToArray();
                    int k = 0; msg = Regex.Replace(msg, @"%[-+ 0#]*\d*[dislu]", _ => k < args.Length ? Convert.ToString(args[k++]) : "");
                    if (sev > 10) throw new ErroSql(50000, msg, (byte)sev);
                    w.Mensagem(false, 50000, (byte)sev, msg); break;
                }
            case ThrowStatement th:
                if (th.ErrorNumber == null) throw e.Erro ?? new ErroSql(ultimoErro, ultimaMsg);
                throw new ErroSql(Convert.ToInt32(Avaliar(th.ErrorNumber, tr, e)), Convert.ToString(Avaliar(th.Message, tr, e)));
            case BeginTransactionStatement: Comecar(); break;
            case CommitTransactionStatement: Confirmar(); break;
            case RollbackTransactionStatement rb: Desfazer(rb.Name?.Value); break;
            case SaveTransactionStatement sp: Salvar(sp.Name.Value); break;
            case UseStatement u: TrocarBanco(u.DatabaseName.Value); break;
            case ExecuteStatement ex: Executar(ex.ExecuteSpecification, tr, e); break;
            case PredicateSetStatement ps:
                if (ps.Options.HasFlag(SetOptions.NoCount)) nocount = ps.IsOn;
                if (ps.Options.HasFlag(SetOptions.FmtOnly)) fmtonly = ps.IsOn;
                break;
            case SetTransactionIsolationLevelStatement iso:
                Exec("SET SESSION TRANSACTION ISOLATION LEVEL " + iso.Level switch
                {
                    IsolationLevel.ReadUncommitted => "READ UNCOMMITTED", IsolationLevel.RepeatableRead => "REPEATABLE READ",
                    IsolationLevel.Serializable or IsolationLevel.Snapshot => "SERIALIZABLE", _ => "READ COMMITTED"
                });
                break;
            case SetIdentityInsertStatement or SetCommandStatement or SetRowCountStatement or SetOnOffStatement or SetErrorLevelStatement
                or AlterDatabaseStatement or DbccStatement when s is not DbccStatement { Command: DbccCommand.CheckIdent }:
                break;
            case DbccStatement db:
                {
                    var t = db.Literals.Count > 0 ? Avaliar(db.Literals[0].Value, tr, e)?.ToString() : null;
                    var n = db.Literals.Count > 2 ? Convert.ToInt64(Avaliar(db.Literals[2].Value, tr, e)) : 0;
                    if (t != null) Exec($"ALTER TABLE {Tradutor.Q(t.Trim('[', ']'))} AUTO_INCREMENT = {n + 1}");
                    break;
                }
            case DeclareCursorStatement dc: cursores[dc.Name.Value] = new Cursor { Consulta = dc.CursorDefinition.Select, Tr = tr }; break;
            case OpenCursorStatement oc:
                {
                    var c = CursorDe(oc.Cursor.Name.Value);
                    c.Linhas = Linhas(c.Tr.T(c.Consulta.QueryExpression), c.Tr, e); c.Pos = 0; break;
                }
            case FetchCursorStatement fc:
                {
                    var c = CursorDe(fc.Cursor.Name.Value);
                    if (c.Linhas == null || c.Pos >= c.Linhas.Count) { fetch = -1; break; }
                    var row = c.Linhas[c.Pos++]; fetch = 0;
                    for (int i = 0; i < fc.IntoVariables.Count && i < row.Length; i++) Atribuir(e, fc.IntoVariables[i].Name, row[i]);
                    break;
                }
            case CloseCursorStatement cc: CursorDe(cc.Cursor.Name.Value).Linhas = null; break;
            case DeallocateCursorStatement dc2: cursores.Remove(dc2.Cursor.Name.Value); break;
            case LabelStatement or WaitForStatement: break;
            case InsertBulkStatement ib: carga = tr.Nome(ib.To); break;
            case BackupDatabaseStatement bk: Backup(bk, tr, e); break;
            case ProcedureStatementBody or CreateFunctionStatement or AlterFunctionStatement or CreateOrAlterFunctionStatement or TriggerStatementBody:
                GuardarProcedimento(s); break;
            case DropProcedureStatement or DropFunctionStatement or DropTriggerStatement:
                foreach (var o in ((DropObjectsStatement)s).Objects)
                {
                    using var c = new MySqlCommand("DELETE FROM tds.procedimentos WHERE banco = @b AND nome = @n", cn);
                    c.Parameters.AddWithValue("@b", Banco); c.Parameters.AddWithValue("@n", o.BaseIdentifier.Value);
                    if (c.ExecuteNonQuery() == 0 && !((DropObjectsStatement)s).IsIfExists)
                        throw new ErroSql(3701, $"Cannot drop the procedure '{o.BaseIdentifier.Value}', because it does not exist or you do not have permission.", 11);
                }
                break;
            default: Ddl(s, tr, e); break;
        }
    }

    Cursor CursorDe(string nome) => cursores.TryGetValue(nome, out var c) ? c : throw new ErroSql(16916, $"A cursor with the name '{nome}' does not exist.");

    void Selecionar(SelectStatement sel, Tradutor tr, Escopo e)
    {
        if (sel.Into != null)
        {
            string nome = sel.Into.BaseIdentifier.Value; bool temp = nome.StartsWith('#');
            long n = NaoConsulta($"CREATE {(temp ? "TEMPORARY " : "")}TABLE {tr.Nome(sel.Into)} AS {tr.T(sel)}", tr, e);
            if (temp) Temporarias.Add(nome); colunas.Clear();
            Feito(e, 0xC1, n, true); return;
        }
        if (sel.QueryExpression is QuerySpecification q && q.SelectElements.Any(x => x is SelectSetVariable))
        {
            var l = Linhas(tr.T(sel), tr, e);
            if (l.Count > 0)
            {
                var row = l[^1];
                for (int i = 0; i < q.SelectElements.Count; i++)
                    if (q.SelectElements[i] is SelectSetVariable sv) Atribuir(e, sv.Variable.Name, row[i]);
            }
            linhas = l.Count; return;
        }
        Consulta(tr.T(sel), tr, e);
    }

    string carga;

    /// <summary>A bulk-load message (SqlBulkCopy) after its INSERT BULK: column metadata and rows, inserted into the table.</summary>
    public void Carga(byte[] d)
    {
        var p = new TdsParametros(d, 0);
        long n = 0;
        try
        {
            if (carga == null || p.B() != 0x81) throw new ErroSql(4819, "Cannot bulk load. The bulk data stream was incorrectly specified as sorted or the data violates a uniqueness constraint.");
            var tipos = new TdsParametros.TipoInfo[p.U16()]; var nomes = new string[tipos.Length];
            for (int i = 0; i < tipos.Length; i++)
            {
                p.I32(); p.U16(); tipos[i] = p.Tipo();
                if (tipos[i].T is 0x22 or 0x23 or 0x63) { int partes = p.B(); for (int k = 0; k < partes; k++) p.Unicode(p.U16()); }
                nomes[i] = p.BVarchar();
            }
            var linhas = new List<string>();
            while (!p.Fim && p.B() == 0xD1) linhas.Add("(" + string.Join(", ", tipos.Select(t => Literal(p.Valor(t, true).valor))) + ")");
            string cols = string.Join(", ", nomes.Select(Tradutor.Q));
            for (int i = 0; i < linhas.Count; i += 500)
            {
                string sql = $"INSERT INTO {carga} ({cols}) VALUES {string.Join(", ", linhas.Skip(i).Take(500))}";
                using var c = new MySqlCommand(sql, cn);
                try { n += c.ExecuteNonQuery(); } catch (MySqlException x) { throw Traduzir(x, sql[..Math.Min(sql.Length, 500)]); }
            }
        }
        catch (Exception x) { Erro(Falha(x, "bulk load")); w.Done(0xFD, TdsEscritor.DoneErro, 0, 0); return; }
        finally { carga = null; }
        w.Done(0xFD, TdsEscritor.DoneContagem, 0, n);
    }

    // ---------- procedures ----------

    void GuardarProcedimento(TSqlStatement s)
    {
        var nome = s switch
        {
            ProcedureStatementBody p => p.ProcedureReference.Name,
            FunctionStatementBody f => f.Name,
            TriggerStatementBody t => t.Name,
            _ => null
        };
        string tipo = s is ProcedureStatementBody ? "P" : s is TriggerStatementBody ? "TR" : "FN";
        bool criar = s is CreateProcedureStatement or CreateFunctionStatement or CreateTriggerStatement;
        string texto = Fonte(s);
        using var c = new MySqlCommand((criar ? "INSERT" : "REPLACE") + " INTO tds.procedimentos (banco, nome, tipo, texto, criado) VALUES (@b, @n, @t, @x, NOW())", cn);
        c.Parameters.AddWithValue("@b", Banco); c.Parameters.AddWithValue("@n", nome.BaseIdentifier.Value);
        c.Parameters.AddWithValue("@t", tipo); c.Parameters.AddWithValue("@x", texto);
        try { c.ExecuteNonQuery(); }
        catch (MySqlException x) when (x.Number == 1062) { throw new ErroSql(2714, $"There is already an object named '{nome.BaseIdentifier.Value}' in the database."); }
    }

    string TextoProcedimento(string nome)
    {
        using var c = new MySqlCommand("SELECT texto FROM tds.procedimentos WHERE banco = @b AND nome = @n AND tipo = 'P'", cn);
        c.Parameters.AddWithValue("@b", Banco); c.Parameters.AddWithValue("@n", nome);
        return c.ExecuteScalar() as string;
    }

    static string NomeSimples(string nome) => nome.Split('.')[^1].Trim('[', ']', '"');

    /// <summary>Runs a stored procedure (or a system one); returns its return value and output values by argument position.</summary>
    (int ret, Dictionary<int, object> saidas) Procedimento(string nome, List<(string nome, object valor, bool saida, string tipo)> args, Escopo e)
    {
        string simples = NomeSimples(nome);
        var saidas = new Dictionary<int, object>();
        switch (simples.ToLowerInvariant())
        {
            case "sp_executesql":
                {
                    string sql = Convert.ToString(args[0].valor);
                    string decl = args.Count > 1 && (args[1].nome == "" || args[1].nome.Equals("@params", StringComparison.OrdinalIgnoreCase)) ? Convert.ToString(args[1].valor) : "";
                    int ini = decl == "" ? 1 : 2;
                    var defs = Declaracoes(decl);
                    foreach (var (n, t, _) in defs) e.Vars[n] = new Var { Tipo = t };
                    for (int i = ini; i < args.Count; i++)
                    {
                        string n = args[i].nome != "" ? args[i].nome : i - ini < defs.Count ? defs[i - ini].nome : null;
                        if (n == null) continue;
                        if (!e.Vars.ContainsKey(n)) e.Vars[n] = new Var { Tipo = args[i].tipo };
                        Atribuir(e, n, args[i].valor);
                    }
                    Texto(sql, e);
                    for (int i = ini; i < args.Count; i++)
                        if (args[i].saida) saidas[i] = e.Vars[args[i].nome != "" ? args[i].nome : defs[i - ini].nome].Valor;
                    return (0, saidas);
                }
            case "sp_helptext":
                {
                    var t = TextoProcedimento(NomeSimples(Convert.ToString(args[0].valor))) ?? throw new ErroSql(15009, $"The object '{args[0].valor}' does not exist in database '{Banco}'.");
                    var tr = new Tradutor(Analisar("SELECT 1"), this);
                    var linhasTexto = t.Split('\n').Select(x => "SELECT " + Tradutor.L(x + "\n") + " AS `Text`");
                    Consulta(string.Join(" UNION ALL ", linhasTexto), tr, e);
                    return (0, saidas);
                }
            case "sp_rename":
                {
                    string de = Convert.ToString(args[0].valor), para = Convert.ToString(args[1].valor);
                    string tipo = args.Count > 2 ? Convert.ToString(args[2].valor) : "";
                    var partes = de.Split('.').Select(x => x.Trim('[', ']')).ToArray();
                    if (tipo.Equals("COLUMN", StringComparison.OrdinalIgnoreCase))
                        Exec($"ALTER TABLE {Tradutor.Q(partes[^2])} RENAME COLUMN {Tradutor.Q(partes[^1])} TO {Tradutor.Q(para)}");
                    else if (tipo.Equals("INDEX", StringComparison.OrdinalIgnoreCase))
                        Exec($"ALTER TABLE {Tradutor.Q(partes[^2])} RENAME INDEX {Tradutor.Q(partes[^1])} TO {Tradutor.Q(para)}");
                    else Exec($"RENAME TABLE {Tradutor.Q(partes[^1])} TO {Tradutor.Q(para)}");
                    colunas.Clear();
                    w.Mensagem(false, 15477, 10, "Caution: Changing any part of an object name could break scripts and stored procedures.");
                    return (0, saidas);
                }
            case "sp_attach_db": case "sp_attach_single_file_db":
                {
                    string db = Convert.ToString(args.FirstOrDefault(a => a.nome.Equals("@dbname", StringComparison.OrdinalIgnoreCase) || a.nome == "").valor ?? args[0].valor);
                    // as SQL Server, a database of that name already on the server is not attached over
                    if (Linhas("SELECT 1 FROM information_schema.schemata WHERE schema_name = " + Tradutor.L(db), new Tradutor(Analisar("SELECT 1"), this), e).Count > 0)
                        throw new ErroSql(1801, $"Database '{db}' already exists. Choose a different database name.");
                    // the data file as sp_detach_db writes it (a Windows path is taken relative to run/), loaded into the new database
                    string arq = Convert.ToString(args.FirstOrDefault(a => a.nome.Equals("@filename1", StringComparison.OrdinalIgnoreCase)).valor
                        ?? args.Where(a => a.nome == "").ElementAtOrDefault(1).valor);
                    if (!File.Exists(arq.Replace('\\', '/')))
                        throw new ErroSql(5120, $"Unable to open the physical file \"{arq}\". Operating system error 2: \"2(The system cannot find the file specified.)\".");
                    // as SQL Server, the database keeps its files where they were attached from (their real path, the
                    // comment of the database), so sp_detach_db writes it back there
                    string ldf = Convert.ToString(args.FirstOrDefault(a => a.nome.Equals("@filename2", StringComparison.OrdinalIgnoreCase)).valor
                        ?? args.Where(a => a.nome == "").ElementAtOrDefault(2).valor) ?? "";
                    Exec("CREATE DATABASE " + Tradutor.Q(db) + " COMMENT " + Tradutor.L(Real(arq) + "|" + (ldf == "" ? "" : Real(ldf))));
                    var p = System.Diagnostics.Process.Start(new System.Diagnostics.ProcessStartInfo("sh",
                        new[] { "-c", "exec mariadb --socket=\"$0\" -uroot \"$1\" < \"$2\"", Servidor.Socket, db, arq.Replace('\\', '/') }) { RedirectStandardError = true });
                    string erro = p.StandardError.ReadToEnd(); p.WaitForExit();
                    if (p.ExitCode == 0) return (0, saidas);
                    Exec("DROP DATABASE " + Tradutor.Q(db));
                    using (var d = new MySqlCommand("DELETE FROM tds.procedimentos WHERE banco = @b", cn)) { d.Parameters.AddWithValue("@b", db); d.ExecuteNonQuery(); }
                    throw new ErroSql(5172, $"The header for file '{arq}' is not a valid database file header. {erro}");
                }
            case "sp_detach_db":
                {
                    // the database's content into its files in the stand-in's data folder, as the catalogue lists them: the
                    // data file holds its tables, rows and views as mariadb-dump writes them, then its procedures, and
                    // sp_attach_db loads it again; then the database is taken off the server
                    using var c = new MySqlCommand("SELECT schema_name, @@datadir, schema_comment FROM information_schema.schemata WHERE schema_name = @b", cn);
                    c.Parameters.AddWithValue("@b", Convert.ToString(args[0].valor));
                    string db, pasta, comentario;
                    using (var r = c.ExecuteReader())
                    {
                        if (!r.Read()) throw new ErroSql(15010, $"The database '{args[0].valor}' does not exist. Supply a valid database name. To see available databases, use sys.databases.");
                        db = r.GetString(0); pasta = r.GetString(1); comentario = r.IsDBNull(2) ? "" : r.GetString(2);
                    }
                    // an attached database into the files it was attached from
                    var anexo = comentario.Contains('|') ? comentario.Replace('\\', '/').Split('|') : new[] { "", "" };
                    string mdf = anexo[0] != "" ? anexo[0] : Path.Combine(pasta, db + ".mdf");
                    Dump(mdf, db);
                    c.CommandText = "SELECT CONCAT('INSERT INTO tds.procedimentos VALUES (DATABASE(), X''', HEX(nome), ''', ', QUOTE(tipo), ', X''', HEX(texto), ''', ', QUOTE(criado), ');') FROM tds.procedimentos WHERE banco = @b";
                    var procedimentos = new List<string> { "DELETE FROM tds.procedimentos WHERE banco = DATABASE();" };
                    using (var r = c.ExecuteReader()) while (r.Read()) procedimentos.Add(r.GetString(0));
                    File.AppendAllLines(mdf, procedimentos);
                    File.WriteAllText(anexo[1] != "" ? anexo[1] : Path.Combine(pasta, db + "_log.ldf"), $"-- {db} detached {DateTime.Now:yyyy-MM-dd HH:mm:ss}\n");
                    Exec("DROP DATABASE " + Tradutor.Q(db));
                    c.CommandText = "DELETE FROM tds.procedimentos WHERE banco = @b";
                    c.ExecuteNonQuery();
                    return (0, saidas);
                }
            case "sp_helpindex":
                {
                    var tr = new Tradutor(Analisar("SELECT 1"), this);
                    Consulta("SELECT IF(index_name = 'PRIMARY', CONCAT('PK_', table_name), index_name) AS index_name, IF(index_name = 'PRIMARY', 'clustered, unique, primary key located on PRIMARY', IF(non_unique = 0, 'nonclustered, unique located on PRIMARY', 'nonclustered located on PRIMARY')) AS index_description, GROUP_CONCAT(column_name ORDER BY seq_in_index SEPARATOR ', ') AS index_keys " +
                        $"FROM information_schema.statistics WHERE table_schema = DATABASE() AND table_name = {Tradutor.L(NomeSimples(Convert.ToString(args[0].valor)))} GROUP BY index_name, non_unique", tr, e);
                    return (0, saidas);
                }
            case "sp_tablecollations": case "sp_tablecollations_90": case "sp_tablecollations_100":
                {
                    string t = NomeSimples(Convert.ToString(args[0].valor));
                    var tr = new Tradutor(Analisar("SELECT 1"), this);
                    string nulo = "CAST(NULL AS BINARY(5))", semNome = "CAST(NULL AS CHAR(128))";
                    Consulta($"SELECT ordinal_position AS colid, column_name AS name, {nulo} AS tds_collation_100, {semNome} AS collation_100 FROM information_schema.columns WHERE table_schema = DATABASE() AND table_name = {Tradutor.L(t)} ORDER BY ordinal_position", tr, e);
                    return (0, saidas);
                }
            case "sp_linkedservers":
                Consulta("SELECT CAST(NULL AS CHAR(128)) AS SRV_NAME, CAST(NULL AS CHAR(128)) AS SRV_PROVIDERNAME, CAST(NULL AS CHAR(128)) AS SRV_PRODUCT, CAST(NULL AS CHAR(128)) AS SRV_DATASOURCE FROM DUAL WHERE 1 = 0", new Tradutor(Analisar("SELECT 1"), this), e);
                return (0, saidas);
            case "sp_addlinkedserver": case "sp_addlinkedsrvlogin": case "sp_dropserver": case "sp_droplinkedsrvlogin":
            case "sp_serveroption": case "sp_addserver": case "sp_configure": case "sp_dboption": case "sp_reset_connection":
            case "sp_addextendedproperty": case "sp_updateextendedproperty": case "sp_dropextendedproperty": case "sp_fulltext_database":
            case "sp_addrolemember": case "sp_grantdbaccess": case "sp_addlogin": case "sp_changedbowner": case "sp_bindefault":
                return (0, saidas);
        }
        var texto = TextoProcedimento(simples) ?? throw new ErroSql(2812, $"Could not find stored procedure '{simples}'.");
        var raiz = Analisar(texto);
        var corpo = ((TSqlScript)raiz).Batches.SelectMany(b => b.Statements).OfType<ProcedureStatementBody>().First();
        var pe = new Escopo { Proc = true };
        var ps = corpo.Parameters;
        var trCorpo = new Tradutor(raiz, this);
        foreach (var p in ps)
        {
            pe.Vars[p.VariableName.Value] = new Var { Tipo = Fonte(p.DataType) };
            if (p.Value != null) Atribuir(pe, p.VariableName.Value, Avaliar(p.Value, trCorpo, pe));
        }
        var mapa = new Dictionary<int, string>();
        for (int i = 0; i < args.Count; i++)
        {
            string n = args[i].nome != "" ? args[i].nome : i < ps.Count ? ps[i].VariableName.Value : null;
            if (n == null || !pe.Vars.ContainsKey(n)) throw new ErroSql(8145, $"{args[i].nome} is not a parameter for procedure {simples}.", 16);
            if (!(args[i].valor is DBNull && args[i].saida)) Atribuir(pe, n, args[i].valor);
            mapa[i] = n;
        }
        Lista(corpo.StatementList?.Statements ?? new List<TSqlStatement>(), trCorpo, pe);
        foreach (var (i, n) in mapa) if (args[i].saida) saidas[i] = pe.Vars[n].Valor;
        return (pe.Retorno, saidas);
    }

    static List<(string nome, string tipo, bool saida)> Declaracoes(string decl)
    {
        var l = new List<(string, string, bool)>();
        int nivel = 0, ini = 0;
        for (int i = 0; i <= decl.Length; i++)
        {
            if (i < decl.Length && decl[i] == '(') nivel++;
            else if (i < decl.Length && decl[i] == ')') nivel--;
            else if (i == decl.Length || decl[i] == ',' && nivel == 0)
            {
                var p = decl[ini..i].Trim(); ini = i + 1;
                if (p == "") continue;
                var m = Regex.Match(p, @"^(@\S+)\s+(?:AS\s+)?(.*?)(\s*=\s*\S+)?(\s+(OUT|OUTPUT))?$", RegexOptions.IgnoreCase);
                l.Add((m.Groups[1].Value, m.Groups[2].Value.Trim(), m.Groups[4].Success));
            }
        }
        return l;
    }

    void Executar(ExecuteSpecification spec, Tradutor tr, Escopo e)
    {
        switch (spec.ExecutableEntity)
        {
            case ExecutableStringList sl:
                Texto(string.Concat(sl.Strings.Select(x => Convert.ToString(Avaliar(x, tr, e)))), new Escopo { Proc = e.Proc });
                break;
            case ExecutableProcedureReference pr:
                {
                    string nome = pr.ProcedureReference.ProcedureReference?.Name?.BaseIdentifier.Value
                        ?? Convert.ToString(Avaliar(pr.ProcedureReference.ProcedureVariable, tr, e));
                    var args = pr.Parameters.Select(p => (p.Variable?.Name ?? "", Argumento(p.ParameterValue, tr, e), p.IsOutput, p.ParameterValue is VariableReference v && e.Vars.TryGetValue(v.Name, out var x) ? x.Tipo : "")).ToList();
                    var pe = new Escopo { Proc = true };
                    var (ret, saidas) = Procedimento(nome, args, pe);
                    foreach (var (i, v) in saidas)
                        if (pr.Parameters[i].ParameterValue is VariableReference alvo) Atribuir(e, alvo.Name, v);
                    if (spec.Variable != null) Atribuir(e, spec.Variable.Name, ret);
                    break;
                }
        }
    }

    // ---------- DDL and administration ----------

    void Backup(BackupDatabaseStatement bk, Tradutor tr, Escopo e)
    {
        // a name, or a variable or parameter holding it (BACKUP DATABASE @DBName)
        string db = bk.DatabaseName.ValueExpression != null ? Convert.ToString(Avaliar(bk.DatabaseName.ValueExpression, tr, e)) : bk.DatabaseName.Value;
        foreach (var d in bk.Devices)
            Dump(Convert.ToString(Avaliar(d.PhysicalDevice, tr, e)).Replace('\\', '/'), "--databases", db);
        // WITH STATS: the progress messages, here once the copy is whole
        if (bk.Options.Any(o => o.OptionKind == BackupOptionKind.Stats))
            w.Mensagem(false, 3211, 0, "100 percent processed.");
        w.Mensagem(false, 4035, 0, $"Processed database '{db}'.");
        w.Mensagem(false, 3014, 0, "BACKUP DATABASE successfully processed.");
    }

    // a file's real path (a link followed), with a backslash before its name as the catalogue gives it
    static string Real(string arq)
    {
        var f = new FileInfo(arq.Replace('\\', '/'));
        string real = f.ResolveLinkTarget(true)?.FullName ?? f.FullName;
        return Path.GetDirectoryName(real) + "\\" + Path.GetFileName(real);
    }

    /// <summary>A database written to a file by mariadb-dump, as BACKUP and sp_detach_db write it.</summary>
    static void Dump(string arq, params string[] banco)
    {
        Directory.CreateDirectory(Path.GetDirectoryName(Path.GetFullPath(arq)) ?? ".");
        var p = System.Diagnostics.Process.Start(new System.Diagnostics.ProcessStartInfo("mariadb-dump",
            new[] { "--socket=" + Servidor.Socket, "-uroot", "--single-transaction", "--routines", "--result-file=" + arq }.Concat(banco)) { RedirectStandardError = true });
        string erro = p.StandardError.ReadToEnd(); p.WaitForExit();
        if (p.ExitCode != 0) throw new ErroSql(3201, $"Cannot open backup device '{arq}'. {erro}");
    }

    string ColunaDdl(ColumnDefinition c, Tradutor tr, List<string> extras, HashSet<string> chaves, string tabela)
    {
        var sb = new StringBuilder(Tradutor.Q(c.ColumnIdentifier.Value)).Append(' ');
        if (c.DataType == null) { sb.Append("DOUBLE"); return sb.ToString(); }
        sb.Append(Tipos.Ddl(c.DataType));
        foreach (var k in c.Constraints)
            switch (k)
            {
                case NullableConstraintDefinition n: sb.Append(n.Nullable ? " NULL" : " NOT NULL"); break;
                case UniqueConstraintDefinition u: sb.Append(u.IsPrimaryKey ? " PRIMARY KEY" : " UNIQUE"); chaves.Add(c.ColumnIdentifier.Value); break;
                case CheckConstraintDefinition ck: sb.Append(" CHECK (").Append(tr.T(ck.CheckCondition)).Append(')'); break;
                case ForeignKeyConstraintDefinition fk:
                    extras.Add($"FOREIGN KEY ({Tradutor.Q(c.ColumnIdentifier.Value)}) REFERENCES {tr.Nome(fk.ReferenceTableName)} ({string.Join(", ", fk.ReferencedTableColumns.Select(x => Tradutor.Q(x.Value)))})");
                    break;
                case DefaultConstraintDefinition df: sb.Append(" DEFAULT (").Append(tr.T(df.Expression)).Append(')'); break;
            }
        if (c.DefaultConstraint != null) sb.Append(" DEFAULT (").Append(tr.T(c.DefaultConstraint.Expression)).Append(')');
        if (c.IdentityOptions != null)
        {
            sb.Append(" NOT NULL AUTO_INCREMENT");
            extras.Add("KEY (" + Tradutor.Q(c.ColumnIdentifier.Value) + ")");
        }
        sb.Append(" COMMENT ").Append(Tradutor.L(Fonte(c.DataType).Replace("[", "").Replace("]", "").ToLowerInvariant()));
        return sb.ToString();
    }

    string Restricao(ConstraintDefinition k, Tradutor tr)
    {
        string nome = k.ConstraintIdentifier != null ? "CONSTRAINT " + Tradutor.Q(k.ConstraintIdentifier.Value) + " " : "";
        return k switch
        {
            UniqueConstraintDefinition u => (u.IsPrimaryKey ? "PRIMARY KEY" : nome + "UNIQUE") + " (" + string.Join(", ", u.Columns.Select(x => tr.T(x.Column))) + ")",
            ForeignKeyConstraintDefinition f => nome + "FOREIGN KEY (" + string.Join(", ", f.Columns.Select(x => Tradutor.Q(x.Value))) + ") REFERENCES " + tr.Nome(f.ReferenceTableName) +
                " (" + string.Join(", ", f.ReferencedTableColumns.Select(x => Tradutor.Q(x.Value))) + ")" +
                (f.DeleteAction == DeleteUpdateAction.Cascade ? " ON DELETE CASCADE" : "") + (f.UpdateAction == DeleteUpdateAction.Cascade ? " ON UPDATE CASCADE" : ""),
            CheckConstraintDefinition c => nome + "CHECK (" + tr.T(c.CheckCondition) + ")",
            _ => null
        };
    }

    string CriarTabela(string nome, TableDefinition def, Tradutor tr, bool temp)
    {
        var extras = new List<string>(); var chaves = new HashSet<string>(StringComparer.OrdinalIgnoreCase);
        var cols = def.ColumnDefinitions.Select(c => ColunaDdl(c, tr, extras, chaves, nome)).ToList();
        foreach (var k in def.TableConstraints)
        {
            if (k is UniqueConstraintDefinition u) foreach (var c in u.Columns) chaves.Add(c.Column.MultiPartIdentifier.Identifiers[^1].Value);
            var r = Restricao(k, tr); if (r != null) extras.Add(r);
        }
        foreach (var ix in def.Indexes ?? new List<IndexDefinition>())
            extras.Add((ix.Unique ? "UNIQUE " : "") + "KEY " + Tradutor.Q(ix.Name.Value) + " (" + string.Join(", ", ix.Columns.Select(x => tr.T(x.Column))) + ")");
        // auto-increment keys already in the primary key need no extra key
        extras.RemoveAll(x => x.StartsWith("KEY (") && chaves.Contains(x[5..^1].Trim('`')));
        // MariaDB's 65,535-byte row limit: the widest varchar columns outside keys become text
        int Largura(string c) { var m = Regex.Match(c, @"^`[^`]*` VARCHAR\((\d+)\)"); return m.Success ? int.Parse(m.Groups[1].Value) : 0; }
        while (cols.Sum(c => Largura(c) * 4 + 2) > 65000)
        {
            var maior = cols.Where(c => !chaves.Contains(Regex.Match(c, "^`([^`]*)`").Groups[1].Value)).OrderByDescending(Largura).First();
            if (Largura(maior) == 0) break;
            cols[cols.IndexOf(maior)] = Regex.Replace(maior, @"VARCHAR\(\d+\)", "TEXT");
        }
        return $"CREATE {(temp ? "TEMPORARY " : "")}TABLE {Tradutor.Q(nome)} ({string.Join(", ", cols.Concat(extras))})" + (temp ? "" : " COMMENT " + Tradutor.L(nome));
    }

    void Ddl(TSqlStatement s, Tradutor tr, Escopo e)
    {
        string sql;
        bool fk = false;
        switch (s)
        {
            case CreateTableStatement ct:
                {
                    string nome = ct.SchemaObjectName.BaseIdentifier.Value; bool temp = nome.StartsWith('#');
                    sql = CriarTabela(nome, ct.Definition, tr, temp);
                    if (ct.SchemaObjectName.DatabaseIdentifier != null) sql = sql.Replace("TABLE " + Tradutor.Q(nome), "TABLE " + tr.Nome(ct.SchemaObjectName));
                    if (temp) { NaoConsulta(sql, tr, e); Temporarias.Add(nome); return; }
                    fk = true; break;
                }
            case AlterTableAddTableElementStatement at:
                {
                    var extras = new List<string>(); var chaves = new HashSet<string>();
                    var partes = at.Definition.ColumnDefinitions.Select(c => "ADD COLUMN " + ColunaDdl(c, tr, extras, chaves, "")).ToList();
                    foreach (var k in at.Definition.TableConstraints)
                    {
                        if (k is DefaultConstraintDefinition df) partes.Add($"ALTER COLUMN {Tradutor.Q(df.Column.Value)} SET DEFAULT ({tr.T(df.Expression)})");
                        else if (Restricao(k, tr) is string r) partes.Add("ADD " + r);
                    }
                    partes.AddRange(extras.Select(x => "ADD " + x));
                    sql = $"ALTER TABLE {tr.Nome(at.SchemaObjectName)} {string.Join(", ", partes)}"; fk = true; break;
                }
            case AlterTableAlterColumnStatement ac:
                {
                    if (ac.DataType == null) return;
                    var tipoAtual = Colunas(ac.SchemaObjectName.BaseIdentifier.Value).GetValueOrDefault(ac.ColumnIdentifier.Value, "");
                    string nulo = ac.AlterTableAlterColumnOption == AlterTableAlterColumnOption.NotNull ? " NOT NULL" : ac.AlterTableAlterColumnOption == AlterTableAlterColumnOption.Null ? " NULL" : "";
                    sql = $"ALTER TABLE {tr.Nome(ac.SchemaObjectName)} MODIFY COLUMN {Tradutor.Q(ac.ColumnIdentifier.Value)} {Tipos.Ddl(ac.DataType)}{nulo}" +
                        (tipoAtual.EndsWith(" identity") ? " AUTO_INCREMENT" : "") + " COMMENT " + Tradutor.L(Fonte(ac.DataType).Replace("[", "").Replace("]", "").ToLowerInvariant());
                    break;
                }
            case AlterTableDropTableElementStatement ad:
                {
                    var partes = new List<string>();
                    foreach (var el in ad.AlterTableDropTableElements)
                    {
                        if (el.TableElementType == TableElementType.Column) { partes.Add("DROP COLUMN " + Tradutor.Q(el.Name.Value)); continue; }
                        using var c = new MySqlCommand("SELECT constraint_type FROM information_schema.table_constraints WHERE constraint_schema = DATABASE() AND table_name = @t AND constraint_name = @n", cn);
                        c.Parameters.AddWithValue("@t", ad.SchemaObjectName.BaseIdentifier.Value); c.Parameters.AddWithValue("@n", el.Name.Value);
                        string tipo = c.ExecuteScalar() as string;
                        if (tipo == null && el.Name.Value.StartsWith("PK", StringComparison.OrdinalIgnoreCase)) tipo = "PRIMARY KEY";
                        if (tipo == "PRIMARY KEY") partes.Add("DROP PRIMARY KEY");
                        else if (tipo == "FOREIGN KEY") partes.Add("DROP FOREIGN KEY " + Tradutor.Q(el.Name.Value));
                        else if (tipo != null) partes.Add("DROP CONSTRAINT " + Tradutor.Q(el.Name.Value));
                    }
                    if (partes.Count == 0) return;
                    sql = $"ALTER TABLE {tr.Nome(ad.SchemaObjectName)} {string.Join(", ", partes)}"; break;
                }
            case AlterTableConstraintModificationStatement or AlterTableSetStatement or AlterTableTriggerModificationStatement: return;
            case DropTableStatement dt:
                foreach (var o in dt.Objects)
                {
                    bool temp = o.BaseIdentifier.Value.StartsWith('#');
                    NaoConsulta($"DROP {(temp ? "TEMPORARY " : "")}TABLE {(dt.IsIfExists ? "IF EXISTS " : "")}{tr.Nome(o)}", tr, e);
                    Temporarias.Remove(o.BaseIdentifier.Value);
                }
                colunas.Clear(); return;
            case CreateIndexStatement ci:
                {
                    var cols = Colunas(ci.OnName.BaseIdentifier.Value);
                    string Col(ColumnWithSortOrder c)
                    {
                        string n = c.Column.MultiPartIdentifier.Identifiers[^1].Value;
                        return Tradutor.Q(n) + (cols.TryGetValue(n, out var t) && (t.Contains("text") || t.Contains("blob")) ? "(255)" : "");
                    }
                    sql = $"CREATE {(ci.Unique ? "UNIQUE " : "")}INDEX {Tradutor.Q(ci.Name.Value)} ON {tr.Nome(ci.OnName)} ({string.Join(", ", ci.Columns.Select(Col))})";
                    break;
                }
            case DropIndexStatement di:
                foreach (var c in di.DropIndexClauses)
                    if (c is DropIndexClause d) NaoConsulta($"DROP INDEX {Tradutor.Q(d.Index.Value)} ON {tr.Nome(d.Object)}", tr, e);
                    else if (c is BackwardsCompatibleDropIndexClause b)
                        NaoConsulta($"DROP INDEX {Tradutor.Q(b.Index.BaseIdentifier.Value)} ON {Tradutor.Q(b.Index.SchemaIdentifier.Value)}", tr, e);
                colunas.Clear(); return;
            case ViewStatementBody v:
                sql = $"CREATE OR REPLACE VIEW {tr.Nome(v.SchemaObjectName)}" +
                    (v.Columns.Count > 0 ? " (" + string.Join(", ", v.Columns.Select(x => Tradutor.Q(x.Value))) + ")" : "") + " AS " + tr.T(v.SelectStatement);
                if (s is CreateViewStatement)
                {
                    using var c = new MySqlCommand("SELECT COUNT(*) FROM information_schema.tables WHERE table_schema = DATABASE() AND table_name = @n", cn);
                    c.Parameters.AddWithValue("@n", v.SchemaObjectName.BaseIdentifier.Value);
                    if (Convert.ToInt32(c.ExecuteScalar()) > 0) throw new ErroSql(2714, $"There is already an object named '{v.SchemaObjectName.BaseIdentifier.Value}' in the database.");
                }
                break;
            case DropViewStatement dv:
                foreach (var o in dv.Objects) NaoConsulta($"DROP VIEW {(dv.IsIfExists ? "IF EXISTS " : "")}{tr.Nome(o)}", tr, e);
                return;
            case CreateDatabaseStatement cd: sql = "CREATE DATABASE " + Tradutor.Q(cd.DatabaseName.Value); break;
            case DropDatabaseStatement dd:
                foreach (var d in dd.Databases)
                {
                    NaoConsulta($"DROP DATABASE {(dd.IsIfExists ? "IF EXISTS " : "")}{Tradutor.Q(d.Value)}", tr, e);
                    Exec("DELETE FROM tds.procedimentos WHERE banco = " + Tradutor.L(d.Value));
                }
                return;
            case TruncateTableStatement tt: sql = "TRUNCATE TABLE " + tr.Nome(tt.TableName); break;
            case AlterDatabaseStatement or BackupTransactionLogStatement or CheckpointStatement or ShutdownStatement or ReconfigureStatement
                or SecurityStatement or CreateUserStatement or CreateLoginStatement or AlterLoginStatement or CreateSchemaStatement
                or AlterAuthorizationStatement or CreateRoleStatement or AlterRoleStatement: return;
            default:
                if (s.GetType().Name.StartsWith("Set") || s.GetType().Name.StartsWith("AlterDatabase")) return;
                sql = tr.T(s); break;
        }
        colunas.Clear();
        if (fk) Exec("SET foreign_key_checks = 0");
        try { NaoConsulta(sql, tr, e); }
        finally { if (fk) Exec("SET foreign_key_checks = 1"); }
    }
}
