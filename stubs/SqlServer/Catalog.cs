// One catalog: an in-memory SQLite database (each T-SQL schema an attached in-memory database,
// dbo = main), the declared T-SQL type of every table column, and the lock that serializes requests.
using System.Globalization;
using Microsoft.Data.Sqlite;
using SQLitePCL;

namespace SqlServerStandIn;

sealed class SqlError(int number, string message) : Exception(message)
{
    public int Number => number;
}

sealed record Column(string Name, SqlType Type);

/// <summary>One statement's outcome: Columns is null for statements without a result set.</summary>
sealed record Result(string Command, List<Column> Columns, List<object[]> Rows, int Count);

sealed class Catalog
{
    public static readonly bool Debug = Environment.GetEnvironmentVariable("SQLSERVER_DEBUG") == "1";
    public readonly string Name;
    public readonly SemaphoreSlim Lock = new(1, 1);
    readonly SqliteConnection connection = new("Data Source=:memory:");
    readonly Dictionary<string, SqlType> columns = new(StringComparer.OrdinalIgnoreCase);   // "schema.table.column"
    sqlite3 Db => connection.Handle;

    public Catalog(string name, string script)
    {
        Name = name;
        connection.Open();
        // Like SQL_Latin1_General_CP1_CI_AS: case-insensitive, trailing blanks ignored (nchar padding).
        connection.CreateCollation("TSQL", (a, b) => string.Compare(a.TrimEnd(' '), b.TrimEnd(' '), StringComparison.OrdinalIgnoreCase));
        // Gives the current local time as text in TSql.DateFormat, where SQL Server's GETDATE
        // returns a datetime value.
        connection.CreateFunction("getdate", () => DateTime.Now.ToString(TSql.DateFormat, CultureInfo.InvariantCulture));
        // Returns an upper-case text GUID, where SQL Server's NEWID returns a uniqueidentifier
        // value.
        connection.CreateFunction("newid", () => Guid.NewGuid().ToString().ToUpperInvariant());
        Execute(script, null, _ => { });
    }

    public void Execute(string sql, Dictionary<string, object> parameters, Action<Result> output)
    {
        foreach (var st in TSql.Split(TSql.Tokenize(sql)))
        {
            var rw = new Rewriter(Name);
            string command = st[0].Text.ToUpperInvariant();
            // Because SET statements are skipped, options such as NOCOUNT have no effect and row
            // counts are still reported, unlike SQL Server.
            if (command == "SET") continue;   // SET NOCOUNT, SET IDENTITY_INSERT …: nothing to do here
            string text = command == "CREATE" && st[1].Is("SCHEMA") ? "ATTACH DATABASE ':memory:' AS " + TSql.Quote(st[2].Text)
                : command == "CREATE" && st[1].Is("TABLE") ? CreateTable(st, rw)
                : rw.Rewrite(st, 0, st.Count);
            if (Debug) Console.Error.WriteLine(">> " + text.Trim());
            output(Run(text, command, parameters, rw.AliasTypes));
        }
    }

    public void Transaction(string verb) => Run(verb, verb, null, null);

    /// <summary>Registers the declared column types and turns IDENTITY keys into SQLite rowid keys.</summary>
    string CreateTable(List<Token> st, Rewriter rw)
    {
        int open = st.FindIndex(t => t.IsSym("("));
        var name = st.GetRange(2, open - 2).Where(t => t.IsName).Select(t => t.Text).ToList();
        string schema = name.Count > 1 && !name[^2].Equals("dbo", StringComparison.OrdinalIgnoreCase) ? name[^2] : "main";
        int close = TSql.Match(st, open), from = open + 1;
        var defs = new List<string>();
        foreach (int comma in TSql.Commas(st, from, close))
        {
            var item = st.GetRange(from, comma - from).Where(t => !(t.Is("CLUSTERED") || t.Is("NONCLUSTERED") || t.Is("ROWGUIDCOL"))).ToList();
            from = comma + 1;
            if (item[0].Kind == Tk.Word && item[0].Text.ToUpperInvariant() is "CONSTRAINT" or "PRIMARY" or "UNIQUE" or "CHECK")
            {
                defs.Add(rw.Rewrite(item, 0, item.Count));
                continue;
            }
            int typeEnd = item.Count > 2 && item[2].IsSym("(") ? TSql.Match(item, 2) + 1 : 2;
            var type = SqlType.Parse(item, 1, typeEnd);
            columns[$"{schema}.{name[^1]}.{item[0].Text}"] = type;
            int identity = item.FindIndex(t => t.Is("IDENTITY"));
            if (identity >= 0)
                item.RemoveRange(identity, item.Count > identity + 1 && item[identity + 1].IsSym("(") ? TSql.Match(item, identity + 1) - identity + 1 : 1);
            defs.Add(TSql.Quote(item[0].Text) + " " + (identity >= 0 ? "INTEGER" : type.SqliteColumn) + rw.Rewrite(item, typeEnd, item.Count));
        }
        return $"CREATE TABLE {rw.Rewrite(st, 2, open)} ({string.Join(",", defs)})";
    }

