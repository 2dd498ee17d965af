// Stand-in for the report engine's CrystalDecisions.Shared and CrystalDecisions.ReportSource
// namespaces (Crystal Reports runtime, not available here): the export options and format names,
// the open-report mode, the request context and the cached-report contract the project's
// Cached* report components implement. Only the members GestionComercial uses.
using System;

namespace CrystalDecisions.Shared
{
    /// <summary>Formats a report can be exported to. See ReportDocument.ExportToDisk for what the
    /// stand-in writes for each.</summary>
    public enum ExportFormatType
    {
        NoFormat = 0,
        CrystalReport,
        RichText,
        WordForWindows,
        Excel,
        PortableDocFormat,
        HTML32,
        HTML40,
        ExcelRecord,
        Text,
        CharacterSeparatedValues,
        TabSeperatedText,
        EditableRTF,
        Xml,
        ExcelWorkbook
    }

    public enum ExportDestinationType
    {
        NoDestination = 0,
        DiskFile
    }

    /// <summary>How Load opens a report file. The stand-in reads the file the same way for both.</summary>
    public enum OpenReportMethod
    {
        OpenReportByDefault = 0,
        OpenReportByTempCopy = 1
    }

    /// <summary>Destination of ReportDocument.Export(): a file on disk.</summary>
    public class DiskFileDestinationOptions
    {
        public string DiskFileName { get; set; }
    }

    /// <summary>Format options; the stand-in keeps them and writes the same plain output.</summary>
    public class PdfRtfWordFormatOptions
    {
        public bool UsePageRange { get; set; }
        public int FirstPageNumber { get; set; }
        public int LastPageNumber { get; set; }
    }

    /// <summary>What ReportDocument.Export() writes and where.</summary>
    public class ExportOptions
    {
        public ExportFormatType ExportFormatType { get; set; }
        public ExportDestinationType ExportDestinationType { get; set; }
        public object ExportDestinationOptions { get; set; }
        public object ExportFormatOptions { get; set; }

        public static DiskFileDestinationOptions CreateDiskFileDestinationOptions()
        {
            return new DiskFileDestinationOptions();
        }

        public static PdfRtfWordFormatOptions CreatePdfRtfWordFormatOptions()
        {
            return new PdfRtfWordFormatOptions();
        }
    }

    /// <summary>The request a cached report is asked for; the project's Cached* classes ignore it.</summary>
    public class RequestContext
    {
    }
}

namespace CrystalDecisions.ReportSource
{
    using CrystalDecisions.CrystalReports.Engine;

    /// <summary>A component that makes a report on demand (the project's Cached* classes).
    /// CrystalReportViewer.ReportSource accepts one and shows the report it creates.</summary>
    public interface ICachedReport
    {
        bool IsCacheable { get; set; }
        bool ShareDBLogonInfo { get; set; }
        TimeSpan CacheTimeOut { get; set; }
        ReportDocument CreateReport();
        string GetCustomizedCacheKey(CrystalDecisions.Shared.RequestContext request);
    }

    public static class CachedReportConstants
    {
        /// <summary>How long a cached report is kept: the Cached* classes return this.</summary>
        public static readonly TimeSpan DEFAULT_TIMEOUT = TimeSpan.FromMinutes(30);
    }
}
