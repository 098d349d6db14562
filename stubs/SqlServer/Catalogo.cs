// Stands in for SQL Server's catalogue: sysobjects, syscolumns, sysusers, master..sysdatabases/sysaltfiles/sysprocesses,
// INFORMATION_SCHEMA views, OBJECT_ID, OBJECTPROPERTY and COLUMNPROPERTY, written as queries over
// MariaDB's information_schema and the stand-in's own table of procedures (tds.procedimentos).
// Object ids are a hash of database and name; tables keep their T-SQL name in their comment.
using Microsoft.SqlServer.TransactSql.ScriptDom;

namespace SqlServer;

static class Catalogo
{
    public static string Oid(string nome, string banco) => $"(CRC32(LOWER(CONCAT({banco}, '.', {nome}))) & 2147483647)";

    const string Ocultos = "('information_schema','performance_schema','mysql','sys','tds','test')";
    static string NomeTabela(string t) => $"IF({t}.table_type = 'BASE TABLE' AND {t}.table_comment <> '', {t}.table_comment, {t}.table_name)";
    static string NomeRestricao(string c, string t) => $"IF({c} = 'PRIMARY', CONCAT('PK_', {t}), {c})";

    public static string SysObjects(string b = "DATABASE()") =>
        $"(SELECT {Oid("t.table_name", b)} AS id, {NomeTabela("t")} AS name, IF(t.table_type = 'VIEW', 'V', 'U') AS xtype, IF(t.table_type = 'VIEW', 'V', 'U') AS type, " +
        $"0 AS parent_obj, 1 AS uid, t.create_time AS crdate, 0 AS category FROM information_schema.tables t WHERE t.table_schema = {b} " +
        $"UNION ALL SELECT {Oid("p.nome", b)}, p.nome, p.tipo, p.tipo, 0, 1, p.criado, 0 FROM tds.procedimentos p WHERE p.banco = {b} " +
        $"UNION ALL SELECT {Oid("CONCAT(c.table_name, '.', c.constraint_name)", b)}, {NomeRestricao("c.constraint_name", "c.table_name")}, " +
        "CASE c.constraint_type WHEN 'PRIMARY KEY' THEN 'PK' WHEN 'FOREIGN KEY' THEN 'F' WHEN 'UNIQUE' THEN 'UQ' ELSE 'C' END, " +
        "CASE c.constraint_type WHEN 'PRIMARY KEY' THEN 'K' WHEN 'FOREIGN KEY' THEN 'F' WHEN 'UNIQUE' THEN 'K' ELSE 'C' END, " +
        $"{Oid("c.table_name", b)}, 1, NULL, 0 FROM information_schema.table_constraints c WHERE c.constraint_schema = {b})";

    static string Xtype(string c) =>
        $"CASE {c}.data_type WHEN 'int' THEN 56 WHEN 'bigint' THEN 127 WHEN 'smallint' THEN 52 WHEN 'tinyint' THEN IF({c}.column_type LIKE 'tinyint(1)%', 104, 48) " +
        "WHEN 'decimal' THEN 106 WHEN 'double' THEN 62 WHEN 'float' THEN 59 WHEN 'datetime' THEN 61 WHEN 'date' THEN 40 WHEN 'time' THEN 41 " +
        "WHEN 'char' THEN 175 WHEN 'varchar' THEN 231 WHEN 'longblob' THEN 34 WHEN 'varbinary' THEN 165 ELSE 99 END";

    static string TipoSql(string c) =>
        $"IF({c}.column_comment <> '', SUBSTRING_INDEX({c}.column_comment, '(', 1), CASE {c}.data_type WHEN 'tinyint' THEN IF({c}.column_type LIKE 'tinyint(1)%', 'bit', 'tinyint') " +
        $"WHEN 'double' THEN 'float' WHEN 'float' THEN 'real' WHEN 'varchar' THEN 'nvarchar' WHEN 'longtext' THEN 'ntext' WHEN 'mediumtext' THEN 'ntext' WHEN 'longblob' THEN 'image' ELSE {c}.data_type END)";

