// Stand-in for the report designer ActiveX control's Windows Forms wrapper
// (AxCRDESIGNERCTRLLib11.AxCRDesignerCtrl11; the control's interop is CRDESIGNERCTRLLib11),
// not available here: a plain UserControl that shows the design of its ReportObject (a
// CRAXDDRT.Report) as editable lines (Name=..., Text.<object>=..., Suppress.<object>=True),
// raises Changed when they are edited, and writes them with SaveReport.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Windows.Forms;
using CrystalDecisions.CrystalReports.Engine;

namespace AxCRDESIGNERCTRLLib11
{
    public class AxCRDesignerCtrl11 : UserControl, ISupportInitialize
    {
        private readonly TextBox _editor = new TextBox();
        private readonly Label _caption = new Label();
        private CRAXDDRT.Report _report;
        private bool _loading;

        public AxCRDesignerCtrl11()
        {
            _caption.Dock = DockStyle.Top;
            _caption.Height = 20;
            _caption.Text = "Diseño del informe (una línea por objeto: Text.<objeto>=texto, Suppress.<objeto>=True)";
            _editor.Dock = DockStyle.Fill;
            _editor.Multiline = true;
            _editor.ScrollBars = ScrollBars.Both;
            _editor.WordWrap = false;
            _editor.AcceptsReturn = true;
            _editor.TextChanged += (s, e) => { if (!_loading) OnChanged(EventArgs.Empty); };
            Controls.Add(_editor);
            Controls.Add(_caption);
        }

        /// <summary>Raised when the design is edited.</summary>
        public event EventHandler Changed;

        protected virtual void OnChanged(EventArgs e)
        {
            if (Changed != null) Changed(this, e);
        }

        /// <summary>The ActiveX's saved state from the form's resources; kept, not used.</summary>
        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public AxHost.State OcxState { get; set; }

        /// <summary>The report being designed (a CRAXDDRT.Report).</summary>
        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public object ReportObject
        {
            get { return _report; }
            set
            {
                _report = value as CRAXDDRT.Report;
                ShowDesign();
            }
        }

        private void ShowDesign()
        {
            _loading = true;
            try
            {
                if (_report == null) { _editor.Text = ""; return; }
                List<string> lines = new List<string> { "Name=" + _report.File.Name };
                foreach (KeyValuePair<string, string> e in _report.File.Entries)
                    lines.Add(e.Key + "=" + (e.Value ?? "").Replace("\n", "\\n"));
                _editor.Lines = lines.ToArray();
            }
            finally
            {
                _loading = false;
            }
        }

        /// <summary>Takes the edited lines back into the report.</summary>
        private void ReadDesign()
        {
            if (_report == null) return;
            _report.File.Entries.Clear();
            foreach (string l in _editor.Lines)
            {
                int eq = l.IndexOf('=');
                if (eq <= 0) continue;
                string key = l.Substring(0, eq).Trim();
                string val = l.Substring(eq + 1).Replace("\\n", "\n");
                if (key == "Name") _report.File.Name = val;
                else _report.File.Entries.Add(new KeyValuePair<string, string>(key, val));
            }
        }

        /// <summary>Writes the design (as edited) to reportName; ReportDocument.Load reads it.</summary>
        public void SaveReport(string reportName)
        {
            if (_report == null) _report = new CRAXDDRT.Application().NewReport();
            ReadDesign();
            _report.SaveAs(reportName);
        }

        public void BeginInit() { }
        public void EndInit() { }
    }
}
