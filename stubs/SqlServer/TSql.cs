// T-SQL text → SQLite text: tokenizer, statement splitter and the few rewrites the clients need.
using System.Globalization;
using System.Text;
using System.Text.RegularExpressions;

namespace SqlServerStandIn;

enum Tk { Word, Ident, Str, Num, Param, Var, Sym }

sealed record Token(Tk Kind, string Text)
{
    public bool Is(string word) => Kind == Tk.Word && Text.Equals(word, StringComparison.OrdinalIgnoreCase);
    public bool IsSym(string s) => Kind == Tk.Sym && Text == s;
    public bool IsName => Kind is Tk.Word or Tk.Ident;
}

/// <summary>A declared T-SQL type; Length -1 means (max).</summary>
sealed record SqlType(string Name, int Length = 0, byte Precision = 0, byte Scale = 0)
{
    public static readonly SqlType Int = new("int"), BigInt = new("bigint"), Float = new("float"),
        NVarChar = new("nvarchar", 4000), NVarCharMax = new("nvarchar", -1), VarBinaryMax = new("varbinary", -1);

    public bool IsText => Name is "nvarchar" or "nchar" or "varchar" or "char";
    public bool IsDate => Name is "datetime" or "smalldatetime" or "date" or "datetime2";

    /// <summary>Column type for CREATE TABLE (text columns compare like SQL Server's CI collation).</summary>
    public string SqliteColumn => Name switch
    {
        "int" or "smallint" or "tinyint" or "bigint" or "bit" => "INTEGER",
        "money" or "smallmoney" or "decimal" or "float" or "real" => "REAL",
        "varbinary" or "binary" => "BLOB",
        _ when IsDate => "TEXT",
        _ => "TEXT COLLATE TSQL",
    };

    /// <summary>Parses "nvarchar(50)", "decimal(8,2)", "varchar(max)", "numeric" … from tokens [from, to).</summary>
    public static SqlType Parse(List<Token> t, int from, int to)
    {
        var name = t[from].Text.ToLowerInvariant();
        var args = new List<int>();
        for (int i = from + 1; i < to; i++)
            if (t[i].Kind == Tk.Num) args.Add(int.Parse(t[i].Text, CultureInfo.InvariantCulture));
            else if (t[i].Is("max")) args.Add(-1);
        int a0 = args.Count > 0 ? args[0] : 0, a1 = args.Count > 1 ? args[1] : 0;
        // varchar, nvarchar and varbinary without a length get 30 here in declarations too, where
        // SQL Server gives 30 only in CAST and CONVERT and 1 in declarations.
        return name switch
        {
            "integer" => Int,
            "numeric" or "dec" or "decimal" => new("decimal", 0, (byte)(args.Count > 0 ? a0 : 18), (byte)a1),
            "nvarchar" or "varchar" or "varbinary" => new(name, args.Count > 0 ? a0 : 30),
            "nchar" or "char" or "binary" => new(name, args.Count > 0 ? a0 : 1),
            "sysname" => new("nvarchar", 128),
            "xml" or "ntext" => NVarCharMax,
            "text" => new("varchar", -1),
            "image" => VarBinaryMax,
            "datetime2" => new(name, 0, 0, (byte)(args.Count > 0 ? a0 : 7)),
            "timestamp" or "rowversion" => new("binary", 8),
            _ => new(name),
        };
    }
}

static class TSql
{
    public const string DateFormat = "yyyy-MM-dd HH:mm:ss.fff";
    static readonly Regex DateLiteral = new(@"^\d{4}-\d\d-\d\d([ T]\d\d:\d\d(:\d\d(\.\d{1,7})?)?)?$");
    /// <summary>
    /// Only these three names are translated; any other function name is passed to SQLite as it
    /// stands.
    /// </summary>
    public static readonly Dictionary<string, string> Functions = new(StringComparer.OrdinalIgnoreCase)
    {
        ["SCOPE_IDENTITY"] = "last_insert_rowid", ["ISNULL"] = "ifnull", ["LEN"] = "length",
    };

