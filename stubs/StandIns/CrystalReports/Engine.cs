// Stand-in for the report engine's CrystalDecisions.CrystalReports.Engine namespace (Crystal
// Reports runtime, not available here). No layout is rendered: a report keeps the data source and
// parameter values the program hands it, and the texts/suppress flags the program sets on its
// objects; Export/ExportToDisk write those rows as a plain file (a small PDF for
// PortableDocFormat, text otherwise, the stand-in report file for CrystalReport), PrintToPrinter
// prints the same text through System.Drawing.Printing, and CrystalReportViewer shows the rows in
// a grid. Only the members GestionComercial calls.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.IO;
using CrystalDecisions.Shared;

namespace CrystalDecisions.CrystalReports.Engine
{
    /// <summary>A report: its data, parameters and definition, and the ways to print or export it.</summary>
    public class ReportDocument : Component
    {
        private readonly ReportDefinition _definition = new ReportDefinition();
        private readonly PrintOptions _printOptions = new PrintOptions();
        private ExportOptions _exportOptions = new ExportOptions();
        private readonly Dictionary<string, object> _parameters = new Dictionary<string, object>(StringComparer.OrdinalIgnoreCase);
        private readonly DataSourceConnections _connections = new DataSourceConnections();
        private DataSet _data;
        private string _fileName = "";
        private string _loadedName;

        public ReportDefinition ReportDefinition { get { return _definition; } }
        public PrintOptions PrintOptions { get { return _printOptions; } }
        public ExportOptions ExportOptions { get { return _exportOptions; } }
        public DataSourceConnections DataSourceConnections { get { return _connections; } }

        /// <summary>The file the report was loaded from ("" for a report class).</summary>
        public virtual string FileName
        {
            get { return _fileName; }
            set { Load(value); }
        }

        /// <summary>The report's name: the loaded file's, or the report class's resource name.</summary>
        public virtual string Name
        {
            get
            {
                if (!string.IsNullOrEmpty(_loadedName)) return _loadedName;
                ReportClass rc = this as ReportClass;
                if (rc != null && !string.IsNullOrEmpty(rc.ResourceName))
                    return Path.GetFileNameWithoutExtension(rc.ResourceName);
                return GetType().Name;
            }
        }

        /// <summary>The data the program handed over (a DataSet; a single table is wrapped in one).</summary>
        public DataSet DataSource { get { return _data; } }

        /// <summary>Parameter values set with SetParameterValue, by name.</summary>
        public IDictionary<string, object> ParameterValues { get { return _parameters; } }

        public void Load(string filename)
        {
            Load(filename, OpenReportMethod.OpenReportByDefault);
        }

        /// <summary>Opens a report file. A file written by this stand-in (ExportToDisk with
        /// CrystalReport, or the designer's SaveReport) gives back its name, texts and suppress
        /// flags; any other file only gives its name (no layout is read).</summary>
        public void Load(string filename, OpenReportMethod openMethod)
        {
            if (!File.Exists(filename))
                throw new LoadSaveReportException("No se puede abrir el informe: " + filename);
            _fileName = filename;
            _loadedName = Path.GetFileNameWithoutExtension(filename);
            ReportFile file = ReportFile.Read(filename);
            if (file != null)
            {
                if (!string.IsNullOrEmpty(file.Name)) _loadedName = file.Name;
                file.ApplyTo(_definition);
            }
        }

        public void SetDataSource(DataSet dataSet)
        {
            _data = dataSet;
        }

        public void SetDataSource(DataTable dataTable)
        {
            if (dataTable == null) { _data = null; return; }
            if (dataTable.DataSet != null) { _data = dataTable.DataSet; return; }
            DataSet ds = new DataSet("Datos");
            ds.Tables.Add(dataTable.Copy());
            _data = ds;
        }

        public void SetDataSource(IDataReader reader)
        {
            DataTable t = new DataTable("Datos");
            t.Load(reader);
            SetDataSource(t);
        }

        /// <summary>Any other source: a DataView, or a list of objects whose public properties
        /// become the columns.</summary>
        public void SetDataSource(IEnumerable enumerable)
        {
            DataView view = enumerable as DataView;
            if (view != null) { SetDataSource(view.ToTable()); return; }
            DataTable t = new DataTable("Datos");
            foreach (object item in enumerable)
            {
                if (item == null) continue;
                PropertyDescriptorCollection props = TypeDescriptor.GetProperties(item);
                if (t.Columns.Count == 0)
                    foreach (PropertyDescriptor p in props) t.Columns.Add(p.Name, typeof(object));
                DataRow r = t.NewRow();
                foreach (PropertyDescriptor p in props)
                    if (t.Columns.Contains(p.Name)) r[p.Name] = p.GetValue(item) ?? DBNull.Value;
                t.Rows.Add(r);
            }
            SetDataSource(t);
        }

