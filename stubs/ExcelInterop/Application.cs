// Stand-in for Microsoft.Office.Interop.Excel (Excel's COM interop assembly): there is no Excel
// here. Application, Workbooks and Workbook keep the workbook in memory as an NPOI workbook and
// write and read real .xls/.xlsx files through NPOI. Only the members the program calls.
using System.Collections.Generic;
using System.IO;
using NPOI.HSSF.UserModel;
using NPOI.SS.UserModel;

namespace Microsoft.Office.Interop.Excel
{
    /// <summary>One Excel instance: the workbooks it has open, the active one, Quit.</summary>
    public class Application
    {
        public Application()
        {
            Workbooks = new Workbooks(this);
        }

        public Workbooks Workbooks { get; }

        public Workbook ActiveWorkbook { get; internal set; }

        /// <summary>Kept for the callers; there is no window to show.</summary>
        public bool Visible { get; set; }

        /// <summary>Kept for the callers; there are no alerts to show.</summary>
        public bool DisplayAlerts { get; set; }

        /// <summary>Closes every open workbook without saving, as Excel does with alerts off.</summary>
        public void Quit()
        {
            foreach (Workbook book in new List<Workbook>(Workbooks.Books))
                book.Close(false);
        }
    }

    public class ApplicationClass : Application
    {
    }

    public class Workbooks
    {
        private readonly Application application;
        internal readonly List<Workbook> Books = new List<Workbook>();

        internal Workbooks(Application application)
        {
            this.application = application;
        }

        /// <summary>A new workbook with Excel 2010's three empty sheets; it is saved as .xls.</summary>
        public Workbook Add(object Template = null)
        {
            IWorkbook npoi = new HSSFWorkbook();
            for (int i = 1; i <= 3; i++)
                npoi.CreateSheet("Sheet" + i);
            return Adopt(new Workbook(application, npoi, null));
        }

        /// <summary>Reads the file (.xls or .xlsx) with its values and formats; Save writes it back.</summary>
        public Workbook Open(string Filename, object UpdateLinks = null, object ReadOnly = null, object Format = null,
            object Password = null, object WriteResPassword = null, object IgnoreReadOnlyRecommended = null,
            object Origin = null, object Delimiter = null, object Editable = null, object Notify = null,
            object Converter = null, object AddToMru = null, object Local = null, object CorruptLoad = null)
        {
            IWorkbook npoi;
            using (FileStream stream = File.OpenRead(Filename))
                npoi = WorkbookFactory.Create(stream);
            return Adopt(new Workbook(application, npoi, Path.GetFullPath(Filename)));
        }

        private Workbook Adopt(Workbook book)
        {
            Books.Add(book);
            application.ActiveWorkbook = book;
            return book;
        }

        internal void Remove(Workbook book)
        {
            Books.Remove(book);
            if (application.ActiveWorkbook == book)
                application.ActiveWorkbook = Books.Count > 0 ? Books[Books.Count - 1] : null;
        }
    }
}
