// Stand-in for Microsoft.Office.Interop.Excel: Workbook, Sheets and the named cell styles
// (Styles, Style, Font, Interior), backed by an NPOI workbook. See Application.cs.
using System;
using System.Collections.Generic;
using System.IO;
using NPOI.HSSF.UserModel;
using NPOI.SS.UserModel;
using NPOI.XSSF.UserModel;

namespace Microsoft.Office.Interop.Excel
{
    public class Workbook
    {
        internal readonly IWorkbook Npoi;
        private readonly Application application;
        private readonly List<Worksheet> sheets = new List<Worksheet>();
        private string path;
        private ICellStyle dateStyle;

        internal Workbook(Application application, IWorkbook npoi, string path)
        {
            this.application = application;
            Npoi = npoi;
            this.path = path;
            for (int i = 0; i < npoi.NumberOfSheets; i++)
                sheets.Add(new Worksheet(this, npoi.GetSheetAt(i)));
            Sheets = new Sheets(sheets);
            Styles = new Styles(this);
        }

        internal Application Application => application;

        public Sheets Sheets { get; }

        public Styles Styles { get; }

        internal void Adopt(Worksheet sheet) => sheets.Add(sheet);

        /// <summary>Dates get Excel's short-date format, as Excel gives a cell that is set to a Date.</summary>
        internal ICellStyle DateStyle
        {
            get
            {
                if (dateStyle == null)
                {
                    dateStyle = Npoi.CreateCellStyle();
                    dateStyle.DataFormat = 14;
                }
                return dateStyle;
            }
        }

        /// <summary>Writes the workbook back to the file it was opened from or last saved as.</summary>
        public void Save()
        {
            if (path == null)
                throw new InvalidOperationException("The workbook has never been saved; use SaveAs.");
            Write(path);
        }

        internal void SaveAs(string filename)
        {
            path = Path.GetFullPath(filename);
            Write(path);
        }

        /// <summary>The workbook is written in its own format: .xls for new ones, as read for opened ones.</summary>
        private void Write(string file)
        {
            using (FileStream stream = File.Create(file))
                Npoi.Write(stream, true);
        }

        /// <summary>Unsaved changes are dropped unless SaveChanges is True.</summary>
        public void Close(object SaveChanges = null, object Filename = null, object RouteWorkbook = null)
        {
            if (SaveChanges is bool save && save)
            {
                if (Filename is string file)
                    SaveAs(file);
                else
                    Save();
            }
            application?.Workbooks.Remove(this);
            Npoi.Close();
        }
    }

    public class Sheets
    {
        private readonly List<Worksheet> sheets;

        internal Sheets(List<Worksheet> sheets)
        {
            this.sheets = sheets;
        }

        /// <summary>By name (any case, as Excel matches it) or by 1-based position.</summary>
        public object this[object Index]
        {
            get
            {
                if (Index is string name)
                {
                    Worksheet found = sheets.Find(s => string.Equals(s.Name, name, StringComparison.OrdinalIgnoreCase));
                    return found ?? throw new ArgumentException("No sheet named " + name);
                }
                return sheets[Convert.ToInt32(Index) - 1];
            }
        }
    }

    public class Styles
    {
        private readonly Workbook book;
        private readonly Dictionary<string, Style> styles = new Dictionary<string, Style>(StringComparer.OrdinalIgnoreCase);

        internal Styles(Workbook book)
        {
            this.book = book;
        }

        public Style Add(string Name, object BasedOn = null)
        {
            if (styles.ContainsKey(Name))
                throw new ArgumentException("A style named " + Name + " already exists.");
            Style style = new Style(book, Name);
            styles.Add(Name, style);
            return style;
        }

        internal Style Find(string name) => styles.TryGetValue(name, out Style style) ? style : throw new ArgumentException("No style named " + name);

        internal Style Find(ICellStyle npoi)
        {
            foreach (Style style in styles.Values)
                if (style.Npoi.Index == npoi.Index)
                    return style;
            return null;
        }
    }

    /// <summary>A named style: every cell that has it shows later changes of its font or fill.</summary>
    public class Style
    {
        internal readonly ICellStyle Npoi;

        internal Style(Workbook book, string name)
        {
            Name = name;
            Npoi = book.Npoi.CreateCellStyle();
            IFont font = book.Npoi.CreateFont();
            Npoi.SetFont(font);
            Font = new Font(font);
            Interior = new Interior(book.Npoi, Npoi);
        }

        public string Name { get; }

        public Font Font { get; }

        public Interior Interior { get; }
    }

    public class Font
    {
        private readonly IFont npoi;

        internal Font(IFont npoi)
        {
            this.npoi = npoi;
        }

        public object Bold
        {
            get => npoi.IsBold;
            set => npoi.IsBold = Convert.ToBoolean(value);
        }
    }

    public class Interior
    {
        private readonly IWorkbook book;
        private readonly ICellStyle style;
        private object color;

        internal Interior(IWorkbook book, ICellStyle style)
        {
            this.book = book;
            this.style = style;
        }

        /// <summary>An OLE colour (0x00BBGGRR, as ColorTranslator.ToOle gives it) that fills the cell.</summary>
        public object Color
        {
            get => color;
            set
            {
                color = value;
                int ole = Convert.ToInt32(value);
                byte r = (byte)(ole & 0xFF), g = (byte)((ole >> 8) & 0xFF), b = (byte)((ole >> 16) & 0xFF);
                if (book is HSSFWorkbook hssf)
                    // .xls files hold colours as indexes into a 56-colour palette: take the nearest.
                    style.FillForegroundColor = hssf.GetCustomPalette().FindSimilarColor(r, g, b).Indexed;
                else
                    ((XSSFCellStyle)style).SetFillForegroundColor(new XSSFColor(new[] { r, g, b }));
                style.FillPattern = FillPattern.SolidForeground;
            }
        }
    }
}