    Result Run(string sql, string command, Dictionary<string, object> parameters, Dictionary<string, SqlType> aliasTypes)
    {
        Check(raw.sqlite3_prepare_v2(Db, sql, out var stmt));
        using (stmt)
        {
            for (int i = 1; i <= raw.sqlite3_bind_parameter_count(stmt); i++)
            {
                string name = raw.sqlite3_bind_parameter_name(stmt, i).utf8_to_string();
                if (parameters == null || !parameters.TryGetValue(name, out var v))
                    throw new SqlError(137, $"Must declare the scalar variable \"{name}\".");
                Check(v switch
                {
                    null => raw.sqlite3_bind_null(stmt, i),
                    long l => raw.sqlite3_bind_int64(stmt, i, l),
                    double d => raw.sqlite3_bind_double(stmt, i, d),
                    byte[] b => raw.sqlite3_bind_blob(stmt, i, b),
                    _ => raw.sqlite3_bind_text(stmt, i, (string)v),
                });
            }
            int n = raw.sqlite3_column_count(stmt), rc;
            var rows = new List<object[]>();
            while ((rc = raw.sqlite3_step(stmt)) == raw.SQLITE_ROW)
            {
                var row = new object[n];
                for (int c = 0; c < n; c++)
                    row[c] = raw.sqlite3_column_type(stmt, c) switch
                    {
                        raw.SQLITE_INTEGER => raw.sqlite3_column_int64(stmt, c),
                        raw.SQLITE_FLOAT => raw.sqlite3_column_double(stmt, c),
                        raw.SQLITE_TEXT => raw.sqlite3_column_text(stmt, c).utf8_to_string(),
                        raw.SQLITE_BLOB => raw.sqlite3_column_blob(stmt, c).ToArray(),
                        _ => null,
                    };
                rows.Add(row);
            }
            Check(rc);
            if (n == 0) return new Result(command, null, null, raw.sqlite3_changes(Db));
            var cols = new List<Column>();
            for (int c = 0; c < n; c++)
            {
                string name = raw.sqlite3_column_name(stmt, c).utf8_to_string();
                string origin = raw.sqlite3_column_database_name(stmt, c).utf8_to_string() + "." +
                                raw.sqlite3_column_table_name(stmt, c).utf8_to_string() + "." +
                                raw.sqlite3_column_origin_name(stmt, c).utf8_to_string();
                cols.Add(new(name, columns.GetValueOrDefault(origin) ?? aliasTypes.GetValueOrDefault(name) ?? Infer(rows, c)));
            }
            return new Result(command, cols, rows, rows.Count);
        }
    }

    /// <summary>Type of an expression column from its values: integer → int/bigint, real → float, text → nvarchar.</summary>
    static SqlType Infer(List<object[]> rows, int c)
    {
        var values = rows.Select(r => r[c]).Where(v => v != null).ToList();
        if (values.Any(v => v is string)) return values.Any(v => v is string s && s.Length > 4000) ? SqlType.NVarCharMax : SqlType.NVarChar;
        if (values.Any(v => v is byte[])) return SqlType.VarBinaryMax;
        if (values.Any(v => v is double)) return SqlType.Float;
        // An expression column with no rows, or with only null values, comes out as int, whatever
        // type SQL Server would derive from the expression.
        return values.Any(v => v is long l && (l > int.MaxValue || l < int.MinValue)) ? SqlType.BigInt : SqlType.Int;
    }

    void Check(int rc)
    {
        if (rc is raw.SQLITE_OK or raw.SQLITE_ROW or raw.SQLITE_DONE) return;
        string msg = raw.sqlite3_errmsg(Db).utf8_to_string();
        // Only these message texts get SQL Server's error numbers; any other SQLite error is
        // reported as 50000.
        int number = msg.StartsWith("no such table") ? 208 : msg.StartsWith("no such column") ? 207
            : msg.Contains("UNIQUE") ? 2627 : msg.Contains("NOT NULL") ? 515 : msg.Contains("syntax error") ? 102 : 50000;
        throw new SqlError(number, msg);
    }
}
