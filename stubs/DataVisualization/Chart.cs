// Stands in for System.Windows.Forms.DataVisualization.Charting (Microsoft Chart Controls), whose
// Mono build is an empty shell: a Chart control with series, chart areas, legends and titles that
// draws pie and column charts of its points and saves them as images.
using System;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.ComponentModel;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Drawing.Imaging;
using System.Linq;

namespace System.Windows.Forms.DataVisualization.Charting
{
    public enum SeriesChartType { Point = 0, Line = 3, Bar = 7, Column = 10, Area = 13, Pie = 17, Doughnut = 18 }
    public enum ChartColorPalette { None, Bright, Grayscale, Excel, Light, Pastel, EarthTones, SemiTransparent, Berry, Chocolate, Fire, SeaGreen, BrightPastel }
    public enum GradientStyle { None, LeftRight, TopBottom, Center, DiagonalLeft, DiagonalRight, HorizontalCenter, VerticalCenter }
    public enum ChartDashStyle { NotSet, Dash, DashDot, DashDotDot, Dot, Solid }
    public enum ChartImageFormat { Jpeg, Png, Bmp, Tiff, Gif, Emf, EmfDual, EmfPlus }

    public class ChartElement { public string Name { get; set; } }

    /// <summary>A collection whose elements are also found by name.</summary>
    public class ChartNamedElementCollection<T> : Collection<T> where T : ChartElement
    {
        internal Action Changed = delegate { };
        public T this[string name] => this.FirstOrDefault(e => e.Name == name) ?? throw new ArgumentException("No existe el elemento '" + name + "'.");
        public T FindByName(string name) => this.FirstOrDefault(e => e.Name == name);
        protected override void InsertItem(int index, T item) { base.InsertItem(index, item); Changed(); }
        protected override void RemoveItem(int index) { base.RemoveItem(index); Changed(); }
        protected override void ClearItems() { base.ClearItems(); Changed(); }
        protected override void SetItem(int index, T item) { base.SetItem(index, item); Changed(); }
    }

    public class DataPoint
    {
        public DataPoint() { }
        public DataPoint(double xValue, double yValue) { XValue = xValue; YValues = new[] { yValue }; }
        public double XValue { get; set; }
        public double[] YValues { get; set; } = new double[] { 0 };
        public string Label { get; set; } = "";
        public string AxisLabel { get; set; } = "";
        public string LegendText { get; set; } = "";
        public string LegendToolTip { get; set; } = "";
        public string LabelToolTip { get; set; } = "";
        public Color Color { get; set; } = Color.Empty;
    }

    public class DataPointCollection : Collection<DataPoint>
    {
        internal Action Changed = delegate { };
        /// <summary>Adds a point with the given Y values; its X is its position.</summary>
        public DataPoint Add(params double[] y)
        {
            var p = new DataPoint { XValue = Count, YValues = y.Length > 0 ? y : new double[] { 0 } };
            base.Add(p);
            return p;
        }
        public int AddY(double y) { Add(y); return Count - 1; }
        public int AddXY(double x, double y) { base.Add(new DataPoint(x, y)); return Count - 1; }
        protected override void InsertItem(int index, DataPoint item) { base.InsertItem(index, item); Changed(); }
        protected override void ClearItems() { base.ClearItems(); Changed(); }
    }

    public class SmartLabelStyle { public bool Enabled { get; set; } = true; }

    public class Series : ChartElement
    {
        public Series() { }
        public Series(string name) { Name = name; }
        public SeriesChartType ChartType { get; set; } = SeriesChartType.Column;
        public ChartColorPalette Palette { get; set; } = ChartColorPalette.None;
        public DataPointCollection Points { get; } = new DataPointCollection();
        public SmartLabelStyle SmartLabelStyle { get; } = new SmartLabelStyle();
        public bool IsValueShownAsLabel { get; set; }
        public string ChartArea { get; set; } = "";
        public string Legend { get; set; } = "";
        public Color Color { get; set; } = Color.Empty;
    }

