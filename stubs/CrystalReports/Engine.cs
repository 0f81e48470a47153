// Stand-in for CrystalDecisions.CrystalReports.Engine (Crystal Reports): a report document that
// holds the data tables and text objects the program hands it and puts them out plainly (see
// ReportOutput.cs). The .rpt layouts can't be read here: a report has no layout of its own, so
// its sections, text objects and tables come into being as the program names them.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.IO;
using CrystalDecisions.Shared;

namespace CrystalDecisions.CrystalReports.Engine
{
    public class ReportDocument : Component
    {
        private Database database;
        private ReportDefinition reportDefinition;
        private PrintOptions printOptions;
        private ExportOptions exportOptions;

        public Database Database => database ?? (database = new Database());
        public ReportDefinition ReportDefinition => reportDefinition ?? (reportDefinition = new ReportDefinition());
        public PrintOptions PrintOptions => printOptions ?? (printOptions = new PrintOptions());
        public ExportOptions ExportOptions => exportOptions ?? (exportOptions = new ExportOptions());
        public FormatEngine FormatEngine => new FormatEngine(this);

        /// <summary>The records of the report: the rows of its first table.</summary>
        public Rows Rows => new Rows(Database.Tables.Items.Count == 0 ? 0 : Database.Tables[0].RowCount);

        public string FileName { get; set; }

        /// <summary>Takes the layout file's name as the report's name. The .rpt format can't be
        /// read here, so a missing or unreadable file is no failure.</summary>
        public void Load(string filename)
        {
            FileName = filename;
        }

        /// <summary>A DataSet fills the report's tables by its tables' names, anything else the
        /// first table.</summary>
        public void SetDataSource(object val)
        {
            if (val is DataSet ds)
                foreach (DataTable t in ds.Tables)
                    Database.Tables[t.TableName].SetDataSource(t);
            else
                Database.Tables[0].SetDataSource(val);
        }

        /// <summary>The data is held as handed over, so there is nothing to read again.</summary>
        public void Refresh()
        {
        }

        /// <summary>Lets go of the layout's name and the data handed over.</summary>
        public void Close()
        {
            FileName = null;
            database = null;
        }

        /// <summary>The tables hold the data handed over; there is no database to check.</summary>
        public void VerifyDatabase()
        {
        }

        /// <summary>Prints the report's listing; pages 0 to 0 mean all pages.</summary>
        public void PrintToPrinter(int nCopies, bool collated, int startPageN, int endPageN)
        {
            ReportOutput.Print(this, nCopies, collated, startPageN, endPageN);
        }

        public void ExportToDisk(ExportFormatType formatType, string fileName)
        {
            File.WriteAllBytes(fileName, ReportOutput.Export(this, formatType));
        }

        public Stream ExportToStream(ExportFormatType formatType)
        {
            return new MemoryStream(ReportOutput.Export(this, formatType));
        }

        /// <summary>Exports as ExportOptions say (the disk file destination).</summary>
        public void Export()
        {
            var destination = (DiskFileDestinationOptions)ExportOptions.DestinationOptions;
            ExportToDisk(ExportOptions.ExportFormatType, destination.DiskFileName);
        }

        /// <summary>The report's name: its layout's name without the extension.</summary>
        internal virtual string Title =>
            string.IsNullOrEmpty(FileName) ? GetType().Name : Path.GetFileNameWithoutExtension(FileName.Replace('\\', '/'));
    }

    /// <summary>Base of the typed report classes, each named after its embedded layout. The
    /// layout (FullResourceName) is not read, so a missing one is no failure.</summary>
    public class ReportClass : ReportDocument
    {
        public virtual string ResourceName { get; set; }
        public virtual bool NewGenerator { get; set; }
        public virtual string FullResourceName { get; set; }

        internal override string Title =>
            string.IsNullOrEmpty(FileName) && !string.IsNullOrEmpty(ResourceName) ? Path.GetFileNameWithoutExtension(ResourceName) : base.Title;
    }

