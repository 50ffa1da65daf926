// Stands in for Oracle.DataAccess.Client.OracleConnection of Oracle's ODP.NET: takes the TNS-style
// connection string (Data Source=(DESCRIPTION=...(HOST=h)(PORT=p)...(SERVICE_NAME=s or SID=s));
// User Id=u;Password=w) and opens MariaDB database s on h:p through MySql.Data. The session runs in
// MariaDB's default sql_mode for Entity Framework's SQL and transactions, and is switched to
// sql_mode=ORACLE for the program's own SQL (see OracleCommand).
using System;
using System.Data;
using System.Data.Common;
using System.Text.RegularExpressions;
using MySql.Data.MySqlClient;

namespace Oracle.DataAccess.Client
{
    public sealed class OracleConnection : DbConnection, ICloneable
    {
        private readonly MySqlConnection _inner = new MySqlConnection();
        private string _connectionString = "";
        private bool? _oracleMode;           // the session's sql_mode; null when not known
        internal OracleTransaction CurrentTransaction;

        public OracleConnection()
        {
            _inner.StateChange += (s, e) => OnStateChange(e);
        }

        public OracleConnection(string connectionString) : this()
        {
            ConnectionString = connectionString;
        }

        internal MySqlConnection Inner => _inner;

        public override string ConnectionString
        {
            get => _connectionString;
            set
            {
                _connectionString = value ?? "";
                _inner.ConnectionString = ToMySql(_connectionString);
            }
        }

        /// <summary>Turns the Oracle connection string into MySql.Data's: the descriptor's HOST,
        /// PORT and SERVICE_NAME (or SID), or an easy-connect host[:port]/service, give the server,
        /// port and database; User Id and Password pass on; other Oracle keys have no counterpart.</summary>
        internal static string ToMySql(string oracle)
        {
            if (string.IsNullOrWhiteSpace(oracle)) return "";
            string dataSource = null, user = null, password = null;
            foreach (var part in oracle.Split(';'))
            {
                int eq = part.IndexOf('=');
                if (eq < 0) continue;
                string key = Regex.Replace(part.Substring(0, eq), @"\s+", " ").Trim().ToUpperInvariant();
                string value = part.Substring(eq + 1).Trim();
                if (key == "DATA SOURCE") dataSource = value;
                else if (key == "USER ID") user = value;
                else if (key == "PASSWORD") password = value;
            }
            string host, port = "1521", database = "";
            var desc = dataSource ?? "";
            if (desc.StartsWith("("))
            {
                host = Match(desc, "HOST");
                port = Match(desc, "PORT") ?? port;
                database = Match(desc, "SERVICE_NAME") ?? Match(desc, "SID") ?? "";
            }
            else
            {
                var m = Regex.Match(desc, @"^/*([^:/]+)(?::(\d+))?(?:/([^:/]+))?");
                host = m.Groups[1].Value;
                if (m.Groups[2].Success) port = m.Groups[2].Value;
                if (m.Groups[3].Success) database = m.Groups[3].Value;
            }
            var b = new MySqlConnectionStringBuilder
            {
                Server = host ?? "",
                Port = uint.Parse(port),
                Database = database,
                UserID = user ?? "",
                Password = password ?? "",
                SslMode = MySqlSslMode.None,
                AllowUserVariables = true,
                CharacterSet = "utf8mb4",
            };
            return b.ConnectionString;
        }

        private static string Match(string descriptor, string key)
        {
            var m = Regex.Match(descriptor, @"\(\s*" + key + @"\s*=\s*([^)\s]+)\s*\)", RegexOptions.IgnoreCase);
            return m.Success ? m.Groups[1].Value : null;
        }

        /// <summary>Puts the session in sql_mode=ORACLE (the program's SQL and packages) or back in
        /// the server's default mode (Entity Framework's SQL, transactions).</summary>
        internal void UseOracleMode(bool oracle)
        {
            if (_oracleMode == oracle) return;
            using (var cmd = new MySqlCommand(oracle ? "SET SESSION sql_mode = 'ORACLE'" : "SET SESSION sql_mode = DEFAULT", _inner))
            {
                cmd.Transaction = CurrentTransaction?.Inner;
                cmd.ExecuteNonQuery();
            }
            _oracleMode = oracle;
        }

        public override string Database => _inner.Database;
        public override string DataSource => _inner.DataSource;
        public override string ServerVersion => _inner.ServerVersion;
        public override ConnectionState State => _inner.State;

        public override void Open()
        {
            _inner.Open();
            _oracleMode = null;   // a pooled session may come back in either mode
        }

        public override void Close()
        {
            CurrentTransaction = null;
            _inner.Close();
        }

        public override void ChangeDatabase(string databaseName) => _inner.ChangeDatabase(databaseName);

        public new OracleTransaction BeginTransaction() => BeginTransaction(IsolationLevel.ReadCommitted);

        public new OracleTransaction BeginTransaction(IsolationLevel isolationLevel)
        {
            // MySql.Data sends BEGIN, which sql_mode=ORACLE reads as the start of a PL/SQL block.
            UseOracleMode(false);
            CurrentTransaction = new OracleTransaction(this, _inner.BeginTransaction(
                isolationLevel == IsolationLevel.Unspecified ? IsolationLevel.ReadCommitted : isolationLevel));
            return CurrentTransaction;
        }

        protected override DbTransaction BeginDbTransaction(IsolationLevel isolationLevel) => BeginTransaction(isolationLevel);

        public new OracleCommand CreateCommand() => new OracleCommand { Connection = this };

        protected override DbCommand CreateDbCommand() => CreateCommand();

        protected override DbProviderFactory DbProviderFactory => OracleClientFactory.Instance;

        public object Clone() => new OracleConnection(_connectionString);

        protected override void Dispose(bool disposing)
        {
            if (disposing) _inner.Dispose();
            base.Dispose(disposing);
        }
    }

    public sealed class OracleTransaction : DbTransaction
    {
        private readonly OracleConnection _connection;
        internal readonly MySqlTransaction Inner;

        internal OracleTransaction(OracleConnection connection, MySqlTransaction inner)
        {
            _connection = connection;
            Inner = inner;
        }

        public new OracleConnection Connection => _connection;
        protected override DbConnection DbConnection => _connection;
        public override IsolationLevel IsolationLevel => Inner.IsolationLevel;

        public override void Commit()
        {
            Inner.Commit();
            if (_connection.CurrentTransaction == this) _connection.CurrentTransaction = null;
        }

        public override void Rollback()
        {
            Inner.Rollback();
            if (_connection.CurrentTransaction == this) _connection.CurrentTransaction = null;
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing)
            {
                Inner.Dispose();   // rolls back what was not committed
                if (_connection.CurrentTransaction == this) _connection.CurrentTransaction = null;
            }
            base.Dispose(disposing);
        }
    }
}