    public class SeriesCollection : ChartNamedElementCollection<Series>
    {
        public Series Add(string name) { var s = new Series(name); Add(s); return s; }
    }

    public class ChartArea3DStyle
    {
        /// <summary>
        /// Never read by this stub, which always draws flat charts; the real control draws 3D when
        /// it is true.
        /// </summary>
        public bool Enable3D { get; set; }
        public int Inclination { get; set; } = 30;
        public int Rotation { get; set; } = 30;
        public int PointDepth { get; set; } = 100;
        public int PointGapDepth { get; set; } = 100;
        public bool IsClustered { get; set; }
        public bool IsRightAngleAxes { get; set; } = true;
        public int WallWidth { get; set; } = 7;
    }

    public class Axis
    {
        public StringAlignment TitleAlignment { get; set; } = StringAlignment.Center;
        public bool IsMarginVisible { get; set; } = true;
        public bool IsLabelAutoFit { get; set; } = true;
        /// <summary>
        /// Never drawn by this stub; the real control shows the axis title beside the axis.
        /// </summary>
        public string Title { get; set; } = "";
    }

    public class ChartArea : ChartElement
    {
        public ChartArea() { }
        public ChartArea(string name) { Name = name; }
        public Color BackColor { get; set; } = Color.Empty;
        public GradientStyle BackGradientStyle { get; set; }
        public Color BackSecondaryColor { get; set; } = Color.Empty;
        public ChartArea3DStyle Area3DStyle { get; } = new ChartArea3DStyle();
        public Axis AxisX { get; } = new Axis();
        public Axis AxisY { get; } = new Axis();
    }

    public class Legend : ChartElement
    {
        public Legend() { }
        public Legend(string name) { Name = name; }
        public bool Enabled { get; set; } = true;
        public Color BackColor { get; set; } = Color.Empty;
        public Font Font { get; set; } = new Font("Microsoft Sans Serif", 8f);
    }

    public class Title : ChartElement
    {
        public Title() { }
        public Title(string text) { Text = text; }
        public string Text { get; set; } = "";
        public Font Font { get; set; } = new Font("Microsoft Sans Serif", 8f);
        public Color ForeColor { get; set; } = Color.Black;
    }

    public class Chart : Control, ISupportInitialize
    {
        private static readonly Color[] BrightPastel = {
            Color.FromArgb(65, 140, 240), Color.FromArgb(252, 180, 65), Color.FromArgb(224, 64, 10), Color.FromArgb(5, 100, 146),
            Color.FromArgb(191, 191, 191), Color.FromArgb(26, 59, 105), Color.FromArgb(255, 227, 130), Color.FromArgb(18, 156, 221),
            Color.FromArgb(202, 107, 75), Color.FromArgb(0, 92, 219), Color.FromArgb(243, 210, 136), Color.FromArgb(80, 99, 129) };

        public Chart()
        {
            SetStyle(ControlStyles.AllPaintingInWmPaint | ControlStyles.OptimizedDoubleBuffer | ControlStyles.ResizeRedraw | ControlStyles.UserPaint, true);
            BackColor = Color.White;
            Action cambio = () => Invalidate();
            // Only these four collections are wired to Invalidate here, so adding or clearing
            // points in a series does not repaint this stub.
            Series.Changed = cambio; ChartAreas.Changed = cambio; Legends.Changed = cambio; Titles.Changed = cambio;
        }

        public SeriesCollection Series { get; } = new SeriesCollection();
        public ChartNamedElementCollection<ChartArea> ChartAreas { get; } = new ChartNamedElementCollection<ChartArea>();
        public ChartNamedElementCollection<Legend> Legends { get; } = new ChartNamedElementCollection<Legend>();
        public ChartNamedElementCollection<Title> Titles { get; } = new ChartNamedElementCollection<Title>();
        public GradientStyle BackGradientStyle { get; set; }
        public Color BackSecondaryColor { get; set; } = Color.Empty;
        public Color BorderlineColor { get; set; } = Color.Empty;
        public ChartDashStyle BorderlineDashStyle { get; set; }
        public int BorderlineWidth { get; set; } = 1;
        public ChartColorPalette Palette { get; set; } = ChartColorPalette.BrightPastel;

