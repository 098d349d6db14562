// Stands in for SQL Server's T-SQL dialect: turns the statements and expressions SqlClient sends
// (parsed by ScriptDom) into MariaDB SQL: [names] -> `names`, TOP -> LIMIT, ISNULL, GETDATE,
// string + string -> CONCAT, CONVERT/CAST with styles, DATEADD/DATEDIFF/DATEPART, aliases,
// UPDATE/DELETE forms, @variables as parameters, and the catalogue (sysobjects, syscolumns,
// INFORMATION_SCHEMA, OBJECT_ID ...) as queries over MariaDB's own.
using System.Text;
using Microsoft.SqlServer.TransactSql.ScriptDom;

namespace SqlServer;

class Tradutor : TSqlFragmentVisitor
{
    readonly IList<TSqlParserToken> tk;
    readonly Executor ex;
    readonly Dictionary<int, List<(int fim, object chave, Func<string> f)>> regras = new();
    readonly HashSet<object> ativos = new();
    readonly HashSet<Identifier> naoNomes = new();
    readonly HashSet<TSqlFragment> vistos = new();
    public readonly Dictionary<string, string> Apelidos = new(StringComparer.OrdinalIgnoreCase);
    public Dictionary<string, string> Parametros = new(StringComparer.OrdinalIgnoreCase);
    /// <summary>Result columns whose T-SQL type MariaDB cannot give (CAST(x AS bit), CAST(x AS uniqueidentifier)), by name.</summary>
    public readonly Dictionary<string, Type> Forcados = new(StringComparer.OrdinalIgnoreCase);

    /// <summary>Result columns that are ISNULL(bit column, ...): bit in SQL Server, a number in MariaDB; known once the query's tables are.</summary>
    public readonly Dictionary<string, Func<bool>> ForcadosBit = new(StringComparer.OrdinalIgnoreCase);

    void Forcar(string coluna, ScalarExpression e)
    {
        var tipo = e switch { CastCall c => c.DataType, ConvertCall c => c.DataType, _ => null };
        if (tipo != null && Tipos.Nome(tipo) == "bit") Forcados[coluna] = typeof(bool);
        if (tipo != null && Tipos.Nome(tipo) == "uniqueidentifier") Forcados[coluna] = typeof(Guid); // CHAR(36) in MariaDB
        if (e is FunctionCall f && f.FunctionName.Value.Equals("ISNULL", StringComparison.OrdinalIgnoreCase) && f.Parameters.Count == 2 && f.Parameters[0] is ColumnReferenceExpression c0)
            ForcadosBit[coluna] = () => TipoMariaColuna(c0) is "tinyint(1)" or "bit(1)";
    }

    public Tradutor(TSqlFragment raiz, Executor ex)
    {
        tk = raiz.ScriptTokenStream; this.ex = ex;
        raiz.Accept(this);
    }

    public static string Q(string nome) => "`" + nome.TrimEnd(' ').Replace("`", "``") + "`"; // SQL Server ignores trailing spaces in names
    public static string L(string texto) => "'" + texto.Replace("'", "''") + "'";

    void Regra(TSqlFragment f, Func<string> r) => Regra(f.FirstTokenIndex, f.LastTokenIndex, f, r);
    void Regra(int ini, int fim, object chave, Func<string> r)
    {
        if (!regras.TryGetValue(ini, out var l)) regras[ini] = l = new();
        l.Add((fim, chave, r));
    }

    /// <summary>The fragment as MariaDB SQL.</summary>
    public string T(TSqlFragment f) => f == null ? "" : (f is ExistsPredicate ? "EXISTS " : "") + Faixa(f.FirstTokenIndex, f.LastTokenIndex);

