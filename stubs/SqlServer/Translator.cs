// Stand-in for SQL Server: turns the T-SQL the programs send into SQLite's dialect.
using System.Text;

namespace SqlServer;

enum TokenKind { Word, Quoted, Str, Num, Param, Op }

sealed record Tok(TokenKind Kind, string Text)
{
    public bool Is(string word) => Kind == TokenKind.Word && Text.Equals(word, StringComparison.OrdinalIgnoreCase);
    public bool IsOp(string op) => Kind == TokenKind.Op && Text == op;
    public bool IsIdent => Kind is TokenKind.Word or TokenKind.Quoted;
    /// <summary>An identifier without its brackets or quotes.</summary>
    public string Name => Kind == TokenKind.Quoted ? Text[1..^1].Replace("]]", "]") : Text;
    public override string ToString() => Text;
}

/// <summary>One item of a SELECT list: its expression and whether it names its column.</summary>
sealed record SelectItem(List<Tok> Expr, string Alias);

sealed class Translated
{
    public string Sql;
    public List<SelectItem> Items;   // null when the list has a * or the statement is no SELECT
    public ushort CurCmd;            // SELECT 0xC1, INSERT 0xC3, DELETE 0xC4, UPDATE 0xC5
    public List<string> Params;      // the @names it uses, lower case
}

static class Translator
{
    static readonly HashSet<string> Hints = new(StringComparer.OrdinalIgnoreCase)
        { "NOLOCK", "UPDLOCK", "ROWLOCK", "HOLDLOCK", "READPAST", "TABLOCK", "TABLOCKX", "PAGLOCK", "XLOCK", "READUNCOMMITTED", "READCOMMITTED", "REPEATABLEREAD", "SERIALIZABLE", "NOWAIT" };
    static readonly HashSet<string> Keywords = new(StringComparer.OrdinalIgnoreCase)
        { "SELECT", "WHERE", "AND", "OR", "NOT", "THEN", "ELSE", "WHEN", "RETURN", "ON", "BY", "SET", "VALUES", "IN", "IS", "LIKE", "BETWEEN", "CASE", "AS", "FROM", "HAVING" };
    static readonly HashSet<string> StringFunctions = new(StringComparer.OrdinalIgnoreCase)
        { "substr", "substring", "tsql_left", "tsql_right", "ltrim", "rtrim", "upper", "lower", "replace", "str", "char", "nchar", "space", "trim" };

    // ---------------------------------------------------------------- tokens

    public static List<Tok> Tokenize(string sql)
    {
        var list = new List<Tok>();
        int i = 0, n = sql.Length;
        while (i < n)
        {
            char c = sql[i];
            if (char.IsWhiteSpace(c)) { i++; continue; }
            if (c == '-' && i + 1 < n && sql[i + 1] == '-') { while (i < n && sql[i] != '\n') i++; continue; }
            if (c == '/' && i + 1 < n && sql[i + 1] == '*') { int e = sql.IndexOf("*/", i + 2); i = e < 0 ? n : e + 2; continue; }
            int start = i;
            if (c == '\'' || ((c == 'N' || c == 'n') && i + 1 < n && sql[i + 1] == '\''))
            {
                if (c != '\'') { i++; start++; }
                i++;
                while (i < n && !(sql[i] == '\'' && (i + 1 >= n || sql[i + 1] != '\''))) i += sql[i] == '\'' ? 2 : 1;
                list.Add(new Tok(TokenKind.Str, sql.Substring(start, Math.Min(i + 1, n) - start))); i++;
            }
            else if (c == '[' || c == '"')
            {
                char close = c == '[' ? ']' : '"'; i++;
                while (i < n && !(sql[i] == close && (i + 1 >= n || sql[i + 1] != close))) i += sql[i] == close ? 2 : 1;
                var inner = sql.Substring(start + 1, Math.Min(i, n) - start - 1);
                list.Add(new Tok(TokenKind.Quoted, c == '[' ? "[" + inner + "]" : "[" + inner.Replace("\"\"", "\"").Replace("]", "]]") + "]")); i++;
            }
            else if (char.IsDigit(c) || (c == '.' && i + 1 < n && char.IsDigit(sql[i + 1])))
            {
                while (i < n && (char.IsLetterOrDigit(sql[i]) || sql[i] == '.' || ((sql[i] == '+' || sql[i] == '-') && (sql[i - 1] == 'e' || sql[i - 1] == 'E')))) i++;
                list.Add(new Tok(TokenKind.Num, sql[start..i]));
            }
            else if (c == '@')
            {
                i++; while (i < n && (char.IsLetterOrDigit(sql[i]) || sql[i] is '_' or '@' or '#' or '$')) i++;
                list.Add(new Tok(TokenKind.Param, sql[start..i]));
            }
            else if (char.IsLetter(c) || c == '_' || c == '#')
            {
                while (i < n && (char.IsLetterOrDigit(sql[i]) || sql[i] is '_' or '#' or '$' or '@')) i++;
                list.Add(new Tok(TokenKind.Word, sql[start..i]));
            }
            else
            {
                var two = i + 1 < n ? sql.Substring(i, 2) : "";
                if (two is "<=" or ">=" or "<>" or "!=" or "||" or "!<" or "!>") { list.Add(new Tok(TokenKind.Op, two)); i += 2; }
                else { list.Add(new Tok(TokenKind.Op, c.ToString())); i++; }
            }
        }
        return list;
    }

