// Stand-in for SQL Server: one client connection - login, batches, RPC, transactions - run on the catalog's SQLite file.
using System.Globalization;
using System.Net.Sockets;
using System.Text;
using System.Text.Json;
using Microsoft.Data.Sqlite;

namespace SqlServer;

sealed class Session(TcpClient client, Dictionary<string, string> logins)
{
    internal const ushort More = 0x01, Error = 0x02, Count = 0x10;
    Stream net;
    int packetSize = 4096;
    string catalog = "master", loginCatalog = "master";
    int generation;
    SqliteConnection db;
    bool fmtOnly, noCount, inTran;
    long tranId;
    long schemaVersion = -1;
    Dictionary<string, Dictionary<string, SqlType>> tables = new(StringComparer.OrdinalIgnoreCase);
    Dictionary<string, SqlType> columns;

    public void Run()
    {
        net = client.GetStream();
        try
        {
            while (Read() is var (type, status, payload) && payload != null)
            {
                var w = new TdsWriter();
                if ((status & 0x18) != 0) Reset((status & 0x08) != 0);
                try
                {
                    switch (type)
                    {
                        case 0x12: PreLogin(w); w.SendTo(net, packetSize); continue;
                        case 0x10: if (!Login(w, payload)) { w.SendTo(net, packetSize); return; } continue;
                        case 0x01: Prepare(); Batch(w, payload); break;
                        case 0x03: Prepare(); Rpc(w, payload); break;
                        case 0x0E: Prepare(); TransMgr(w, payload); break;
                        case 0x06: w.Done(0xFD, 0x20, 0, 0); break;
                    }
                }
                catch (Exception e) when (e is not IOException and not SocketException)
                {
                    Console.Error.WriteLine(e is SqlError ? $"error {((SqlError)e).Number}: {e.Message}" : e.ToString());
                    w = new TdsWriter();
                    w.Message(true, (e as SqlError)?.Number ?? 50000, (e as SqlError)?.Class ?? 16, e.Message);
                    w.Done(0xFD, Error, 0, 0);
                }
                w.Finish();
                w.SendTo(net, packetSize);
            }
        }
        catch (Exception e) when (e is IOException or SocketException or ObjectDisposedException) { }
        catch (Exception e) { Console.Error.WriteLine(e); }
        finally { db?.Dispose(); client.Close(); }
    }

    (byte type, byte status, byte[] payload) Read()
    {
        var header = new byte[8];
        var data = new MemoryStream();
        byte type = 0, first = 0;
        for (bool start = true; ; start = false)
        {
            if (!Fill(header)) return (0, 0, null);
            if (start) { type = header[0]; first = header[1]; }
            var body = new byte[(header[2] << 8 | header[3]) - 8];
            if (!Fill(body)) return (0, 0, null);
            data.Write(body);
            if ((header[1] & 0x01) != 0) return (type, first, data.ToArray());
        }
    }

    bool Fill(byte[] b)
    {
        for (int n = 0, r; n < b.Length; n += r) if ((r = net.Read(b, n, b.Length - n)) == 0) return false;
        return true;
    }

    // ---------------------------------------------------------------- login and session state

    static void PreLogin(TdsWriter w)
    {
        // VERSION, ENCRYPTION = not supported (no TLS), INSTOPT, THREADID (empty), MARS = off
        w.Bytes([0x00, 0, 26, 0, 6, 0x01, 0, 32, 0, 1, 0x02, 0, 33, 0, 1, 0x03, 0, 34, 0, 0, 0x04, 0, 34, 0, 1, 0xFF,
                 15, 0, 0x07, 0xD0, 0, 0, 0x02, 0x00, 0x00]);
    }