    public static List<Token> Tokenize(string s)
    {
        var list = new List<Token>();
        int i = 0, n = s.Length;
        while (i < n)
        {
            char c = s[i];
            int start = i;
            if (char.IsWhiteSpace(c)) i++;
            else if (c == '-' && i + 1 < n && s[i + 1] == '-') { while (i < n && s[i] != '\n') i++; }
            else if (c == '/' && i + 1 < n && s[i + 1] == '*') { i = s.IndexOf("*/", i + 2, StringComparison.Ordinal); i = i < 0 ? n : i + 2; }
            else if (c is '[' or '"') list.Add(new(Tk.Ident, Quoted(s, ref i, c == '[' ? ']' : '"')));
            else if (c == '\'' || (c is 'N' or 'n' && i + 1 < n && s[i + 1] == '\''))
            {
                if (c != '\'') i++;
                list.Add(new(Tk.Str, Quoted(s, ref i, '\'')));
            }
            else if (char.IsDigit(c) || (c == '.' && i + 1 < n && char.IsDigit(s[i + 1])))
            {
                if (c == '0' && i + 1 < n && s[i + 1] is 'x' or 'X') i += 2;
                bool hex = i > start;
                while (i < n && (char.IsLetterOrDigit(s[i]) || s[i] == '.' || (!hex && s[i] is '+' or '-' && s[i - 1] is 'e' or 'E'))) i++;
                list.Add(new(Tk.Num, s[start..i]));
            }
            else if (c == '@')
            {
                i += i + 1 < n && s[i + 1] == '@' ? 2 : 1;
                while (i < n && (char.IsLetterOrDigit(s[i]) || s[i] is '_' or '$' or '#')) i++;
                list.Add(new(s[start + 1] == '@' ? Tk.Var : Tk.Param, s[start..i]));
            }
            else if (char.IsLetter(c) || c is '_' or '#')
            {
                while (i < n && (char.IsLetterOrDigit(s[i]) || s[i] is '_' or '$' or '#')) i++;
                list.Add(new(Tk.Word, s[start..i]));
            }
            else
            {
                i += i + 1 < n && (s.Substring(i, 2) is "<>" or "<=" or ">=" or "!=" or "||") ? 2 : 1;
                list.Add(new(Tk.Sym, s[start..i]));
            }
        }
        return list;
    }

    static string Quoted(string s, ref int i, char close)
    {
        var sb = new StringBuilder();
        for (i++; i < s.Length; i++)
        {
            if (s[i] != close) sb.Append(s[i]);
            else if (i + 1 < s.Length && s[i + 1] == close) sb.Append(s[i++]);
            else { i++; return sb.ToString(); }
        }
        throw new SqlError(105, "Unclosed quotation mark after the character string '" + sb + "'.");
    }

    /// <summary>Splits a batch into statements at ';', GO, and keywords that start a new statement
    /// (T-SQL needs no separator: "insert … values (…) select …").</summary>
    public static List<List<Token>> Split(List<Token> tokens)
    {
        var result = new List<List<Token>>();
        var cur = new List<Token>();
        int depth = 0;
        bool values = false;
        void Flush() { if (cur.Count > 0) result.Add(cur); cur = new(); values = false; }
        foreach (var t in tokens)
        {
            if (t.IsSym("(")) depth++;
            else if (t.IsSym(")")) depth--;
            else if (depth == 0 && (t.IsSym(";") || t.Is("GO"))) { Flush(); continue; }
            else if (depth == 0 && cur.Count > 0 && StartsStatement(t, cur, values)) Flush();
            if (depth == 0 && t.Is("VALUES")) values = true;
            cur.Add(t);
        }
        Flush();
        return result;
    }

