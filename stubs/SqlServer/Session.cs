// SQL Server stand-in: one client connection (TDS protocol side: prelogin, login, batches, RPC, transactions).
using System.Net.Sockets;
using System.Text;
using Microsoft.Data.Sqlite;

namespace SqlServerStandIn;

sealed class TsqlError : Exception
{
    public int Number, Class;
    public TsqlError(int number, string message, int cls = 16) : base(message) { Number = number; Class = cls; }
}

sealed partial class Session : IDisposable
{
    static int spids = 50;
    readonly Stream net;
    int packetSize = 4096;
    public readonly int Spid = Interlocked.Increment(ref spids);
    public TdsWriter W = new TdsWriter();
    public string Current;            // current catalog (main database of Conn)
    public string LoginDb;
    public string ContextCatalog;     // catalog of the running procedure, when not Current
    public SqliteConnection Conn;
    readonly HashSet<string> attached = new(StringComparer.OrdinalIgnoreCase);
    public long RowCount;
    public int TranCount, LastError;
    long txId;
    public bool NoCount, FmtOnly, Browse;
    public string User = "sa", AppName = "";

    public Session(Stream stream) { net = stream; }

    public void Run()
    {
        try
        {
            while (true)
            {
                var m = TdsIO.Read(net);
                if (m == null) break;
                W = new TdsWriter();
                switch (m.Type)
                {
                    case 18: PreLogin(m.Data); break;
                    case 16: Login(m.Data); break;
                    case 1: if ((m.Status & 0x08) != 0) Reset(); SqlBatch(m.Data); break;
                    case 3: if ((m.Status & 0x08) != 0) Reset(); Rpc(m.Data); break;
                    case 14: if ((m.Status & 0x08) != 0) Reset(); TransactionManager(m.Data); break;
                    // Each request runs to completion before the next message is read, so an
                    // attention cannot stop anything here and only gets its acknowledging DONE,
                    // where SQL Server would cancel the running request.
                    case 6: W.Done(0xFD, TdsWriter.DoneAttn, 0, 0); break;
                    default:
                        W.Message(true, 40000, 16, $"TDS message type {m.Type} is not supported by the stand-in");
                        W.Done(0xFD, TdsWriter.DoneError, 0, 0);
                        break;
                }
                TdsIO.Send(net, 4, W.ToArray(), packetSize);
            }
        }
        catch (IOException) { }
        catch (SocketException) { }
        catch (Exception e) { Console.Error.WriteLine("session error: " + e); }
        finally { Dispose(); }
    }

    public void Dispose()
    {
        try { Conn?.Dispose(); } catch { }
        Conn = null;
        try { net?.Dispose(); } catch { }
    }

    void PreLogin(byte[] data)
    {
        // VERSION, ENCRYPTION (not supported), INSTOPT, THREADID, MARS
        var opts = new List<(byte tok, byte[] val)>
        {
            (0, new byte[] { 15, 0, 0x07, 0xD0, 0, 0 }),
            (1, new byte[] { 2 }),
            (2, new byte[] { 0 }),
            (3, Array.Empty<byte>()),
            (4, new byte[] { 0 }),
        };
        int off = opts.Count * 5 + 1;
        var head = new MemoryStream(); var body = new MemoryStream();
        foreach (var (tok, val) in opts)
        {
            head.WriteByte(tok); head.WriteByte((byte)(off >> 8)); head.WriteByte((byte)off);
            head.WriteByte((byte)(val.Length >> 8)); head.WriteByte((byte)val.Length);
            body.Write(val); off += val.Length;
        }
        head.WriteByte(0xFF);
        W.Bytes(head.ToArray()); W.Bytes(body.ToArray());
    }