    public static string Render(IEnumerable<Tok> toks)
    {
        var sb = new StringBuilder();
        foreach (var t in toks) { if (sb.Length > 0) sb.Append(' '); sb.Append(t.Text); }
        return sb.ToString();
    }

    public static int Match(List<Tok> t, int open)
    {
        for (int d = 0, i = open; i < t.Count; i++)
        {
            if (t[i].IsOp("(")) d++;
            else if (t[i].IsOp(")") && --d == 0) return i;
        }
        return t.Count - 1;
    }

    // ---------------------------------------------------------------- batches

    /// <summary>Splits a batch into statements: at ';' and where a new statement starts without one.</summary>
    public static List<List<Tok>> Split(string sql)
    {
        var result = new List<List<Tok>>();
        var cur = new List<Tok>();
        int depth = 0; bool updateSet = false;
        foreach (var t in Tokenize(sql))
        {
            if (t.IsOp("(")) depth++;
            if (t.IsOp(")")) depth--;
            if (depth == 0 && cur.Count > 0 && !IsBody(cur))
            {
                if (t.IsOp(";")) { result.Add(cur); cur = []; updateSet = false; continue; }
                if (StartsStatement(t, cur, updateSet)) { result.Add(cur); cur = []; updateSet = false; }
            }
            if (t.IsOp(";") && cur.Count == 0) continue;
            if (depth == 0 && t.Is("SET") && cur.Count > 0 && cur[0].Is("UPDATE")) updateSet = true;
            cur.Add(t);
        }
        if (cur.Count > 0) result.Add(cur);
        return result;
    }

    static bool IsBody(List<Tok> cur) =>
        cur.Count > 1 && (cur[0].Is("CREATE") || cur[0].Is("ALTER")) && (cur[1].Is("PROC") || cur[1].Is("PROCEDURE") || cur[1].Is("VIEW") || cur[1].Is("FUNCTION") || cur[1].Is("TRIGGER"));

    static bool StartsStatement(Tok t, List<Tok> cur, bool updateSet)
    {
        var prev = cur[^1];
        if (t.Kind != TokenKind.Word) return false;
        if ((prev.Is("ON") || prev.Is("FOR") || prev.Is("AFTER")) && (t.Is("INSERT") || t.Is("UPDATE") || t.Is("DELETE"))) return false;
        switch (t.Text.ToUpperInvariant())
        {
            case "INSERT": case "DELETE": case "EXEC": case "EXECUTE": case "DECLARE": case "CREATE": case "DROP": case "ALTER":
            case "TRUNCATE": case "BACKUP": case "RESTORE": case "DBCC": case "USE": case "PRINT": case "COMMIT": case "ROLLBACK":
                return !(t.Is("DELETE") && (prev.Is("INSTEAD") || prev.Is("OF")));
            case "UPDATE": return !cur[0].Is("BEGIN");
            case "SET": return !(cur[0].Is("UPDATE") && !updateSet) && !prev.Is("DELETE") && !prev.Is("UPDATE");
            case "SELECT":
                if (prev.Is("UNION") || prev.Is("ALL") || prev.Is("EXCEPT") || prev.Is("INTERSECT")) return false;
                return !cur[0].Is("INSERT") || cur.Any(x => x.Is("VALUES"));
            case "BEGIN": return true;
            default: return false;
        }
    }

    // ---------------------------------------------------------------- statements