    public static string SysColumns(string b) =>
        $"(SELECT {Oid("c.table_name", b)} AS id, c.column_name AS name, c.ordinal_position AS colid, c.ordinal_position AS colorder, " +
        $"IF(c.extra LIKE '%auto_increment%', 128, 0) AS status, {Xtype("c")} AS xtype, {Xtype("c")} AS xusertype, " +
        "IFNULL(c.character_maximum_length, c.numeric_precision) AS length, c.numeric_precision AS prec, c.numeric_scale AS scale, " +
        $"IF(c.is_nullable = 'YES', 1, 0) AS isnullable, 0 AS iscomputed, 0 AS cdefault FROM information_schema.columns c WHERE c.table_schema = {b})";

    static string Bancos(string campos) => $"(SELECT {campos} FROM information_schema.schemata s WHERE s.schema_name NOT IN {Ocultos})";
    // a database's data and log files, which sp_detach_db writes in the stand-in's data folder, or where it was attached
    // from (the database's comment); a backslash before the file name, where the suite splits a server's path (its
    // Windows form), and which Mono's programs read as a slash
    static string Arquivo(string fim) =>
        $"IFNULL(NULLIF(SUBSTRING_INDEX(s.schema_comment, '|', {(fim == ".mdf" ? 1 : -1)}), ''), CONCAT(@@datadir, '\\', s.schema_name, '{fim}'))";