    string Faixa(int a, int b)
    {
        var sb = new StringBuilder();
        for (int i = a; i <= b; i++)
        {
            if (regras.TryGetValue(i, out var l))
            {
                (int fim, object chave, Func<string> f)? melhor = null;
                foreach (var r in l)
                    if (r.fim <= b && !ativos.Contains(r.chave) && (melhor == null || r.fim > melhor.Value.fim)) melhor = r;
                if (melhor is var (fim, chave, func))
                {
                    ativos.Add(chave);
                    try { sb.Append(func()); } finally { ativos.Remove(chave); }
                    i = fim; continue;
                }
            }
            var t = tk[i];
            switch (t.TokenType)
            {
                case TSqlTokenType.SingleLineComment: case TSqlTokenType.MultilineComment: sb.Append(' '); break;
                case TSqlTokenType.QuotedIdentifier: sb.Append(Q(t.Text.Substring(1, t.Text.Length - 2).Replace("]]", "]").Replace("\"\"", "\""))); break;
                case TSqlTokenType.Variable: sb.Append(Var(t.Text)); break;
                default:
                    // T-SQL reads a number and the word after it as two tokens (WHERE x = 1ORDER BY): MariaDB needs the space
                    if (sb.Length > 0 && char.IsDigit(sb[^1]) && t.Text.Length > 0 && char.IsLetter(t.Text[0])) sb.Append(' ');
                    sb.Append(t.Text); break;
            }
        }
        return sb.ToString();
    }

    /// <summary>A T-SQL variable as a MariaDB command parameter.</summary>
    public string Var(string nome)
    {
        if (!Parametros.TryGetValue(nome, out var p)) Parametros[nome] = p = "@v" + Parametros.Count + "_";
        return p;
    }

    // ---------- names ----------

    public override void Visit(Identifier n) { if (!naoNomes.Contains(n)) Regra(n, () => Q(n.Value)); }

    public override void Visit(SchemaObjectName n) => Regra(n, () => Nome(n));

    public string Nome(SchemaObjectName n)
    {
        string b = n.BaseIdentifier.Value;
        var db = n.DatabaseIdentifier?.Value;
        if (db != null && db.Equals("tempdb", StringComparison.OrdinalIgnoreCase)) db = null;
        return (db != null ? Q(db) + "." : "") + Q(b);
    }

    public override void Visit(NamedTableReference t)
    {
        var n = t.SchemaObject;
        Apelidos[t.Alias?.Value ?? n.BaseIdentifier.Value] = n.BaseIdentifier.Value;
        Regra(t, () =>
        {
            var cat = Catalogo.Tabela(n, this);
            string apelido = t.Alias?.Value ?? (cat != null ? n.BaseIdentifier.Value : null);
            return (cat ?? Nome(n)) + (apelido != null ? " AS " + Q(apelido) : "");
        });
    }

    public override void Visit(VariableTableReference t) =>
        Regra(t, () => Q(t.Variable.Name) + (t.Alias != null ? " AS " + Q(t.Alias.Value) : ""));

    public override void Visit(ColumnReferenceExpression c)
    {
        var ids = c.MultiPartIdentifier?.Identifiers;
        if (ids == null || ids.Count < 3) return;
        Regra(c, () => Q(ids[^2].Value) + "." + (c.ColumnType == ColumnType.Wildcard ? "*" : Q(ids[^1].Value)));
    }

    public override void Visit(VariableReference v) => Regra(v, () => Var(v.Name));

    public override void Visit(GlobalVariableExpression g) => Regra(g, () => ex.Global(g.Name, this));

    // ---------- queries ----------

    public override void Visit(QuerySpecification q)
    {
        for (int i = 0; i < q.SelectElements.Count; i++)
            if (q.SelectElements[i] is SelectScalarExpression { ColumnName: null, Expression: ParenthesisExpression { Expression: ColumnReferenceExpression c } } sp)
                // SQL Server names a column in parentheses, e.g. TOP 1(C.[Nº Cupom]), after the column
                Regra(sp, () => T(sp.Expression) + " AS " + Q(c.MultiPartIdentifier.Identifiers[^1].Value));
            else if (q.SelectElements[i] is SelectScalarExpression s && s.ColumnName == null && s.Expression is not ColumnReferenceExpression)
            {
                // a column in parentheses (DISTINCT(P.[Cupom])) keeps the column's name, as SQL Server names it
                var dentro = s.Expression;
                while (dentro is ParenthesisExpression pe) dentro = pe.Expression;
                if (dentro is ColumnReferenceExpression cr && cr.MultiPartIdentifier != null)
                {
                    Regra(s, () => T(s.Expression) + " AS " + Q(cr.MultiPartIdentifier.Identifiers[^1].Value));
                    continue;
                }
                int n = i; Forcar("__sem_nome" + n, s.Expression);
                Regra(s, () => T(s.Expression) + " AS " + Q("__sem_nome" + n));
            }
        for (int i = 1; i < q.SelectElements.Count; i++)
            if (q.SelectElements[i] is SelectStarExpression st && st.Qualifier == null && q.FromClause != null)
                Regra(st, () => string.Join(", ", q.FromClause.TableReferences.SelectMany(Nomes).Select(n => Q(n) + ".*")));
        if (q.TopRowFilter == null) return;
        var top = q.TopRowFilter;
        Regra(top, () => "");
        if (!top.Percent) Regra(q, () => T(q) + " LIMIT " + T(top.Expression));
    }

