// Stands in for Oracle.DataAccess.Client.OracleDataReader and OracleDataAdapter of Oracle's ODP.NET.
// The reader reads the rows that OracleCommand fetched; the adapter is ADO.NET's DbDataAdapter over
// OracleCommand.
using System;
using System.Collections;
using System.Data;
using System.Data.Common;

namespace Oracle.DataAccess.Client
{
    public sealed class OracleDataReader : DbDataReader
    {
        // The typed getters convert the value they find (a BIGINT COUNT read as Int32, a NUMBER as Int64),
        // as MySql.Data's reader and ODP.NET's do.
        private static readonly IFormatProvider Invariant = System.Globalization.CultureInfo.InvariantCulture;
        private readonly DbDataReader _inner;
        private readonly OracleConnection _closing;

        internal OracleDataReader(DbDataReader inner, OracleConnection closing)
        {
            _inner = inner;
            _closing = closing;
        }

        public override object this[int ordinal] => _inner[ordinal];
        public override object this[string name] => _inner[name];
        public override int Depth => _inner.Depth;
        public override int FieldCount => _inner.FieldCount;
        public override bool HasRows => _inner.HasRows;
        public override bool IsClosed => _inner.IsClosed;
        public override int RecordsAffected => _inner.RecordsAffected;
        public override bool GetBoolean(int ordinal) => Convert.ToBoolean(_inner.GetValue(ordinal), Invariant);
        public override byte GetByte(int ordinal) => Convert.ToByte(_inner.GetValue(ordinal), Invariant);
        public override long GetBytes(int ordinal, long dataOffset, byte[] buffer, int bufferOffset, int length) => _inner.GetBytes(ordinal, dataOffset, buffer, bufferOffset, length);
        public override char GetChar(int ordinal) => _inner.GetChar(ordinal);
        public override long GetChars(int ordinal, long dataOffset, char[] buffer, int bufferOffset, int length) => _inner.GetChars(ordinal, dataOffset, buffer, bufferOffset, length);
        public override string GetDataTypeName(int ordinal) => _inner.GetDataTypeName(ordinal);
        public override DateTime GetDateTime(int ordinal) => Convert.ToDateTime(_inner.GetValue(ordinal), Invariant);
        public override decimal GetDecimal(int ordinal) => Convert.ToDecimal(_inner.GetValue(ordinal), Invariant);
        public override double GetDouble(int ordinal) => Convert.ToDouble(_inner.GetValue(ordinal), Invariant);
        public override IEnumerator GetEnumerator() => new DbEnumerator(this, false);
        public override Type GetFieldType(int ordinal) => _inner.GetFieldType(ordinal);
        public override float GetFloat(int ordinal) => Convert.ToSingle(_inner.GetValue(ordinal), Invariant);
        public override Guid GetGuid(int ordinal) => _inner.GetGuid(ordinal);
        public override short GetInt16(int ordinal) => Convert.ToInt16(_inner.GetValue(ordinal), Invariant);
        public override int GetInt32(int ordinal) => Convert.ToInt32(_inner.GetValue(ordinal), Invariant);
        public override long GetInt64(int ordinal) => Convert.ToInt64(_inner.GetValue(ordinal), Invariant);
        public override string GetName(int ordinal) => _inner.GetName(ordinal);
        public override int GetOrdinal(string name) => _inner.GetOrdinal(name);
        public override DataTable GetSchemaTable() => _inner.GetSchemaTable();
        /// <summary>
        /// On a NULL column this returns an empty string, because Convert.ToString gives "" for
        /// DBNull, unlike ODP.NET's reader, which throws InvalidCastException. The other converting
        /// getters here still throw on NULL.
        /// </summary>
        public override string GetString(int ordinal) => Convert.ToString(_inner.GetValue(ordinal), Invariant);
        public override object GetValue(int ordinal) => _inner.GetValue(ordinal);

        public override T GetFieldValue<T>(int ordinal)
        {
            object value = _inner.GetValue(ordinal);
            if (value is T same || value is DBNull) return (T)value;
            return (T)Convert.ChangeType(value, Nullable.GetUnderlyingType(typeof(T)) ?? typeof(T), Invariant);
        }
        public override int GetValues(object[] values) => _inner.GetValues(values);
        public override bool IsDBNull(int ordinal) => _inner.IsDBNull(ordinal);
        public override bool NextResult() => _inner.NextResult();
        public override bool Read() => _inner.Read();

        public override void Close()
        {
            _inner.Close();
            _closing?.Close();
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing) Close();
            base.Dispose(disposing);
        }
    }

    public sealed class OracleDataAdapter : DbDataAdapter
    {
        public OracleDataAdapter() { }
        public OracleDataAdapter(OracleCommand selectCommand) { SelectCommand = selectCommand; }
        public OracleDataAdapter(string selectCommandText, OracleConnection selectConnection)
        {
            SelectCommand = new OracleCommand(selectCommandText, selectConnection);
        }
        public OracleDataAdapter(string selectCommandText, string selectConnectionString)
        {
            SelectCommand = new OracleCommand(selectCommandText, new OracleConnection(selectConnectionString));
        }

        public new OracleCommand SelectCommand
        {
            get => (OracleCommand)base.SelectCommand;
            set => base.SelectCommand = value;
        }

        public new OracleCommand InsertCommand
        {
            get => (OracleCommand)base.InsertCommand;
            set => base.InsertCommand = value;
        }

        public new OracleCommand UpdateCommand
        {
            get => (OracleCommand)base.UpdateCommand;
            set => base.UpdateCommand = value;
        }

        public new OracleCommand DeleteCommand
        {
            get => (OracleCommand)base.DeleteCommand;
            set => base.DeleteCommand = value;
        }
    }
}