    static bool StartsStatement(Token t, List<Token> cur, bool values)
    {
        if (t.Is("INSERT") || t.Is("DELETE") || t.Is("CREATE")) return true;
        if (t.Is("UPDATE") || t.Is("SET")) return !cur[0].Is("UPDATE") || t.Is("UPDATE");
        if (!t.Is("SELECT")) return false;
        var prev = cur[^1];
        return !(prev.Is("UNION") || prev.Is("ALL") || prev.Is("EXCEPT") || prev.Is("INTERSECT") || prev.Is("AS")
                 || prev.IsSym("(") || (cur[0].Is("INSERT") && !values));
    }

    public static int Match(List<Token> t, int open)
    {
        for (int i = open, depth = 0; i < t.Count; i++)
            if (t[i].IsSym("(")) depth++;
            else if (t[i].IsSym(")") && --depth == 0) return i;
        throw new SqlError(102, "Incorrect syntax: missing ')'.");
    }

    /// <summary>Positions of the commas at paren depth 0 in [from, to), plus 'to' itself.</summary>
    public static List<int> Commas(List<Token> t, int from, int to)
    {
        var list = new List<int>();
        for (int i = from; i < to; i++)
            if (t[i].IsSym("(")) i = Match(t, i);
            else if (t[i].IsSym(",")) list.Add(i);
        list.Add(to);
        return list;
    }

    public static string Quote(string name) => "\"" + name.Replace("\"", "\"\"") + "\"";

    public static string Literal(string s)
    {
        // Every string literal shaped like a date is rewritten, even one bound for a text column,
        // and digits past milliseconds are cut off. For example, '2008-05-01' becomes '2008-05-01
        // 00:00:00.000', whereas SQL Server keeps the string as written.
        if (DateLiteral.IsMatch(s)) s = DateTime.Parse(s, CultureInfo.InvariantCulture).ToString(DateFormat, CultureInfo.InvariantCulture);
        return "'" + s.Replace("'", "''") + "'";
    }
}

/// <summary>Rewrites one statement for the catalog; records the T-SQL type of "CAST(…) AS alias" columns.</summary>
sealed class Rewriter(string catalog)
{
    public readonly Dictionary<string, SqlType> AliasTypes = new(StringComparer.OrdinalIgnoreCase);

    public string Rewrite(List<Token> t, int from, int to)
    {
        var sb = new StringBuilder();
        Emit(t, from, to, sb);
        return sb.ToString();
    }

    /// <summary>Emits tokens [from, to); each parenthesis level is one call, so TOP's LIMIT goes at its end.</summary>
    void Emit(List<Token> t, int from, int to, StringBuilder sb)
    {
        string limit = null;
        for (int i = from; i < to; i++)
        {
            var tok = t[i];
            bool call = i + 1 < to && t[i + 1].IsSym("(");
            if (tok.IsSym("("))
            {
                int m = TSql.Match(t, i);
                sb.Append(" (");
                Emit(t, i + 1, m, sb);
                sb.Append(')');
                i = m;
            }
            else if ((tok.Is("CONVERT") || tok.Is("CAST")) && call) i = Cast(t, i, sb);
            else if (tok.Is("SELECT"))
            {
                sb.Append(" SELECT");
                if (t[i + 1].Is("DISTINCT") || t[i + 1].Is("ALL")) sb.Append(' ').Append(t[++i].Text);
                if (i + 1 < to && t[i + 1].Is("TOP"))   // TOP (n) or TOP n
                {
                    bool paren = t[i + 2].IsSym("(");
                    int end = paren ? TSql.Match(t, i + 2) : i + 2;
                    var inner = new StringBuilder();
                    Emit(t, paren ? i + 3 : i + 2, paren ? end : end + 1, inner);
                    limit = inner.ToString();
                    i = end;
                }
            }
            else if (tok.Is("INSERT") && !t[i + 1].Is("INTO")) sb.Append(" INSERT INTO");
            else if (tok.Is("DELETE") && !t[i + 1].Is("FROM")) sb.Append(" DELETE FROM");
            else if (tok.IsName && i + 1 < to && t[i + 1].IsSym(".")) i = Name(t, i, to, sb);
            else if (tok.Kind == Tk.Ident) sb.Append(' ').Append(TSql.Quote(tok.Text));
            else if (tok.Kind == Tk.Str) sb.Append(' ').Append(TSql.Literal(tok.Text));
            else if (tok.Kind == Tk.Num && tok.Text.StartsWith("0x", StringComparison.OrdinalIgnoreCase))
                sb.Append(" X'").Append(tok.Text[2..]).Append('\'');
            else if (tok.Kind == Tk.Var)
                sb.Append(tok.Text.ToUpperInvariant() switch
                {
                    "@@ROWCOUNT" => " changes()",
                    "@@IDENTITY" => " last_insert_rowid()",
                    _ => throw new SqlError(137, $"Must declare the scalar variable \"{tok.Text}\"."),
                });
            else if (tok.Kind == Tk.Word && call && TSql.Functions.TryGetValue(tok.Text, out var f)) sb.Append(' ').Append(f);
            else sb.Append(tok.IsSym(".") || tok.IsSym(",") ? "" : " ").Append(tok.Text);
        }
        if (limit != null) sb.Append(" LIMIT").Append(limit);
    }

