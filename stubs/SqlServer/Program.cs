// A stand-in for Microsoft SQL Server 2008 R2, for running the demos and their tests without one.
// It speaks enough TDS (7.3B, no encryption) on 127.0.0.1:1433 for System.Data.SqlClient as Mono
// ships it: PRELOGIN, LOGIN7 (any user and password), SQL batches, RPC calls of sp_executesql with
// typed parameters, transaction manager requests (begin, commit, rollback) and attention. The SQL
// is rewritten from the T-SQL that LINQ to SQL, Entity Framework and the demos send, and runs on an
// in-memory SQLite database per catalog, each loaded from a T-SQL script named after the catalog:
//     dotnet run --project stubs/SqlServer -- database/AdventureWorks.sql database/AdventureWorksLT.sql
// Result columns carry the T-SQL types that the scripts' CREATE TABLE statements declare.
// Requests on a catalog run one at a time; a transaction holds the catalog until it ends.
// SQLSERVER_DEBUG=1 prints every batch received and the SQLite text it becomes to stderr.
using System.Net;
using System.Net.Sockets;

namespace SqlServerStandIn;

static class Program
{
    static int Main(string[] args)
    {
        var catalogs = new Dictionary<string, Catalog>(StringComparer.OrdinalIgnoreCase);
        foreach (var file in args)
        {
            string name = Path.GetFileNameWithoutExtension(file);
            try { catalogs[name] = new Catalog(name, File.ReadAllText(file)); }
            catch (SqlError e)
            {
                Console.Error.WriteLine($"{file}: {e.Message}");
                return 1;
            }
        }
        if (catalogs.Count == 0)
        {
            Console.Error.WriteLine("usage: SqlServer CATALOG.sql...");
            return 2;
        }
        var listener = new TcpListener(IPAddress.Loopback, 1433);
        listener.Start();
        Console.WriteLine("listening on 127.0.0.1:1433");
        while (true)
        {
            var client = listener.AcceptTcpClient();
            client.NoDelay = true;
            new Thread(() => new Session(client.GetStream(), catalogs).Run()) { IsBackground = true }.Start();
        }
    }
}