        public void SetParameterValue(string name, object val)
        {
            _parameters[name] = val;
        }

        public void SetParameterValue(string name, object val, string subreport)
        {
            _parameters[subreport + "." + name] = val;
        }

        public void SetParameterValue(int index, object val)
        {
            _parameters["#" + index] = val;
        }

        /// <summary>The report as plain lines: title, parameters, texts set by the program, then
        /// every table of the data source that has rows.</summary>
        public IList<string> GetTextLines()
        {
            return ReportText.Lines(this);
        }

        /// <summary>Writes the report to fileName: PortableDocFormat as a PDF of the text lines,
        /// CrystalReport as the stand-in report file (Load reads it back), the spreadsheet and
        /// separated-values formats as rows (tab-separated; ';' for CharacterSeparatedValues),
        /// the others as plain text.</summary>
        public void ExportToDisk(ExportFormatType formatType, string fileName)
        {
            string dir = Path.GetDirectoryName(Path.GetFullPath(fileName));
            if (!Directory.Exists(dir)) Directory.CreateDirectory(dir);
            switch (formatType)
            {
                case ExportFormatType.PortableDocFormat:
                    File.WriteAllBytes(fileName, PdfText.Write(GetTextLines(), Name));
                    break;
                case ExportFormatType.CrystalReport:
                    ReportFile.FromReport(this).Write(fileName);
                    break;
                case ExportFormatType.Excel:
                case ExportFormatType.ExcelRecord:
                case ExportFormatType.ExcelWorkbook:
                case ExportFormatType.TabSeperatedText:
                case ExportFormatType.CharacterSeparatedValues:
                    File.WriteAllLines(fileName, ReportText.Rows(this, formatType == ExportFormatType.CharacterSeparatedValues ? ";" : "\t"), System.Text.Encoding.UTF8);
                    break;
                default:
                    File.WriteAllLines(fileName, GetTextLines(), System.Text.Encoding.UTF8);
                    break;
            }
        }

        /// <summary>Exports as ExportOptions says (a disk file destination).</summary>
        public void Export()
        {
            Export(_exportOptions);
        }

        public void Export(ExportOptions options)
        {
            if (options == null) throw new ArgumentNullException("options");
            _exportOptions = options;
            DiskFileDestinationOptions dest = options.ExportDestinationOptions as DiskFileDestinationOptions;
            if (dest == null || string.IsNullOrEmpty(dest.DiskFileName))
                throw new ExportException("No se ha indicado el fichero de destino de la exportación.");
            ExportToDisk(options.ExportFormatType, dest.DiskFileName);
        }

        /// <summary>Prints the text lines on PrintOptions.PrinterName (the default printer when
        /// empty). Pages startPageN..endPageN, all when both are 0. With no printer installed the
        /// pages go to a text file under the temp folder (GestionComercial-impresiones).</summary>
        public void PrintToPrinter(int nCopies, bool collated, int startPageN, int endPageN)
        {
            ReportPrinter.Print(this, nCopies, collated, startPageN, endPageN);
        }

        public void Refresh()
        {
        }

        public void Close()
        {
        }
    }

    /// <summary>Base of the report classes generated for the project's layouts (Albaran,
    /// rptListado..., ...): they override ResourceName/FullResourceName/NewGenerator and reach
    /// their sections through ReportDefinition.</summary>
    public class ReportClass : ReportDocument
    {
        private string _resourceName;
        private string _fullResourceName;
        private bool _newGenerator;

        public virtual string ResourceName
        {
            get { return _resourceName ?? GetType().Name + ".rpt"; }
            set { _resourceName = value; }
        }

        public virtual string FullResourceName
        {
            get { return _fullResourceName ?? GetType().FullName + ".rpt"; }
            set { _fullResourceName = value; }
        }

        public virtual bool NewGenerator
        {
            get { return _newGenerator; }
            set { _newGenerator = value; }
        }
    }

    public class LoadSaveReportException : Exception
    {
        public LoadSaveReportException(string message) : base(message) { }
    }

    public class ExportException : Exception
    {
        public ExportException(string message) : base(message) { }
    }