    /// <summary>A dotted name: drops the current catalog as first of three parts, dbo → main.</summary>
    int Name(List<Token> t, int i, int to, StringBuilder sb)
    {
        var parts = new List<string> { t[i].Text };
        while (i + 2 < to && t[i + 1].IsSym(".") && (t[i + 2].IsName || t[i + 2].IsSym("*")))
        {
            parts.Add(t[i + 2].Text);
            i += 2;
        }
        // A catalog prefix other than the connection's own is kept, so naming another catalog does
        // not reach that catalog as it would on SQL Server.
        if (parts.Count >= 3 && parts[0].Equals(catalog, StringComparison.OrdinalIgnoreCase)) parts.RemoveAt(0);
        if (parts.Count >= 2 && parts[0].Equals("dbo", StringComparison.OrdinalIgnoreCase)) parts[0] = "main";
        sb.Append(' ').Append(string.Join(".", parts.Select(p => p == "*" ? p : TSql.Quote(p))));
        return i;
    }

    /// <summary>CONVERT(type, x [, style]) and CAST(x AS type) → CAST(x AS affinity); dates and guids stay text.</summary>
    int Cast(List<Token> t, int i, StringBuilder sb)
    {
        int m = TSql.Match(t, i + 1);
        int exprFrom, exprTo;
        SqlType type;
        if (t[i].Is("CONVERT"))
        {
            // Only the type and the expression are read; a third style argument is ignored, unlike
            // SQL Server's CONVERT.
            var commas = TSql.Commas(t, i + 2, m);
            type = SqlType.Parse(t, i + 2, commas[0]);
            (exprFrom, exprTo) = (commas[0] + 1, commas[1]);
        }
        else
        {
            int at = m - 1;
            while (at > i && !t[at].Is("AS")) at--;
            type = SqlType.Parse(t, at + 1, m);
            (exprFrom, exprTo) = (i + 2, at);
        }
        var affinity = type.SqliteColumn.Split(' ')[0];
        // Casts to a date or uniqueidentifier type leave the value unchanged, so CAST(x AS date)
        // keeps the time part that SQL Server would drop.
        bool keep = type.IsDate || type.Name == "uniqueidentifier";
        sb.Append(keep ? " (" : " CAST(");
        Emit(t, exprFrom, exprTo, sb);
        // Only the affinity is applied, so a length such as nvarchar(5) or a decimal scale
        // truncates or rounds nothing, as it would on SQL Server.
        sb.Append(keep ? ")" : " AS " + affinity + ")");
        if (m + 2 < t.Count && t[m + 1].Is("AS") && t[m + 2].IsName) AliasTypes[t[m + 2].Text] = type;
        return m;
    }
}