    bool Login(TdsWriter w, byte[] payload)
    {
        string Field(int at)
        {
            int offset = BitConverter.ToUInt16(payload, at), length = BitConverter.ToUInt16(payload, at + 2);
            return Encoding.Unicode.GetString(payload, offset, length * 2);
        }
        int size = BitConverter.ToInt32(payload, 8);
        var user = Field(40);
        int pwOffset = BitConverter.ToUInt16(payload, 44), pwLength = BitConverter.ToUInt16(payload, 46) * 2;
        var pw = new byte[pwLength];
        for (int i = 0; i < pwLength; i++) { int b = payload[pwOffset + i] ^ 0xA5; pw[i] = (byte)((b << 4 | b >> 4) & 0xFF); }
        var password = Encoding.Unicode.GetString(pw);
        var database = Field(68);
        if (database == "") database = "master";
        if (!logins.TryGetValue(user, out var expected) || expected != password)
        {
            w.Message(true, 18456, 14, $"Login failed for user '{user}'.");
            w.Done(0xFD, Error, 0, 0);
            return false;
        }
        if (!Catalogs.Exists(database))
        {
            w.Message(true, 4060, 11, $"Cannot open database \"{database}\" requested by the login. The login failed.");
            w.Done(0xFD, Error, 0, 0);
            return false;
        }
        Use(database);
        loginCatalog = catalog;
        w.EnvChange(1, catalog, "master");
        w.Message(false, 5701, 0, $"Changed database context to '{catalog}'.");
        w.EnvChangeBytes(7, Tds.Collation, []);
        w.EnvChange(2, "us_english", "");
        w.LoginAck();
        w.EnvChange(4, size.ToString(CultureInfo.InvariantCulture), packetSize.ToString(CultureInfo.InvariantCulture));
        if ((payload[27] & 0x10) != 0) { w.Byte(0xAE); w.Byte(0xFF); }
        w.Done(0xFD, 0, 0, 0);
        w.Finish();
        w.SendTo(net, packetSize);
        packetSize = size;
        return true;
    }

    void Use(string name)
    {
        var opened = Catalogs.Open(name);
        db?.Dispose();
        db = opened;
        catalog = Catalogs.IsMaster(name) ? "master" : Path.GetFileNameWithoutExtension(Catalogs.FileOf(name));
        generation = Catalogs.Generation(catalog);
        schemaVersion = -1;
    }

    /// <summary>The pooled-connection reset: open transaction rolled back, SET options back, login catalog again.</summary>
    void Reset(bool transaction)
    {
        if (transaction && inTran) { Exec("ROLLBACK"); inTran = false; }
        fmtOnly = noCount = false;
        if (!catalog.Equals(loginCatalog, StringComparison.OrdinalIgnoreCase) && Catalogs.Exists(loginCatalog)) Use(loginCatalog);
    }

    /// <summary>Before each request: reopen a catalog whose file was replaced; forget column types when the schema changed.</summary>
    void Prepare()
    {
        if (Catalogs.Generation(catalog) != generation && Catalogs.Exists(catalog)) { Use(catalog); inTran = false; }
        if (db == null) return;
        using var cmd = db.CreateCommand();
        cmd.CommandText = "PRAGMA schema_version";
        var v = (long)cmd.ExecuteScalar();
        if (v != schemaVersion) { schemaVersion = v; tables.Clear(); columns = null; }
    }

    void Exec(string sql, params (string name, object value)[] pars)
    {
        using var cmd = db.CreateCommand();
        cmd.CommandText = sql;
        foreach (var (name, value) in pars) cmd.Parameters.AddWithValue(name, value ?? DBNull.Value);
        cmd.ExecuteNonQuery();
    }

    // ---------------------------------------------------------------- requests

    void Batch(TdsWriter w, byte[] payload)
    {
        var r = new TdsReader(payload);
        r.SkipAllHeaders();
        var sql = Encoding.Unicode.GetString(payload, r.Pos, payload.Length - r.Pos);
        Run(w, Translator.Split(sql), new Dictionary<string, object>(), false);
    }

