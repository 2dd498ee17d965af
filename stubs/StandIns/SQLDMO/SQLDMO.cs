// Stand-in for SQL-DMO (SQLDMO, SQL Server Distributed Management Objects, a COM library not
// available here), for the dialogs that list servers and databases (dlgListaSQLServ,
// dlgListaBaseDatos). SQLServer.Connect opens a System.Data.SqlClient connection to the server
// (the SQL Server stand-in here) and Databases lists its databases from sysdatabases.
// ListAvailableSQLServers has no network discovery: it lists this machine's server (127.0.0.1)
// when one answers on SQL Server's port 1433. Collections are 1-based, as the callers read them.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Data.SqlClient;
using System.Net.Sockets;

namespace SQLDMO
{
    public class Application
    {
        public NameList ListAvailableSQLServers()
        {
            List<string> names = new List<string>();
            try
            {
                using (TcpClient c = new TcpClient())
                {
                    IAsyncResult ar = c.BeginConnect("127.0.0.1", 1433, null, null);
                    if (ar.AsyncWaitHandle.WaitOne(1000) && c.Connected) names.Add("127.0.0.1");
                }
            }
            catch (Exception)
            {
            }
            return new NameList(names);
        }
    }

    /// <summary>A 1-based list of names.</summary>
    public class NameList : IEnumerable
    {
        private readonly List<string> _names;

        internal NameList(List<string> names) { _names = names; }

        public int Count { get { return _names.Count; } }

        public string this[int index] { get { return _names[index - 1]; } }

        public IEnumerator GetEnumerator() { return _names.GetEnumerator(); }
    }

    public class SQLServer
    {
        private readonly Databases _databases = new Databases();

        public string Name { get; private set; }

        /// <summary>Connects with SQL Server authentication and reads the server's databases;
        /// throws (SqlException) when the server can't be reached or refuses the login.</summary>
        public void Connect(string serverName, string login, string password)
        {
            SqlConnectionStringBuilder b = new SqlConnectionStringBuilder();
            b.DataSource = serverName;
            b.UserID = login ?? "";
            b.Password = password ?? "";
            b.InitialCatalog = "master";
            b.ConnectTimeout = 15;
            _databases.Clear();
            using (SqlConnection cn = new SqlConnection(b.ConnectionString))
            {
                cn.Open();
                using (SqlCommand cmd = new SqlCommand("SELECT name, dbid FROM sysdatabases ORDER BY name", cn))
                using (SqlDataReader r = cmd.ExecuteReader())
                {
                    while (r.Read())
                    {
                        string name = Convert.ToString(r[0]);
                        int dbid = r.IsDBNull(1) ? 0 : Convert.ToInt32(r[1]);
                        bool system = (dbid > 0 && dbid <= 4) || Array.IndexOf(new[] { "master", "model", "msdb", "tempdb" }, name.ToLowerInvariant()) >= 0;
                        _databases.Add(new _Database(name, system));
                    }
                }
            }
            Name = serverName;
        }

        public Databases Databases { get { return _databases; } }

        /// <summary>Ends the session; Connect here keeps no connection open.</summary>
        public void DisConnect() { }
    }

    /// <summary>The server's databases, 1-based.</summary>
    public class Databases : IEnumerable
    {
        private readonly List<_Database> _list = new List<_Database>();

        internal void Add(_Database d) { _list.Add(d); }
        internal void Clear() { _list.Clear(); }

        public int Count { get { return _list.Count; } }

        public _Database this[int index] { get { return _list[index - 1]; } }

        public IEnumerator GetEnumerator() { return _list.GetEnumerator(); }
    }

    public class _Database
    {
        internal _Database(string name, bool systemObject)
        {
            Name = name;
            SystemObject = systemObject;
        }

        public string Name { get; private set; }

        /// <summary>True for the server's own databases (master, model, msdb, tempdb).</summary>
        public bool SystemObject { get; private set; }
    }
}