    /// <summary>
    /// The password is never read or checked, so any login succeeds once its database opens, unlike
    /// SQL Server, which rejects bad credentials.
    /// </summary>
    void Login(byte[] d)
    {
        var r = new TdsReader(d);
        int size = BitConverter.ToInt32(d, 8);
        string Str(int at) { int o = BitConverter.ToUInt16(d, at), n = BitConverter.ToUInt16(d, at + 2); return n == 0 ? "" : Encoding.Unicode.GetString(d, o, n * 2); }
        User = Str(40);
        AppName = Str(48);
        var db = Str(68);
        if (size >= 512 && size <= 32767) packetSize = size;
        if (string.IsNullOrEmpty(db)) db = "master";
        try
        {
            OpenCatalog(db);
        }
        catch (Exception e)
        {
            W.Message(true, 4060, 11, $"Cannot open database \"{db}\" requested by the login. {e.Message}");
            W.Done(0xFD, TdsWriter.DoneError, 0, 0);
            return;
        }
        LoginDb = Current;
        W.EnvChange(1, Current, "master");
        W.EnvChangeBin(7, TdsType.DefaultCollation, null);
        W.EnvChange(2, "us_english", "");
        // LOGINACK always reports the same TDS and server version, whatever version the client
        // asked for.
        W.Sized(0xAD, t =>
        {
            t.Byte(1); t.Byte(0x74); t.Byte(0); t.Byte(0); t.Byte(4);
            t.BVarChar("Microsoft SQL Server"); t.Byte(15); t.Byte(0); t.Byte(0x07); t.Byte(0xD0);
        });
        W.EnvChange(4, packetSize.ToString(), "4096");
        W.Done(0xFD, 0, 0, 0);
    }

    /// <summary>
    /// This undoes far less than SQL Server's connection reset: it rolls back an open transaction,
    /// clears the NOCOUNT, FMTONLY and BROWSE flags and returns to the login catalog, and any other
    /// session state stays.
    /// </summary>
    void Reset()
    {
        try
        {
            if (TranCount > 0) { Exec("ROLLBACK"); TranCount = 0; }
            NoCount = FmtOnly = Browse = false;
            if (!string.Equals(Current, LoginDb, StringComparison.OrdinalIgnoreCase)) { var old = Current; OpenCatalog(LoginDb); W.EnvChange(1, Current, old); }
        }
        catch (Exception e) { Console.Error.WriteLine("reset: " + e.Message); }
        W.EnvChangeBin(18, null, null);
    }

    void SqlBatch(byte[] d)
    {
        var r = new TdsReader(d);
        r.SkipAllHeaders();
        var sql = Encoding.Unicode.GetString(d, r.Pos, d.Length - r.Pos);
        if (Program.Verbose) Console.Error.WriteLine($"[{Spid}] batch: {sql}");
        RunBatch(sql, new Scope(), false);
        W.Done(0xFD, 0, 0, 0);
    }

    void Rpc(byte[] d)
    {
        var r = new TdsReader(d);
        r.SkipAllHeaders();
        while (!r.Eof)
        {
            string proc; int procId = 0;
            int nameLen = r.UShort();
            if (nameLen == 0xFFFF) { procId = r.UShort(); proc = null; } else proc = r.Chars(nameLen);
            r.UShort(); // option flags
            var pars = new List<RpcParam>();
            while (!r.Eof && r.Peek() != 0xFF && r.Peek() != 0x80)
            {
                var p = new RpcParam { Name = r.BVarChar() };
                byte status = r.Byte();
                p.Output = (status & 1) != 0;
                p.Type = TdsType.ReadInfo(r);
                p.Value = p.Type.ReadValue(r);
                pars.Add(p);
            }
            if (!r.Eof) r.Byte();
            if (Program.Verbose) Console.Error.WriteLine($"[{Spid}] rpc {proc ?? procId.ToString()}: " + string.Join(", ", pars.Select(p => p.Name + "=" + Conv.ToStr(p.Value))));
            RunRpc(proc, procId, pars);
        }
    }

    void TransactionManager(byte[] d)
    {
        var r = new TdsReader(d);
        r.SkipAllHeaders();
        int req = r.UShort();
        if (Program.Verbose) Console.Error.WriteLine($"[{Spid}] transaction request {req}");
        try
        {
            switch (req)
            {
                // BEGIN ignores the isolation level and transaction name that the request carries,
                // unlike SQL Server.
                case 5: BeginTran(); break;
                case 7: CommitTran(); break;
                case 8:
                    {
                        var name = r.Eof ? "" : r.BVarChar();
                        if (!string.IsNullOrEmpty(name)) Exec($"ROLLBACK TO \"{name}\""); else RollbackTran();
                        break;
                    }
                case 9: { var name = r.BVarChar(); Exec($"SAVEPOINT \"{name}\""); break; }
                default: throw new TsqlError(40000, $"transaction request {req} is not supported by the stand-in");
            }
            W.Done(0xFD, 0, 0, 0);
        }
        catch (Exception e)
        {
            var te = ToTsql(e);
            W.Message(true, te.Number, te.Class, te.Message);
            W.Done(0xFD, TdsWriter.DoneError, 0, 0);
        }
    }

