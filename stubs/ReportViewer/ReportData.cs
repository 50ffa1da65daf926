// Stands in for Microsoft.Reporting.WinForms' report data types (ReportDataSource, ReportParameter,
// Warning, CreateStreamCallback): plain holders of the data and parameters a screen hands to its report.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.Collections.Specialized;
using System.ComponentModel;
using System.Data;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Text;
using System.Windows.Forms;

namespace Microsoft.Reporting.WinForms
{
    public delegate Stream CreateStreamCallback(string name, string extension, Encoding encoding, string mimeType, bool willSeek);

    public class ReportDataSource
    {
        public ReportDataSource() { }
        public ReportDataSource(string name) { Name = name; }
        public ReportDataSource(string name, object value) { Name = name; Value = value; }
        public string Name { get; set; }
        public object Value { get; set; }

        /// <summary>The rows of Value as a table: a DataTable as it is, else one column per simple
        /// public property of the items of an enumerable (a single object is one row).</summary>
        public DataTable ToTable()
        {
            // ToTable is not a member of the library's ReportDataSource; here it reads a
            // BindingSource through its List, and it hands a DataTable back as the same object
            // rather than a copy.
            object v = Value;
            if (v is BindingSource bs) v = bs.List;
            if (v is DataTable dt) return dt;
            if (v is DataView dv) return dv.ToTable();
            var table = new DataTable(Name ?? "");
            if (v == null) return table;
            IEnumerable items = v is IEnumerable e && !(v is string) ? e : new[] { v };
            Type type = ElementType(v);
            var list = items.Cast<object>().ToList();
            if (type == null || type == typeof(object)) type = list.FirstOrDefault(o => o != null)?.GetType();
            if (type == null) return table;
            var props = type.GetProperties(BindingFlags.Public | BindingFlags.Instance)
                .Where(p => p.GetIndexParameters().Length == 0 && IsSimple(p.PropertyType)).ToList();
            foreach (var p in props)
                table.Columns.Add(p.Name, Nullable.GetUnderlyingType(p.PropertyType) ?? p.PropertyType);
            foreach (var o in list)
            {
                if (o == null) continue;
                table.Rows.Add(props.Select(p => p.GetValue(o, null) ?? (object)DBNull.Value).ToArray());
            }
            return table;
        }

        static Type ElementType(object v)
        {
            foreach (var i in v.GetType().GetInterfaces())
                if (i.IsGenericType && i.GetGenericTypeDefinition() == typeof(IEnumerable<>)) return i.GetGenericArguments()[0];
            return null;
        }

        static bool IsSimple(Type t)
        {
            t = Nullable.GetUnderlyingType(t) ?? t;
            return t.IsPrimitive || t.IsEnum || t == typeof(string) || t == typeof(decimal) || t == typeof(DateTime) || t == typeof(TimeSpan) || t == typeof(Guid);
        }
    }

    public sealed class ReportDataSourceCollection : Collection<ReportDataSource>
    {
        public ReportDataSource this[string name] => this.FirstOrDefault(d => d.Name == name);
    }

    public class ReportParameter
    {
        public ReportParameter() { }
        public ReportParameter(string name) { Name = name; }
        public ReportParameter(string name, string value) : this(name, value, true) { }
        public ReportParameter(string name, string value, bool visible) { Name = name; Values.Add(value); Visible = visible; }
        public ReportParameter(string name, string[] values) { Name = name; Values.AddRange(values); }
        public string Name { get; set; }
        public StringCollection Values { get; } = new StringCollection();
        public bool Visible { get; set; } = true;
    }

    public sealed class Warning
    {
        public Warning(string code, string message) { Code = code; Message = message; }
        public string Code { get; }
        public string Message { get; }
        public override string ToString() => Code + ": " + Message;
    }
}