    /// <summary>Translates one statement (SELECT/INSERT/UPDATE/DELETE/CREATE TABLE|VIEW|INDEX/DROP ...);
    /// numberParam tells which @names hold a number.</summary>
    public static Translated Translate(List<Tok> stmt, Func<string, SqlType> columnType, Func<string, bool> numberParam)
    {
        var t = Common(stmt);
        if (t.Count > 2 && t[0].Is("CREATE") && t[1].Is("TABLE")) t = CreateTable(t);
        else if (t.Count > 2 && t[0].Is("CREATE") && t.Take(4).Any(x => x.Is("INDEX"))) t = CreateIndex(t);
        else if (t.Count > 4 && t[0].Is("ALTER") && t[1].Is("TABLE") && t[3].Is("ADD") && !t[4].Is("CONSTRAINT") && !t[4].Is("COLUMN")) t = AlterTableAdd(t);
        if (t.Count > 1 && t[0].Is("TRUNCATE") && t[1].Is("TABLE")) t = [new Tok(TokenKind.Word, "DELETE"), new Tok(TokenKind.Word, "FROM"), .. t.Skip(2)];
        if (t.Count > 2 && t[0].Is("DROP") && t[1].Is("INDEX") && t.Count > 4 && t[3].IsOp(".")) t = [t[0], t[1], t[4]];
        if (t.Count > 1 && t[0].Is("DELETE") && !t[1].Is("FROM")) t.Insert(1, new Tok(TokenKind.Word, "FROM"));
        if (t.Count > 1 && t[0].Is("INSERT") && !t[1].Is("INTO")) t.Insert(1, new Tok(TokenKind.Word, "INTO"));
        if (t.Count > 1 && t[0].Is("BEGIN") && (t[1].Is("TRAN") || t[1].Is("TRANSACTION"))) t = [t[0]];
        if (t.Count > 1 && (t[0].Is("COMMIT") || t[0].Is("ROLLBACK"))) t = [t[0]];
        if (t.Count > 3 && t[0].Is("INSERT")) DateValues(t, columnType);
        Top(t);
        Concatenation(t, columnType);
        NumericComparison(t, columnType, numberParam);
        var first = t.Count > 0 ? t[0].Text.ToUpperInvariant() : "";
        return new Translated
        {
            Sql = Render(t),
            Items = first == "SELECT" ? Items(t) : null,
            Params = t.Where(x => x.Kind == TokenKind.Param).Select(x => x.Text).Distinct().ToList(),
            CurCmd = first switch { "SELECT" => (ushort)0xC1, "INSERT" => (ushort)0xC3, "DELETE" => (ushort)0xC4, "UPDATE" => (ushort)0xC5, _ => (ushort)0 },
        };
    }

    /// <summary>Names, hints, literals, functions and @@ variables.</summary>
    static List<Tok> Common(List<Tok> src)
    {
        var t = new List<Tok>(src);
        for (int i = 0; i < t.Count; i++)
        {
            var x = t[i];
            Tok Next(int k = 1) => i + k < t.Count ? t[i + k] : new Tok(TokenKind.Op, "");
            if (x.IsIdent && x.Name.Equals("dbo", StringComparison.OrdinalIgnoreCase) && Next().IsOp("."))
            {
                t.RemoveRange(i, 2);
                if (i >= 2 && t[i - 1].IsOp(".") && t[i - 2].IsIdent) { t.RemoveRange(i - 2, 2); i -= 2; }
                i--; continue;
            }
            if (x.IsIdent && Next().IsOp(".") && Next(2).IsOp(".")) { t.RemoveRange(i, 3); i--; continue; }
            if (x.IsIdent && x.Name.Equals("sys", StringComparison.OrdinalIgnoreCase) && Next().IsOp(".") && Next(2).IsIdent)
            {
                t[i] = new Tok(TokenKind.Word, "sys_" + Next(2).Name); t.RemoveRange(i + 1, 2); continue;
            }
            // Table hints in WITH (...), or in bare parentheses, are removed and have no effect
            // here; SQL Server applies the locking and isolation they ask for.
            if (x.IsOp("(") && Next().Kind == TokenKind.Word && Hints.Contains(Next().Text))
            {
                int close = Match(t, i);
                int from = i > 0 && t[i - 1].Is("WITH") ? i - 1 : i;
                t.RemoveRange(from, close - from + 1); i = from - 1; continue;
            }
            switch (x.Kind)
            {
                case TokenKind.Param when x.Text.StartsWith("@@"):
                    // @@ERROR and @@TRANCOUNT become a constant 0 and @@VERSION a fixed string
                    // here, while SQL Server gives the last statement's error number, the count of
                    // open transactions and its own version.
                    var v = x.Text.ToUpperInvariant();
                    if (v == "@@IDENTITY") { t[i] = new Tok(TokenKind.Word, "last_insert_rowid"); t.InsertRange(i + 1, [new Tok(TokenKind.Op, "("), new Tok(TokenKind.Op, ")")]); }
                    else if (v == "@@ROWCOUNT") { t[i] = new Tok(TokenKind.Word, "changes"); t.InsertRange(i + 1, [new Tok(TokenKind.Op, "("), new Tok(TokenKind.Op, ")")]); }
                    else if (v == "@@VERSION") t[i] = new Tok(TokenKind.Str, "'Microsoft SQL Server 2019 (stand-in over SQLite)'");
                    else if (v == "@@ERROR" || v == "@@TRANCOUNT") t[i] = new Tok(TokenKind.Num, "0");
                    break;
                case TokenKind.Param: t[i] = new Tok(TokenKind.Param, x.Text.ToLowerInvariant()); break;
                // Every 'true' or 'false' literal becomes 1 or 0 here, whatever its context; SQL
                // Server keeps it a string and converts it only where a bit is expected.
                case TokenKind.Str when x.Text.Equals("'true'", StringComparison.OrdinalIgnoreCase): t[i] = new Tok(TokenKind.Num, "1"); break;
                case TokenKind.Str when x.Text.Equals("'false'", StringComparison.OrdinalIgnoreCase): t[i] = new Tok(TokenKind.Num, "0"); break;
                case TokenKind.Word when Next().IsOp("("):
                    var name = x.Text.ToUpperInvariant();
                    if (name == "ISNULL") t[i] = new Tok(TokenKind.Word, "ifnull");
                    else if (name == "SUBSTRING") t[i] = new Tok(TokenKind.Word, "substr");
                    else if (name == "SCOPE_IDENTITY") t[i] = new Tok(TokenKind.Word, "last_insert_rowid");
                    else if (name == "LEFT" || name == "RIGHT") t[i] = new Tok(TokenKind.Word, "tsql_" + name.ToLowerInvariant());
                    else if (name == "CAST")
                    {
                        int close = Match(t, i + 1);
                        if (close >= 2 && t[close - 2].Is("AS") && t[close - 1].Kind == TokenKind.Word && t[close - 1].Text.ToLowerInvariant() is "datetime" or "smalldatetime" or "date" or "datetime2")
                        {
                            t.RemoveRange(close - 2, 2); t[i] = new Tok(TokenKind.Word, "todatetime");
                        }
                    }
                    break;
            }
        }
        return t;
    }

