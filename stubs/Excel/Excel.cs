// Stands in for Microsoft.Office.Interop.Excel (Excel through COM, "Excel.Application"): the
// application, workbooks, sheets, ranges and text query tables that the grid's export dialog
// uses, kept in a ClosedXML workbook and written to the file the dialog names.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.IO;
using System.Linq;
using System.Runtime.InteropServices;
using System.Text;
using ClosedXML.Excel;

namespace Microsoft.Office.Interop.Excel
{
    public enum XlSaveAsAccessMode { xlExclusive = 3, xlNoChange = 1, xlShared = 2 }
    public enum XlCellInsertionMode { xlInsertDeleteCells = 1, xlInsertEntireRows = 2, xlOverwriteCells = 0 }
    public enum XlTextParsingType { xlDelimited = 1, xlFixedWidth = 2 }
    public enum XlTextQualifier { xlTextQualifierDoubleQuote = 1, xlTextQualifierNone = -4142, xlTextQualifierSingleQuote = 2 }

    [ComVisible(true), ProgId("Excel.Application"), Guid("00024500-0000-0000-C000-000000000046")]
    public class Application
    {
        public Application() { Workbooks = new Workbooks(this); ActiveWindow = new Window(this); }
        public Workbooks Workbooks { get; }
        public Window ActiveWindow { get; }
        internal Worksheet ActiveSheet { get; set; }
        /// <summary>Showing Excel opens the saved workbook with the desktop's program for it.</summary>
        public bool Visible
        {
            get { return visible; }
            set
            {
                visible = value;
                if (!value) return;
                foreach (var libro in Workbooks.Libros.Where(l => l.FullName != null && File.Exists(l.FullName)))
                {
                    try { System.Diagnostics.Process.Start("xdg-open", "\"" + libro.FullName + "\""); } catch (Exception) { }
                }
            }
        }
        private bool visible;
        /// <summary>
        /// Drops every workbook without saving it or asking, unlike Excel, which can prompt about
        /// unsaved changes.
        /// </summary>
        public void Quit() { foreach (var l in Workbooks.Libros.ToList()) l.Close(); }
    }

    public class Window
    {
        private readonly Application app;
        internal Window(Application app) { this.app = app; }
        public int SplitRow { get; set; }
        public int SplitColumn { get; set; }
        public bool FreezePanes
        {
            get { return app.ActiveSheet != null && app.ActiveSheet.Hoja.SheetView.SplitRow > 0; }
            set
            {
                if (app.ActiveSheet == null) return;
                if (value) app.ActiveSheet.Hoja.SheetView.Freeze(SplitRow, SplitColumn);
                else app.ActiveSheet.Hoja.SheetView.Freeze(0, 0);
            }
        }
    }

    public class Workbooks
    {
        private readonly Application app;
        internal readonly List<Workbook> Libros = new List<Workbook>();
        internal Workbooks(Application app) { this.app = app; }
        public int Count => Libros.Count;
        public Workbook this[object index] => Libros[Convert.ToInt32(index) - 1];
        public Workbook Add(object Template = null)
        {
            var libro = new Workbook(app, new XLWorkbook(), null);
            libro.XL.AddWorksheet("Hoja1");
            Libros.Add(libro);
            return libro;
        }
        public Workbook Open(string Filename, params object[] opciones)
        {
            var libro = new Workbook(app, new XLWorkbook(Filename), Path.GetFullPath(Filename));
            Libros.Add(libro);
            return libro;
        }
    }

    public class Workbook
    {
        internal readonly XLWorkbook XL;
        internal Workbook(Application app, XLWorkbook xl, string fullName)
        {
            Application = app; XL = xl; FullName = fullName;
            Worksheets = new Sheets(this);
            Saved = fullName != null;
        }
        public Application Application { get; }
        public string FullName { get; private set; }
        public Sheets Worksheets { get; }
        public Sheets Sheets => Worksheets;
        public bool Saved { get; set; }
        /// <summary>
        /// Every argument but the file name is ignored in this stub, including the file format that
        /// Excel would use.
        /// </summary>
        public void SaveAs(object Filename, params object[] opciones)
        {
            FullName = Path.GetFullPath(Convert.ToString(Filename));
            Save();
        }
        public void Save()
        {
            if (FullName == null) throw new InvalidOperationException("El libro no tiene nombre de archivo.");
            XL.SaveAs(FullName);
            Saved = true;
        }
        /// <summary>
        /// The SaveChanges and file name arguments are ignored: the workbook is only dropped, never
        /// saved.
        /// </summary>
        public void Close(params object[] opciones) { Application.Workbooks.Libros.Remove(this); }
    }

