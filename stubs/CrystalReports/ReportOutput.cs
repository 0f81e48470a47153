// Part of the Crystal Reports stand-in: what a report puts out in place of its layout. Its
// listing is the report's name, the texts of its text objects and the rows of its data tables.
// An export writes the listing to a file (PDF through iTextSharp.LGPLv2.Core, RTF, HTML or
// tab-separated text); printing sends it to the printer through System.Drawing.Printing.
using System;
using System.Collections.Generic;
using System.Data;
using System.Drawing;
using System.Drawing.Printing;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Net;
using System.Text;
using CrystalDecisions.Shared;
using Pdf = iTextSharp.text;
using iTextSharp.text.pdf;

namespace CrystalDecisions.CrystalReports.Engine
{
    internal static class ReportOutput
    {
        private const float FontPoints = 9f;

        internal static IEnumerable<string> Texts(ReportDocument r) =>
            r.ReportDefinition.Sections.Items.SelectMany(s => s.ReportObjects.Items.OfType<TextObject>())
                .Select(t => t.Text).Where(t => !string.IsNullOrEmpty(t));

        internal static IEnumerable<Table> DataTables(ReportDocument r) =>
            r.Database.Tables.Items.Where(t => t.Data != null && t.Data.Columns.Count > 0);

        private static string Cell(object v) =>
            v == null || v is DBNull ? "" : Convert.ToString(v, CultureInfo.CurrentCulture);

        /// <summary>The listing as lines; columns are tab-separated, or padded to line up.</summary>
        private static List<string> Lines(ReportDocument r, bool aligned)
        {
            var lines = new List<string> { r.Title };
            lines.AddRange(Texts(r));
            foreach (var t in DataTables(r))
            {
                var rows = new List<string[]> { t.Data.Columns.Cast<DataColumn>().Select(c => c.ColumnName).ToArray() };
                rows.AddRange(t.Data.Rows.Cast<DataRow>().Select(dr => dr.ItemArray.Select(Cell).ToArray()));
                lines.Add("");
                lines.Add(t.Name);
                if (!aligned)
                {
                    lines.AddRange(rows.Select(x => string.Join("\t", x)));
                    continue;
                }
                // A value of several lines (an address) takes as many lines of the listing, its row's
                // other values on the first.
                var cells = rows.Select(x => x.Select(v => v.Split(new[] { "\r\n", "\n" }, StringSplitOptions.None)).ToArray()).ToList();
                var widths = Enumerable.Range(0, rows[0].Length).Select(i => Math.Min(30, cells.Max(x => x[i].Max(v => v.Length)))).ToArray();
                foreach (var row in cells)
                    for (int k = 0, height = row.Select(c => c.Length).DefaultIfEmpty(1).Max(); k < height; k++)
                        lines.Add(string.Join("  ", row.Select(c => k < c.Length ? c[k] : "").Select((v, i) =>
                            (v.Length > widths[i] ? v.Substring(0, widths[i]) : v).PadRight(widths[i]))).TrimEnd());
            }
            return lines;
        }

        internal static byte[] Export(ReportDocument r, ExportFormatType format)
        {
            switch (format)
            {
                case ExportFormatType.PortableDocFormat: return ToPdf(r);
                case ExportFormatType.RichText: return Encoding.ASCII.GetBytes(ToRtf(r));
                case ExportFormatType.HTML40: return Encoding.UTF8.GetBytes(ToHtml(r));
                default: return Encoding.UTF8.GetBytes(string.Join("\r\n", Lines(r, false)) + "\r\n");
            }
        }

        private static string ToRtf(ReportDocument r)
        {
            var sb = new StringBuilder(@"{\rtf1\ansi\deff0{\fonttbl{\f0 Courier New;}}\f0\fs18 ");
            foreach (var line in Lines(r, false))
            {
                foreach (var ch in line)
                {
                    if (ch == '\\' || ch == '{' || ch == '}') sb.Append('\\').Append(ch);
                    else if (ch == '\t') sb.Append(@"\tab ");
                    else if (ch > 127) sb.Append(@"\u").Append((short)ch).Append('?');
                    else sb.Append(ch);
                }
                sb.Append("\\par\r\n");
            }
            return sb.Append('}').ToString();
        }