    public override void Visit(BinaryQueryExpression b)
    {
        // SQL Server orders a UNION also by a column of its first SELECT named as in its table
        // (SELECT Desc_Area Sigla ... UNION ... ORDER BY Desc_Area); MariaDB knows only the result's name
        if (b.OrderByClause == null) return;
        QueryExpression q = b;
        while (q is BinaryQueryExpression bq) q = bq.FirstQueryExpression;
        while (q is QueryParenthesisExpression qp) q = qp.QueryExpression;
        if (q is not QuerySpecification primeira) return;
        var colunas = primeira.SelectElements.OfType<SelectScalarExpression>().ToList();
        foreach (var o in b.OrderByClause.OrderByElements)
        {
            if (o.Expression is not ColumnReferenceExpression { MultiPartIdentifier: { } m } c) continue;
            string nome = m.Identifiers[^1].Value;
            if (m.Identifiers.Count == 1 && colunas.Any(s => s.ColumnName?.Value.Equals(nome, StringComparison.OrdinalIgnoreCase) == true)) continue;
            var coluna = colunas.FirstOrDefault(s => s.ColumnName != null && s.Expression is ColumnReferenceExpression { MultiPartIdentifier: { } mi } &&
                mi.Identifiers[^1].Value.Equals(nome, StringComparison.OrdinalIgnoreCase) && (m.Identifiers.Count == 1 || mi.Identifiers.Count > 1 && mi.Identifiers[^2].Value.Equals(m.Identifiers[^2].Value, StringComparison.OrdinalIgnoreCase)));
            if (coluna != null) Regra(c, () => Q(coluna.ColumnName.Value));
        }
    }

    static IEnumerable<string> Nomes(TableReference t) => t switch
    {
        NamedTableReference n => new[] { n.Alias?.Value ?? n.SchemaObject.BaseIdentifier.Value },
        JoinTableReference j => Nomes(j.FirstTableReference).Concat(Nomes(j.SecondTableReference)),
        JoinParenthesisTableReference p => Nomes(p.Join),
        TableReferenceWithAlias a when a.Alias != null => new[] { a.Alias.Value },
        _ => Array.Empty<string>()
    };

    public override void Visit(SelectScalarExpression s)
    {
        if (s.ColumnName != null) Forcar(s.ColumnName.Value, s.Expression);
        if (s.ColumnName != null) Regra(s, () => T(s.Expression) + " AS " + Q(s.ColumnName.Value));
    }

    public override void Visit(SelectSetVariable s) => Regra(s, () => T(s.Expression));

    public override void Visit(SelectStatement s)
    {
        if (s.Into == null) return;
        int ini = s.Into.FirstTokenIndex - 1;
        while (ini > 0 && tk[ini].TokenType != TSqlTokenType.Into) ini--;
        Regra(ini, s.Into.LastTokenIndex, s.Into, () => "");
    }

