// Stands in for Oracle.DataAccess.Client.OracleParameter, OracleParameterCollection and OracleDbType of
// Oracle's ODP.NET. A parameter is handed on to MySql.Data as a MySqlParameter when its command runs.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Data;
using System.Data.Common;
using System.Text;
using MySql.Data.MySqlClient;

namespace Oracle.DataAccess.Client
{
    public enum OracleDbType
    {
        BFile = 101, Blob = 102, Byte = 103, Char = 104, Clob = 105, Date = 106, Decimal = 107, Double = 108,
        Long = 109, LongRaw = 110, Int16 = 111, Int32 = 112, Int64 = 113, IntervalDS = 114, IntervalYM = 115,
        NClob = 116, NChar = 117, NVarchar2 = 119, Raw = 120, RefCursor = 121, Single = 122, TimeStamp = 123,
        TimeStampLTZ = 124, TimeStampTZ = 125, Varchar2 = 126, XmlType = 127, BinaryDouble = 132, BinaryFloat = 133,
    }

    public sealed class OracleParameter : DbParameter, ICloneable
    {
        private OracleDbType? _oracleDbType;
        private DbType? _dbType;
        private object _value;

        public OracleParameter() { }

        public OracleParameter(string parameterName, object obj)
        {
            ParameterName = parameterName;
            Value = obj;
        }

        public OracleParameter(string parameterName, OracleDbType type)
        {
            ParameterName = parameterName;
            OracleDbType = type;
        }

        public OracleParameter(string parameterName, OracleDbType type, ParameterDirection direction) : this(parameterName, type)
        {
            Direction = direction;
        }

        public OracleParameter(string parameterName, OracleDbType type, int size) : this(parameterName, type)
        {
            Size = size;
        }

        public OracleParameter(string parameterName, OracleDbType type, object val, ParameterDirection direction) : this(parameterName, type, direction)
        {
            Value = val;
        }

        public OracleDbType OracleDbType
        {
            get => _oracleDbType ?? (_dbType.HasValue ? FromDbType(_dbType.Value) : FromValue(_value));
            set => _oracleDbType = value;
        }

        public override DbType DbType
        {
            get => _dbType ?? ToDbType(OracleDbType);
            set { _dbType = value; _oracleDbType = null; }
        }

        public override void ResetDbType()
        {
            _dbType = null;
            _oracleDbType = null;
        }

        public override ParameterDirection Direction { get; set; } = ParameterDirection.Input;
        public override bool IsNullable { get; set; }
        public override string ParameterName { get; set; } = "";
        public override int Size { get; set; }
        public override string SourceColumn { get; set; } = "";
        public override bool SourceColumnNullMapping { get; set; }
        public override DataRowVersion SourceVersion { get; set; } = DataRowVersion.Current;
        public override object Value { get => _value; set => _value = value; }

        public object Clone()
        {
            return new OracleParameter
            {
                _oracleDbType = _oracleDbType, _dbType = _dbType, _value = _value, Direction = Direction,
                IsNullable = IsNullable, ParameterName = ParameterName, Size = Size, SourceColumn = SourceColumn,
                SourceColumnNullMapping = SourceColumnNullMapping, SourceVersion = SourceVersion,
                Precision = Precision, Scale = Scale,
            };
        }

        /// <summary>With oracleNulls, an empty string goes as NULL, as Oracle stores and compares it.</summary>
        internal MySqlParameter ToMySql(string name, bool oracleNulls = false)
        {
            // Every parameter goes to MySql.Data as an input here, whatever its Direction says,
            // unlike ODP.NET, which binds output and input-output parameters as such; output
            // values come back through SetOutput instead.
            var p = new MySqlParameter { ParameterName = name, Direction = ParameterDirection.Input };
            object value = _value ?? DBNull.Value;
            if (oracleNulls && value is string text && text.Length == 0) value = DBNull.Value;
            if (value is DBNull) p.DbType = DbType;
            else if (_dbType.HasValue && _dbType.Value != DbType.Object) p.DbType = _dbType.Value;
            p.Value = value;
            return p;
        }

        /// <summary>Takes a value that came back from an output parameter, in the CLR type that its
        /// OracleDbType reads as.</summary>
        internal void SetOutput(object value)
        {
            if (value == null || value is DBNull)
            {
                Value = DBNull.Value;
                return;
            }
            // The output value is turned into a plain CLR type chosen by OracleDbType, so a
            // Decimal parameter holds a System.Decimal and a Varchar2 one a string, unlike
            // ODP.NET, which puts provider types such as OracleDecimal or OracleString in Value.
            switch (OracleDbType)
            {
                case OracleDbType.Varchar2: case OracleDbType.NVarchar2: case OracleDbType.Char:
                case OracleDbType.NChar: case OracleDbType.Clob: case OracleDbType.NClob: case OracleDbType.Long:
                    Value = value is byte[] bytes ? Encoding.UTF8.GetString(bytes) : Convert.ToString(value);
                    break;
                case OracleDbType.Decimal: Value = Convert.ToDecimal(value); break;
                case OracleDbType.Int16: Value = Convert.ToInt16(value); break;
                case OracleDbType.Int32: Value = Convert.ToInt32(value); break;
                case OracleDbType.Int64: Value = Convert.ToInt64(value); break;
                case OracleDbType.Double: case OracleDbType.BinaryDouble: Value = Convert.ToDouble(value); break;
                case OracleDbType.Single: case OracleDbType.BinaryFloat: Value = Convert.ToSingle(value); break;
                case OracleDbType.Date: case OracleDbType.TimeStamp: Value = Convert.ToDateTime(value); break;
                default:
                    Value = _dbType.HasValue && _dbType.Value == DbType.String && value is byte[] b ? Encoding.UTF8.GetString(b) : value;
                    break;
            }
        }