    public void BeginTran()
    {
        if (TranCount == 0)
        {
            Exec("BEGIN");
            txId++;
            W.EnvChangeBin(8, BitConverter.GetBytes(txId + (long)Spid << 32), null);
        }
        TranCount++;
    }

    public void CommitTran()
    {
        if (TranCount == 0) throw new TsqlError(3902, "The COMMIT TRANSACTION request has no corresponding BEGIN TRANSACTION.");
        TranCount--;
        if (TranCount == 0)
        {
            Exec("COMMIT");
            W.EnvChangeBin(9, null, BitConverter.GetBytes(txId + (long)Spid << 32));
        }
    }

    public void RollbackTran()
    {
        if (TranCount == 0) throw new TsqlError(3903, "The ROLLBACK TRANSACTION request has no corresponding BEGIN TRANSACTION.");
        TranCount = 0;
        Exec("ROLLBACK");
        W.EnvChangeBin(10, null, BitConverter.GetBytes(txId + (long)Spid << 32));
    }

    // ---- SQLite connection and catalogs ----
    public void OpenCatalog(string name)
    {
        var canon = Catalogs.Ensure(name);
        var c = new SqliteConnection(new SqliteConnectionStringBuilder { DataSource = Catalogs.PathOf(canon), Pooling = false, DefaultTimeout = 60 }.ToString());
        c.Open();
        Conn?.Dispose();
        Conn = c;
        Current = canon;
        attached.Clear();
        Exec("PRAGMA busy_timeout = 20000");
        Functions.Register(this);
        foreach (var other in Catalogs.Known())
            if (!other.Equals(Current, StringComparison.OrdinalIgnoreCase) && attached.Count < 9)
                try { Attach(other); } catch (Exception e) { Console.Error.WriteLine($"attach {other}: {e.Message}"); }
        Functions.RegisterUser(this, "main");
        LoadTempViews();
        CatalogViews();
    }