    /// <summary>The catalogue view a table name stands for, as a derived table, or null.</summary>
    public static string Tabela(SchemaObjectName n, Tradutor t)
    {
        string nome = n.BaseIdentifier.Value.ToLowerInvariant(), esquema = n.SchemaIdentifier?.Value.ToLowerInvariant();
        if (esquema == "") esquema = null;
        string db = n.DatabaseIdentifier?.Value;
        string b = db == null || db.Equals("master", StringComparison.OrdinalIgnoreCase) && nome.StartsWith("sys") ? "DATABASE()" : Tradutor.L(db);
        if (esquema == "information_schema")
            return nome switch
            {
                "tables" => $"(SELECT t.table_schema AS TABLE_CATALOG, 'dbo' AS TABLE_SCHEMA, {NomeTabela("t")} AS TABLE_NAME, IF(t.table_type = 'VIEW', 'VIEW', 'BASE TABLE') AS TABLE_TYPE FROM information_schema.tables t WHERE t.table_schema = {b})",
                "columns" => "(SELECT c.table_schema AS TABLE_CATALOG, 'dbo' AS TABLE_SCHEMA, c.table_name AS TABLE_NAME, c.column_name AS COLUMN_NAME, c.ordinal_position AS ORDINAL_POSITION, " +
                    $"c.column_default AS COLUMN_DEFAULT, c.is_nullable AS IS_NULLABLE, {TipoSql("c")} AS DATA_TYPE, " +
                    "IF(c.data_type LIKE '%text' OR c.data_type LIKE '%blob', -1, c.character_maximum_length) AS CHARACTER_MAXIMUM_LENGTH, c.character_octet_length AS CHARACTER_OCTET_LENGTH, " +
                    "c.numeric_precision AS NUMERIC_PRECISION, c.numeric_scale AS NUMERIC_SCALE, c.datetime_precision AS DATETIME_PRECISION, c.character_set_name AS CHARACTER_SET_NAME, " +
                    $"c.collation_name AS COLLATION_NAME FROM information_schema.columns c WHERE c.table_schema = {b})",
                "table_constraints" => $"(SELECT c.constraint_schema AS CONSTRAINT_CATALOG, 'dbo' AS CONSTRAINT_SCHEMA, {NomeRestricao("c.constraint_name", "c.table_name")} AS CONSTRAINT_NAME, " +
                    $"c.table_schema AS TABLE_CATALOG, 'dbo' AS TABLE_SCHEMA, c.table_name AS TABLE_NAME, c.constraint_type AS CONSTRAINT_TYPE FROM information_schema.table_constraints c WHERE c.constraint_schema = {b})",
                "key_column_usage" or "constraint_column_usage" => $"(SELECT k.constraint_schema AS CONSTRAINT_CATALOG, 'dbo' AS CONSTRAINT_SCHEMA, {NomeRestricao("k.constraint_name", "k.table_name")} AS CONSTRAINT_NAME, " +
                    $"k.table_schema AS TABLE_CATALOG, 'dbo' AS TABLE_SCHEMA, k.table_name AS TABLE_NAME, k.column_name AS COLUMN_NAME, k.ordinal_position AS ORDINAL_POSITION FROM information_schema.key_column_usage k WHERE k.constraint_schema = {b})",
                "referential_constraints" => $"(SELECT r.constraint_schema AS CONSTRAINT_CATALOG, 'dbo' AS CONSTRAINT_SCHEMA, r.constraint_name AS CONSTRAINT_NAME, r.unique_constraint_schema AS UNIQUE_CONSTRAINT_CATALOG, " +
                    $"'dbo' AS UNIQUE_CONSTRAINT_SCHEMA, {NomeRestricao("r.unique_constraint_name", "r.referenced_table_name")} AS UNIQUE_CONSTRAINT_NAME, 'SIMPLE' AS MATCH_OPTION, r.update_rule AS UPDATE_RULE, " +
                    $"r.delete_rule AS DELETE_RULE FROM information_schema.referential_constraints r WHERE r.constraint_schema = {b})",
                "routines" => $"(SELECT p.banco AS ROUTINE_CATALOG, 'dbo' AS ROUTINE_SCHEMA, p.nome AS ROUTINE_NAME, IF(p.tipo = 'P', 'PROCEDURE', 'FUNCTION') AS ROUTINE_TYPE, p.texto AS ROUTINE_DEFINITION FROM tds.procedimentos p WHERE p.banco = {b})",
                "views" => $"(SELECT v.table_schema AS TABLE_CATALOG, 'dbo' AS TABLE_SCHEMA, v.table_name AS TABLE_NAME, v.view_definition AS VIEW_DEFINITION FROM information_schema.views v WHERE v.table_schema = {b})",
                _ => null
            };
        if (esquema != null && esquema != "dbo" && esquema != "sys") return null;
        return nome switch
        {
            "sysobjects" or "objects" or "all_objects" => SysObjects(b),
            "tables" when esquema == "sys" => $"(SELECT * FROM {SysObjects(b)} AS o WHERE o.xtype = 'U')",
            "procedures" when esquema == "sys" => $"(SELECT * FROM {SysObjects(b)} AS o WHERE o.xtype = 'P')",
            "syscolumns" or "columns" => SysColumns(b),
            // the database's users: its owner dbo, whose uid every object of sysobjects has
            "sysusers" or "database_principals" => "(SELECT 1 AS uid, 1 AS principal_id, 'dbo' AS name)",
            "sysindexes" or "indexes" => $"(SELECT {Oid("s.table_name", b)} AS id, {Oid("s.table_name", b)} AS object_id, {NomeRestricao("s.index_name", "s.table_name")} AS name, " +
                $"IF(s.index_name = 'PRIMARY', 1, 2) AS indid, IF(s.index_name = 'PRIMARY', 1, 0) AS is_primary_key, 1 - MIN(s.non_unique) AS is_unique FROM information_schema.statistics s WHERE s.table_schema = {b} GROUP BY s.table_name, s.index_name)",
            "syscomments" => $"(SELECT {Oid("p.nome", b)} AS id, p.texto AS text, 1 AS colid FROM tds.procedimentos p WHERE p.banco = {b})",
            "systypes" or "types" => "(SELECT 'int' AS name, 56 AS xtype, 56 AS xusertype, 4 AS length UNION ALL SELECT 'bigint', 127, 127, 8 UNION ALL SELECT 'smallint', 52, 52, 2 " +
                "UNION ALL SELECT 'tinyint', 48, 48, 1 UNION ALL SELECT 'bit', 104, 104, 1 UNION ALL SELECT 'decimal', 106, 106, 17 UNION ALL SELECT 'float', 62, 62, 8 " +
                "UNION ALL SELECT 'real', 59, 59, 4 UNION ALL SELECT 'datetime', 61, 61, 8 UNION ALL SELECT 'date', 40, 40, 3 UNION ALL SELECT 'time', 41, 41, 5 " +
                "UNION ALL SELECT 'char', 175, 175, 8000 UNION ALL SELECT 'varchar', 167, 167, 8000 UNION ALL SELECT 'nvarchar', 231, 231, 8000 UNION ALL SELECT 'ntext', 99, 99, 16 " +
                "UNION ALL SELECT 'image', 34, 34, 16 UNION ALL SELECT 'varbinary', 165, 165, 8000)",
            "sysdatabases" or "databases" => Bancos($"s.schema_name AS name, {Oid("s.schema_name", "''")} AS dbid, {Oid("s.schema_name", "''")} AS database_id, {Arquivo(".mdf")} AS filename, 0 AS status, 80 AS cmptlevel"),
            // the sessions on the server, from MariaDB's: spid is the session's connection id
            "sysprocesses" => $"(SELECT p.id AS spid, {Oid("p.db", "''")} AS dbid, p.user AS loginame, '' AS nt_domain, '' AS nt_username, NOW() - INTERVAL p.time SECOND AS login_time, " +
                "p.host AS hostname, p.command AS cmd, '' AS program_name, IF(p.command = 'Sleep', 'sleeping', 'runnable') AS status FROM information_schema.processlist p)",
            "sysaltfiles" or "master_files" => $"({Bancos($"{Oid("s.schema_name", "''")} AS dbid, {Oid("s.schema_name", "''")} AS database_id, 1 AS fileid, 1 AS groupid, s.schema_name AS name, {Arquivo(".mdf")} AS filename, {Arquivo(".mdf")} AS physical_name")} " +
                $"UNION ALL {Bancos($"{Oid("s.schema_name", "''")}, {Oid("s.schema_name", "''")}, 2, 0, CONCAT(s.schema_name, '_log'), {Arquivo("_log.ldf")}, {Arquivo("_log.ldf")}")})",
            _ => null
        };
    }

