// Stand-in for the report engine's CrystalDecisions.Windows.Forms.CrystalReportViewer (Crystal
// Reports runtime, not available here): shows the report's title, parameters and texts, and each
// table of its data source in a DataGridView (one tab per table with rows). Pages are screenfuls
// of grid rows. Print and export go through the report stand-in; while DisplayToolbar is true a
// plain toolbar above the report offers them (Imprimir, Exportar).
using System;
using System.Data;
using System.Drawing;
using System.IO;
using System.Linq;
using System.Windows.Forms;
using CrystalDecisions.CrystalReports.Engine;
using CrystalDecisions.ReportSource;
using CrystalDecisions.Shared;

namespace CrystalDecisions.Windows.Forms
{
    public enum ToolPanelViewType
    {
        None = 0,
        GroupTree,
        ParameterPanel
    }

    public class CrystalReportViewer : UserControl
    {
        private readonly Label _title = new Label();
        private readonly TabControl _tabs = new TabControl();
        private readonly ToolStrip _toolbar = new ToolStrip();
        private bool _displayToolbar;
        private object _source;
        private ReportDocument _report;
        private float _baseFontSize;

        public CrystalReportViewer()
        {
            _title.Dock = DockStyle.Top;
            _title.AutoSize = false;
            _title.Height = 48;
            _title.Padding = new Padding(4);
            _tabs.Dock = DockStyle.Fill;
            Controls.Add(_tabs);
            Controls.Add(_title);
            _toolbar.GripStyle = ToolStripGripStyle.Hidden;
            _toolbar.Items.Add(new ToolStripButton("Imprimir", null, (s, e) => PrintReport()));
            _toolbar.Items.Add(new ToolStripButton("Exportar", null, (s, e) => ExportReport()));
            Controls.Add(_toolbar);
            _baseFontSize = Font.Size;
            ActiveViewIndex = -1;
            DisplayToolbar = true;
            DisplayGroupTree = true;
            SelectionFormula = "";
            ViewTimeSelectionFormula = "";
        }

        /// <summary>A ReportDocument, an ICachedReport (its CreateReport is shown) or the path of a
        /// report file.</summary>
        public object ReportSource
        {
            get { return _source; }
            set
            {
                _source = value;
                ICachedReport cached = value as ICachedReport;
                string path = value as string;
                if (value is ReportDocument) _report = (ReportDocument)value;
                else if (cached != null) _report = cached.CreateReport();
                else if (!string.IsNullOrEmpty(path))
                {
                    _report = new ReportDocument();
                    _report.Load(path);
                }
                else _report = null;
                ShowReport();
            }
        }

        /// <summary>The report being shown.</summary>
        public ReportDocument Report { get { return _report; } }

        /// <summary>
        /// This stub only stores ActiveViewIndex, DisplayGroupTree, SelectionFormula,
        /// ViewTimeSelectionFormula, ShowCloseButton, ShowRefreshButton and ToolPanelView, and
        /// ShowReport never reads them. So no record is filtered out and no group tree or tool
        /// panel appears, unlike the Crystal Reports viewer, where the selection formulas limit the
        /// records shown and these settings change its panels and buttons.
        /// </summary>
        public int ActiveViewIndex { get; set; }
        public bool DisplayToolbar
        {
            get { return _displayToolbar; }
            set { _displayToolbar = value; _toolbar.Visible = value; }
        }
        public bool DisplayGroupTree { get; set; }
        public string SelectionFormula { get; set; }
        public string ViewTimeSelectionFormula { get; set; }
        public bool ShowCloseButton { get; set; }
        public bool ShowRefreshButton { get; set; }
        public ToolPanelViewType ToolPanelView { get; set; }

        public override void Refresh()
        {
            ShowReport();
            base.Refresh();
        }

        private void ShowReport()
        {
            _tabs.TabPages.Clear();
            if (_report == null)
            {
                _title.Text = "";
                return;
            }
            _title.Text = string.Join(Environment.NewLine, _report.GetTextLines().TakeWhile(l => l.Length > 0).Skip(2).Take(3).ToArray());
            _title.Text = _report.Name + (_title.Text.Length > 0 ? Environment.NewLine + _title.Text : "");
            foreach (DataTable t in ReportText.TablesWithRows(_report))
            {
                TabPage page = new TabPage(t.TableName + " (" + t.Rows.Count + ")");
                DataGridView grid = new DataGridView();
                grid.Dock = DockStyle.Fill;
                grid.ReadOnly = true;
                grid.AllowUserToAddRows = false;
                grid.AllowUserToDeleteRows = false;
                grid.RowHeadersVisible = false;
                grid.DataSource = t;
                page.Controls.Add(grid);
                _tabs.TabPages.Add(page);
            }
            if (_tabs.TabPages.Count == 0) _tabs.TabPages.Add(new TabPage("(sin datos)"));
        }