    public override void Visit(UpdateSpecification u)
    {
        foreach (var c in u.SetClauses.OfType<AssignmentSetClause>().Where(c => c.Column != null))
            TextoBit(c.NewValue, () => TipoMariaColuna(c.Column));
        Regra(u, () =>
        {
            var sb = new StringBuilder("UPDATE ");
            string alvo = u.Target is NamedTableReference nt ? (nt.Alias?.Value ?? nt.SchemaObject.BaseIdentifier.Value) : null;
            if (u.FromClause != null)
                sb.Append(string.Join(", ", u.FromClause.TableReferences.Select(T)));
            else sb.Append(T(u.Target));
            sb.Append(" SET ");
            sb.Append(string.Join(", ", u.SetClauses.Select(c =>
            {
                if (c is AssignmentSetClause a && a.Column != null)
                {
                    var ids = a.Column.MultiPartIdentifier.Identifiers;
                    string col = (u.FromClause != null && ids.Count == 1 && alvo != null ? Q(alvo) + "." : "") + (ids.Count == 1 ? T(a.Column) : Q(ids[^2].Value) + "." + Q(ids[^1].Value));
                    string v = T(a.NewValue);
                    return a.AssignmentKind switch
                    {
                        AssignmentKind.AddEquals => $"{col} = {col} + {v}",
                        AssignmentKind.SubtractEquals => $"{col} = {col} - {v}",
                        _ => $"{col} = {v}"
                    };
                }
                return T(c);
            })));
            if (u.WhereClause != null) sb.Append(' ').Append(T(u.WhereClause));
            if (u.TopRowFilter != null) sb.Append(" LIMIT ").Append(T(u.TopRowFilter.Expression));
            return sb.ToString();
        });
    }

    public override void Visit(DeleteSpecification d)
    {
        Regra(d, () =>
        {
            var sb = new StringBuilder("DELETE ");
            if (d.FromClause != null)
            {
                string alvo = d.Target is NamedTableReference nt ? (nt.Alias?.Value ?? nt.SchemaObject.BaseIdentifier.Value) : T(d.Target);
                sb.Append(Q(alvo)).Append(' ').Append(T(d.FromClause));
            }
            else sb.Append("FROM ").Append(T(d.Target));
            if (d.WhereClause != null) sb.Append(' ').Append(T(d.WhereClause));
            if (d.TopRowFilter != null) sb.Append(" LIMIT ").Append(T(d.TopRowFilter.Expression));
            return sb.ToString();
        });
    }

    public override void Visit(InsertSpecification i)
    {
        if (i.InsertSource is ExecuteInsertSource) return;
        if (i.InsertSource is ValuesInsertSource { IsDefaultValues: true }) { Regra(i, () => "INSERT INTO " + T(i.Target) + " () VALUES ()"); return; }
        Regra(i, () => "INSERT INTO " + T(i.Target) + (i.Columns.Count > 0 ? " (" + string.Join(", ", i.Columns.Select(T)) + ")" : "") + " " + T(i.InsertSource));
        if (i.Target is NamedTableReference alvo && i.InsertSource is ValuesInsertSource v)
            foreach (var linha in v.RowValues)
                for (int n = 0; n < Math.Min(linha.ColumnValues.Count, i.Columns.Count); n++)
                {
                    string col = i.Columns[n].MultiPartIdentifier.Identifiers[^1].Value;
                    TextoBit(linha.ColumnValues[n], () => ex.Colunas(alvo.SchemaObject.BaseIdentifier.Value).TryGetValue(col, out var t) ? t : "");
                }
    }

    /// <summary>SQL Server converts the strings 'TRUE' and 'FALSE' written to a bit column to 1 and 0; MariaDB refuses them.</summary>
    void TextoBit(ScalarExpression valor, Func<string> tipoColuna)
    {
        if (valor is StringLiteral s && s.Value.Trim() is var x && (x.Equals("true", StringComparison.OrdinalIgnoreCase) || x.Equals("false", StringComparison.OrdinalIgnoreCase)))
            Regra(s, () => tipoColuna() is "tinyint(1)" or "bit(1)" ? (x.Equals("true", StringComparison.OrdinalIgnoreCase) ? "1" : "0") : L(s.Value));
        // an empty (or blank) string written to an integer, float or money column (DECIMAL(19,4), DECIMAL(10,4)
        // here) is 0, as SQL Server converts it; decimal and numeric refuse it there too
        else if (valor is StringLiteral v && v.Value.Trim() == "")
            Regra(v, () => tipoColuna().ToLowerInvariant() is var t && (t.Contains("int") || t.StartsWith("double") || t.StartsWith("float") || t is "decimal(19,4)" or "decimal(10,4)") ? "0" : L(v.Value));
    }

