// Stands in for Oracle.DataAccess.Types.OracleRefCursor and OracleBlob of Oracle's ODP.NET. MariaDB has
// no ref cursors: a procedure's result set (see OracleCommand) is the cursor, held in memory.
using System;
using System.Data;
using System.IO;
using Oracle.DataAccess.Client;

namespace Oracle.DataAccess.Types
{
    public sealed class OracleRefCursor : IDisposable
    {
        private readonly DataTable _rows;

        internal OracleRefCursor(DataTable rows) { _rows = rows; }

        public OracleDataReader GetDataReader() => new OracleDataReader(new DataTableReader(_rows), null);

        public void Dispose() => _rows.Dispose();
    }

    /// <summary>A BLOB value, held in memory (the program only declares variables of this type).</summary>
    public sealed class OracleBlob : MemoryStream
    {
        public byte[] Value => ToArray();
    }
}