        private DataGridView CurrentGrid
        {
            get
            {
                if (_tabs.SelectedTab == null || _tabs.SelectedTab.Controls.Count == 0) return null;
                return _tabs.SelectedTab.Controls[0] as DataGridView;
            }
        }

        private int RowsPerPage
        {
            get
            {
                DataGridView g = CurrentGrid;
                if (g == null) return 1;
                return Math.Max(1, g.DisplayedRowCount(false));
            }
        }

        /// <summary>The number of pages of the current table (screenfuls of rows).</summary>
        public int GetCurrentPageNumber()
        {
            DataGridView g = CurrentGrid;
            if (g == null || g.Rows.Count == 0) return 1;
            return Math.Max(0, g.FirstDisplayedScrollingRowIndex) / RowsPerPage + 1;
        }

        public void ShowNthPage(int pageNumber)
        {
            DataGridView g = CurrentGrid;
            if (g == null || g.Rows.Count == 0) return;
            int row = Math.Max(0, Math.Min(g.Rows.Count - 1, (pageNumber - 1) * RowsPerPage));
            g.FirstDisplayedScrollingRowIndex = row;
        }

        public void ShowFirstPage() { ShowNthPage(1); }
        public void ShowPreviousPage() { ShowNthPage(GetCurrentPageNumber() - 1); }
        public void ShowNextPage() { ShowNthPage(GetCurrentPageNumber() + 1); }

        public void ShowLastPage()
        {
            DataGridView g = CurrentGrid;
            if (g == null) return;
            ShowNthPage((g.Rows.Count - 1) / RowsPerPage + 1);
        }

        /// <summary>Selects the next cell (after the current one) whose text contains the given
        /// text, in any table; false when there is none.</summary>
        public bool SearchForText(string text)
        {
            if (string.IsNullOrEmpty(text)) return false;
            for (int p = 0; p < _tabs.TabPages.Count; p++)
            {
                int pageIndex = (_tabs.SelectedIndex + p) % _tabs.TabPages.Count;
                DataGridView g = _tabs.TabPages[pageIndex].Controls.Count > 0 ? _tabs.TabPages[pageIndex].Controls[0] as DataGridView : null;
                if (g == null) continue;
                int start = 0;
                if (p == 0 && g.CurrentCell != null) start = g.CurrentCell.RowIndex * g.ColumnCount + g.CurrentCell.ColumnIndex + 1;
                for (int i = start; i < g.Rows.Count * g.ColumnCount; i++)
                {
                    DataGridViewCell c = g.Rows[i / g.ColumnCount].Cells[i % g.ColumnCount];
                    if (Convert.ToString(c.FormattedValue).IndexOf(text, StringComparison.CurrentCultureIgnoreCase) >= 0)
                    {
                        _tabs.SelectedIndex = pageIndex;
                        g.CurrentCell = c;
                        return true;
                    }
                }
            }
            return false;
        }

        /// <summary>Zoom in percent; 1 (page width) and 2 (whole page) show the normal size.</summary>
        public void Zoom(int zoomLevel)
        {
            float factor = zoomLevel <= 2 ? 1f : zoomLevel / 100f;
            Font = new Font(Font.FontFamily, Math.Max(2f, _baseFontSize * factor), Font.Style);
        }

        /// <summary>Asks for a printer and prints the report through the report stand-in.</summary>
        public void PrintReport()
        {
            if (_report == null) return;
            using (PrintDialog dlg = new PrintDialog())
            {
                dlg.AllowSomePages = true;
                if (dlg.ShowDialog(this) != DialogResult.OK) return;
                _report.PrintOptions.PrinterName = dlg.PrinterSettings.PrinterName;
                int from = dlg.PrinterSettings.PrintRange == System.Drawing.Printing.PrintRange.SomePages ? dlg.PrinterSettings.FromPage : 0;
                int to = dlg.PrinterSettings.PrintRange == System.Drawing.Printing.PrintRange.SomePages ? dlg.PrinterSettings.ToPage : 0;
                _report.PrintToPrinter(dlg.PrinterSettings.Copies, dlg.PrinterSettings.Collate, from, to);
            }
        }

        /// <summary>Asks for a file and exports the report to it (PDF, text or tab-separated rows
        /// by the chosen type).</summary>
        public void ExportReport()
        {
            if (_report == null) return;
            using (SaveFileDialog dlg = new SaveFileDialog())
            {
                dlg.Filter = "PDF (*.pdf)|*.pdf|Texto (*.txt)|*.txt|Excel (*.xls)|*.xls";
                dlg.FileName = _report.Name;
                if (dlg.ShowDialog(this) != DialogResult.OK) return;
                ExportFormatType f = dlg.FilterIndex == 1 ? ExportFormatType.PortableDocFormat
                    : dlg.FilterIndex == 3 ? ExportFormatType.Excel : ExportFormatType.Text;
                _report.ExportToDisk(f, dlg.FileName);
            }
        }
    }
}
