// SQL Server stand-in: catalogs (databases) as SQLite files, each made on first use from db/<CATALOG>/*.sql.
using Microsoft.Data.Sqlite;

namespace SqlServerStandIn;

static class Catalogs
{
    public static string DataDir, SchemaDir;
    static readonly object lk = new();
    static readonly Dictionary<string, string> ready = new(StringComparer.OrdinalIgnoreCase);

    public static string PathOf(string canon) => Path.Combine(DataDir, canon + ".sqlite");

    static string SchemaFolder(string name)
    {
        if (SchemaDir == null || !Directory.Exists(SchemaDir)) return null;
        return Directory.GetDirectories(SchemaDir).FirstOrDefault(d => Path.GetFileName(d).Equals(name, StringComparison.OrdinalIgnoreCase));
    }

    public static IEnumerable<string> Known()
    {
        var names = new List<string>();
        if (SchemaDir != null && Directory.Exists(SchemaDir))
            names.AddRange(Directory.GetDirectories(SchemaDir).Select(Path.GetFileName).Where(n => !n.StartsWith(".")).OrderBy(n => n, StringComparer.Ordinal));
        return names;
    }

    public static string Ensure(string name)
    {
        name = name.Trim().Trim('[', ']', '"');
        lock (lk)
        {
            if (ready.TryGetValue(name, out var c)) return c;
            var folder = SchemaFolder(name);
            var canon = folder != null ? Path.GetFileName(folder) : name;
            if (!File.Exists(PathOf(canon)))
            {
                var existing = Directory.GetFiles(DataDir, "*.sqlite").Select(Path.GetFileNameWithoutExtension)
                    .FirstOrDefault(f => f.Equals(name, StringComparison.OrdinalIgnoreCase));
                if (existing != null) canon = existing;
            }
            ready[name] = canon;
            ready[canon] = canon;
            // A catalog name that matches no schema folder and no existing file still gets a new,
            // empty SQLite file here. SQL Server would instead reject the USE or connection,
            // because that database does not exist.
            if (!File.Exists(PathOf(canon))) Create(canon, folder);
            return canon;
        }
    }

    static void Create(string canon, string folder)
    {
        var s = new Session(null) { Current = canon, LoginDb = canon };
        s.Conn = new SqliteConnection(new SqliteConnectionStringBuilder { DataSource = PathOf(canon), Pooling = false }.ToString());
        s.Conn.Open();
        s.Exec("PRAGMA journal_mode = WAL");
        s.Exec("CREATE TABLE IF NOT EXISTS __tds_modules (name TEXT PRIMARY KEY COLLATE NOCASE, type TEXT, definition TEXT)");
        s.Exec("CREATE TABLE IF NOT EXISTS __tds_coltypes (tbl TEXT COLLATE NOCASE, col TEXT COLLATE NOCASE, decl TEXT, PRIMARY KEY (tbl, col))");
        Functions.Register(s);
        if (folder != null)
            foreach (var other in Known())
                if (!other.Equals(canon, StringComparison.OrdinalIgnoreCase))
                    try { s.Attach(other); } catch (Exception e) { Console.Error.WriteLine($"attach {other}: {e.Message}"); }
        if (folder != null)
            foreach (var file in Directory.GetFiles(folder, "*.sql").OrderBy(f => Path.GetFileName(f), StringComparer.Ordinal))
            {
                var script = Session.Parse(File.ReadAllText(file), out var errors);
                if (errors.Count > 0)
                {
                    Console.Error.WriteLine($"{file}: line {errors[0].Line}: {errors[0].Message}");
                    continue;
                }
                s.Exec("BEGIN");
                foreach (var batch in script.Batches)
                {
                    s.W = new TdsWriter();
                    s.RunBatch(Session.BatchText(batch), new Scope(), false);
                    var err = Session.FirstError(s.W.ToArray());
                    if (err != null) Console.Error.WriteLine($"{file}: line {batch.StartLine}: {err}");
                }
                try { s.Exec("COMMIT"); } catch { }
            }
        s.Dispose();
        Console.Error.WriteLine($"catalog {canon} created" + (folder != null ? " from " + folder : " (empty)"));
    }
}
