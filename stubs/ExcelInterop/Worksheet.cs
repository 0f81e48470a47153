// Stand-in for Microsoft.Office.Interop.Excel: Worksheet and Range, backed by an NPOI sheet.
// See Application.cs.
using System;
using System.Globalization;
using NPOI.HSSF.UserModel;
using NPOI.SS.UserModel;

namespace Microsoft.Office.Interop.Excel
{
    public class Worksheet
    {
        internal readonly Workbook Book;
        internal readonly ISheet Npoi;

        /// <summary>A sheet of its own one-sheet workbook; the program replaces it with a workbook's sheet.</summary>
        public Worksheet()
        {
            Book = new Workbook(null, new HSSFWorkbook(), null);
            Npoi = Book.Npoi.CreateSheet("Sheet1");
            Book.Adopt(this);
        }

        internal Worksheet(Workbook book, ISheet npoi)
        {
            Book = book;
            Npoi = npoi;
        }

        internal string Name => Npoi.SheetName;

        internal int MaxRows => Book.Npoi.SpreadsheetVersion.MaxRows;

        internal int MaxColumns => Book.Npoi.SpreadsheetVersion.MaxColumns;

        public Application Application => Book.Application;

        public Range Cells => new Range(this, 1, 1, MaxRows, MaxColumns, RangeKind.Cells);

        public Range Rows => new Range(this, 1, 1, MaxRows, MaxColumns, RangeKind.Rows);

        public Range Columns => new Range(this, 1, 1, MaxRows, MaxColumns, RangeKind.Columns);

        /// <summary>An A1-style reference such as "A1" or "A1:AF1" (letters in any case).</summary>
        public Range Range(object Cell1, object Cell2 = null)
        {
            string reference = Convert.ToString(Cell1, CultureInfo.InvariantCulture);
            if (Cell2 is string second)
                reference += ":" + second;
            string[] ends = reference.Split(':');
            int[] first = ParseCell(ends[0]);
            int[] last = ParseCell(ends[ends.Length - 1]);
            return new Range(this, Math.Min(first[0], last[0]), Math.Min(first[1], last[1]),
                Math.Max(first[0], last[0]), Math.Max(first[1], last[1]), RangeKind.Cells);
        }

        /// <summary>"AF1" gives row 1, column 32.</summary>
        private static int[] ParseCell(string cell)
        {
            cell = cell.Trim().Replace("$", "").ToUpperInvariant();
            int column = 0, i = 0;
            for (; i < cell.Length && char.IsLetter(cell[i]); i++)
                column = column * 26 + (cell[i] - 'A' + 1);
            return new[] { int.Parse(cell.Substring(i), CultureInfo.InvariantCulture), column };
        }

        /// <summary>Saves the whole workbook, as Excel does; a new workbook is already in xlExcel8's .xls format.</summary>
        public void SaveAs(string Filename, object FileFormat = null)
        {
            Book.SaveAs(Filename);
        }

        internal ICell GetCell(int row, int column, bool create)
        {
            IRow line = Npoi.GetRow(row - 1);
            if (line == null)
            {
                if (!create)
                    return null;
                line = Npoi.CreateRow(row - 1);
            }
            ICell cell = line.GetCell(column - 1);
            if (cell == null && create)
                cell = line.CreateCell(column - 1);
            return cell;
        }
    }

    public class WorksheetClass : Worksheet
    {
    }

    internal enum RangeKind { Cells, Rows, Columns }

    public enum XlFileFormat { xlExcel8 = 56 }

    /// <summary>
    /// A block of cells (1-based, inclusive). Rows and Columns of a sheet are ranges whose single
    /// index picks a whole row or column; Item(row, column) counts from the range's top-left cell.
    /// </summary>
    public class Range
    {
        private readonly Worksheet sheet;
        private readonly int top, left, bottom, right;
        private readonly RangeKind kind;

        internal Range(Worksheet sheet, int top, int left, int bottom, int right, RangeKind kind)
        {
            this.sheet = sheet;
            this.top = top;
            this.left = left;
            this.bottom = bottom;
            this.right = right;
            this.kind = kind;
        }

        /// <summary>The cell; setting it sets the cell's value.</summary>
        public object this[object RowIndex, object ColumnIndex]
        {
            get
            {
                int row = top + Convert.ToInt32(RowIndex) - 1, column = left + Convert.ToInt32(ColumnIndex) - 1;
                return new Range(sheet, row, column, row, column, RangeKind.Cells);
            }
            set => ((Range)this[RowIndex, ColumnIndex]).Value = value;
        }

        /// <summary>Of Rows the n-th row, of Columns the n-th column, else the n-th cell row by row.</summary>
        public object this[object RowIndex]
        {
            get
            {
                int n = Convert.ToInt32(RowIndex) - 1;
                switch (kind)
                {
                    case RangeKind.Rows:
                        return new Range(sheet, top + n, left, top + n, right, RangeKind.Rows);
                    case RangeKind.Columns:
                        return new Range(sheet, top, left + n, bottom, left + n, RangeKind.Columns);
                    default:
                        int width = right - left + 1;
                        return this[n / width + 1, n % width + 1];
                }
            }
        }