    /// <summary>The report's sections and objects. No layout exists, so a section or object is
    /// made the first time it is asked for (by index or name) and keeps what the program sets on it.</summary>
    public class ReportDefinition
    {
        private readonly Sections _sections = new Sections();
        private readonly ReportObjects _objects = new ReportObjects();

        public Sections Sections { get { return _sections; } }
        public ReportObjects ReportObjects { get { return _objects; } }
    }

    public class Sections : IEnumerable
    {
        private readonly List<Section> _list = new List<Section>();

        public int Count { get { return _list.Count; } }

        /// <summary>Section by position; the sections up to it are made if missing.</summary>
        public Section this[int index]
        {
            get
            {
                if (index < 0) throw new ArgumentOutOfRangeException("index");
                while (_list.Count <= index) _list.Add(new Section("Section" + (_list.Count + 1)));
                return _list[index];
            }
        }

        public Section this[string name]
        {
            get
            {
                foreach (Section s in _list)
                    if (string.Equals(s.Name, name, StringComparison.OrdinalIgnoreCase)) return s;
                Section n = new Section(name);
                _list.Add(n);
                return n;
            }
        }

        public IEnumerator GetEnumerator() { return _list.GetEnumerator(); }
    }

    public class Section
    {
        private readonly SectionFormat _format = new SectionFormat();
        private readonly ReportObjects _objects = new ReportObjects();

        public Section(string name) { Name = name; }

        public string Name { get; private set; }
        public SectionFormat SectionFormat { get { return _format; } }
        public ReportObjects ReportObjects { get { return _objects; } }
    }

    public class SectionFormat
    {
        public bool EnableSuppress { get; set; }
    }

    /// <summary>Objects by name; an unknown name gives a new TextObject of that name.</summary>
    public class ReportObjects : IEnumerable
    {
        private readonly List<ReportObject> _list = new List<ReportObject>();

        public int Count { get { return _list.Count; } }

        public ReportObject this[int index] { get { return _list[index]; } }

        public ReportObject this[string name]
        {
            get
            {
                foreach (ReportObject o in _list)
                    if (string.Equals(o.Name, name, StringComparison.OrdinalIgnoreCase)) return o;
                TextObject n = new TextObject(name);
                _list.Add(n);
                return n;
            }
        }

        public IEnumerator GetEnumerator() { return _list.GetEnumerator(); }
    }

    public abstract class ReportObject
    {
        private readonly ObjectFormat _format = new ObjectFormat();

        protected ReportObject(string name) { Name = name; }

        public string Name { get; private set; }
        public ObjectFormat ObjectFormat { get { return _format; } }
    }

    public class ObjectFormat
    {
        public bool EnableSuppress { get; set; }
    }

    public class TextObject : ReportObject
    {
        public TextObject(string name) : base(name) { Text = ""; }

        /// <summary>Set by the program; printed and exported in the report's text.</summary>
        public string Text { get; set; }
    }

    /// <summary>The report's stored data connections: one, with no attributes (no layout is read).</summary>
    public class DataSourceConnections : IEnumerable
    {
        private readonly List<ConnectionInfo> _list = new List<ConnectionInfo> { new ConnectionInfo() };

        public int Count { get { return _list.Count; } }
        public ConnectionInfo this[int index] { get { return _list[index]; } }
        public IEnumerator GetEnumerator() { return _list.GetEnumerator(); }
    }

    public class ConnectionInfo
    {
        private readonly PropertyBag _attributes = new PropertyBag();
        public PropertyBag Attributes { get { return _attributes; } }
    }

    /// <summary>Named values; Collection lists them in order.</summary>
    public class PropertyBag
    {
        private readonly NameValuePairs _collection = new NameValuePairs();
        public NameValuePairs Collection { get { return _collection; } }
    }

    public class NameValuePairs : IEnumerable
    {
        private readonly List<NameValuePair> _list = new List<NameValuePair>();
        public int Count { get { return _list.Count; } }
        public NameValuePair this[int index] { get { return _list[index]; } }
        public void Add(NameValuePair pair) { _list.Add(pair); }
        public IEnumerator GetEnumerator() { return _list.GetEnumerator(); }
    }

    public class NameValuePair
    {
        public string Name { get; set; }
        public object Value { get; set; }
    }

    /// <summary>Printer and page options; the stand-in uses PrinterName.</summary>
    public class PrintOptions
    {
        public PrintOptions() { PrinterName = ""; }

        public string PrinterName { get; set; }
    }
}