    /// <summary>SELECT [DISTINCT] TOP n ... becomes SELECT ... LIMIT n at the end of that SELECT.</summary>
    static void Top(List<Tok> t)
    {
        for (int i = 1; i < t.Count; i++)
        {
            if (!t[i].Is("TOP") || !(t[i - 1].Is("SELECT") || t[i - 1].Is("DISTINCT") || t[i - 1].Is("ALL"))) continue;
            int end = t[i + 1].IsOp("(") ? Match(t, i + 1) : i + 1;
            var limit = t.GetRange(i + 1, end - i);
            int remove = end - i + 1;
            bool percent = end + 1 < t.Count && t[end + 1].Is("PERCENT");
            if (percent) remove++;
            if (i + remove + 1 < t.Count && t[i + remove].Is("WITH") && t[i + remove + 1].Is("TIES")) remove += 2;
            t.RemoveRange(i, remove);
            int k = i, depth = 0;
            for (; k < t.Count; k++)
            {
                if (t[k].IsOp("(")) depth++;
                else if (t[k].IsOp(")") && depth-- == 0) break;
                else if (depth == 0 && (t[k].IsOp(";") || t[k].Is("UNION") || t[k].Is("EXCEPT") || t[k].Is("INTERSECT"))) break;
            }
            // TOP n PERCENT leaves no LIMIT here, so every row comes back, and WITH TIES is
            // dropped, so rows tied with the nth are cut off; SQL Server returns only that share
            // of the rows and includes the ties.
            if (!percent) t.InsertRange(k, [new Tok(TokenKind.Word, "LIMIT"), .. limit]);
        }
    }

    /// <summary>'+' between strings becomes '||' (decided per chain of '+' from literals, string functions and column types).</summary>
    static void Concatenation(List<Tok> t, Func<string, SqlType> columnType)
    {
        var done = new HashSet<int>();
        for (int i = 1; i < t.Count - 1; i++)
        {
            if (!t[i].IsOp("+") || done.Contains(i) || !IsOperandEnd(t[i - 1])) continue;
            var operands = new List<List<Tok>> { t.GetRange(LeftStart(t, i - 1), i - LeftStart(t, i - 1)) };
            var pluses = new List<int>();
            int pos = i;
            while (pos < t.Count - 1 && t[pos].IsOp("+"))
            {
                pluses.Add(pos);
                int e = RightEnd(t, pos + 1);
                operands.Add(t.GetRange(pos + 1, e - pos));
                pos = e + 1;
            }
            done.UnionWith(pluses);
            // as in T-SQL, a number among the operands makes it an addition
            if (operands.Any(o => IsString(o, columnType)) && !operands.Any(o => o.Count == 1 && (o[0].Kind == TokenKind.Num || (o[0].IsIdent && columnType(o[0].Name)?.IsNumeric == true))
                || o.Count > 2 && o[^2].IsOp(".") && columnType(o[^1].Name)?.IsNumeric == true))
                foreach (var p in pluses) t[p] = new Tok(TokenKind.Op, "||");
        }
    }

