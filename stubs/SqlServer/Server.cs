// Stand-in for SQL Server: listens on 127.0.0.1, speaks TDS to SqlClient and runs the T-SQL on SQLite,
// one SQLite file per catalog in the data folder. Settings: appsettings.json beside the program
// (Port, DataDirectory, Logins); "--data DIR" and "--port N" override them.
using System.Collections.Concurrent;
using System.Globalization;
using System.Net;
using System.Net.Sockets;
using System.Text.Json;
using System.Text.RegularExpressions;
using Microsoft.Data.Sqlite;

namespace SqlServer;

static class Program
{
    static void Main(string[] args)
    {
        var settings = JsonDocument.Parse(File.ReadAllText(Path.Combine(AppContext.BaseDirectory, "appsettings.json"))).RootElement;
        int port = settings.GetProperty("Port").GetInt32();
        string data = settings.GetProperty("DataDirectory").GetString();
        for (int i = 0; i + 1 < args.Length; i++)
        {
            if (args[i] == "--data") data = args[i + 1];
            if (args[i] == "--port") port = int.Parse(args[i + 1]);
        }
        var logins = settings.GetProperty("Logins").EnumerateObject().ToDictionary(p => p.Name, p => p.Value.GetString(), StringComparer.OrdinalIgnoreCase);
        Catalogs.Dir = Path.GetFullPath(Path.Combine(AppContext.BaseDirectory, data));
        Directory.CreateDirectory(Catalogs.Dir);
        var listener = new TcpListener(IPAddress.Loopback, port);
        listener.Start();
        Console.WriteLine($"SQL Server stand-in on 127.0.0.1:{port}, catalogs in {Catalogs.Dir}");
        while (true)
        {
            var client = listener.AcceptTcpClient();
            new Thread(() => new Session(client, logins).Run()) { IsBackground = true }.Start();
        }
    }
}

/// <summary>An error that reaches the client as a SQL Server error.</summary>
sealed class SqlError(int number, byte cls, string message) : Exception(message)
{
    public int Number = number;
    public byte Class = cls;
}

/// <summary>The catalogs: one SQLite file each; master is an empty in-memory database.</summary>
static class Catalogs
{
    public static string Dir;
    static readonly ConcurrentDictionary<string, int> generations = new(StringComparer.OrdinalIgnoreCase);

    public static bool IsMaster(string name) => name.Equals("master", StringComparison.OrdinalIgnoreCase);
    public static string FileOf(string name) =>
        Directory.GetFiles(Dir, "*.db").FirstOrDefault(f => Path.GetFileNameWithoutExtension(f).Equals(name, StringComparison.OrdinalIgnoreCase));
    public static bool Exists(string name) => IsMaster(name) || FileOf(name) != null;
    /// <summary>Changes whenever the catalog's file is dropped or replaced, so sessions reopen it.</summary>
    public static int Generation(string name) => generations.GetValueOrDefault(name);
    static void Bump(string name) => generations.AddOrUpdate(name, 1, (_, g) => g + 1);
    public static IEnumerable<string> Files => Directory.GetFiles(Dir, "*.db").OrderBy(f => f, StringComparer.OrdinalIgnoreCase);

    public static SqliteConnection Open(string name)
    {
        var file = IsMaster(name) ? ":memory:" : FileOf(name) ?? throw new SqlError(911, 16, $"Database '{name}' does not exist. Make sure that the name is entered correctly.");
        var c = new SqliteConnection(new SqliteConnectionStringBuilder { DataSource = file, ForeignKeys = true, Pooling = false, DefaultTimeout = 30 }.ToString());
        c.Open();
        Functions.Register(c);
        // the rollback journal stays in memory: a file dropped and made anew under the same name never meets an old journal
        using (var cmd = c.CreateCommand()) { cmd.CommandText = "PRAGMA journal_mode = MEMORY"; cmd.ExecuteNonQuery(); }
        return c;
    }