        private static string ToHtml(ReportDocument r)
        {
            var sb = new StringBuilder("<html><head><meta charset=\"utf-8\"><title>")
                .Append(WebUtility.HtmlEncode(r.Title)).Append("</title></head><body>\r\n<h1>")
                .Append(WebUtility.HtmlEncode(r.Title)).Append("</h1>\r\n");
            foreach (var text in Texts(r)) sb.Append("<p>").Append(WebUtility.HtmlEncode(text)).Append("</p>\r\n");
            foreach (var t in DataTables(r))
            {
                sb.Append("<h2>").Append(WebUtility.HtmlEncode(t.Name)).Append("</h2>\r\n<table border=\"1\">\r\n<tr>");
                foreach (DataColumn c in t.Data.Columns) sb.Append("<th>").Append(WebUtility.HtmlEncode(c.ColumnName)).Append("</th>");
                sb.Append("</tr>\r\n");
                foreach (DataRow dr in t.Data.Rows)
                    sb.Append("<tr>").Append(string.Concat(dr.ItemArray.Select(v => "<td>" + WebUtility.HtmlEncode(Cell(v)) + "</td>"))).Append("</tr>\r\n");
                sb.Append("</table>\r\n");
            }
            return sb.Append("</body></html>\r\n").ToString();
        }

        private static byte[] ToPdf(ReportDocument r)
        {
            using (var ms = new MemoryStream())
            {
                var doc = new Pdf.Document(Pdf.PageSize.A4, 36, 36, 36, 36);
                PdfWriter.GetInstance(doc, ms);
                doc.Open();
                doc.Add(new Pdf.Paragraph(r.Title, Pdf.FontFactory.GetFont(Pdf.FontFactory.HELVETICA_BOLD, 12)));
                foreach (var text in Texts(r))
                    doc.Add(new Pdf.Paragraph(text, Pdf.FontFactory.GetFont(Pdf.FontFactory.HELVETICA, FontPoints)));
                foreach (var t in DataTables(r))
                {
                    int cols = t.Data.Columns.Count;
                    float size = cols <= 8 ? 8f : Math.Max(4f, 64f / cols);
                    var font = Pdf.FontFactory.GetFont(Pdf.FontFactory.HELVETICA, size);
                    var bold = Pdf.FontFactory.GetFont(Pdf.FontFactory.HELVETICA_BOLD, size);
                    doc.Add(new Pdf.Paragraph(t.Name, Pdf.FontFactory.GetFont(Pdf.FontFactory.HELVETICA_BOLD, FontPoints)));
                    var table = new PdfPTable(cols) { WidthPercentage = 100, HeaderRows = 1, SpacingBefore = 4 };
                    foreach (DataColumn c in t.Data.Columns) table.AddCell(new PdfPCell(new Pdf.Phrase(c.ColumnName, bold)));
                    foreach (DataRow dr in t.Data.Rows)
                        foreach (var v in dr.ItemArray) table.AddCell(new PdfPCell(new Pdf.Phrase(Cell(v), font)));
                    doc.Add(table);
                }
                doc.Close();
                return ms.ToArray();
            }
        }

