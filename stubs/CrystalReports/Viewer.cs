// Stand-in for CrystalDecisions.Windows.Forms (Crystal Reports): the report viewer control. It
// shows its report source's name and text objects above a tab for each data table, in a grid, under
// a toolbar whose Print button prints the report.
using System.ComponentModel;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using CrystalDecisions.CrystalReports.Engine;
using CrystalDecisions.ReportSource;
using CrystalDecisions.Shared;

namespace CrystalDecisions.Windows.Forms
{
    public class CrystalReportViewer : UserControl
    {
        private readonly TextBox header = new TextBox { Multiline = true, ReadOnly = true, Dock = DockStyle.Top, Height = 60, ScrollBars = ScrollBars.Vertical };
        private readonly TabControl tabs = new TabControl { Dock = DockStyle.Fill };
        private readonly ToolStrip toolbar = new ToolStrip { Dock = DockStyle.Top };
        private object reportSource;

        public CrystalReportViewer()
        {
            toolbar.Items.Add("Print", null, (s, e) => (reportSource as ReportDocument)?.PrintToPrinter(1, false, 0, 0));
            Controls.Add(tabs);
            Controls.Add(header);
            Controls.Add(toolbar);
        }

        public int ActiveViewIndex { get; set; } = -1;
        public bool DisplayGroupTree { get; set; } = true;
        public bool ShowGroupTreeButton { get; set; } = true;
        public string SelectionFormula { get; set; } = "";
        public string ViewTimeSelectionFormula { get; set; } = "";

        /// <summary>A report document, or a cached report that makes one; shown when set.</summary>
        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public object ReportSource
        {
            get => reportSource;
            set
            {
                reportSource = value is ICachedReport cached ? cached.CreateReport() : value;
                RefreshReport();
            }
        }

        /// <summary>One logon per table of the report.</summary>
        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public TableLogOnInfos LogOnInfo
        {
            get
            {
                var infos = new TableLogOnInfos();
                if (reportSource is ReportDocument r)
                    foreach (var t in r.Database.Tables.Items) infos.Add(new TableLogOnInfo());
                return infos;
            }
        }

        /// <summary>Shows the report's current texts and data.</summary>
        public void RefreshReport()
        {
            tabs.TabPages.Clear();
            if (!(reportSource is ReportDocument r))
            {
                header.Text = "";
                return;
            }
            header.Text = string.Join("\r\n", new[] { r.Title }.Concat(ReportOutput.Texts(r)));
            foreach (var t in ReportOutput.DataTables(r))
            {
                var page = new TabPage(t.Name ?? "");
                page.Controls.Add(new DataGridView
                {
                    Dock = DockStyle.Fill, ReadOnly = true, AllowUserToAddRows = false,
                    AllowUserToDeleteRows = false, DataSource = t.Data, BackgroundColor = SystemColors.Window,
                });
                tabs.TabPages.Add(page);
            }
        }
    }
}
