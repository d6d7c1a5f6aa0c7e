// Stands in for Oracle.ManagedDataAccess (ODP.NET managed driver for .NET Framework, which no package registry here serves): Open always fails.
using System;
using System.Data;
using System.Data.Common;

namespace Oracle.ManagedDataAccess.Client
{
    public sealed class OracleConnection : DbConnection
    {
        public OracleConnection(string connectionString) { ConnectionString = connectionString; }
        public override string ConnectionString { get; set; }
        public override string Database => "";
        public override string DataSource => "";
        public override string ServerVersion => "";
        public override ConnectionState State => ConnectionState.Closed;
        public override void Open() => throw new InvalidOperationException("Oracle client not available here: the Oracle.ManagedDataAccess driver for .NET Framework is not installed with this build.");
        public override void Close() { }
        public override void ChangeDatabase(string databaseName) => Open();
        protected override DbTransaction BeginDbTransaction(IsolationLevel isolationLevel) { Open(); return null; }
        protected override DbCommand CreateDbCommand() { Open(); return null; }
    }
}