        /// <summary>A print job for the report: its printer, paper (by the printer's raw kind)
        /// and margins (twips to hundredths of an inch).</summary>
        private static PrintDocument NewDocument(ReportDocument r)
        {
            var pd = new PrintDocument { DocumentName = r.Title };
            var options = r.PrintOptions;
            if (!string.IsNullOrEmpty(options.PrinterName)) pd.PrinterSettings.PrinterName = options.PrinterName;
            if (options.PaperSize != CrystalDecisions.Shared.PaperSize.DefaultPaperSize)
                foreach (System.Drawing.Printing.PaperSize ps in pd.PrinterSettings.PaperSizes)
                    if (ps.RawKind == (int)options.PaperSize)
                    {
                        pd.DefaultPageSettings.PaperSize = ps;
                        break;
                    }
            var m = options.PageMargins;
            pd.DefaultPageSettings.Margins = new Margins(m.leftMargin * 100 / 1440, m.rightMargin * 100 / 1440,
                m.topMargin * 100 / 1440, m.bottomMargin * 100 / 1440);
            return pd;
        }

        /// <summary>The printable area of the job's page, in hundredths of an inch.</summary>
        private static Rectangle Area(PrintDocument pd)
        {
            var ps = pd.DefaultPageSettings;
            return new Rectangle(ps.Margins.Left, ps.Margins.Top, ps.Bounds.Width - ps.Margins.Left - ps.Margins.Right,
                ps.Bounds.Height - ps.Margins.Top - ps.Margins.Bottom);
        }

        /// <summary>The listing cut into pages of the area, long lines wrapped.</summary>
        private static List<List<string>> Pages(ReportDocument r, Rectangle area, Font font)
        {
            int perLine = Math.Max(1, (int)(area.Width / (font.SizeInPoints * 0.6f / 72f * 100f)));
            int perPage = Math.Max(1, (int)(area.Height / font.GetHeight(100f)));
            var lines = Lines(r, true).SelectMany(l => l.Length <= perLine
                ? new[] { l }
                : Enumerable.Range(0, (l.Length + perLine - 1) / perLine).Select(i => l.Substring(i * perLine, Math.Min(perLine, l.Length - i * perLine))));
            var pages = new List<List<string>>();
            foreach (var line in lines)
            {
                if (pages.Count == 0 || pages[pages.Count - 1].Count == perPage) pages.Add(new List<string>());
                pages[pages.Count - 1].Add(line);
            }
            return pages;
        }

        /// <summary>The pages that printing gives; an A4 sheet where no printer can be asked.</summary>
        internal static int PageCount(ReportDocument r)
        {
            Rectangle area;
            try
            {
                using (var pd = NewDocument(r)) area = Area(pd);
            }
            catch (InvalidPrinterException)
            {
                var m = r.PrintOptions.PageMargins;
                area = Rectangle.FromLTRB(m.leftMargin * 100 / 1440, m.topMargin * 100 / 1440,
                    827 - m.rightMargin * 100 / 1440, 1169 - m.bottomMargin * 100 / 1440);
            }
            using (var font = new Font(FontFamily.GenericMonospace, FontPoints))
                return Pages(r, area, font).Count;
        }

        internal static void Print(ReportDocument r, int copies, bool collated, int startPage, int endPage)
        {
            using (var pd = NewDocument(r))
            using (var font = new Font(FontFamily.GenericMonospace, FontPoints))
            {
                var pages = Pages(r, Area(pd), font);
                int first = startPage <= 0 ? 1 : startPage;
                int last = endPage <= 0 ? pages.Count : Math.Min(endPage, pages.Count);
                if (first > last) return;
                pd.PrinterSettings.Copies = (short)copies;
                pd.PrinterSettings.Collate = collated;
                int page = first - 1;
                pd.PrintPage += (s, e) =>
                {
                    // Mono draws the page's hundredths of an inch as points, on one Graphics for all pages.
                    if (Type.GetType("Mono.Runtime") != null) { e.Graphics.ResetTransform(); e.Graphics.ScaleTransform(0.72f, 0.72f); }
                    float y = e.MarginBounds.Top;
                    foreach (var line in pages[page])
                    {
                        e.Graphics.DrawString(line, font, Brushes.Black, e.MarginBounds.Left, y);
                        y += font.GetHeight(100f);
                    }
                    page++;
                    e.HasMorePages = page < last;
                };
                pd.Print();
            }
        }
    }
}