        /// <summary>
        /// Does nothing in this stub, unlike the real Chart, where it starts a batch of changes
        /// that EndInit completes.
        /// </summary>
        public void BeginInit() { }
        public void EndInit() { Invalidate(); }

        public void SaveImage(string imageFileName, ImageFormat format)
        {
            using (var b = new Bitmap(Math.Max(Width, 1), Math.Max(Height, 1)))
            {
                using (var g = Graphics.FromImage(b)) Dibujar(g, new Rectangle(0, 0, b.Width, b.Height));
                b.Save(imageFileName, format);
            }
        }

        public void SaveImage(string imageFileName, ChartImageFormat format)
        {
            // Emf, EmfDual and EmfPlus fall back to PNG in this stub, while the real control
            // writes metafiles for them.
            var formatos = new Dictionary<ChartImageFormat, ImageFormat> { { ChartImageFormat.Jpeg, ImageFormat.Jpeg }, { ChartImageFormat.Bmp, ImageFormat.Bmp }, { ChartImageFormat.Tiff, ImageFormat.Tiff }, { ChartImageFormat.Gif, ImageFormat.Gif } };
            SaveImage(imageFileName, formatos.TryGetValue(format, out var f) ? f : ImageFormat.Png);
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            Dibujar(e.Graphics, ClientRectangle);
        }

        private Color ColorDe(Series s, int i, DataPoint p)
        {
            if (!p.Color.IsEmpty) return p.Color;
            if (!s.Color.IsEmpty && s.ChartType != SeriesChartType.Pie) return s.Color;
            return BrightPastel[i % BrightPastel.Length];
        }

        private static string TextoDe(DataPoint p) => p.Label == "#VAL" || string.IsNullOrEmpty(p.Label) ? p.YValues[0].ToString("0.##") : p.Label;