    public static void Create(string name)
    {
        if (Exists(name)) throw new SqlError(1801, 16, $"Database '{name}' already exists. Choose a different database name.");
        using (var c = new SqliteConnection($"Data Source={Path.Combine(Dir, name + ".db")};Pooling=False"))
        {
            c.Open();
            using var cmd = c.CreateCommand();
            // the header's user version keeps when the catalog was made (sysdatabases.crdate)
            cmd.CommandText = $"CREATE TABLE __procedures(name TEXT PRIMARY KEY COLLATE NOCASE, params TEXT, body TEXT); PRAGMA user_version = {DateTimeOffset.UtcNow.ToUnixTimeSeconds()}";
            cmd.ExecuteNonQuery();
        }
        Bump(name);
    }

    public static void Drop(string name)
    {
        var file = IsMaster(name) ? null : FileOf(name) ?? throw new SqlError(3701, 11, $"Cannot drop the database '{name}', because it does not exist or you do not have permission.");
        if (file == null) throw new SqlError(3708, 16, "Cannot drop the database 'master' because it is a system database.");
        File.Delete(file); File.Delete(file + "-journal");
        Bump(name);
    }

    public static void Backup(string name, string disk)
    {
        if (FileOf(name) == null) throw new SqlError(911, 16, $"Database '{name}' does not exist. Make sure that the name is entered correctly.");
        var target = MapPath(disk);
        File.Delete(target);
        using var c = Open(name);
        using var cmd = c.CreateCommand();
        cmd.CommandText = "VACUUM INTO @file";
        cmd.Parameters.AddWithValue("@file", target);
        cmd.ExecuteNonQuery();
        // the backup names the database it holds, as SQL Server's backup set does (Restore reads it)
        cmd.CommandText = "ATTACH @file AS bak; CREATE TABLE bak.__backup_of(name TEXT); INSERT INTO bak.__backup_of VALUES (@name); DETACH bak";
        cmd.Parameters.AddWithValue("@name", name);
        cmd.ExecuteNonQuery();
    }

    public static void Restore(string name, string disk)
    {
        var source = MapPath(disk);
        if (!File.Exists(source)) throw new SqlError(3201, 16, $"Cannot open backup device '{disk}'. Operating system error 2(The system cannot find the file specified.).");
        var file = FileOf(name) ?? Path.Combine(Dir, name + ".db");
        File.Copy(source, file + ".restore", true);
        string of;
        using (var c = new SqliteConnection(new SqliteConnectionStringBuilder { DataSource = file + ".restore", Pooling = false }.ToString()))
        {
            c.Open();
            using var cmd = c.CreateCommand();
            cmd.CommandText = "CREATE TABLE IF NOT EXISTS __backup_of(name TEXT); SELECT name FROM __backup_of";
            of = cmd.ExecuteScalar() as string;
            cmd.CommandText = $"DROP TABLE __backup_of; PRAGMA user_version = {DateTimeOffset.UtcNow.ToUnixTimeSeconds()}";
            cmd.ExecuteNonQuery();
        }
        // a backup of another database does not replace an existing one (SQL Server without WITH REPLACE)
        if (of != null && FileOf(name) != null && !of.Equals(name, StringComparison.OrdinalIgnoreCase))
        {
            File.Delete(file + ".restore");
            throw new SqlError(3154, 16, $"The backup set holds a backup of a database other than the existing '{name}' database.");
        }
        File.Move(file + ".restore", file, true);
        Bump(name);
    }

    /// <summary>When the catalog was made or restored, as Create and Restore keep it (a file without it: its last change).</summary>
    public static DateTime Created(string file)
    {
        using var c = new SqliteConnection(new SqliteConnectionStringBuilder { DataSource = file, Mode = SqliteOpenMode.ReadOnly, Pooling = false }.ToString());
        c.Open();
        using var cmd = c.CreateCommand();
        cmd.CommandText = "PRAGMA user_version";
        var made = Convert.ToInt64(cmd.ExecuteScalar());
        return made == 0 ? File.GetLastWriteTime(file) : DateTimeOffset.FromUnixTimeSeconds(made).LocalDateTime;
    }

