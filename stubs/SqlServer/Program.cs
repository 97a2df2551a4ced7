// SQL Server stand-in: a small TDS server on 127.0.0.1 that hands T-SQL to SQLite, one file per catalog.
// usage: SqlServer [port=1433] [datadir] [schemadir=<repo>/db]
using System.Net;
using System.Net.Sockets;

namespace SqlServerStandIn;

static class Program
{
    public static bool Verbose = Environment.GetEnvironmentVariable("SQLSTANDIN_VERBOSE") == "1";

    static int Main(string[] args)
    {
        int port = args.Length > 0 ? int.Parse(args[0]) : 1433;
        Catalogs.DataDir = Path.GetFullPath(args.Length > 1 ? args[1] : Path.Combine(Path.GetTempPath(), "sqlserver-standin"));
        Catalogs.SchemaDir = args.Length > 2 ? Path.GetFullPath(args[2]) : FindSchemaDir();
        Directory.CreateDirectory(Catalogs.DataDir);
        SQLitePCL.Batteries_V2.Init();
        WatchParent();
        // Only the loopback address is bound, unlike SQL Server, which by default listens on every
        // address once TCP is enabled.
        var listener = new TcpListener(IPAddress.Loopback, port);
        listener.Start();
        Console.WriteLine($"SQL Server stand-in listening on 127.0.0.1,{((IPEndPoint)listener.LocalEndpoint).Port} data={Catalogs.DataDir} schema={Catalogs.SchemaDir}");
        Console.Out.Flush();
        while (true)
        {
            var client = listener.AcceptTcpClient();
            client.NoDelay = true;
            var t = new Thread(() => new Session(client.GetStream()).Run()) { IsBackground = true };
            t.Start();
        }
    }

    // started for a test run (SQLSTANDIN_PARENT_PID): stop, and drop the data folder, when that process is gone
    static void WatchParent()
    {
        if (!int.TryParse(Environment.GetEnvironmentVariable("SQLSTANDIN_PARENT_PID"), out var pid)) return;
        new Thread(() =>
        {
            while (Directory.Exists("/proc/" + pid)) Thread.Sleep(1000);
            if (Environment.GetEnvironmentVariable("SQLSTANDIN_DELETE_DATA") == "1")
                try { Directory.Delete(Catalogs.DataDir, true); } catch { }
            Environment.Exit(0);
        }) { IsBackground = true }.Start();
    }

    static string FindSchemaDir()
    {
        foreach (var start in new[] { AppContext.BaseDirectory, Directory.GetCurrentDirectory() })
            for (var d = new DirectoryInfo(start); d != null; d = d.Parent)
                if (File.Exists(Path.Combine(d.FullName, "Enterprise.sln"))) return Path.Combine(d.FullName, "db");
        return null;
    }
}
