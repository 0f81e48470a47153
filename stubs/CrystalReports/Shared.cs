// Stand-in for CrystalDecisions.Shared (Crystal Reports): export and print options, paper sizes,
// request contexts and logon information, with only the members the program uses.
using System.Collections.ObjectModel;

namespace CrystalDecisions.Shared
{
    public enum ExportFormatType
    {
        RichText = 2,
        Excel = 4,
        PortableDocFormat = 5,
        HTML40 = 7,
        ExcelRecord = 8,
    }

    public enum ExportDestinationType
    {
        DiskFile = 1,
    }

    /// <summary>Printer paper kind (the printer's raw kind). Any integer casts to it: custom
    /// forms of a printer have kinds above the named ones.</summary>
    public enum PaperSize
    {
        DefaultPaperSize = 0,
    }

    /// <summary>Page margins in twips (1/1440 inch).</summary>
    public struct PageMargins
    {
        public int leftMargin;
        public int topMargin;
        public int rightMargin;
        public int bottomMargin;

        public PageMargins(int leftMargin, int topMargin, int rightMargin, int bottomMargin)
        {
            this.leftMargin = leftMargin;
            this.topMargin = topMargin;
            this.rightMargin = rightMargin;
            this.bottomMargin = bottomMargin;
        }
    }

    public class ExportOptions
    {
        public ExportDestinationType ExportDestinationType { get; set; }
        public ExportFormatType ExportFormatType { get; set; }
        public object DestinationOptions { get; set; }
        public object FormatOptions { get; set; }
    }

    public class DiskFileDestinationOptions
    {
        public string DiskFileName { get; set; }
    }

    public class PdfRtfWordFormatOptions
    {
    }

    public class ExcelFormatOptions
    {
        public bool ExcelUseConstantColumnWidth { get; set; } = true;
    }

    public class RequestContext
    {
    }

    public class ReportPageRequestContext : RequestContext
    {
    }

    public class ConnectionInfo
    {
    }

    public class TableLogOnInfo
    {
        public ConnectionInfo ConnectionInfo { get; set; } = new ConnectionInfo();
    }

    public class TableLogOnInfos : Collection<TableLogOnInfo>
    {
    }
}
