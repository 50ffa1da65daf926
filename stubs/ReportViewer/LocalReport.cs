// Stands in for Microsoft.Reporting.WinForms.LocalReport. No report definition (.rdlc) is read or
// laid out: the report is its parameters and its data sources, and Render writes them out as plain
// CSV text (UTF-8) whatever format is asked for.
using System;
using System.Collections.Generic;
using System.Data;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Text;

namespace Microsoft.Reporting.WinForms
{
    public class LocalReport
    {
        private readonly List<ReportParameter> parameters = new List<ReportParameter>();

        public string ReportEmbeddedResource { get; set; }
        public string ReportPath { get; set; }
        public string DisplayName { get; set; }
        public bool EnableExternalImages { get; set; }
        public ReportDataSourceCollection DataSources { get; } = new ReportDataSourceCollection();

        /// <summary>The parameters set so far, in order, one per name (a later value replaces an earlier one).</summary>
        public IList<ReportParameter> Parameters => parameters.AsReadOnly();

        internal event EventHandler Changed;

        /// <summary>
        /// Any parameter name is accepted and no report definition is checked. ReportViewer's
        /// LocalReport, by contrast, throws when a parameter is set that the report does not
        /// define.
        /// </summary>
        public void SetParameters(IEnumerable<ReportParameter> values)
        {
            foreach (var p in values)
            {
                parameters.RemoveAll(x => x.Name == p.Name);
                parameters.Add(p);
            }
        }

        public void SetParameters(ReportParameter value) => SetParameters(new[] { value });

        public void Refresh() => Changed?.Invoke(this, EventArgs.Empty);

        public byte[] Render(string format) => Render(format, null, out _, out _, out _, out _, out _);

        public byte[] Render(string format, string deviceInfo, out string mimeType, out string encoding,
                             out string fileNameExtension, out string[] streams, out Warning[] warnings)
        {
            mimeType = "text/csv";
            encoding = "utf-8";
            fileNameExtension = "csv";
            streams = new string[0];
            warnings = new Warning[0];
            return new UTF8Encoding(true).GetBytes(ToCsv());
        }

        public void Render(string format, string deviceInfo, CreateStreamCallback createStream, out Warning[] warnings)
        {
            warnings = new Warning[0];
            byte[] bytes = Render(format, deviceInfo, out string mime, out _, out string ext, out _, out _);
            Stream s = createStream(ReportEmbeddedResource ?? "report", ext, Encoding.UTF8, mime, false);
            s.Write(bytes, 0, bytes.Length);
        }

        /// <summary>Parameters as "name,value" lines, then per data source its name, a header line
        /// and one line per row.</summary>
        public string ToCsv()
        {
            var sb = new StringBuilder();
            foreach (var p in parameters)
                sb.Append(Field(p.Name)).Append(',').Append(Field(string.Join(" ", p.Values.Cast<string>()))).Append("\r\n");
            foreach (var ds in DataSources)
            {
                DataTable t = ds.ToTable();
                sb.Append("\r\n").Append(Field(ds.Name)).Append("\r\n");
                sb.Append(string.Join(",", t.Columns.Cast<DataColumn>().Select(c => Field(c.ColumnName)))).Append("\r\n");
                foreach (DataRow r in t.Rows)
                    sb.Append(string.Join(",", r.ItemArray.Select(v => Field(Text(v))))).Append("\r\n");
            }
            return sb.ToString();
        }

        internal static string Text(object v)
        {
            if (v == null || v is DBNull) return "";
            if (v is DateTime d) return d.TimeOfDay == TimeSpan.Zero ? d.ToString("d", CultureInfo.CurrentCulture) : d.ToString(CultureInfo.CurrentCulture);
            return Convert.ToString(v, CultureInfo.CurrentCulture);
        }

        static string Field(string s)
        {
            s = s ?? "";
            return s.IndexOfAny(new[] { ',', '"', '\r', '\n' }) >= 0 ? "\"" + s.Replace("\"", "\"\"") + "\"" : s;
        }
    }
}