        private static OracleDbType FromValue(object value)
        {
            switch (value)
            {
                case short _: return OracleDbType.Int16;
                case int _: return OracleDbType.Int32;
                case long _: return OracleDbType.Int64;
                case decimal _: return OracleDbType.Decimal;
                case double _: return OracleDbType.Double;
                case float _: return OracleDbType.Single;
                case DateTime _: return OracleDbType.Date;
                case byte[] _: return OracleDbType.Raw;
                case byte _: return OracleDbType.Byte;
                default: return OracleDbType.Varchar2;
            }
        }

        private static OracleDbType FromDbType(DbType type)
        {
            switch (type)
            {
                case DbType.Int16: return OracleDbType.Int16;
                case DbType.Int32: return OracleDbType.Int32;
                case DbType.Int64: return OracleDbType.Int64;
                case DbType.Decimal: case DbType.Currency: case DbType.VarNumeric: return OracleDbType.Decimal;
                case DbType.Double: return OracleDbType.Double;
                case DbType.Single: return OracleDbType.Single;
                case DbType.Date: case DbType.DateTime: case DbType.DateTime2: return OracleDbType.Date;
                case DbType.Binary: return OracleDbType.Raw;
                case DbType.Byte: case DbType.Boolean: return OracleDbType.Byte;
                default: return OracleDbType.Varchar2;
            }
        }

        private static DbType ToDbType(OracleDbType type)
        {
            switch (type)
            {
                case OracleDbType.Int16: return DbType.Int16;
                case OracleDbType.Int32: return DbType.Int32;
                case OracleDbType.Int64: return DbType.Int64;
                case OracleDbType.Decimal: return DbType.Decimal;
                case OracleDbType.Double: case OracleDbType.BinaryDouble: return DbType.Double;
                case OracleDbType.Single: case OracleDbType.BinaryFloat: return DbType.Single;
                case OracleDbType.Date: case OracleDbType.TimeStamp: return DbType.DateTime;
                case OracleDbType.Raw: case OracleDbType.Blob: case OracleDbType.LongRaw: return DbType.Binary;
                case OracleDbType.Byte: return DbType.Byte;
                case OracleDbType.RefCursor: return DbType.Object;
                default: return DbType.String;
            }
        }
    }

    public sealed class OracleParameterCollection : DbParameterCollection
    {
        private readonly List<OracleParameter> _list = new List<OracleParameter>();

        /// <summary>A parameter name without its ":" or "@" marker, as lookups compare it.</summary>
        internal static string Plain(string name) => (name ?? "").TrimStart(':', '@', '?');

        internal OracleParameter Find(string name)
        {
            int i = IndexOf(name);
            return i < 0 ? null : _list[i];
        }

        public OracleParameter Add(OracleParameter param)
        {
            _list.Add(param);
            return param;
        }

        public OracleParameter Add(string name, object val) => Add(new OracleParameter(name, val));
        public OracleParameter Add(string name, OracleDbType dbType) => Add(new OracleParameter(name, dbType));
        public OracleParameter Add(string name, OracleDbType dbType, int size) => Add(new OracleParameter(name, dbType, size));
        public OracleParameter Add(string name, OracleDbType dbType, object val, ParameterDirection dir) => Add(new OracleParameter(name, dbType, val, dir));

        public override int Add(object value)
        {
            _list.Add((OracleParameter)value);
            return _list.Count - 1;
        }

        public override void AddRange(Array values)
        {
            foreach (var v in values) Add(v);
        }

        public new OracleParameter this[int index]
        {
            get => _list[index];
            set => _list[index] = value;
        }

        public new OracleParameter this[string parameterName]
        {
            get
            {
                var p = Find(parameterName);
                if (p == null) throw new IndexOutOfRangeException("Parameter '" + parameterName + "' not found");
                return p;
            }
            set => _list[IndexOf(parameterName)] = value;
        }

        public override int Count => _list.Count;
        public override object SyncRoot => ((ICollection)_list).SyncRoot;
        public override void Clear() => _list.Clear();
        public override bool Contains(object value) => _list.Contains(value as OracleParameter);
        public override bool Contains(string value) => IndexOf(value) >= 0;
        public override void CopyTo(Array array, int index) => ((ICollection)_list).CopyTo(array, index);
        public override IEnumerator GetEnumerator() => _list.GetEnumerator();
        public override int IndexOf(object value) => _list.IndexOf(value as OracleParameter);

        public override int IndexOf(string parameterName)
        {
            string plain = Plain(parameterName);
            return _list.FindIndex(p => string.Equals(Plain(p.ParameterName), plain, StringComparison.OrdinalIgnoreCase));
        }

        public override void Insert(int index, object value) => _list.Insert(index, (OracleParameter)value);
        public override void Remove(object value) => _list.Remove((OracleParameter)value);
        public override void RemoveAt(int index) => _list.RemoveAt(index);
        public override void RemoveAt(string parameterName) => _list.RemoveAt(IndexOf(parameterName));
        protected override DbParameter GetParameter(int index) => _list[index];
        protected override DbParameter GetParameter(string parameterName) => this[parameterName];
        protected override void SetParameter(int index, DbParameter value) => _list[index] = (OracleParameter)value;
        protected override void SetParameter(string parameterName, DbParameter value) => _list[IndexOf(parameterName)] = (OracleParameter)value;
    }
}