    public class Sheets : IEnumerable<Worksheet>
    {
        private readonly Workbook libro;
        internal Sheets(Workbook libro) { this.libro = libro; }
        public int Count => libro.XL.Worksheets.Count;
        [System.Runtime.CompilerServices.IndexerName("Elemento")]
        public Worksheet this[object index] => Item(index);
        public Worksheet Item(object index)
        {
            var xl = index is string nombre ? libro.XL.Worksheet(nombre) : libro.XL.Worksheet(Convert.ToInt32(index));
            return new Worksheet(libro, xl);
        }
        /// <summary>Adds a sheet before or after the one given, else before the active one.</summary>
        public Worksheet Add(object Before = null, object After = null, object Count = null, object Type = null)
        {
            // With neither Before nor After the new sheet goes first, whereas Excel puts it before
            // the active sheet; Count and Type are ignored.
            int posicion = After is Worksheet despues ? despues.Hoja.Position + 1
                         : Before is Worksheet antes ? antes.Hoja.Position : 1;
            string nombre = "Hoja" + (libro.XL.Worksheets.Count + 1);
            while (libro.XL.Worksheets.Contains(nombre)) nombre += "_";
            return new Worksheet(libro, libro.XL.Worksheets.Add(nombre, posicion));
        }
        public IEnumerator<Worksheet> GetEnumerator() => libro.XL.Worksheets.Select(h => new Worksheet(libro, h)).GetEnumerator();
        System.Collections.IEnumerator System.Collections.IEnumerable.GetEnumerator() => GetEnumerator();
    }

    public class Worksheet
    {
        internal readonly IXLWorksheet Hoja;
        internal readonly Workbook Libro;
        internal Worksheet(Workbook libro, IXLWorksheet hoja) { Libro = libro; Hoja = hoja; QueryTables = new QueryTables(this); }
        public Application Application => Libro.Application;
        public string Name { get => Hoja.Name; set { Hoja.Name = value; Libro.Saved = false; } }
        public QueryTables QueryTables { get; }
        public Range Cells => new Range(this, Hoja.Range(1, 1, XLHelper.MaxRowNumber, XLHelper.MaxColumnNumber));
        /// <summary>Rows("5:10") and Rows(5) give whole rows.</summary>
        public Rows Rows => new Rows(this, Hoja.Range(1, 1, XLHelper.MaxRowNumber, XLHelper.MaxColumnNumber));
        public Microsoft.Office.Interop.Excel.Range Range(object Cell1, object Cell2 = null)
        {
            var desde = Cell1 is Range r1 ? r1.XL : Hoja.Range(Convert.ToString(Cell1));
            if (Cell2 == null) return new Range(this, desde);
            var hasta = Cell2 is Range r2 ? r2.XL : Hoja.Range(Convert.ToString(Cell2));
            return new Range(this, Hoja.Range(desde.FirstCell().Address, hasta.LastCell().Address));
        }
        public void Activate() { Application.ActiveSheet = this; Hoja.SetTabActive(); }
    }

    public class Range
    {
        internal readonly IXLRange XL;
        private readonly bool filas;
        internal readonly Worksheet hoja;
        internal Range(Worksheet hoja, IXLRange xl, bool filas = false) { this.hoja = hoja; XL = xl; this.filas = filas; }
        private void Cambio() { hoja.Libro.Saved = false; }