        /// <summary>Draws the titles, then each series in the area left (pie or columns), then the legend.</summary>
        private void Dibujar(Graphics g, Rectangle r)
        {
            g.SmoothingMode = SmoothingMode.AntiAlias;
            using (var fondo = BackGradientStyle == GradientStyle.TopBottom && !BackSecondaryColor.IsEmpty
                ? (Brush)new LinearGradientBrush(r, BackColor, BackSecondaryColor, LinearGradientMode.Vertical) : new SolidBrush(BackColor))
                g.FillRectangle(fondo, r);
            if (!BorderlineColor.IsEmpty && BorderlineDashStyle != ChartDashStyle.NotSet)
                using (var borde = new Pen(BorderlineColor, BorderlineWidth)) g.DrawRectangle(borde, r.X, r.Y, r.Width - 1, r.Height - 1);

            var area = Rectangle.Inflate(r, -8, -8);
            foreach (var t in Titles.Where(t => !string.IsNullOrEmpty(t.Text)))
            {
                var tam = g.MeasureString(t.Text, t.Font, area.Width);
                using (var b = new SolidBrush(t.ForeColor))
                    g.DrawString(t.Text, t.Font, b, new RectangleF(area.X, area.Y, area.Width, tam.Height), new StringFormat { Alignment = StringAlignment.Center });
                area = new Rectangle(area.X, area.Y + (int)tam.Height + 4, area.Width, area.Height - (int)tam.Height - 4);
            }
            // Only the first series is drawn in this stub; the real control draws every series.
            var serie = Series.FirstOrDefault();
            if (serie == null || serie.Points.Count == 0 || area.Width < 20 || area.Height < 20) return;

            // Only the first enabled legend is drawn, and it lists one entry per point even for
            // column charts, where the real control lists one entry per series.
            var legend = Legends.FirstOrDefault(l => l.Enabled);
            var puntos = serie.Points.ToList();
            if (legend != null)
            {
                int ancho = (int)Math.Min(area.Width / 3, puntos.Max(p => g.MeasureString(p.LegendText, legend.Font).Width) + 24);
                var caja = new Rectangle(area.Right - ancho, area.Y, ancho, Math.Min(area.Height, puntos.Count * 16 + 6));
                if (!legend.BackColor.IsEmpty) using (var b = new SolidBrush(legend.BackColor)) g.FillRectangle(b, caja);
                for (int i = 0; i < puntos.Count; i++)
                {
                    int y = caja.Y + 3 + i * 16;
                    if (y + 12 > caja.Bottom) break;
                    using (var b = new SolidBrush(ColorDe(serie, i, puntos[i]))) g.FillRectangle(b, caja.X + 3, y + 2, 12, 10);
                    g.DrawString(puntos[i].LegendText, legend.Font, Brushes.Black, caja.X + 18, y);
                }
                area = new Rectangle(area.X, area.Y, area.Width - ancho - 6, area.Height);
            }

            // A Doughnut is drawn as a full pie here, with no hole as the real control draws.
            if (serie.ChartType == SeriesChartType.Pie || serie.ChartType == SeriesChartType.Doughnut)
            {
                double total = puntos.Sum(p => Math.Abs(p.YValues[0]));
                int lado = Math.Min(area.Width, area.Height);
                var circulo = new Rectangle(area.X + (area.Width - lado) / 2, area.Y + (area.Height - lado) / 2, lado, lado);
                float inicio = ChartAreas.Count > 0 ? ChartAreas[0].Area3DStyle.Rotation : 0;
                for (int i = 0; i < puntos.Count && total > 0; i++)
                {
                    float barrido = (float)(Math.Abs(puntos[i].YValues[0]) / total * 360);
                    using (var b = new SolidBrush(ColorDe(serie, i, puntos[i]))) g.FillPie(b, circulo, inicio, barrido);
                    g.DrawPie(Pens.White, circulo, inicio, barrido);
                    double medio = (inicio + barrido / 2) * Math.PI / 180;
                    var texto = TextoDe(puntos[i]);
                    var tam = g.MeasureString(texto, Font);
                    g.DrawString(texto, Font, Brushes.Black, (float)(circulo.X + lado / 2 + Math.Cos(medio) * lado / 3 - tam.Width / 2), (float)(circulo.Y + lado / 2 + Math.Sin(medio) * lado / 3 - tam.Height / 2));
                    inicio += barrido;
                }
                return;
            }

            // Columns (and the other kinds, drawn as columns): a zero line, one bar per point and its axis label.
            double max = Math.Max(puntos.Max(p => p.YValues[0]), 0), min = Math.Min(puntos.Min(p => p.YValues[0]), 0);
            if (max - min <= 0) max = min + 1;
            int pie = 18;
            var zona = new Rectangle(area.X + 4, area.Y + 14, area.Width - 8, area.Height - pie - 14);
            float cero = (float)(zona.Bottom - (0 - min) / (max - min) * zona.Height);
            g.DrawLine(Pens.Gray, zona.X, cero, zona.Right, cero);
            float paso = zona.Width / (float)puntos.Count;
            for (int i = 0; i < puntos.Count; i++)
            {
                double v = puntos[i].YValues[0];
                float alto = (float)(Math.Abs(v) / (max - min) * zona.Height);
                var barra = new RectangleF(zona.X + i * paso + paso * 0.15f, v >= 0 ? cero - alto : cero, paso * 0.7f, alto);
                using (var b = new SolidBrush(ColorDe(serie, serie.Palette == ChartColorPalette.None ? 0 : i, puntos[i]))) g.FillRectangle(b, barra);
                var formato = new StringFormat { Alignment = StringAlignment.Center };
                if (serie.IsValueShownAsLabel || !string.IsNullOrEmpty(puntos[i].Label))
                    g.DrawString(TextoDe(puntos[i]), Font, Brushes.Black, new RectangleF(barra.X - paso * 0.15f, barra.Y - 14, paso, 14), formato);
                g.DrawString(puntos[i].AxisLabel, Font, Brushes.Black, new RectangleF(zona.X + i * paso, zona.Bottom + 2, paso, pie), formato);
            }
        }
    }
}
