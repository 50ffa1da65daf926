// Stands in for the Microsoft.Reporting.WinForms.ReportViewer control. It draws no report layout:
// it shows a toolbar (named "toolStrip1", like the real one), the report's parameters and each data
// source of its LocalReport as a table. Export saves LocalReport.Render's CSV text.
using System;
using System.ComponentModel;
using System.Drawing;
using System.Drawing.Printing;
using System.IO;
using System.Linq;
using System.Windows.Forms;

namespace Microsoft.Reporting.WinForms
{
    public class ReportViewer : UserControl
    {
        private readonly ToolStrip toolStrip;
        private readonly ToolStripButton refreshButton;
        private readonly ToolStripButton exportButton;
        private readonly FlowLayoutPanel body;

        public ReportViewer()
        {
            LocalReport = new LocalReport();
            // Each Changed event from LocalReport lays the viewer out again at once, while the
            // real control shows report changes only when RefreshReport is called.
            LocalReport.Changed += (s, e) => RefreshReport();
            toolStrip = new ToolStrip { Name = "toolStrip1", GripStyle = ToolStripGripStyle.Hidden };
            refreshButton = new ToolStripButton("Actualizar") { Name = "refresh" };
            refreshButton.Click += (s, e) => OnReportRefresh();
            exportButton = new ToolStripButton("Exportar") { Name = "export" };
            exportButton.Click += (s, e) => Export();
            var viewButton = new ToolStripButton("Ver") { Name = "view" };
            viewButton.Click += (s, e) => OnViewButtonClick();
            toolStrip.Items.AddRange(new ToolStripItem[] { refreshButton, viewButton, exportButton });
            body = new FlowLayoutPanel
            {
                Name = "reportBody", Dock = DockStyle.Fill, AutoScroll = true,
                FlowDirection = FlowDirection.TopDown, WrapContents = false, BackColor = Color.White
            };
            Controls.Add(body);
            Controls.Add(toolStrip);
        }

        public LocalReport LocalReport { get; }
        public PrinterSettings PrinterSettings { get; set; } = new PrinterSettings();

        public bool ShowExportButton
        {
            get => exportButton.Visible;
            set => exportButton.Visible = value;
        }

        public bool ShowToolBar
        {
            get => toolStrip.Visible;
            set => toolStrip.Visible = value;
        }

        public event CancelEventHandler ViewButtonClick;
        public event CancelEventHandler ReportRefresh;

        /// <summary>Lays the report out again: the parameters, then one table per data source.</summary>
        public void RefreshReport()
        {
            // The real control processes and renders the report layout in the background, whereas
            // this rebuilds plain tables synchronously before returning.
            body.SuspendLayout();
            foreach (Control c in body.Controls.Cast<Control>().ToList()) { body.Controls.Remove(c); c.Dispose(); }
            int width = Math.Max(200, body.ClientSize.Width - 25);
            if (LocalReport.Parameters.Count > 0)
            {
                var grid = NewGrid("parameters", width);
                grid.ColumnHeadersVisible = false;
                grid.Columns.Add("Name", "");
                grid.Columns.Add("Value", "");
                foreach (var p in LocalReport.Parameters)
                    grid.Rows.Add(p.Name, string.Join(" ", p.Values.Cast<string>()));
                Fit(grid);
                body.Controls.Add(grid);
            }
            foreach (var ds in LocalReport.DataSources)
            {
                body.Controls.Add(new Label { Text = ds.Name, AutoSize = true, Font = new Font(Font, FontStyle.Bold), Margin = new Padding(3, 10, 3, 3) });
                var grid = NewGrid(ds.Name, width);
                grid.DataSource = ds.ToTable();
                body.Controls.Add(grid);
                Fit(grid);
            }
            body.ResumeLayout();
        }

        /// <summary>The table shown for a data source, by its name (Nothing before RefreshReport).</summary>
        public DataGridView GetTable(string dataSourceName) =>
            body.Controls.OfType<DataGridView>().FirstOrDefault(g => g.Name == dataSourceName);

        static DataGridView NewGrid(string name, int width) => new DataGridView
        {
            Name = name, Width = width, ReadOnly = true, AllowUserToAddRows = false, AllowUserToDeleteRows = false,
            RowHeadersVisible = false, BackgroundColor = Color.White,
            AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells
        };

        static void Fit(DataGridView grid)
        {
            int rows = grid.DataSource is System.Data.DataTable t ? t.Rows.Count : grid.Rows.Count;
            grid.Height = Math.Min(400, (grid.ColumnHeadersVisible ? grid.ColumnHeadersHeight : 0) + (rows + 1) * grid.RowTemplate.Height + 4);
        }

        protected virtual void OnReportRefresh()
        {
            var e = new CancelEventArgs();
            ReportRefresh?.Invoke(this, e);
            if (!e.Cancel) RefreshReport();
        }

        protected virtual void OnViewButtonClick()
        {
            var e = new CancelEventArgs();
            ViewButtonClick?.Invoke(this, e);
            if (!e.Cancel) RefreshReport();
        }

        private void Export()
        {
            // Only CSV is offered here, while the real control's export menu lists several formats
            // such as Excel, PDF and Word.
            using (var dlg = new SaveFileDialog { Filter = "CSV (*.csv)|*.csv" })
                if (dlg.ShowDialog(this) == DialogResult.OK)
                    File.WriteAllBytes(dlg.FileName, LocalReport.Render("CSV"));
        }
    }
}