    /// <summary>A date literal inserted into a datetime column ('20100630') is kept as dates are kept, so it compares as a date.</summary>
    static void DateValues(List<Tok> t, Func<string, SqlType> columnType)
    {
        int open = t.FindIndex(x => x.IsOp("(")), values = t.FindIndex(x => x.Is("VALUES"));
        if (open < 0 || values < open || values + 1 >= t.Count || !t[values + 1].IsOp("(")) return;
        var columns = Args(t, open); var items = Args(t, values + 1);
        for (int k = 0; k < columns.Count && k < items.Count; k++)
            if (columns[k].Count == 1 && items[k].Count == 1 && items[k][0].Kind == TokenKind.Str && columnType(columns[k][0].Name)?.Name == "datetime" && Tds.ParseDate(items[k][0].Text[1..^1]) is { } d)
                t[t.FindIndex(x => ReferenceEquals(x, items[k][0]))] = new Tok(TokenKind.Str, "'" + Tds.FormatDate(d) + "'");
    }

    /// <summary>A text column compared with a number compares as a number, as SQL Server converts it.</summary>
    static void NumericComparison(List<Tok> t, Func<string, SqlType> columnType, Func<string, bool> numberParam)
    {
        for (int i = 1; i < t.Count - 1; i++)
        {
            if (t[i].Kind != TokenKind.Op || t[i].Text is not ("=" or "<" or ">" or "<=" or ">=" or "<>" or "!=")) continue;
            int ls = LeftStart(t, i - 1), re = RightEnd(t, i + 1);
            bool assignment = ls > 0 && (t[ls - 1].Is("SET") || t[ls - 1].IsOp(","));
            bool leftText = !assignment && t[i - 1].IsIdent && columnType(t[i - 1].Name)?.IsString == true && (ls == i - 1 || t[ls].IsIdent);
            bool rightText = t[re].IsIdent && columnType(t[re].Name)?.IsString == true && t[i + 1].IsIdent;
            Tok[] open = [new(TokenKind.Word, "CAST"), new(TokenKind.Op, "(")], close = [new(TokenKind.Word, "AS"), new(TokenKind.Word, "REAL"), new(TokenKind.Op, ")")];
            bool Num(Tok x) => x.Kind == TokenKind.Num || x.Kind == TokenKind.Param && numberParam(x.Text);
            // SQLite casts text that is not a number to 0, so such a row simply fails or passes
            // the comparison here, where SQL Server stops with a conversion error.
            if (leftText && Num(t[i + 1]) && re == i + 1) { t.InsertRange(i, close); t.InsertRange(ls, open); i += 5; }
            else if (rightText && Num(t[i - 1]) && ls == i - 1) { t.InsertRange(re + 1, close); t.InsertRange(i + 1, open); }
            // and a text value or parameter compared with a number expression (int outranks nvarchar)
            else if (!assignment && !(ls > 0 && t[ls - 1].Is("SELECT")) && Single(t, ls, i - 1) && IsNumber(t, i + 1, re, columnType))
            {
                t.InsertRange(i, [new Tok(TokenKind.Word, "AS"), new Tok(TokenKind.Word, "NUMERIC"), new Tok(TokenKind.Op, ")")]); t.InsertRange(ls, open); i += 5;
            }
            else if (Single(t, i + 1, re) && IsNumber(t, ls, i - 1, columnType))
                { t.InsertRange(re + 1, [new Tok(TokenKind.Word, "AS"), new Tok(TokenKind.Word, "NUMERIC"), new Tok(TokenKind.Op, ")")]); t.InsertRange(i + 1, open); }
        }
    }

    static readonly HashSet<string> NumberFunctions = new(StringComparer.OrdinalIgnoreCase) { "year", "month", "day", "len", "count", "datepart" };
    static readonly string[] Arithmetic = ["+", "-", "*", "/", "%"];

    /// <summary>A lone text literal or parameter from s to e, not part of an arithmetic expression.</summary>
    static bool Single(List<Tok> t, int s, int e) =>
        s == e && (t[s].Kind == TokenKind.Str || t[s].Kind == TokenKind.Param && !t[s].Text.StartsWith("@@"))
        && !(s > 0 && Arithmetic.Any(t[s - 1].IsOp)) && !(e + 1 < t.Count && Arithmetic.Any(t[e + 1].IsOp));

    /// <summary>Whether the term from s to e, with the terms joined to it by arithmetic, is a number expression: a number,
    /// a function giving an int, or arithmetic over a numeric column. (A lone numeric column converts the value by itself.)</summary>
    static bool IsNumber(List<Tok> t, int s, int e, Func<string, SqlType> columnType)
    {
        var terms = new List<(int s, int e)> { (s, e) };
        for (int a = s; a >= 2 && Arithmetic.Any(t[a - 1].IsOp) && IsOperandEnd(t[a - 2]); ) { a = LeftStart(t, a - 2); terms.Add((a, terms[^1].s - 2)); }
        for (int b = e; b + 2 < t.Count && Arithmetic.Any(t[b + 1].IsOp); ) { int from = b + 2; b = RightEnd(t, from); terms.Add((from, b)); }
        return terms.Any(x => x.s == x.e && t[x.s].Kind == TokenKind.Num || x.e > x.s && t[x.s].Kind == TokenKind.Word && t[x.s + 1].IsOp("(") && NumberFunctions.Contains(t[x.s].Text)
            || terms.Count > 1 && t[x.e].IsIdent && columnType(t[x.e].Name)?.IsNumeric == true);
    }

