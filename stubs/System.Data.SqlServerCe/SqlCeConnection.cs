// Stands in for SQL Server Compact's SqlCeConnection: opens the database file through Mono.Data.Sqlite.
namespace System.Data.SqlServerCe
{
    using System.Data.Common;
    using Mono.Data.Sqlite;

    public sealed class SqlCeConnection : DbConnection
    {
        private string connectionString = "";

        internal readonly SqliteConnection Inner = new SqliteConnection();

        public SqlCeConnection()
        {
        }

        public SqlCeConnection(string connectionString)
        {
            ConnectionString = connectionString;
        }

        public override string ConnectionString
        {
            get { return connectionString; }
            set { connectionString = value ?? ""; }
        }

        public override string Database { get { return ""; } }

        /// <summary>
        /// Gives the path with backslashes turned to forward slashes, not as written in the
        /// connection string.
        /// </summary>
        public override string DataSource { get { return DataSourcePath(); } }

        /// <summary>
        /// Reports the SQLite engine's version, not a SQL Server Compact version.
        /// </summary>
        public override string ServerVersion { get { return Inner.ServerVersion; } }

        public override ConnectionState State { get { return Inner.State; } }

        // "Data Source = C:\dir\file.sdf": the native engine gets the path with forward slashes,
        // and a file that does not exist fails to open instead of being created.
        public override void Open()
        {
            Inner.ConnectionString = "Data Source=" + DataSourcePath() + ";FailIfMissing=True";
            Inner.Open();
        }

        public override void Close()
        {
            Inner.Close();
        }

        public new SqlCeTransaction BeginTransaction()
        {
            return new SqlCeTransaction(this, Inner.BeginTransaction());
        }

        protected override DbTransaction BeginDbTransaction(IsolationLevel isolationLevel)
        {
            return new SqlCeTransaction(this, Inner.BeginTransaction(isolationLevel));
        }

        public override void ChangeDatabase(string databaseName)
        {
            throw new NotSupportedException();
        }

        protected override DbCommand CreateDbCommand()
        {
            return new SqlCeCommand(null, this);
        }

        private string DataSourcePath()
        {
            foreach (string pair in connectionString.Split(';'))
            {
                int eq = pair.IndexOf('=');
                if (eq > 0 && string.Equals(pair.Substring(0, eq).Trim(), "Data Source", StringComparison.OrdinalIgnoreCase))
                    return pair.Substring(eq + 1).Trim().Trim('"', '\'').Replace('\\', '/');
            }
            throw new ArgumentException("The connection string names no Data Source.");
        }
    }
}
