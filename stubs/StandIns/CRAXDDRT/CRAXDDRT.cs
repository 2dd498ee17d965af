// Stand-in for CRAXDDRT, the report designer's automation library (Crystal Reports designer
// runtime, not available here): Application.OpenReport opens a report file into a Report that the
// designer control stand-in (AxCRDESIGNERCTRLLib11.AxCRDesignerCtrl11) shows and saves. The report
// files are the report-engine stand-in's (CrystalDecisions.CrystalReports.Engine.ReportFile);
// another file opens as an empty design named after the file.
using System.IO;
using CrystalDecisions.CrystalReports.Engine;

namespace CRAXDDRT
{
    public class Application
    {
        /// <summary>Opens a report file; openMethod (a CrystalDecisions.Shared.OpenReportMethod)
        /// makes no difference here.</summary>
        public Report OpenReport(string filePath, object openMethod = null)
        {
            if (!File.Exists(filePath)) throw new FileNotFoundException("No se encuentra el informe.", filePath);
            ReportFile file = ReportFile.Read(filePath) ?? new ReportFile { Name = Path.GetFileNameWithoutExtension(filePath) };
            return new Report(file, filePath);
        }

        /// <summary>A new, empty design.</summary>
        public Report NewReport()
        {
            return new Report(new ReportFile { Name = "Informe" }, null);
        }
    }

    public class Report
    {
        internal Report(ReportFile file, string path)
        {
            File = file;
            FilePath = path;
        }

        /// <summary>The design: its name and the texts/suppress flags of its objects.</summary>
        public ReportFile File { get; private set; }

        /// <summary>The file it was opened from (Nothing for a new design).</summary>
        public string FilePath { get; private set; }

        public void SaveAs(string filePath, object fileFormat = null)
        {
            File.Write(filePath);
        }
    }
}