    static string Limpo(string nome) => nome.Trim().Trim('[', ']', '"');

    public static string ObjectId(ScalarExpression a, Tradutor t)
    {
        if (a is not StringLiteral s)
            return $"(SELECT o.id FROM {SysObjects()} AS o WHERE o.name = REPLACE(REPLACE(SUBSTRING_INDEX({t.T(a)}, '.', -1), '[', ''), ']', '') LIMIT 1)";
        var partes = s.Value.Split('.');
        string nome = Limpo(partes[^1]);
        string db = partes.Length >= 3 ? Limpo(partes[^3]) : "";
        if (nome.StartsWith('#')) return t.TemporariaExiste(nome) ? Oid(Tradutor.L(nome), "'tempdb'") : "NULL";
        string b = db == "" ? "DATABASE()" : Tradutor.L(db);
        return $"(SELECT o.id FROM {SysObjects(b)} AS o WHERE o.name = {Tradutor.L(nome)} LIMIT 1)";
    }

    // catalogue rows under names no query of the suite uses, so that its own column names stay the outer query's
    const string Tabelas = "(SELECT table_schema AS s__, table_name AS t__, table_type AS y__ FROM information_schema.tables) x";
    const string Colunas = "(SELECT table_schema AS s__, table_name AS t__, column_name AS c__, extra AS e__, is_nullable AS n__, IFNULL(character_maximum_length, numeric_precision) AS p__ FROM information_schema.columns) x";

    public static string ObjectProperty(string id, string prop, Tradutor t)
    {
        string Existe(string de, string cond) => $"IF(EXISTS(SELECT 1 FROM {de} WHERE {cond}), 1, 0)";
        string onde = $"x.s__ = DATABASE() AND {Oid("x.t__", "DATABASE()")} = {id}";
        return prop.ToLowerInvariant() switch
        {
            "isprocedure" => Existe("(SELECT banco AS s__, nome AS t__, tipo AS y__ FROM tds.procedimentos) x", onde + " AND x.y__ = 'P'"),
            "isusertable" or "istable" => Existe(Tabelas, onde + " AND x.y__ = 'BASE TABLE'"),
            "isview" => Existe(Tabelas, onde + " AND x.y__ = 'VIEW'"),
            "tablehasidentity" => Existe(Colunas, onde + " AND x.e__ LIKE '%auto_increment%'"),
            "tablehasprimarykey" => Existe("(SELECT constraint_schema AS s__, table_name AS t__, constraint_type AS y__ FROM information_schema.table_constraints) x", onde + " AND x.y__ = 'PRIMARY KEY'"),
            _ => "NULL"
        };
    }

    public static string ColumnProperty(string id, string coluna, string prop)
    {
        string onde = $"x.s__ = DATABASE() AND {Oid("x.t__", "DATABASE()")} = {id} AND x.c__ = {coluna}";
        return prop.ToLowerInvariant() switch
        {
            "isidentity" => $"IF(EXISTS(SELECT 1 FROM {Colunas} WHERE {onde} AND x.e__ LIKE '%auto_increment%'), 1, 0)",
            "allowsnull" => $"(SELECT IF(x.n__ = 'YES', 1, 0) FROM {Colunas} WHERE {onde})",
            "precision" => $"(SELECT x.p__ FROM {Colunas} WHERE {onde})",
            _ => "NULL"
        };
    }
}