    static bool IsOperandEnd(Tok x) => x.Kind is TokenKind.Str or TokenKind.Num or TokenKind.Param or TokenKind.Quoted || x.IsOp(")") || (x.Kind == TokenKind.Word && !Keywords.Contains(x.Text));

    static int LeftStart(List<Tok> t, int end)
    {
        int s = end;
        if (t[s].IsOp(")"))
        {
            for (int d = 0; s >= 0; s--) { if (t[s].IsOp(")")) d++; else if (t[s].IsOp("(") && --d == 0) break; }
            if (s > 0 && t[s - 1].Kind == TokenKind.Word && !Keywords.Contains(t[s - 1].Text)) s--;
            return Math.Max(s, 0);
        }
        while (s >= 2 && t[s - 1].IsOp(".") && t[s - 2].IsIdent) s -= 2;
        return s;
    }

    static int RightEnd(List<Tok> t, int s)
    {
        if (s >= t.Count) return t.Count - 1;
        if (t[s].IsOp("-") || t[s].IsOp("+")) return RightEnd(t, s + 1);
        if (t[s].IsOp("(")) return Match(t, s);
        if (t[s].Kind == TokenKind.Word && s + 1 < t.Count && t[s + 1].IsOp("(")) return Match(t, s + 1);
        while (s + 2 < t.Count && t[s + 1].IsOp(".") && t[s + 2].IsIdent) s += 2;
        return s;
    }

    static bool IsString(List<Tok> o, Func<string, SqlType> columnType)
    {
        if (o.Count == 0) return false;
        if (o.Count == 1) return o[0].Kind == TokenKind.Str || (o[0].IsIdent && columnType(o[0].Name)?.IsString == true);
        if (o[0].IsOp("(")) return o.Any(x => x.Kind == TokenKind.Str || x.IsOp("||"));
        if (o[0].Kind == TokenKind.Word && o[1].IsOp("("))
        {
            var f = o[0].Text;
            if (StringFunctions.Contains(f)) return true;
            if (f.Equals("ifnull", StringComparison.OrdinalIgnoreCase) || f.Equals("coalesce", StringComparison.OrdinalIgnoreCase))
                return Args(o, 1).Any(a => IsString(a, columnType));
            if (f.Equals("cast", StringComparison.OrdinalIgnoreCase))
                return SqlType.Parse(Render(o.SkipWhile(x => !x.Is("AS")).Skip(1).SkipLast(1))).IsString;
            return false;
        }
        return o[^1].IsIdent && o[^2].IsOp(".") && columnType(o[^1].Name)?.IsString == true;
    }

    /// <summary>The comma-separated arguments inside the parentheses that open at <paramref name="open"/>.</summary>
    public static List<List<Tok>> Args(List<Tok> t, int open)
    {
        var args = new List<List<Tok>>(); var cur = new List<Tok>();
        int close = Match(t, open);
        for (int i = open + 1, d = 0; i < close; i++)
        {
            if (t[i].IsOp("(")) d++; else if (t[i].IsOp(")")) d--;
            if (d == 0 && t[i].IsOp(",")) { args.Add(cur); cur = []; } else cur.Add(t[i]);
        }
        if (cur.Count > 0 || args.Count > 0) args.Add(cur);
        return args;
    }

    /// <summary>The items of the SELECT list that starts at t[0].</summary>
    public static List<SelectItem> Items(List<Tok> t)
    {
        int s = 1;
        while (s < t.Count && (t[s].Is("DISTINCT") || t[s].Is("ALL"))) s++;
        var items = new List<SelectItem>(); var cur = new List<Tok>();
        for (int i = s, d = 0; i <= t.Count; i++)
        {
            bool end = i == t.Count || (d == 0 && (t[i].Is("FROM") || t[i].Is("INTO") || t[i].Is("WHERE") || t[i].Is("GROUP") || t[i].Is("ORDER")
                || t[i].Is("UNION") || t[i].Is("LIMIT") || t[i].Is("HAVING") || t[i].IsOp(";")));
            if (end || (d == 0 && t[i].IsOp(",")))
            {
                if (cur.Count == 0 || cur[^1].IsOp("*")) return null;
                bool aliased = cur.Count >= 2 && (cur[^1].IsIdent || cur[^1].Kind == TokenKind.Str) && !cur[^1].Is("END")
                    && (cur[^2].Is("AS") || cur[^2].IsIdent || cur[^2].IsOp(")") || cur[^2].Kind is TokenKind.Str or TokenKind.Num or TokenKind.Param);
                string alias = aliased ? (cur[^1].Kind == TokenKind.Str ? cur[^1].Text[1..^1] : cur[^1].Name) : null;
                if (aliased) cur.RemoveRange(cur.Count - (cur[^2].Is("AS") ? 2 : 1), cur[^2].Is("AS") ? 2 : 1);
                items.Add(new SelectItem(cur, alias));
                if (end) break;
                cur = []; continue;
            }
            if (t[i].IsOp("(")) d++; else if (t[i].IsOp(")")) d--;
            cur.Add(t[i]);
        }
        return items;
    }