    // ---------- expressions ----------

    public override void Visit(ParameterlessCall p) => Regra(p, () => p.ParameterlessCallType switch
    {
        ParameterlessCallType.CurrentTimestamp => "NOW(3)",
        ParameterlessCallType.User or ParameterlessCallType.CurrentUser => "'dbo'",
        _ => "'sa'"
    });

    public override void Visit(IIfCall c) => Regra(c, () => $"IF({T(c.Predicate)}, {T(c.ThenExpression)}, {T(c.ElseExpression)})");

    public override void Visit(BinaryExpression b) => Regra(b, () =>
    {
        var t1 = Tipos.De(b.FirstExpression, this); var t2 = Tipos.De(b.SecondExpression, this);
        string x = T(b.FirstExpression), y = T(b.SecondExpression);
        switch (b.BinaryExpressionType)
        {
            case BinaryExpressionType.Add when t1 == 't' || t2 == 't': return $"CONCAT({x}, {y})";
            case BinaryExpressionType.Add when t1 == 'd' && t2 != 'd': return $"DATE_ADD({x}, INTERVAL ({y}) * 86400000000 MICROSECOND)";
            case BinaryExpressionType.Add when t2 == 'd' && t1 != 'd': return $"DATE_ADD({y}, INTERVAL ({x}) * 86400000000 MICROSECOND)";
            case BinaryExpressionType.Subtract when t1 == 'd' && t2 != 'd': return $"DATE_SUB({x}, INTERVAL ({y}) * 86400000000 MICROSECOND)";
            case BinaryExpressionType.Divide when t1 == 'i' && t2 == 'i': return $"({x} DIV {y})";
        }
        return T(b);
    });

    public char TipoVariavel(string nome) => ex.TipoVariavel(nome);
    public bool TemporariaExiste(string nome) => ex.Temporarias.Contains(nome);

    public char TipoColuna(ColumnReferenceExpression c) => Tipos.TipoMaria(TipoMariaColuna(c) is var t && t != "" ? t : "?");

    /// <summary>MariaDB type of a column reference (as SHOW COLUMNS gives it), "" when unknown.</summary>
    public string TipoMariaColuna(ColumnReferenceExpression c)
    {
        var ids = c.MultiPartIdentifier?.Identifiers;
        if (ids == null) return "";
        string col = ids[^1].Value;
        IEnumerable<string> tabelas = ids.Count >= 2 && Apelidos.TryGetValue(ids[^2].Value, out var tb) ? new[] { tb } : Apelidos.Values.Distinct();
        foreach (var t in tabelas)
            if (ex.Colunas(t).TryGetValue(col, out var tipo)) return tipo;
        return "";
    }

    public override void Visit(ConvertCall c) => Regra(c, () => Converter(c.DataType, T(c.Parameter), c.Style, Tipos.De(c.Parameter, this)));
    public override void Visit(TryConvertCall c) => Regra(c, () => Converter(c.DataType, T(c.Parameter), c.Style, Tipos.De(c.Parameter, this)));
    public override void Visit(CastCall c) => Regra(c, () => Converter(c.DataType, T(c.Parameter), null, Tipos.De(c.Parameter, this)));
    public override void Visit(TryCastCall c) => Regra(c, () => Converter(c.DataType, T(c.Parameter), null, Tipos.De(c.Parameter, this)));