        /// <summary>Cells(row, column) is the cell at that place in this range; Rows("a:b") the rows a to b.</summary>
        public object this[object RowIndex, object ColumnIndex = null]
        {
            get
            {
                if (ColumnIndex == null && filas)
                {
                    string texto = Convert.ToString(RowIndex);
                    var partes = texto.Split(':');
                    int desde = Convert.ToInt32(partes[0]);
                    int hasta = partes.Length > 1 ? Convert.ToInt32(partes[1]) : desde;
                    return new Rows(hoja, hoja.Hoja.Range(desde, 1, hasta, XLHelper.MaxColumnNumber));
                }
                int fila = Convert.ToInt32(RowIndex);
                int columna = ColumnIndex == null ? 1 : Convert.ToInt32(ColumnIndex);
                var celda = XL.Cell(fila, columna);
                return new Range(hoja, hoja.Hoja.Range(celda.Address, celda.Address));
            }
            set
            {
                var celda = ((Range)this[RowIndex, ColumnIndex]).XL;
                celda.Value = value is Range otro ? otro.Value : value;
                Cambio();
            }
        }
        public object Value
        {
            get => XL.FirstCell().Value;
            set { XL.Value = value; Cambio(); }
        }
        public Font Font => new Font(this);
        public Interior Interior => new Interior(this);
        public object NumberFormat
        {
            get => XL.Style.NumberFormat.Format;
            set { XL.Style.NumberFormat.Format = Convert.ToString(value); Cambio(); }
        }
        public Range EntireColumn => new Range(hoja, hoja.Hoja.Range(1, XL.RangeAddress.FirstAddress.ColumnNumber, XLHelper.MaxRowNumber, XL.RangeAddress.LastAddress.ColumnNumber));
        public Rows Rows => new Rows(hoja, XL);
        public object AutoFit()
        {
            int desde = XL.RangeAddress.FirstAddress.ColumnNumber, hasta = XL.RangeAddress.LastAddress.ColumnNumber;
            // Adjusts at most 256 columns from the first one, unlike Excel, which fits every
            // column in the range.
            for (int c = desde; c <= Math.Min(hasta, desde + 255); c++) hoja.Hoja.Column(c).AdjustToContents();
            Cambio();
            return true;
        }
        public object Select() { hoja.Activate(); XL.Select(); return true; }
        /// <summary>Groups the rows of this range into one outline level.</summary>
        public object Group()
        {
            // Always groups the range's rows, even for whole columns, where Excel groups the
            // columns.
            hoja.Hoja.Rows(XL.RangeAddress.FirstAddress.RowNumber, XL.RangeAddress.LastAddress.RowNumber).Group();
            Cambio();
            return true;
        }
        internal void Estilo(Action<IXLStyle> cambio) { cambio(XL.Style); Cambio(); }
    }

    /// <summary>The rows of a range; Range("A2:A50") is a part of them.</summary>
    public class Rows : Microsoft.Office.Interop.Excel.Range
    {
        internal Rows(Worksheet hoja, IXLRange xl) : base(hoja, xl, true) { }
        public Microsoft.Office.Interop.Excel.Range Range(object Cell1, object Cell2 = null)
        {
            var r = XL.Range(Convert.ToString(Cell1));
            if (Cell2 != null) r = XL.Range(r.FirstCell().Address, XL.Range(Convert.ToString(Cell2)).LastCell().Address);
            return new Microsoft.Office.Interop.Excel.Range(hoja, r);
        }
    }

    internal static class Colores
    {
        /// <summary>An Excel colour is a System.Drawing.Color or an OLE number (0xBBGGRR).</summary>
        public static XLColor Desde(object valor)
        {
            if (valor is Color c) return XLColor.FromColor(c);
            int ole = Convert.ToInt32(valor);
            return XLColor.FromArgb(ole & 0xFF, (ole >> 8) & 0xFF, (ole >> 16) & 0xFF);
        }
    }

    public class Font
    {
        private readonly Range r;
        internal Font(Range r) { this.r = r; }
        public object Bold { get => r.XL.Style.Font.Bold; set => r.Estilo(s => s.Font.Bold = Convert.ToBoolean(value)); }
        public object Italic { get => r.XL.Style.Font.Italic; set => r.Estilo(s => s.Font.Italic = Convert.ToBoolean(value)); }
        public object Underline
        {
            get => r.XL.Style.Font.Underline != XLFontUnderlineValues.None;
            set => r.Estilo(s => s.Font.Underline = Convert.ToBoolean(value) ? XLFontUnderlineValues.Single : XLFontUnderlineValues.None);
        }
        /// <summary>
        /// Gives a System.Drawing-style colour object here, while Excel returns the colour as an
        /// OLE number.
        /// </summary>
        public object Color { get => r.XL.Style.Font.FontColor.Color; set => r.Estilo(s => s.Font.FontColor = Colores.Desde(value)); }
    }

    public class Interior
    {
        private readonly Range r;
        internal Interior(Range r) { this.r = r; }
        /// <summary>
        /// Like Font.Color, this gives a colour object rather than the OLE number Excel returns.
        /// </summary>
        public object Color { get => r.XL.Style.Fill.BackgroundColor.Color; set => r.Estilo(s => s.Fill.BackgroundColor = Colores.Desde(value)); }
    }

    public class QueryTables
    {
        private readonly Worksheet hoja;
        internal QueryTables(Worksheet hoja) { this.hoja = hoja; }
        /// <summary>Connection is "TEXT;path"; the text file is read into the sheet from Destination on.</summary>
        public QueryTable Add(object Connection, object Destination, object Sql = null)
        {
            string conexion = Convert.ToString(Connection);
            // Only text-file connections work in this stub; Excel also accepts other connection
            // kinds.
            if (!conexion.StartsWith("TEXT;", StringComparison.OrdinalIgnoreCase))
                throw new NotSupportedException("Solo se admiten consultas de archivos de texto: " + conexion);
            return new QueryTable(hoja, conexion.Substring(5), (Range)Destination);
        }
    }

