// Stands in for SQL Server's data types: T-SQL type names as MariaDB column types, .NET types for
// values and output parameters, and the kind of an expression (text, date, integer, number) that
// decides how + and / are written for MariaDB.
using Microsoft.SqlServer.TransactSql.ScriptDom;

namespace SqlServer;

static class Tipos
{
    public static string Nome(DataTypeReference d) => (d?.Name?.BaseIdentifier?.Value ?? "").ToLowerInvariant();

    /// <summary>Length in a type (varchar(10) -> 10); -1 for max; null when none.</summary>
    public static int? Tamanho(DataTypeReference d)
    {
        var ps = (d as ParameterizedDataTypeReference)?.Parameters;
        if (ps == null || ps.Count == 0) return null;
        return ps[0] is MaxLiteral ? -1 : int.TryParse(ps[0].Value, out var n) ? n : null;
    }

    /// <summary>The MariaDB column type for a T-SQL type.</summary>
    public static string Ddl(DataTypeReference d)
    {
        var ps = (d as ParameterizedDataTypeReference)?.Parameters;
        string p(int i, string pad) => ps != null && ps.Count > i ? ps[i].Value : pad;
        int? tam = Tamanho(d);
        return Nome(d) switch
        {
            "int" or "integer" => "INT",
            "bigint" => "BIGINT",
            "smallint" => "SMALLINT",
            "tinyint" => "TINYINT UNSIGNED",
            "bit" => "TINYINT(1)",
            "decimal" or "numeric" or "dec" => $"DECIMAL({p(0, "18")},{p(1, "0")})",
            "money" => "DECIMAL(19,4)",
            "smallmoney" => "DECIMAL(10,4)",
            "float" => "DOUBLE",
            "real" => "FLOAT",
            "datetime" or "smalldatetime" or "datetime2" or "datetimeoffset" => "DATETIME(3)",
            "date" => "DATE",
            "time" => "TIME(3)",
            "char" or "nchar" => tam > 255 ? "VARCHAR(" + tam + ")" : "CHAR(" + (tam ?? 1) + ")",
            "varchar" or "nvarchar" or "sysname" => tam == -1 ? "LONGTEXT" : tam > 4000 ? "MEDIUMTEXT" : "VARCHAR(" + (tam ?? (Nome(d) == "sysname" ? 128 : 1)) + ")",
            "text" or "ntext" or "xml" => "LONGTEXT",
            "binary" => "BINARY(" + (tam ?? 1) + ")",
            "varbinary" => tam == -1 || tam > 8000 ? "LONGBLOB" : "VARBINARY(" + (tam ?? 1) + ")",
            "image" => "LONGBLOB",
            "uniqueidentifier" => "CHAR(36)",
            "timestamp" or "rowversion" => "BIGINT",
            _ => Nome(d).ToUpperInvariant()
        };
    }

    /// <summary>.NET type of a T-SQL type name ("int", "nvarchar(50)" ...).</summary>
    public static Type Clr(string tipo)
    {
        string n = (tipo ?? "").ToLowerInvariant();
        int i = n.IndexOf('('); if (i >= 0) n = n[..i];
        return n.Trim() switch
        {
            "int" => typeof(int), "bigint" => typeof(long), "smallint" => typeof(short), "tinyint" => typeof(byte),
            "bit" => typeof(bool), "decimal" or "numeric" or "money" or "smallmoney" => typeof(decimal),
            "float" => typeof(double), "real" => typeof(float),
            "date" or "datetime" or "smalldatetime" or "datetime2" or "datetimeoffset" => typeof(DateTime),
            "time" => typeof(TimeSpan), "uniqueidentifier" => typeof(Guid),
            "binary" or "varbinary" or "image" => typeof(byte[]),
            _ => typeof(string)
        };
    }

    /// <summary>Kind of a T-SQL type: t text, d date, i integer, n other number, ? unknown.</summary>
    public static char Tipo(string tipo)
    {
        var t = Clr(tipo);
        if (string.IsNullOrEmpty(tipo)) return '?';
        return t == typeof(string) ? 't' : t == typeof(DateTime) ? 'd' : t == typeof(int) || t == typeof(long) || t == typeof(short) || t == typeof(byte) || t == typeof(bool) ? 'i' : t == typeof(byte[]) || t == typeof(Guid) ? '?' : 'n';
    }

    /// <summary>Kind of a MariaDB column type (as SHOW COLUMNS gives it).</summary>
    public static char TipoMaria(string t)
    {
        t = t.ToLowerInvariant();
        if (t.Contains("char") || t.Contains("text") || t.StartsWith("enum")) return 't';
        if (t.StartsWith("date") || t.StartsWith("timestamp")) return 'd';
        if (t.Contains("int")) return 'i';
        if (t.StartsWith("decimal") || t.StartsWith("double") || t.StartsWith("float")) return 'n';
        return '?';
    }