    static readonly Dictionary<int, string> estilos = new()
    {
        [1] = "%m/%d/%y", [101] = "%m/%d/%Y", [2] = "%y.%m.%d", [102] = "%Y.%m.%d", [3] = "%d/%m/%y", [103] = "%d/%m/%Y",
        [4] = "%d.%m.%y", [104] = "%d.%m.%Y", [5] = "%d-%m-%y", [105] = "%d-%m-%Y", [6] = "%d %b %y", [106] = "%d %b %Y",
        [8] = "%H:%i:%s", [108] = "%H:%i:%s", [10] = "%m-%d-%y", [110] = "%m-%d-%Y", [11] = "%y/%m/%d", [111] = "%Y/%m/%d",
        [12] = "%y%m%d", [112] = "%Y%m%d", [14] = "%H:%i:%s.%f", [114] = "%H:%i:%s.%f", [20] = "%Y-%m-%d %H:%i:%s", [120] = "%Y-%m-%d %H:%i:%s",
        [21] = "%Y-%m-%d %H:%i:%s.%f", [121] = "%Y-%m-%d %H:%i:%s.%f", [23] = "%Y-%m-%d", [126] = "%Y-%m-%dT%H:%i:%s.%f",
    };

    string Converter(DataTypeReference tipo, string valor, ScalarExpression estilo, char de)
    {
        string nome = Tipos.Nome(tipo);
        int? est = estilo is IntegerLiteral il ? int.Parse(il.Value) : null;
        string fmt = est != null && estilos.TryGetValue(est.Value, out var f) ? f : null;
        int? tam = Tipos.Tamanho(tipo);
        switch (nome)
        {
            case "varchar": case "nvarchar": case "char": case "nchar": case "text": case "ntext": case "sysname":
                string s;
                if (fmt != null && de != 't' && de != 'i' && de != 'n') s = fmt.Contains("%f") ? $"LEFT(DATE_FORMAT({valor}, '{fmt}'), CHAR_LENGTH(DATE_FORMAT({valor}, '{fmt}')) - 3)" : $"DATE_FORMAT({valor}, '{fmt}')";
                else if (de == 'd') s = $"DATE_FORMAT({valor}, '%b %e %Y %l:%i%p')";
                else s = $"CAST({valor} AS CHAR)";
                return tam > 0 ? $"LEFT({s}, {tam})" : s;
            case "int": case "integer": case "bigint": case "smallint": case "tinyint":
                return de == 't' ? $"CAST(TRIM({valor}) AS SIGNED)" : $"CAST(TRUNCATE({valor}, 0) AS SIGNED)";
            case "bit": return $"(({valor}) <> 0)";
            case "decimal": case "numeric": case "money": case "smallmoney":
                var ps = (tipo as ParameterizedDataTypeReference)?.Parameters;
                int p = ps?.Count > 0 ? int.Parse(ps[0].Value) : nome.Contains("money") ? 19 : 18, e = ps?.Count > 1 ? int.Parse(ps[1].Value) : nome.Contains("money") ? 4 : 0;
                return $"CAST({valor} AS DECIMAL({p},{e}))";
            case "float": case "real": return $"CAST({valor} AS DOUBLE)";
            case "date": return de == 't' ? $"CAST({DeTexto(valor, est)} AS DATE)" : $"CAST({valor} AS DATE)";
            case "time": return $"CAST({valor} AS TIME)";
            case "datetime": case "smalldatetime": case "datetime2": case "datetimeoffset":
                if (de == 't' || de == '?' && est != null) return DeTexto(valor, est);
                if (de == 'i' || de == 'n') return $"DATE_ADD('1900-01-01', INTERVAL ({valor}) * 86400000000 MICROSECOND)";
                return $"CAST({valor} AS DATETIME(3))";
            case "varbinary": case "binary": case "image": return $"CAST({valor} AS BINARY)";
            case "uniqueidentifier": return $"CAST({valor} AS CHAR(36))";
            default: return valor;
        }
    }

    /// <summary>Text to datetime as SQL Server reads it: day first or month first by style, else year first.</summary>
    static string DeTexto(string valor, int? estilo)
    {
        string ordem = estilo switch { 3 or 4 or 5 or 103 or 104 or 105 => "%d/%m/", 1 or 10 or 101 or 110 => "%m/%d/", _ => null };
        string ano = estilo < 100 ? "%y" : "%Y";
        if (ordem != null) return $"STR_TO_DATE(REGEXP_REPLACE({valor}, '[-.]', '/'), '{ordem}{ano} %H:%i:%s')";
        if (estilo == null) return $"IF({valor} REGEXP '^ *[0-9]{{1,2}}/', STR_TO_DATE({valor}, '%m/%d/%Y %H:%i:%s'), CAST({valor} AS DATETIME(3)))";
        return $"CAST({valor} AS DATETIME(3))";
    }