    // sys.* and INFORMATION_SCHEMA.* views over the current catalog, as TEMP views
    void CatalogViews()
    {
        const string user = "FROM main.sqlite_master m WHERE m.type IN ('table', 'view') AND m.name NOT LIKE '\\_\\_tds%' ESCAPE '\\' AND m.name NOT LIKE 'sqlite%'";
        const string cols = "FROM main.sqlite_master m JOIN pragma_table_info(m.name, 'main') p WHERE m.type IN ('table', 'view') AND m.name NOT LIKE '\\_\\_tds%' ESCAPE '\\' AND m.name NOT LIKE 'sqlite%'";
        const string dtype = "lower(CASE WHEN p.type = 'INTEGER' THEN 'int' WHEN instr(p.type, '(') > 0 THEN trim(substr(p.type, 1, instr(p.type, '(') - 1)) ELSE p.type END)";
        var dbs = new[] { "master", "tempdb", "model", "msdb" }.Concat(Catalogs.Known())
            .Concat(Directory.GetFiles(Catalogs.DataDir, "*.sqlite").Select(Path.GetFileNameWithoutExtension))
            .Distinct(StringComparer.OrdinalIgnoreCase).ToList();
        var q = Current.Replace("'", "''");
        foreach (var v in new[]
        {
            $"information_schema_tables AS SELECT '{q}' AS TABLE_CATALOG, 'dbo' AS TABLE_SCHEMA, m.name COLLATE NOCASE AS TABLE_NAME, CASE m.type WHEN 'view' THEN 'VIEW' ELSE 'BASE TABLE' END AS TABLE_TYPE {user}",
            $"information_schema_columns AS SELECT '{q}' AS TABLE_CATALOG, 'dbo' AS TABLE_SCHEMA, m.name COLLATE NOCASE AS TABLE_NAME, p.name COLLATE NOCASE AS COLUMN_NAME, p.cid + 1 AS ORDINAL_POSITION, p.dflt_value AS COLUMN_DEFAULT, " +
                $"CASE WHEN p.\"notnull\" = 1 OR p.pk = 1 THEN 'NO' ELSE 'YES' END AS IS_NULLABLE, {dtype} AS DATA_TYPE, " +
                "CASE WHEN lower(p.type) LIKE '%char%' OR lower(p.type) LIKE '%binary%' THEN CAST(substr(p.type, instr(p.type, '(') + 1) AS INTEGER) END AS CHARACTER_MAXIMUM_LENGTH, " +
                "CASE WHEN lower(p.type) LIKE 'decimal%' OR lower(p.type) LIKE 'numeric%' THEN CAST(substr(p.type, instr(p.type, '(') + 1) AS INTEGER) END AS NUMERIC_PRECISION, " +
                $"CASE WHEN instr(p.type, ',') > 0 THEN CAST(substr(p.type, instr(p.type, ',') + 1) AS INTEGER) END AS NUMERIC_SCALE {cols}",
            "sys_tables AS SELECT m.name COLLATE NOCASE AS name, m.rowid AS object_id, 1 AS schema_id, 'U' AS type, 'USER_TABLE' AS type_desc FROM main.sqlite_master m WHERE m.type = 'table' AND m.name NOT LIKE '\\_\\_tds%' ESCAPE '\\' AND m.name NOT LIKE 'sqlite%'",
            "sys_views AS SELECT m.name COLLATE NOCASE AS name, m.rowid AS object_id, 1 AS schema_id, 'V' AS type, 'VIEW' AS type_desc FROM main.sqlite_master m WHERE m.type = 'view'",
            "sys_objects AS SELECT m.name COLLATE NOCASE AS name, m.rowid AS object_id, 1 AS schema_id, CASE m.type WHEN 'view' THEN 'V' ELSE 'U' END AS type, CASE m.type WHEN 'view' THEN 'VIEW' ELSE 'USER_TABLE' END AS type_desc " +
                "FROM main.sqlite_master m WHERE m.type IN ('table', 'view') AND m.name NOT LIKE '\\_\\_tds%' ESCAPE '\\' AND m.name NOT LIKE 'sqlite%' " +
                "UNION ALL SELECT name, 1000000 + rowid, 1, type, CASE type WHEN 'P' THEN 'SQL_STORED_PROCEDURE' ELSE 'SQL_SCALAR_FUNCTION' END FROM main.__tds_modules WHERE type IN ('P', 'FN')",
            $"sys_columns AS SELECT m.rowid AS object_id, p.name COLLATE NOCASE AS name, p.cid + 1 AS column_id, CASE WHEN p.\"notnull\" = 1 OR p.pk = 1 THEN 0 ELSE 1 END AS is_nullable {cols}",
            "sys_databases AS " + string.Join(" UNION ALL ", dbs.Select((d, i) => $"SELECT '{d.Replace("'", "''")}' COLLATE NOCASE AS name, {i + 1} AS database_id")),
        })
            try { Exec("CREATE TEMP VIEW IF NOT EXISTS " + v); } catch (Exception e) { Console.Error.WriteLine("catalog view: " + e.Message); }
    }

    public string Attach(string name)
    {
        if (name.Equals(Current, StringComparison.OrdinalIgnoreCase)) return "main";
        var canon = Catalogs.Ensure(name);
        if (canon.Equals(Current, StringComparison.OrdinalIgnoreCase)) return "main";
        if (attached.Contains(canon)) return canon;
        // SQL Server can reach another database inside a transaction, but here a catalog that is
        // not yet attached cannot be reached, because SQLite refuses ATTACH within a transaction.
        if (TranCount > 0) throw new TsqlError(911, $"Database '{name}' can't be attached inside a transaction by the stand-in.");
        using (var cmd = Conn.CreateCommand())
        {
            cmd.CommandText = $"ATTACH DATABASE @p AS \"{canon}\"";
            cmd.Parameters.AddWithValue("@p", Catalogs.PathOf(canon));
            cmd.ExecuteNonQuery();
        }
        attached.Add(canon);
        Functions.RegisterUser(this, canon);
        return canon;
    }

    public int Exec(string sql)
    {
        using var cmd = Conn.CreateCommand();
        cmd.CommandText = sql;
        return cmd.ExecuteNonQuery();
    }
}

sealed class RpcParam
{
    public string Name;
    public bool Output;
    public TdsType Type;
    public object Value;
}