    static readonly HashSet<string> funcoesTexto = new(StringComparer.OrdinalIgnoreCase)
    { "LTRIM", "RTRIM", "TRIM", "UPPER", "LOWER", "SUBSTRING", "REPLACE", "REPLICATE", "SPACE", "STR", "CHAR", "NCHAR", "DATENAME", "REVERSE", "LEFT", "RIGHT", "CONCAT", "HOST_NAME", "DB_NAME", "OBJECT_NAME", "SUSER_SNAME", "FORMAT", "QUOTENAME", "STUFF" };
    static readonly HashSet<string> funcoesData = new(StringComparer.OrdinalIgnoreCase) { "GETDATE", "DATEADD", "GETUTCDATE", "SYSDATETIME" };
    static readonly HashSet<string> funcoesInteiro = new(StringComparer.OrdinalIgnoreCase)
    { "LEN", "DATEDIFF", "DATEPART", "YEAR", "MONTH", "DAY", "COUNT", "CHARINDEX", "DATALENGTH", "ASCII", "UNICODE", "OBJECT_ID", "DB_ID", "ISNUMERIC", "ISDATE" };

    /// <summary>Kind of an expression: t text, d date, i integer, n number, ? unknown.</summary>
    public static char De(ScalarExpression e, Tradutor t)
    {
        switch (e)
        {
            case StringLiteral: return 't';
            case IntegerLiteral: return 'i';
            case NumericLiteral or RealLiteral or MoneyLiteral: return 'n';
            case ParenthesisExpression p: return De(p.Expression, t);
            case UnaryExpression u: return De(u.Expression, t);
            case VariableReference v: return t.TipoVariavel(v.Name);
            case GlobalVariableExpression g: return g.Name.ToUpperInvariant() is "@@VERSION" or "@@SERVERNAME" ? 't' : 'i';
            case CastCall c: return Tipo(Nome(c.DataType));
            case ConvertCall c: return Tipo(Nome(c.DataType));
            case LeftFunctionCall or RightFunctionCall: return 't';
            case ParameterlessCall p: return p.ParameterlessCallType == ParameterlessCallType.CurrentTimestamp ? 'd' : 't';
            case ColumnReferenceExpression c: return t.TipoColuna(c);
            case CoalesceExpression c: return c.Expressions.Select(x => De(x, t)).FirstOrDefault(k => k != '?', '?');
            case NullIfExpression ni: return De(ni.FirstExpression, t);
            case IIfCall i: return Primeiro(De(i.ThenExpression, t), De(i.ElseExpression, t));
            case SearchedCaseExpression s: return s.WhenClauses.Select(w => De(w.ThenExpression, t)).Append(s.ElseExpression == null ? '?' : De(s.ElseExpression, t)).FirstOrDefault(k => k != '?', '?');
            case SimpleCaseExpression s: return s.WhenClauses.Select(w => De(w.ThenExpression, t)).Append(s.ElseExpression == null ? '?' : De(s.ElseExpression, t)).FirstOrDefault(k => k != '?', '?');
            case ScalarSubquery q when q.QueryExpression is QuerySpecification qs && qs.SelectElements.Count == 1 && qs.SelectElements[0] is SelectScalarExpression s:
                return De(s.Expression, t);
            case BinaryExpression b:
                char esquerda = De(b.FirstExpression, t), direita = De(b.SecondExpression, t);
                if (b.BinaryExpressionType == BinaryExpressionType.Add && (esquerda == 't' || direita == 't')) return 't';
                if ((b.BinaryExpressionType is BinaryExpressionType.Add or BinaryExpressionType.Subtract) && (esquerda == 'd') != (direita == 'd')) return 'd';
                return esquerda == 'i' && direita == 'i' ? 'i' : esquerda == '?' || direita == '?' ? '?' : 'n';
            case FunctionCall f:
                string n = f.FunctionName.Value;
                if (funcoesTexto.Contains(n)) return 't';
                if (funcoesData.Contains(n)) return 'd';
                if (funcoesInteiro.Contains(n)) return 'i';
                if (n.ToUpperInvariant() is "ISNULL" or "MAX" or "MIN" or "SUM" or "ABS" or "ROUND" or "FLOOR" or "CEILING")
                    return f.Parameters.Select(x => De(x, t)).FirstOrDefault(k => k != '?', '?');
                return '?';
        }
        return '?';
    }

    static char Primeiro(char a, char b) => a != '?' ? a : b;
}