    public class Database
    {
        public Tables Tables { get; } = new Tables();
    }

    public class Tables
    {
        private readonly List<Table> items = new List<Table>();

        internal List<Table> Items => items;

        /// <summary>The table at the index, made (with those before it) when the report has none there.</summary>
        public Table this[int index]
        {
            get
            {
                while (items.Count <= index) items.Add(new Table(null));
                return items[index];
            }
        }

        /// <summary>The table of that name, made when the report has none.</summary>
        public Table this[string name]
        {
            get
            {
                var t = items.Find(x => string.Equals(x.Name, name, StringComparison.OrdinalIgnoreCase));
                if (t == null) items.Add(t = new Table(name));
                return t;
            }
        }

    }

    public class Table
    {
        private readonly string name;

        internal Table(string name)
        {
            this.name = name;
        }

        internal DataTable Data { get; private set; }

        internal int RowCount => Data == null ? 0 : Data.Rows.Count;

        internal string Name => name ?? Data?.TableName;

        /// <summary>Takes a DataTable, DataView, DataSet (its first table) or data reader.</summary>
        public void SetDataSource(object val)
        {
            switch (val)
            {
                case DataTable t: Data = t; break;
                case DataView v: Data = v.ToTable(); break;
                case DataSet ds: Data = ds.Tables[0]; break;
                case IDataReader r:
                    var dt = new DataTable();
                    dt.Load(r);
                    Data = dt;
                    break;
                default: throw new ArgumentException("Unsupported data source: " + val?.GetType().FullName);
            }
        }
    }

    public class ReportDefinition
    {
        public Sections Sections { get; } = new Sections();
    }

    /// <summary>The sections of a report: report header, page header, details, report footer and
    /// page footer, more as they are asked for.</summary>
    public class Sections
    {
        private readonly List<Section> items = new List<Section>();

        internal Sections()
        {
            while (items.Count < 5) items.Add(new Section());
        }

        public Section this[int index]
        {
            get
            {
                while (items.Count <= index) items.Add(new Section());
                return items[index];
            }
        }

        internal List<Section> Items => items;
    }

    public class Section
    {
        public ReportObjects ReportObjects { get; } = new ReportObjects();
    }

    public class ReportObjects
    {
        private readonly List<ReportObject> items = new List<ReportObject>();

        /// <summary>The object of that name; a text object is made when the section has none.</summary>
        public ReportObject this[string name]
        {
            get
            {
                var o = items.Find(x => string.Equals(x.Name, name, StringComparison.OrdinalIgnoreCase));
                if (o == null) items.Add(o = new TextObject(name));
                return o;
            }
        }

        internal List<ReportObject> Items => items;
    }

    public class ReportObject
    {
        internal ReportObject(string name)
        {
            Name = name;
        }

        internal string Name { get; }
    }

    public class TextObject : ReportObject
    {
        internal TextObject(string name) : base(name)
        {
        }

        public string Text { get; set; } = "";
    }

    public class PrintOptions
    {
        public PaperSize PaperSize { get; set; }
        public string PrinterName { get; set; } = "";

        /// <summary>Quarter-inch margins (in twips) on every side.</summary>
        public PageMargins PageMargins { get; set; } = new PageMargins(360, 360, 360, 360);

        public void ApplyPageMargins(PageMargins margins)
        {
            PageMargins = margins;
        }
    }

    public class FormatEngine
    {
        private readonly ReportDocument report;

        internal FormatEngine(ReportDocument report)
        {
            this.report = report;
        }

        /// <summary>The number of pages that printing the report gives.</summary>
        public int GetLastPageNumber(RequestContext reqContext)
        {
            return ReportOutput.PageCount(report);
        }
    }

    public class Rows
    {
        internal Rows(int count)
        {
            Count = count;
        }

        public int Count { get; }
    }
}