    // ---------------------------------------------------------------- DDL

    /// <summary>CREATE TABLE: IDENTITY keys become INTEGER rowid keys, text columns compare case-insensitively, storage clauses go.</summary>
    static List<Tok> CreateTable(List<Tok> t)
    {
        int open = t.FindIndex(x => x.IsOp("("));
        var result = t.GetRange(0, open + 1);
        foreach (var item in Args(t, open).Select(Definition).Where(x => x.Count > 0))
        {
            if (result.Count > open + 1) result.Add(new Tok(TokenKind.Op, ","));
            result.AddRange(item);
        }
        result.Add(new Tok(TokenKind.Op, ")"));
        return result;
    }

    /// <summary>ALTER TABLE t ADD col type, ...: one SQLite ALTER TABLE per column.</summary>
    static List<Tok> AlterTableAdd(List<Tok> t)
    {
        var head = t.GetRange(0, 4);
        var columns = new List<List<Tok>> { new() };
        for (int i = 4, d = 0; i < t.Count; i++)
        {
            if (t[i].IsOp("(")) d++; else if (t[i].IsOp(")")) d--;
            if (d == 0 && t[i].IsOp(",")) columns.Add([]); else columns[^1].Add(t[i]);
        }
        var result = new List<Tok>();
        foreach (var column in columns.Select(Definition))
        {
            if (result.Count > 0) result.Add(new Tok(TokenKind.Op, ";"));
            result.AddRange([.. head, new Tok(TokenKind.Word, "COLUMN"), .. column]);
        }
        return result;
    }

    /// <summary>A column definition or table constraint of CREATE TABLE / ALTER TABLE ADD in SQLite's terms.</summary>
    static List<Tok> Definition(List<Tok> item)
    {
        var it = new List<Tok>(item);
        it.RemoveAll(x => x.Is("CLUSTERED") || x.Is("NONCLUSTERED") || x.Is("ROWGUIDCOL"));
        for (int i = 0; i < it.Count; i++)
        {
            if (it[i].Is("WITH") && i + 1 < it.Count && it[i + 1].IsOp("(")) { it.RemoveRange(i, Match(it, i + 1) - i + 1); i--; }
            else if (it[i].Is("ON") && i + 1 < it.Count && !it[i + 1].Is("DELETE") && !it[i + 1].Is("UPDATE")) { it.RemoveRange(i, 2); i--; }
            else if (it[i].Is("NOT") && i + 2 < it.Count && it[i + 1].Is("FOR") && it[i + 2].Is("REPLICATION")) { it.RemoveRange(i, 3); i--; }
            else if (it[i].Is("COLLATE")) { it.RemoveRange(i, 2); i--; }
        }
        if (it.Count < 2 || it[0].Is("CONSTRAINT") || it[0].Is("PRIMARY") || it[0].Is("FOREIGN") || it[0].Is("UNIQUE") || it[0].Is("CHECK")) return it;
        int typeEnd = it.Count > 2 && it[2].IsOp("(") ? Match(it, 2) : 1;
        var typeToks = it.GetRange(1, typeEnd);
        var type = SqlType.Parse(string.Concat(typeToks.Select(x => x.Text)));
        var declared = string.Concat(typeToks.Select(x => x.Name));
        var rest = it.Skip(typeEnd + 1).ToList();
        int identity = rest.FindIndex(x => x.Is("IDENTITY"));
        if (identity >= 0)
        {
            // The seed and increment of IDENTITY(seed, increment) are dropped here, so new keys
            // follow SQLite's rowid numbering instead of starting at the seed and stepping by the
            // increment as in SQL Server.
            rest.RemoveRange(identity, identity + 1 < rest.Count && rest[identity + 1].IsOp("(") ? Match(rest, identity + 1) - identity + 1 : 1);
            declared = "INTEGER";
        }
        else if (type.Name == "datetime") declared += " text";
        var column = new List<Tok> { it[0], new(TokenKind.Word, declared) };
        // Every string column gets the CI collation here, and any COLLATE it declared has already
        // been removed; in SQL Server a column with a case-sensitive collation still compares
        // case-sensitively.
        if (type.IsString && identity < 0) column.AddRange([new Tok(TokenKind.Word, "COLLATE"), new Tok(TokenKind.Word, "CI")]);
        column.AddRange(rest);
        return column;
    }