    /// <summary>A backup path as the program names it: a path of this machine (/...) as it stands, the others
    /// (C:\..., \\server\C$\..., relative) inside the data folder; found regardless of case, as on Windows.</summary>
    public static string MapPath(string path)
    {
        var full = path;
        if (!path.StartsWith('/'))
        {
            var p = path.Replace('\\', '/').TrimStart('/');
            if (p.Length > 1 && p[1] == ':') p = p[0] + p[2..];
            full = Path.Combine(Dir, "disk", p.Replace("$", ""));
        }
        var found = "/";
        foreach (var part in full.Split('/', StringSplitOptions.RemoveEmptyEntries))
        {
            var exact = Path.Combine(found, part);
            found = Path.Exists(exact) || !Directory.Exists(found) ? exact
                  : Directory.EnumerateFileSystemEntries(found).FirstOrDefault(e => Path.GetFileName(e).Equals(part, StringComparison.OrdinalIgnoreCase)) ?? exact;
        }
        Directory.CreateDirectory(Path.GetDirectoryName(found));
        return found;
    }
}

/// <summary>The SQL Server functions and the collation SQLite lacks.</summary>
static class Functions
{
    static readonly CompareInfo Compare = CultureInfo.GetCultureInfo("hr-HR").CompareInfo;
    static readonly ConcurrentDictionary<string, Regex> likes = new();

    static string Text(object v) => v switch { null or DBNull => null, double d => d.ToString("R", CultureInfo.InvariantCulture), byte[] b => System.Text.Encoding.UTF8.GetString(b), _ => Convert.ToString(v, CultureInfo.InvariantCulture) };
    static DateTime? Date(object v) => Text(v) is { } s ? Tds.ParseDate(s) ?? throw new FormatException($"Conversion failed when converting date and/or time from character string '{s}'.") : null;

    public static void Register(SqliteConnection c)
    {
        c.CreateCollation("CI", (a, b) => Compare.Compare(a.TrimEnd(), b.TrimEnd(), CompareOptions.IgnoreCase));
        c.CreateFunction("len", (object v) => Text(v) is { } s ? (object)(long)s.TrimEnd().Length : null);
        c.CreateFunction("year", (object v) => (object)Date(v)?.Year);
        c.CreateFunction("month", (object v) => (object)Date(v)?.Month);
        c.CreateFunction("day", (object v) => (object)Date(v)?.Day);
        c.CreateFunction("todatetime", (object v) => Date(v) is { } d ? Tds.FormatDate(d) : null);
        c.CreateFunction("getdate", () => Tds.FormatDate(DateTime.Now));
        c.CreateFunction("tsql_left", (object v, long n) => Text(v) is { } s ? s[..(int)Math.Min(n, s.Length)] : null);
        c.CreateFunction("tsql_right", (object v, long n) => Text(v) is { } s ? s[(int)Math.Max(0, s.Length - n)..] : null);
        c.CreateFunction("upper", (object v) => Text(v)?.ToUpper(CultureInfo.InvariantCulture));
        c.CreateFunction("lower", (object v) => Text(v)?.ToLower(CultureInfo.InvariantCulture));
        c.CreateFunction("like", (object pattern, object value) => Like(Text(pattern), Text(value), null));
        c.CreateFunction("like", (object pattern, object value, object escape) => Like(Text(pattern), Text(value), Text(escape)));
    }

    /// <summary>T-SQL LIKE: %, _, [set], case-insensitive for every letter.</summary>
    static object Like(string pattern, string value, string escape)
    {
        if (pattern == null || value == null) return null;
        var re = likes.GetOrAdd(pattern + "\u0001" + escape, _ =>
        {
            var sb = new System.Text.StringBuilder("^");
            for (int i = 0; i < pattern.Length; i++)
            {
                char ch = pattern[i];
                if (escape != null && escape.Length == 1 && ch == escape[0] && i + 1 < pattern.Length) sb.Append(Regex.Escape(pattern[++i].ToString()));
                else if (ch == '%') sb.Append(".*");
                else if (ch == '_') sb.Append('.');
                else if (ch == '[' && pattern.IndexOf(']', i) is int close and > 0)
                {
                    var set = pattern[(i + 1)..close];
                    sb.Append('[').Append(set.StartsWith('^') ? "^" + Regex.Escape(set[1..]).Replace("\\-", "-") : Regex.Escape(set).Replace("\\-", "-")).Append(']');
                    i = close;
                }
                else sb.Append(Regex.Escape(ch.ToString()));
            }
            return new Regex(sb.Append('$').ToString(), RegexOptions.IgnoreCase | RegexOptions.Singleline | RegexOptions.CultureInvariant);
        });
        return re.IsMatch(value) ? 1L : 0L;
    }
}