        public Range EntireColumn => new Range(sheet, 1, left, sheet.MaxRows, right, RangeKind.Columns);

        /// <summary>
        /// The value of the range's first cell (the program reads and sets single cells). As when
        /// typed into Excel, text that reads as a number is stored as that number.
        /// </summary>
        public object Value
        {
            get => Read(sheet.GetCell(top, left, false));
            set => Write(sheet.GetCell(top, left, true), value);
        }

        /// <summary>The named style (a Style or its name) of the range's first cell.</summary>
        public object Style
        {
            get
            {
                ICell cell = sheet.GetCell(top, left, false);
                return cell == null ? null : sheet.Book.Styles.Find(cell.CellStyle);
            }
            set
            {
                Style style = value as Style ?? sheet.Book.Styles.Find(Convert.ToString(value, CultureInfo.InvariantCulture));
                sheet.GetCell(top, left, true).CellStyle = style.Npoi;
            }
        }

        /// <summary>Inserts as many empty rows as the range spans, moving the rows from its top down.</summary>
        public void Insert()
        {
            int count = bottom - top + 1;
            if (top - 1 <= sheet.Npoi.LastRowNum)
                sheet.Npoi.ShiftRows(top - 1, sheet.Npoi.LastRowNum, count);
        }

        /// <summary>Columns get the width of their longest text; rows go back to the height that fits.</summary>
        public void AutoFit()
        {
            ISheet npoi = sheet.Npoi;
            if (kind == RangeKind.Columns)
            {
                DataFormatter formatter = new DataFormatter(CultureInfo.CurrentCulture);
                int lastColumn = Math.Min(right, LastUsedColumn(npoi));
                for (int column = left; column <= lastColumn; column++)
                {
                    int longest = 0;
                    for (int row = npoi.FirstRowNum; row <= npoi.LastRowNum; row++)
                    {
                        ICell cell = npoi.GetRow(row)?.GetCell(column - 1);
                        if (cell != null)
                            longest = Math.Max(longest, formatter.FormatCellValue(cell).Length);
                    }
                    if (longest > 0)
                        npoi.SetColumnWidth(column - 1, Math.Min(255, longest + 2) * 256);
                }
            }
            else if (kind == RangeKind.Rows)
            {
                for (int row = Math.Max(top - 1, npoi.FirstRowNum); row <= Math.Min(bottom - 1, npoi.LastRowNum); row++)
                {
                    IRow line = npoi.GetRow(row);
                    if (line != null)
                        line.Height = -1;
                }
            }
            else
                throw new InvalidOperationException("AutoFit works on whole rows or columns.");
        }

        /// <summary>1-based number of the last column that holds a cell.</summary>
        private static int LastUsedColumn(ISheet npoi)
        {
            int last = 0;
            for (int row = npoi.FirstRowNum; row <= npoi.LastRowNum; row++)
                last = Math.Max(last, npoi.GetRow(row)?.LastCellNum ?? 0);
            return last;
        }

        private static object Read(ICell cell)
        {
            if (cell == null)
                return null;
            CellType type = cell.CellType == CellType.Formula ? cell.CachedFormulaResultType : cell.CellType;
            switch (type)
            {
                case CellType.Numeric:
                    if (DateUtil.IsCellDateFormatted(cell))
                        return cell.DateCellValue;
                    return cell.NumericCellValue;
                case CellType.String:
                    return cell.StringCellValue;
                case CellType.Boolean:
                    return cell.BooleanCellValue;
                default:
                    return null;
            }
        }

        private void Write(ICell cell, object value)
        {
            switch (value)
            {
                case null:
                case DBNull _:
                    cell.SetBlank();
                    break;
                case bool flag:
                    cell.SetCellValue(flag);
                    break;
                case DateTime date:
                    cell.SetCellValue(date);
                    cell.CellStyle = sheet.Book.DateStyle;
                    break;
                case string text:
                    if (text.Trim().Length > 0
                        && double.TryParse(text, NumberStyles.Float | NumberStyles.AllowThousands, CultureInfo.CurrentCulture, out double number)
                        && !double.IsNaN(number) && !double.IsInfinity(number))
                        cell.SetCellValue(number);
                    else
                        cell.SetCellValue(text);
                    break;
                case byte _: case sbyte _: case short _: case ushort _: case int _: case uint _:
                case long _: case ulong _: case float _: case double _: case decimal _:
                    cell.SetCellValue(Convert.ToDouble(value, CultureInfo.InvariantCulture));
                    break;
                default:
                    cell.SetCellValue(value.ToString());
                    break;
            }
        }
    }
}