    static string Unidade(string parte) => parte.ToLowerInvariant() switch
    {
        "year" or "yy" or "yyyy" => "YEAR", "quarter" or "qq" or "q" => "QUARTER", "month" or "mm" or "m" => "MONTH",
        "dayofyear" or "dy" or "y" => "DAY", "day" or "dd" or "d" => "DAY", "week" or "wk" or "ww" => "WEEK",
        "weekday" or "dw" or "w" => "DAY", "hour" or "hh" => "HOUR", "minute" or "mi" or "n" => "MINUTE",
        "second" or "ss" or "s" => "SECOND", "millisecond" or "ms" => "MILLISECOND", _ => parte.ToUpperInvariant()
    };

    static string Parte(ScalarExpression e) => e is ColumnReferenceExpression c ? c.MultiPartIdentifier.Identifiers[^1].Value : e is Literal s ? s.Value : e.ToString();

    public override void Visit(FunctionCall f)
    {
        naoNomes.Add(f.FunctionName);
        var a = f.Parameters;
        string A(int i) => T(a[i]);
        string Todos() => string.Join(", ", a.Select(T));
        Func<string> r = f.FunctionName.Value.ToUpperInvariant() switch
        {
            "ISNULL" => () => $"IFNULL({Todos()})",
            "GETDATE" or "SYSDATETIME" => () => "NOW(3)",
            "GETUTCDATE" or "SYSUTCDATETIME" => () => "UTC_TIMESTAMP(3)",
            "LEN" => () => $"CHAR_LENGTH(RTRIM({A(0)}))",
            "DATALENGTH" => () => $"LENGTH({A(0)})",
            "CHARINDEX" => () => $"LOCATE({Todos()})",
            "REPLICATE" => () => $"REPEAT({Todos()})",
            "SQUARE" => () => $"POW({A(0)}, 2)",
            "COUNT_BIG" => () => $"COUNT({(f.UniqueRowFilter == UniqueRowFilter.Distinct ? "DISTINCT " : "")}{Todos()})",
            "NEWID" => () => "UUID()",
            "CHAR" or "NCHAR" => () => $"CHAR({A(0)} USING utf8mb4)",
            "UNICODE" => () => $"ORD({A(0)})",
            "ROUND" when a.Count == 3 => () => $"IF(({A(2)}) <> 0, TRUNCATE({A(0)}, {A(1)}), ROUND({A(0)}, {A(1)}))",
            "STR" => () => $"LPAD(FORMAT({A(0)}, {(a.Count > 2 ? A(2) : "0")}, 'en_US'), {(a.Count > 1 ? A(1) : "10")}, ' ')",
            "ISNUMERIC" => () => $"(CAST({A(0)} AS CHAR) REGEXP '^ *[-+]?([0-9]+[.]?[0-9]*|[.][0-9]+) *$')",
            "ISDATE" => () => $"(CAST({A(0)} AS DATETIME) IS NOT NULL)",
            "DB_NAME" when a.Count == 0 => () => L(ex.Banco),
            "SUSER_SNAME" or "SUSER_NAME" or "SYSTEM_USER" => () => "'sa'",
            "USER_NAME" => () => "'dbo'",
            "HOST_NAME" => () => L(Environment.MachineName),
            "APP_NAME" => () => "''",
            "SCOPE_IDENTITY" => () => ex.Global("@@IDENTITY", this),
            "IDENT_CURRENT" => () => $"(SELECT AUTO_INCREMENT - 1 FROM information_schema.tables WHERE table_schema = DATABASE() AND table_name = {A(0)})",
            "DATEADD" => () => Parte(a[0]).ToLowerInvariant() is "week" or "wk" or "ww" ? $"DATE_ADD({A(2)}, INTERVAL ({A(1)}) * 7 DAY)" : $"CAST(DATE_ADD({A(2)}, INTERVAL ({A(1)}) {Unidade(Parte(a[0]))}) AS DATETIME(3))",
            "DATEDIFF" => () => Unidade(Parte(a[0])) switch
            {
                "DAY" => $"DATEDIFF({A(2)}, {A(1)})",
                "MONTH" => $"((YEAR({A(2)}) * 12 + MONTH({A(2)})) - (YEAR({A(1)}) * 12 + MONTH({A(1)})))",
                "YEAR" => $"(YEAR({A(2)}) - YEAR({A(1)}))",
                "HOUR" => $"TIMESTAMPDIFF(HOUR, DATE_FORMAT({A(1)}, '%Y-%m-%d %H:00:00'), DATE_FORMAT({A(2)}, '%Y-%m-%d %H:00:00'))",
                "MINUTE" => $"TIMESTAMPDIFF(MINUTE, DATE_FORMAT({A(1)}, '%Y-%m-%d %H:%i:00'), DATE_FORMAT({A(2)}, '%Y-%m-%d %H:%i:00'))",
                "WEEK" => $"FLOOR((DATEDIFF({A(2)}, {A(1)}) + DAYOFWEEK({A(1)}) - 1) / 7)",
                "MILLISECOND" => $"(TIMESTAMPDIFF(MICROSECOND, {A(1)}, {A(2)}) DIV 1000)",
                var u => $"TIMESTAMPDIFF({u}, {A(1)}, {A(2)})"
            },
            "DATEPART" => () => Parte(a[0]).ToLowerInvariant() switch
            {
                "weekday" or "dw" or "w" => $"DAYOFWEEK({A(1)})",
                "dayofyear" or "dy" or "y" => $"DAYOFYEAR({A(1)})",
                "week" or "wk" or "ww" => $"FLOOR((DAYOFYEAR({A(1)}) + DAYOFWEEK(MAKEDATE(YEAR({A(1)}), 1)) - 2) / 7) + 1",
                "millisecond" or "ms" => $"(MICROSECOND({A(1)}) DIV 1000)",
                var p => $"EXTRACT({Unidade(p)} FROM {A(1)})"
            },
            "DATENAME" => () => Parte(a[0]).ToLowerInvariant() switch
            {
                "month" or "mm" or "m" => $"MONTHNAME({A(1)})",
                "weekday" or "dw" or "w" => $"DAYNAME({A(1)})",
                var p => $"CAST(EXTRACT({Unidade(p)} FROM {A(1)}) AS CHAR)"
            },
            "OBJECT_ID" => () => Catalogo.ObjectId(a[0], this),
            "OBJECTPROPERTY" => () => Catalogo.ObjectProperty(A(0), Parte(a[1]), this),
            "COLUMNPROPERTY" => () => Catalogo.ColumnProperty(A(0), A(1), Parte(a[2])),
            "OBJECT_NAME" => () => $"(SELECT name FROM {Catalogo.SysObjects()} AS o WHERE o.id = {A(0)})",
            "DB_ID" => () => a.Count == 0 ? Catalogo.Oid("DATABASE()", "") : Catalogo.Oid(A(0), ""),
            "SERVERPROPERTY" => () => L(Parte(a[0]).ToLowerInvariant() switch { "productversion" => "10.50.1600.1", "edition" => "Express Edition", "machinename" or "servername" => Servidor.Nome, _ => "" }),
            "DATABASEPROPERTYEX" or "DATABASEPROPERTY" => () => L(Parte(a[1]).ToLowerInvariant() switch { "recovery" => "SIMPLE", "status" => "ONLINE", "collation" => "SQL_Latin1_General_CP1_CI_AS", "updateability" => "READ_WRITE", "useraccess" => "MULTI_USER", _ => "" }),
            "FULLTEXTSERVICEPROPERTY" => () => "0",
            "ERROR_MESSAGE" => () => ex.Global("@@ERROR_MESSAGE", this),
            "ERROR_NUMBER" => () => ex.Global("@@ERROR", this),
            _ => null
        };
        if (r != null) Regra(f, r);
    }

    // ---------- data types ----------

    public override void Visit(SqlDataTypeReference d) => Regra(d, () => Tipos.Ddl(d));
    public override void Visit(UserDataTypeReference d) => Regra(d, () => Tipos.Ddl(d));
}