    public class QueryTable
    {
        private readonly Worksheet hoja;
        private readonly string archivo;
        private readonly Range destino;
        internal QueryTable(Worksheet hoja, string archivo, Range destino) { this.hoja = hoja; this.archivo = archivo; this.destino = destino; }
        public string Name { get; set; }
        public bool FieldNames { get; set; }
        public bool RowNumbers { get; set; }
        public bool FillAdjacentFormulas { get; set; }
        public bool PreserveFormatting { get; set; }
        public bool RefreshOnFileOpen { get; set; }
        public XlCellInsertionMode RefreshStyle { get; set; }
        public bool SavePassword { get; set; }
        public bool SaveData { get; set; }
        public bool AdjustColumnWidth { get; set; }
        public int RefreshPeriod { get; set; }
        public bool TextFilePromptOnRefresh { get; set; }
        /// <summary>The code page of the text file (65001 is UTF-8).</summary>
        public int TextFilePlatform { get; set; } = 65001;
        public int TextFileStartRow { get; set; } = 1;
        public XlTextParsingType TextFileParseType { get; set; } = XlTextParsingType.xlDelimited;
        public XlTextQualifier TextFileTextQualifier { get; set; } = XlTextQualifier.xlTextQualifierDoubleQuote;
        public bool TextFileConsecutiveDelimiter { get; set; }
        public bool TextFileTabDelimiter { get; set; }
        public bool TextFileSemicolonDelimiter { get; set; }
        public bool TextFileCommaDelimiter { get; set; }
        public bool TextFileSpaceDelimiter { get; set; }
        public string TextFileOtherDelimiter { get; set; }
        /// <summary>Per column: 1 general, 2 text, 9 skip; the others read as general.</summary>
        public object TextFileColumnDataTypes { get; set; }

        private char[] Separadores()
        {
            var s = new List<char>();
            if (TextFileTabDelimiter) s.Add('\t');
            if (TextFileSemicolonDelimiter) s.Add(';');
            if (TextFileCommaDelimiter) s.Add(',');
            if (TextFileSpaceDelimiter) s.Add(' ');
            if (!string.IsNullOrEmpty(TextFileOtherDelimiter)) s.Add(TextFileOtherDelimiter[0]);
            return s.ToArray();
        }

        private List<string> Campos(string linea, char[] separadores)
        {
            char comilla = TextFileTextQualifier == XlTextQualifier.xlTextQualifierDoubleQuote ? '"'
                         : TextFileTextQualifier == XlTextQualifier.xlTextQualifierSingleQuote ? '\'' : '\0';
            var campos = new List<string>();
            var actual = new StringBuilder();
            bool entreComillas = false;
            for (int i = 0; i < linea.Length; i++)
            {
                char c = linea[i];
                if (comilla != '\0' && c == comilla)
                {
                    if (entreComillas && i + 1 < linea.Length && linea[i + 1] == comilla) { actual.Append(c); i++; }
                    else entreComillas = !entreComillas;
                }
                else if (!entreComillas && separadores.Contains(c))
                {
                    if (TextFileConsecutiveDelimiter && actual.Length == 0 && i > 0 && separadores.Contains(linea[i - 1])) continue;
                    campos.Add(actual.ToString()); actual.Clear();
                }
                else actual.Append(c);
            }
            campos.Add(actual.ToString());
            return campos;
        }

        /// <summary>Reads the text file into the cells, one line per row from the destination cell.</summary>
        public bool Refresh(object BackgroundQuery = null)
        {
            var tipos = (TextFileColumnDataTypes as Array)?.Cast<object>().Select(Convert.ToInt32).ToArray() ?? new int[0];
            var separadores = Separadores();
            int fila = destino.XL.RangeAddress.FirstAddress.RowNumber;
            int columna0 = destino.XL.RangeAddress.FirstAddress.ColumnNumber;
            var lineas = File.ReadAllLines(archivo, Encoding.GetEncoding(TextFilePlatform)).Skip(Math.Max(TextFileStartRow, 1) - 1);
            foreach (var linea in lineas)
            {
                var campos = Campos(linea, separadores);
                int columna = columna0;
                for (int i = 0; i < campos.Count; i++)
                {
                    int tipo = i < tipos.Length ? tipos[i] : 1;
                    if (tipo == 9) continue;
                    var celda = hoja.Hoja.Cell(fila, columna++);
                    if (tipo == 2) { celda.SetValue(campos[i]); celda.Style.NumberFormat.Format = "@"; }
                    else celda.Value = campos[i];
                }
                fila++;
            }
            hoja.Libro.Saved = false;
            return true;
        }
    }
}
