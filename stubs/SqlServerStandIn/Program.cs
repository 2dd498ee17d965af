// Replaces Microsoft SQL Server and the SQL Server Browser for local runs of GestionComercial:
// listens for TDS on 127.0.0.1:<port> and answers instance look-ups on UDP 127.0.0.1:1434.
// Usage: SqlServerStandIn [port (default 1433)] [data folder (default ./sqldata)]
using System.Net;
using System.Net.Sockets;

namespace SqlServerStandIn;

static class Program
{
    static int Main(string[] args)
    {
        int port = args.Length > 0 ? int.Parse(args[0]) : 1433;
        string dir = args.Length > 1 ? args[1] : Path.Combine(Environment.CurrentDirectory, "sqldata");
        var server = new Server(dir);
        var listeners = new List<TcpListener>();
        bool browser = false;
        foreach (var addr in new[] { IPAddress.Loopback, IPAddress.IPv6Loopback })
        {
            try { var l = new TcpListener(addr, port); l.Start(); listeners.Add(l); }
            catch (Exception e) { if (addr.Equals(IPAddress.Loopback)) { Console.Error.WriteLine($"cannot listen on {addr}:{port}: {e.Message}"); return 1; } }
            browser |= Browser.Run(addr, port) && addr.Equals(IPAddress.Loopback);
        }
        Console.WriteLine($"SQL Server stand-in: TDS on 127.0.0.1:{port}, {(browser ? "browser on UDP 127.0.0.1:1434" : "no browser")}, data in {server.DataDir}");
        foreach (var l in listeners.Skip(1))
            new Thread(() => Accept(l, server)) { IsBackground = true }.Start();
        Accept(listeners[0], server);
        return 0;
    }

    static void Accept(TcpListener l, Server server)
    {
        while (true)
        {
            var c = l.AcceptTcpClient();
            c.NoDelay = true;
            new Thread(() => new TdsConnection(c, server).Run()) { IsBackground = true }.Start();
        }
    }
}