    static List<Tok> CreateIndex(List<Tok> t)
    {
        t.RemoveAll(x => x.Is("CLUSTERED") || x.Is("NONCLUSTERED"));
        int open = t.FindIndex(x => x.IsOp("("));
        // Everything after the column list, such as INCLUDE, WITH options or a filtered-index
        // WHERE, is cut off here; a filtered unique index therefore enforces uniqueness over all
        // rows, unlike in SQL Server.
        return open < 0 ? t : t.GetRange(0, Match(t, open) + 1);
    }

    // ---------------------------------------------------------------- procedures and EXEC

    /// <summary>Reads CREATE PROCEDURE name @p type [= default] [OUTPUT], ... AS body.</summary>
    public static (string name, List<(string name, string type, string def)> pars, string body) Procedure(List<Tok> t)
    {
        int i = 2;
        string name = t[i].Name;
        while (i + 2 < t.Count && t[i + 1].IsOp(".")) { i += 2; name = t[i].Name; }
        i++;
        if (i < t.Count && t[i].IsOp(";")) i += 2;
        var pars = new List<(string, string, string)>();
        int asAt = i;
        for (int d = 0; asAt < t.Count; asAt++)
        {
            if (t[asAt].IsOp("(")) d++; else if (t[asAt].IsOp(")")) d--;
            if (d == 0 && t[asAt].Is("AS")) break;
        }
        var head = t.GetRange(i, asAt - i);
        if (head.Count > 0 && head[0].IsOp("(") && Match(head, 0) == head.Count - 1) head = head.GetRange(1, head.Count - 2);
        var cur = new List<Tok>();
        void Flush()
        {
            if (cur.Count == 0 || cur[0].Kind != TokenKind.Param) { cur = []; return; }
            int eq = cur.FindIndex(x => x.IsOp("="));
            var typeToks = cur.Skip(1).Take((eq < 0 ? cur.Count : eq) - 1).Where(x => !x.Is("OUTPUT") && !x.Is("OUT") && !x.Is("AS")).ToList();
            var def = eq < 0 ? null : Render(cur.Skip(eq + 1).Where(x => !x.Is("OUTPUT") && !x.Is("OUT")));
            pars.Add((cur[0].Text.ToLowerInvariant(), string.Concat(typeToks.Select(x => x.Text)), def));
            cur = [];
        }
        for (int k = 0, d = 0; k < head.Count; k++)
        {
            if (head[k].IsOp("(")) d++; else if (head[k].IsOp(")")) d--;
            if (d == 0 && head[k].IsOp(",")) Flush(); else cur.Add(head[k]);
        }
        Flush();
        return (name, pars, Render(t.Skip(asAt + 1)));
    }

    /// <summary>The statements of a procedure body, without an enclosing BEGIN ... END.</summary>
    public static List<List<Tok>> Body(string body)
    {
        var t = Tokenize(body);
        if (t.Count > 1 && t[0].Is("BEGIN") && !t[1].Is("TRAN") && !t[1].Is("TRANSACTION") && t[^1].Is("END")) body = Render(t.Skip(1).SkipLast(1));
        return Split(body);
    }

    /// <summary>Reads EXEC [@r =] name arg, @p = arg, ... into the procedure name and its arguments (positional ones keyed by number).</summary>
    public static (string name, List<(string name, List<Tok> value)> args) Exec(List<Tok> t)
    {
        int i = 1;
        if (i + 1 < t.Count && t[i].Kind == TokenKind.Param && t[i + 1].IsOp("=")) i += 2;
        string name = t[i].Name;
        while (i + 2 < t.Count && t[i + 1].IsOp(".")) { i += 2; name = t[i].Name; }
        i++;
        var args = new List<(string, List<Tok>)>();
        var cur = new List<Tok>();
        void Flush()
        {
            if (cur.Count == 0) return;
            cur.RemoveAll(x => x.Is("OUTPUT") || x.Is("OUT"));
            if (cur.Count > 2 && cur[0].Kind == TokenKind.Param && cur[1].IsOp("=")) args.Add((cur[0].Text.ToLowerInvariant(), cur.Skip(2).ToList()));
            else args.Add((null, cur));
            cur = [];
        }
        for (int d = 0; i < t.Count; i++)
        {
            if (t[i].IsOp("(")) d++; else if (t[i].IsOp(")")) d--;
            if (d == 0 && t[i].IsOp(",")) Flush(); else cur.Add(t[i]);
        }
        Flush();
        return (name, args);
    }
}
