// Stands in for Oracle.ManagedDataAccess (ODP.NET managed driver for .NET Framework, which no package registry here serves): Open always fails.
using System;
using System.Data;

namespace Oracle.ManagedDataAccess.Client
{
    public sealed class OracleConnection : IDisposable
    {
        public OracleConnection(string connectionString) { ConnectionString = connectionString; }
        public string ConnectionString { get; set; }
        public ConnectionState State => ConnectionState.Closed;
        public void Open() => throw new InvalidOperationException("Oracle client not available here: the Oracle.ManagedDataAccess driver for .NET Framework is not installed with this build.");
        public void Close() { }
        public void Dispose() { }
    }
}
