// Stand-in for Microsoft SQL Server, which can't be had here: listens on 127.0.0.1 for SqlClient
// (TDS 7.4, unencrypted, SQL logins) and hands the SQL on to MariaDB, one database per catalog.
// Settings in SqlServer.exe.config: Port, MariaDb (its connection string), Logins.
using System;
using System.Configuration;
using System.Linq;
using System.Net;
using System.Net.Sockets;
using System.Threading;

namespace SqlServerStandIn
{
    static class Program
    {
        public static string MariaDb;
        static string[] logins;

        /// <summary>A SQL login: the name is compared without case, the password exactly.</summary>
        public static bool LoginAllowed(string user, string password) => logins.Any(l =>
        {
            int eq = l.IndexOf('=');
            return eq >= 0 && l.Substring(0, eq).Equals(user, StringComparison.OrdinalIgnoreCase) && l.Substring(eq + 1) == password;
        });

        static int Main()
        {
            int port = int.Parse(ConfigurationManager.AppSettings["Port"] ?? "1433");
            MariaDb = ConfigurationManager.AppSettings["MariaDb"];
            logins = (ConfigurationManager.AppSettings["Logins"] ?? "sa=").Split(';').Select(l => l.Trim()).Where(l => l.Length > 0).ToArray();
            var listener = new TcpListener(IPAddress.Loopback, port);
            listener.Start();
            Console.WriteLine(DateTime.Now + " SQL Server stand-in listening on 127.0.0.1:" + port + ", handing on to " + MariaDb.Split(';').FirstOrDefault());
            while (true)
            {
                var client = listener.AcceptTcpClient();
                client.NoDelay = true;
                new Thread(new Session(client).Run) { IsBackground = true }.Start();
            }
        }
    }
}