    void Rpc(TdsWriter w, byte[] payload)
    {
        var r = new TdsReader(payload);
        r.SkipAllHeaders();
        while (!r.AtEnd)
        {
            int nameLength = r.UShort();
            string name = nameLength == 0xFFFF ? (r.UShort() == 10 ? "sp_executesql" : "") : r.Unicode(nameLength);
            r.UShort();
            var pars = new List<(string name, object value)>();
            while (!r.AtEnd && r.Byte() is var n && n != 0xFF && n != 0x80)
            {
                var pname = r.Unicode(n).ToLowerInvariant();
                r.Byte();
                pars.Add((pname, r.TypedValue()));
            }
            int status = 0; bool failed;
            bool executeSql = name.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase);
            if (executeSql && pars.Skip(2).GroupBy(x => x.name).FirstOrDefault(g => g.Count() > 1) is { } twice)
                throw new SqlError(134, 15, $"The variable name '{twice.Key}' has already been declared. Variable names must be unique within a query batch or stored procedure.");
            if (executeSql)
                (status, failed) = Run(w, Translator.Split(pars[0].value as string ?? ""), pars.Skip(2).ToDictionary(x => x.name, x => x.value), true);
            else
                (status, failed) = Call(w, Translator.Tokenize(name).Where(t => t.IsIdent).Last().Name, pars);
            if (!failed) { w.Byte(0x79); w.Int(status); }
            w.Done(0xFE, (ushort)((failed ? Error : 0) | (r.AtEnd ? 0 : More)), 0, 0);
        }
    }

    void TransMgr(TdsWriter w, byte[] payload)
    {
        var r = new TdsReader(payload);
        r.SkipAllHeaders();
        int type = r.UShort();
        string Name() { if (r.AtEnd) return ""; int n = r.Byte(); return r.Unicode(n); }
        try
        {
            switch (type)
            {
                case 5:
                    r.Byte();
                    Exec("BEGIN"); inTran = true;
                    w.EnvChangeBytes(8, BitConverter.GetBytes(++tranId), []);
                    break;
                case 7:
                    Exec("COMMIT"); inTran = false;
                    w.EnvChangeBytes(9, [], BitConverter.GetBytes(tranId));
                    break;
                case 8:
                    var savepoint = Name();
                    if (savepoint != "") { Exec($"ROLLBACK TO \"{savepoint}\""); break; }
                    if (inTran) Exec("ROLLBACK");
                    inTran = false;
                    w.EnvChangeBytes(10, [], BitConverter.GetBytes(tranId));
                    break;
                case 9: Exec($"SAVEPOINT \"{Name()}\""); break;
            }
            w.Done(0xFD, 0, 0, 0);
        }
        catch (SqliteException e) { var err = Map(e, "", null); w.Message(true, err.Number, err.Class, err.Message); w.Done(0xFD, Error, 0, 0); }
    }

    // ---------------------------------------------------------------- statements

    /// <summary>Runs statements; each gets its DONE (DONEINPROC inside a procedure or sp_executesql). Stops at the first error or RETURN.</summary>
    (int status, bool failed) Run(TdsWriter w, List<List<Tok>> statements, Dictionary<string, object> pars, bool inProc)
    {
        byte done = inProc ? (byte)0xFF : (byte)0xFD;
        foreach (var t in statements)
        {
            string sql = Translator.Render(t);
            try
            {
                if (db == null) throw new SqlError(911, 16, $"Database '{catalog}' does not exist. Make sure that the name is entered correctly.");
                var head = t[0].Text.ToUpperInvariant();
                var second = t.Count > 1 ? t[1].Text.ToUpperInvariant() : "";
                if (head == "RETURN")
                    return (t.Count > 1 && t[1].Kind == TokenKind.Num ? int.Parse(t[1].Text, CultureInfo.InvariantCulture) : 0, false);
                if (head is "EXEC" or "EXECUTE")
                {
                    if (fmtOnly) { w.Done(done, More, 0, 0); continue; }
                    var (name, args) = Translator.Exec(t);
                    var (status, failed) = Call(w, name, args.Select(a => (a.name, Value(a.value, pars))).ToList());
                    if (failed) return (0, true);
                    w.Byte(0x79); w.Int(status); w.Done(0xFE, More, 0, 0);
                    continue;
                }
                ushort cmd = 0; long rows = 0;
                switch (head, second)
                {
                    case ("SET", _): Set(t, pars); break;
                    case ("DECLARE", _):
                        for (int i = 1; i < t.Count; i++)
                            if (t[i].Kind == TokenKind.Param) pars[t[i].Text.ToLowerInvariant()] = null;
                        break;
                    case ("USE", _):
                        var old = catalog;
                        if (!Catalogs.Exists(t[1].Name)) throw new SqlError(911, 16, $"Database '{t[1].Name}' does not exist. Make sure that the name is entered correctly.");
                        Use(t[1].Name);
                        w.EnvChange(1, catalog, old);
                        w.Message(false, 5701, 0, $"Changed database context to '{catalog}'.");
                        break;
                    case ("CREATE", "DATABASE"): Catalogs.Create(t[2].Name); break;
                    case ("DROP", "DATABASE"):
                        foreach (var x in t.Skip(2).Where(x => x.IsIdent)) Catalogs.Drop(x.Name);
                        break;
                    case ("BACKUP", "DATABASE"): Catalogs.Backup(Text(t[2], pars), Text(t[t.FindIndex(x => x.Is("DISK")) + 2], pars)); break;
                    case ("RESTORE", "DATABASE"): Catalogs.Restore(Text(t[2], pars), Text(t[t.FindIndex(x => x.Is("DISK")) + 2], pars)); break;
                    case ("BACKUP", _): case ("DBCC", _): case ("CHECKPOINT", _): case ("PRINT", _): case ("ALTER", "DATABASE"): break;
                    case ("CREATE", "PROC"): case ("CREATE", "PROCEDURE"): case ("ALTER", "PROC"): case ("ALTER", "PROCEDURE"):
                        var (pname, plist, body) = Translator.Procedure(t);
                        EnsureProcedureTable();
                        if (head == "CREATE" && Procedure(pname) != null) throw new SqlError(2714, 16, $"There is already an object named '{pname}' in the database.");
                        Exec("INSERT OR REPLACE INTO __procedures(name, params, body) VALUES (@n, @p, @b)",
                            ("@n", pname), ("@p", JsonSerializer.Serialize(plist.Select(x => new[] { x.name, x.type, x.def }))), ("@b", body));
                        break;
                    case ("DROP", "PROC"): case ("DROP", "PROCEDURE"):
                        EnsureProcedureTable();
                        foreach (var x in t.Skip(2).Where(x => x.IsIdent && !x.Name.Equals("dbo", StringComparison.OrdinalIgnoreCase)))
                            Exec("DELETE FROM __procedures WHERE name = @n", ("@n", x.Name));
                        break;
                    case ("ALTER", "VIEW"):
                        Exec($"DROP VIEW IF EXISTS {Translator.Render(t.Skip(2).TakeWhile(x => !x.Is("AS")))}");
                        (cmd, rows) = Execute(w, [new Tok(TokenKind.Word, "CREATE"), .. t.Skip(1)], pars);
                        break;
                    default:
                        if (t.Any(x => x.Name.Equals("sysdatabases", StringComparison.OrdinalIgnoreCase) || x.Name.Equals("databases", StringComparison.OrdinalIgnoreCase))) SystemTables();
                        (cmd, rows) = Execute(w, t, pars);
                        break;
                }
                if (head is "CREATE" or "ALTER" or "DROP") { tables.Clear(); columns = null; }
                w.Done(done, (ushort)(More | (cmd != 0 && !noCount ? Count : 0)), cmd, rows);
            }
            catch (Exception e) when (e is not IOException)
            {
                var err = e as SqlError ?? (e is SqliteException se ? Map(se, sql, t) : new SqlError(e is FormatException or InvalidCastException ? 245 : 50000, 16, e.Message));
                Console.Error.WriteLine($"error {err.Number}: {err.Message}\n  in: {sql}");
                w.Message(true, err.Number, err.Class, err.Message);
                w.Done(done, (ushort)(Error | More), 0, 0);
                return (0, true);
            }
        }
        return (0, false);
    }

    void Set(List<Tok> t, Dictionary<string, object> pars)
    {
        if (t.Count > 2 && t[1].Kind == TokenKind.Param && t[2].IsOp("="))
        {
            pars[t[1].Text.ToLowerInvariant()] = Scalar(t.Skip(3).ToList(), pars);
            return;
        }
        bool on = t.Count > 2 && t[^1].Is("ON");
        if (t[1].Is("FMTONLY")) fmtOnly = on;
        else if (t[1].Is("NOCOUNT")) noCount = on;
    }

    object Scalar(List<Tok> expr, Dictionary<string, object> pars)
    {
        var tr = Translator.Translate([new Tok(TokenKind.Word, "SELECT"), .. expr], ColumnType, NumberIn(pars));
        using var cmd = Command(tr, pars);
        var v = cmd.ExecuteScalar();
        return v is DBNull ? null : v;
    }

    /// <summary>Which parameters hold a number (a text column compared with one converts to a number).</summary>
    static Func<string, bool> NumberIn(Dictionary<string, object> pars) =>
        p => pars.GetValueOrDefault(p) is int or long or short or byte or decimal or double or float;

    /// <summary>A value written in EXEC's argument list or a parameter's default.</summary>
    static object Value(List<Tok> v, Dictionary<string, object> pars)
    {
        if (v.Count == 2 && v[0].IsOp("-") && v[1].Kind == TokenKind.Num) return -(decimal.Parse(v[1].Text, CultureInfo.InvariantCulture));
        if (v.Count != 1 || v[0].Is("NULL") || v[0].Is("DEFAULT")) return null;
        var x = v[0];
        return x.Kind switch
        {
            TokenKind.Str => x.Text[1..^1].Replace("''", "'"),
            TokenKind.Num => long.TryParse(x.Text, out var l) ? l : decimal.Parse(x.Text, CultureInfo.InvariantCulture),
            TokenKind.Param => pars.GetValueOrDefault(x.Text.ToLowerInvariant()),
            _ => x.Name,
        };
    }

    static string Text(Tok t, Dictionary<string, object> pars) => t.Kind == TokenKind.Param ? Convert.ToString(pars.GetValueOrDefault(t.Text.ToLowerInvariant())) : t.Kind == TokenKind.Str ? t.Text[1..^1].Replace("''", "'") : t.Name;

    // ---------------------------------------------------------------- procedures

    void EnsureProcedureTable() => Exec("CREATE TABLE IF NOT EXISTS __procedures(name TEXT PRIMARY KEY COLLATE NOCASE, params TEXT, body TEXT)");

    (string[][] pars, string body)? Procedure(string name)
    {
        if (db == null) return null;
        using var cmd = db.CreateCommand();
        cmd.CommandText = "SELECT params, body FROM __procedures WHERE name = @n";
        cmd.Parameters.AddWithValue("@n", name);
        try
        {
            using var r = cmd.ExecuteReader();
            return r.Read() ? (JsonSerializer.Deserialize<string[][]>(r.GetString(0)), r.GetString(1)) : null;
        }
        catch (SqliteException) { return null; }
    }

    /// <summary>Runs a stored procedure: arguments by name or position, defaults for the rest, the body's statements in order.</summary>
    (int status, bool failed) Call(TdsWriter w, string name, List<(string name, object value)> args)
    {
        try
        {
            var proc = Procedure(name) ?? throw new SqlError(2812, 16, $"Could not find stored procedure '{name}'.");
            var pars = new Dictionary<string, object>();
            int position = 0;
            foreach (var (argName, value) in args)
            {
                if (argName is null or "") { if (position < proc.pars.Length) pars[proc.pars[position++][0]] = value; }
                else if (argName != "@return_value") pars[argName.ToLowerInvariant()] = value;
            }
            foreach (var p in proc.pars)
            {
                if (pars.TryGetValue(p[0], out var v)) pars[p[0]] = Coerce(v, SqlType.Parse(p[1]));
                else if (p[2] != null) pars[p[0]] = Value(Translator.Tokenize(p[2]), pars);
                else throw new SqlError(201, 16, $"Procedure or function '{name}' expects parameter '{p[0]}', which was not supplied.");
            }
            bool savedNoCount = noCount;
            var result = Run(w, Translator.Body(proc.body), pars, true);
            noCount = savedNoCount;
            return result;
        }
        catch (SqlError e)
        {
            w.Message(true, e.Number, e.Class, e.Message, name);
            w.Done(0xFF, (ushort)(Error | More), 0, 0);
            return (0, true);
        }
    }

    static object Coerce(object v, SqlType type)
    {
        if (v == null) return null;
        if (type.IsString) return v switch { string s => s, DateTime d => Tds.FormatDate(d), bool b => b ? "1" : "0", _ => Convert.ToString(v, CultureInfo.InvariantCulture) };
        if (type.IsInteger && v is string si && long.TryParse(si, out var l)) return l;
        if (type.Name is "decimal" or "money" or "float" && v is string sd && decimal.TryParse(sd, NumberStyles.Float, CultureInfo.InvariantCulture, out var d2)) return d2;
        if (type.Name == "datetime" && v is string sdt && Tds.ParseDate(sdt) is { } dt) return dt;
        return v;
    }

    // ---------------------------------------------------------------- SQL on SQLite

    SqliteCommand Command(Translated tr, Dictionary<string, object> pars)
    {
        var cmd = db.CreateCommand();
        cmd.CommandText = tr.Sql;
        foreach (var name in tr.Params)
        {
            if (!pars.TryGetValue(name, out var v)) { cmd.Dispose(); throw new SqlError(137, 15, $"Must declare the scalar variable \"{name}\"."); }
            cmd.Parameters.AddWithValue(name, v switch
            {
                null => DBNull.Value,
                bool b => b ? 1L : 0L,
                DateTime d => Tds.FormatDate(d),
                decimal m => (double)m,
                Guid g => g.ToString(),
                _ => v,
            });
        }
        return cmd;
    }

    /// <summary>Runs one translated statement; a result set goes out as COLMETADATA and ROWs (only COLMETADATA under FMTONLY).</summary>
    (ushort cmd, long rows) Execute(TdsWriter w, List<Tok> t, Dictionary<string, object> pars)
    {
        var tr = Translator.Translate(t, ColumnType, NumberIn(pars));
        if (fmtOnly && tr.CurCmd != 0xC1) return (0, 0);
        using var cmd = Command(tr, pars);
        using var reader = cmd.ExecuteReader();
        if (reader.FieldCount == 0) { reader.Dispose(); return (tr.CurCmd, Math.Max(0, reader.RecordsAffected)); }
        var schema = reader.GetSchemaTable();
        int n = reader.FieldCount;
        var rows = new List<object[]>();
        if (!fmtOnly)
            while (reader.Read())
            {
                var row = new object[n];
                for (int i = 0; i < n; i++) row[i] = reader.IsDBNull(i) ? null : reader.GetValue(i);
                rows.Add(row);
            }
        var cols = new (string name, SqlType type)[n];
        var derived = Derived(t);
        for (int i = 0; i < n; i++)
        {
            var item = tr.Items?.Count == n ? tr.Items[i] : null;
            var type = Declared(schema.Rows[i]["BaseTableName"] as string, schema.Rows[i]["BaseColumnName"] as string);
            bool declared = type != null;
            var name = reader.GetName(i);
            type ??= Infer(item != null ? Hint(item.Expr, derived) : derived.GetValueOrDefault(name) ?? ColumnType(name), rows.Select(r => r[i]).Where(v => v != null).ToList());
            if (item != null && item.Alias == null && !(item.Expr.Count == 1 && item.Expr[0].IsIdent) && !(item.Expr.Count > 2 && item.Expr[^2].IsOp(".") && item.Expr[^1].IsIdent)) name = "";
            foreach (var row in rows)
            {
                try { row[i] = type.Convert(row[i]); }
                catch (Exception e) when (e is FormatException or InvalidCastException or OverflowException)
                {
                    if (declared) throw new SqlError(245, 16, $"Conversion failed when converting the value '{row[i]}' to data type {type.Name}.");
                    type = SqlType.Of("nvarchar", 4000);
                    foreach (var r2 in rows) r2[i] = r2[i] is DateTime d ? Tds.FormatDate(d) : r2[i] is IFormattable f ? f.ToString(null, CultureInfo.InvariantCulture) : r2[i]?.ToString();
                    break;
                }
            }
            cols[i] = (name, type);
        }
        w.ColMetadata(cols);
        foreach (var row in rows) w.Row(cols, row);
        return (0xC1, rows.Count);
    }

    /// <summary>The SQL Server type a table's column was declared with (from SQLite's schema, which keeps the declared text).</summary>
    SqlType Declared(string table, string column)
    {
        if (table == null || column == null) return null;
        if (!tables.TryGetValue(table, out var cols))
        {
            cols = new Dictionary<string, SqlType>(StringComparer.OrdinalIgnoreCase);
            using var cmd = db.CreateCommand();
            cmd.CommandText = "SELECT name, type, 0, pk, (SELECT COUNT(*) FROM pragma_table_info(@t) WHERE pk > 0) FROM pragma_table_info(@t)";
            cmd.Parameters.AddWithValue("@t", table);
            using var r = cmd.ExecuteReader();
            while (r.Read())
            {
                var type = SqlType.Parse(r.GetString(1));
                type.Identity = r.GetString(1) == "INTEGER" && r.GetInt64(3) == 1 && r.GetInt64(4) == 1;
                cols[r.GetString(0)] = type;
            }
            tables[table] = cols;
        }
        return cols.TryGetValue(column, out var t) && t != null ? t : null;
    }

    /// <summary>The declared type of a column name in any table of the catalog, else the type a view computes for it (for '+' and expression types).</summary>
    SqlType ColumnType(string name)
    {
        if (columns == null)
        {
            columns = new Dictionary<string, SqlType>(StringComparer.OrdinalIgnoreCase);
            var views = new List<string>();
            using (var cmd = db.CreateCommand())
            {
                cmd.CommandText = "SELECT m.type, m.sql, p.name, p.type FROM sqlite_master m, pragma_table_info(m.name) p WHERE m.type IN ('table', 'view') ORDER BY m.type, m.rowid";
                using var r = cmd.ExecuteReader();
                while (r.Read())
                    if (r.GetString(0) == "table") columns.TryAdd(r.GetString(2), SqlType.Parse(r.GetString(3)));
                    else if (!views.Contains(r.GetString(1))) views.Add(r.GetString(1));
            }
            foreach (var sql in views)
            {
                var t = Translator.Tokenize(sql);
                var items = Translator.Items(t.Skip(t.FindIndex(x => x.Is("SELECT"))).ToList());
                foreach (var item in items ?? [])
                    if ((item.Alias ?? (item.Expr[^1].IsIdent ? item.Expr[^1].Name : null)) is { } column && !columns.ContainsKey(column) && Hint(item.Expr) is { } type)
                        columns[column] = type;
            }
        }
        return columns.GetValueOrDefault(name);
    }

    /// <summary>The types of the named columns of derived tables, FROM|JOIN (SELECT ...) alias, inner ones first, and of views, FROM|JOIN view.</summary>
    Dictionary<string, SqlType> Derived(List<Tok> t)
    {
        var types = new Dictionary<string, SqlType>(StringComparer.OrdinalIgnoreCase);
        for (int i = t.Count - 1; i > 0; i--)
            if (t[i].IsOp("(") && i + 1 < t.Count && t[i + 1].Is("SELECT") && (t[i - 1].Is("FROM") || t[i - 1].Is("JOIN")))
            {
                foreach (var item in Translator.Items(t.GetRange(i + 1, Translator.Match(t, i) - i - 1)) ?? [])
                    if (item.Alias != null && Hint(item.Expr, types) is { } type) types.TryAdd(item.Alias, type);
            }
            else if ((t[i - 1].Is("FROM") || t[i - 1].Is("JOIN")) && t[i].IsIdent && View(t[i].Name) is string sql)
                foreach (var item in Translator.Items(Translator.Tokenize(sql).SkipWhile(x => !x.Is("SELECT")).ToList()) ?? [])
                    if ((item.Alias ?? (item.Expr[^1].IsIdent ? item.Expr[^1].Name : null)) is { } column && Hint(item.Expr) is { } type) types.TryAdd(column, type);
        return types;
        string View(string name)
        {
            using var cmd = db.CreateCommand();
            cmd.CommandText = "SELECT sql FROM sqlite_master WHERE type = 'view' AND name = @n COLLATE NOCASE";
            cmd.Parameters.AddWithValue("@n", name);
            return cmd.ExecuteScalar() as string;
        }
    }

    /// <summary>What type an expression gives, from what it computes and the first column it names (a derived table's column first).</summary>
    SqlType Hint(List<Tok> e, Dictionary<string, SqlType> derived = null)
    {
        string f = e.Count > 1 && e[0].Kind == TokenKind.Word && e[1].IsOp("(") ? e[0].Text.ToLowerInvariant() : null;
        if (e.Any(x => x.Is("last_insert_rowid"))) return SqlType.Of("decimal", 0, 38, 0);
        if (f is "count" or "len" or "year" or "month" or "day") return SqlType.Of("int");
        if (f == "todatetime") return SqlType.Of("datetime");
        if (f == "cast") return SqlType.Parse(string.Concat(e.SkipWhile(x => !x.Is("AS")).Skip(1).SkipLast(1).Select(x => x.Text)));
        if (e.Count == 1 && e[0].Kind == TokenKind.Str) return SqlType.Of("nvarchar", 4000);
        int start = e.Count > 0 && e[0].Is("CASE") ? e.FindIndex(x => x.Is("THEN")) + 1 : 0;
        for (int i = start; i < e.Count; i++)
            if (e[i].IsIdent && !(i + 1 < e.Count && (e[i + 1].IsOp("(") || e[i + 1].IsOp("."))) && (derived?.GetValueOrDefault(e[i].Name) ?? ColumnType(e[i].Name)) is { } type) return type;
        return null;
    }

    /// <summary>The type of a computed column: the hint where its values fit it, else from the values.</summary>
    static SqlType Infer(SqlType hint, List<object> values)
    {
        bool allLong = values.All(v => v is long), allNumber = values.All(v => v is long or double), allText = values.All(v => v is string);
        if (hint != null)
        {
            if (hint.IsInteger && allLong) return SqlType.Of(values.All(v => (long)v is >= int.MinValue and <= int.MaxValue) ? "int" : "bigint");
            if (hint.Name == "decimal" && allNumber) return SqlType.Of("decimal", 0, 38, hint.Scale);
            if (hint.Name is "money" or "float" or "real" && allNumber) return SqlType.Of(hint.Name);
            if (hint.Name == "bit" && allLong && values.All(v => (long)v is 0 or 1)) return hint;
            if (hint.Name == "datetime" && allText && values.All(v => Tds.ParseDate((string)v) != null)) return SqlType.Of("datetime");
            if (values.Count == 0) return hint.IsString ? SqlType.Of("nvarchar", 4000) : hint;
        }
        if (values.Count == 0) return SqlType.Of("int");
        if (allLong) return SqlType.Of(values.All(v => (long)v is >= int.MinValue and <= int.MaxValue) ? "int" : "bigint");
        if (allNumber)
            return SqlType.Of("decimal", 0, 38, (byte)Math.Min(10, values.Max(v => (decimal.GetBits(Convert.ToDecimal(v, CultureInfo.InvariantCulture))[3] >> 16) & 0xFF)));
        if (values.All(v => v is byte[])) return SqlType.Of("varbinary", -1);
        return SqlType.Of("nvarchar", values.Max(v => Convert.ToString(v, CultureInfo.InvariantCulture).Length) > 4000 ? -1 : 4000);
    }

    /// <summary>master..sysdatabases and sys.databases, filled from the catalog files.</summary>
    void SystemTables()
    {
        Exec("CREATE TEMP TABLE IF NOT EXISTS sysdatabases(name nvarchar(128) COLLATE CI, dbid smallint, crdate datetime text, filename nvarchar(260) COLLATE CI);" +
             "CREATE TEMP TABLE IF NOT EXISTS sys_databases(name nvarchar(128) COLLATE CI, database_id int, create_date datetime text, state_desc nvarchar(60));" +
             "DELETE FROM temp.sysdatabases; DELETE FROM temp.sys_databases");
        var list = new List<(string name, string file, DateTime created)> { ("master", "", DateTime.Today) };
        list.AddRange(Catalogs.Files.Select(f => (Path.GetFileNameWithoutExtension(f), f, Catalogs.Created(f))));
        for (int i = 0; i < list.Count; i++)
        {
            var (name, file, created) = list[i];
            Exec("INSERT INTO temp.sysdatabases VALUES (@n, @i, @c, @f)", ("@n", name), ("@i", i == 0 ? 1 : i + 4), ("@c", Tds.FormatDate(created)), ("@f", file));
            Exec("INSERT INTO temp.sys_databases VALUES (@n, @i, @c, 'ONLINE')", ("@n", name), ("@i", i == 0 ? 1 : i + 4), ("@c", Tds.FormatDate(created)));
        }
    }

    /// <summary>SQLite's errors as the SQL Server errors the program checks for.</summary>
    SqlError Map(SqliteException e, string sql, List<Tok> t)
    {
        var msg = System.Text.RegularExpressions.Regex.Replace(e.Message, @"^SQLite Error \d+: '(.*)'\.?$", "$1", System.Text.RegularExpressions.RegexOptions.Singleline);
        int colon = msg.LastIndexOf(": ", StringComparison.Ordinal);
        var what = colon >= 0 ? msg[(colon + 2)..].Trim().TrimEnd('.') : "";
        var table = what.Split('.')[0].Split(',')[0];
        var verb = t?.Count > 0 ? t[0].Text.ToUpperInvariant() : "INSERT";
        switch (e.SqliteExtendedErrorCode)
        {
            case 1555: case 2067:
                return new SqlError(2627, 14, $"Violation of PRIMARY KEY constraint 'PK_{table}'. Cannot insert duplicate key in object 'dbo.{table}'.");
            case 787: case 275:
                return new SqlError(547, 16, verb == "DELETE"
                    ? $"The DELETE statement conflicted with the REFERENCE constraint. The conflict occurred in database '{catalog}'."
                    : $"The {verb} statement conflicted with the {(e.SqliteExtendedErrorCode == 275 ? "CHECK" : "FOREIGN KEY")} constraint. The conflict occurred in database '{catalog}'.");
            case 1299:
                return new SqlError(515, 16, $"Cannot insert the value NULL into column '{what.Split('.').Last()}', table '{catalog}.dbo.{table}'; column does not allow nulls. {verb} fails.");
        }
        if (e.SqliteErrorCode is 5 or 6) return new SqlError(1222, 16, "Lock request time out period exceeded.");
        if (msg.Contains("no such table")) return new SqlError(208, 16, $"Invalid object name '{what}'.");
        if (msg.Contains("no such column") || msg.Contains("has no column named")) return new SqlError(207, 16, $"Invalid column name '{what.Split('.').Last()}'.");
        if (msg.Contains("duplicate column name")) return new SqlError(2705, 16, $"Column names in each table must be unique. Column name '{what}' in table '{t?.ElementAtOrDefault(2)?.Name}' is specified more than once.");
        if (msg.Contains("ambiguous column name")) return new SqlError(209, 16, $"Ambiguous column name '{what.Split('.').Last()}'.");
        if (msg.Contains("no such function")) return new SqlError(195, 15, $"'{what}' is not a recognized built-in function name.");
        if (msg.Contains("already exists")) return new SqlError(2714, 16, $"There is already an object named '{msg.Split(' ').Reverse().Skip(2).FirstOrDefault()}' in the database.");
        if (msg.Contains("Conversion failed")) return new SqlError(241, 16, msg[msg.IndexOf("Conversion failed", StringComparison.Ordinal)..]);
        if (msg.Contains("syntax error")) return new SqlError(102, 15, $"Incorrect syntax near '{(msg.Split('"').Length > 1 ? msg.Split('"')[1] : sql)}'.");
        return new SqlError(50000, 16, msg);
    }
}
