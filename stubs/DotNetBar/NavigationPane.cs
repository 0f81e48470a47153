// Stand-in for DevComponents.DotNetBar.NavigationPane and NavigationPanePanel: a Windows Forms
// Panel with a title panel on top, a bar of buttons at the bottom (one for each ButtonItem of
// Items) and one NavigationPanePanel shown at a time, the one whose ParentItem is checked.
using System;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;

namespace DevComponents.DotNetBar
{
    public class NavigationPane : Panel
    {
        private readonly FlowLayoutPanel bar;
        private readonly ToolTip tips = new ToolTip();
        private int navigationBarHeight = 66;

        public NavigationPane()
        {
            TitlePanel = new PanelEx { Dock = DockStyle.Top, Height = 24 };
            bar = new FlowLayoutPanel { Dock = DockStyle.Bottom, Height = navigationBarHeight, WrapContents = false, BackColor = ColorScheme.Get(eColorSchemePart.BarBackground) };
            Controls.Add(TitlePanel);
            Controls.Add(bar);
            Items = new SubItemsCollection();
            Items.Changed += (s, e) => { if (Created) RebuildBar(); };
        }

        public PanelEx TitlePanel { get; }
        public SubItemsCollection Items { get; }
        public Size ImageSizeSummaryLine { get; set; } = new Size(16, 16);
        public int ItemPaddingTop { get; set; }
        public int ItemPaddingBottom { get; set; }

        /// <summary>The height of the button bar at the bottom.</summary>
        public int NavigationBarHeight
        {
            get { return navigationBarHeight; }
            set { navigationBarHeight = value; bar.Height = value; }
        }

        private ButtonItem Selected => Items.OfType<ButtonItem>().FirstOrDefault(i => i.Checked);

        private void RebuildBar()
        {
            bar.Controls.Clear();
            var items = Items.OfType<ButtonItem>().ToList();
            foreach (var item in items)
            {
                item.CheckedChanged -= ItemCheckedChanged;
                item.CheckedChanged += ItemCheckedChanged;
                var b = new Button { FlatStyle = FlatStyle.Flat, Tag = item, Margin = new Padding(2, 2 + ItemPaddingTop, 2, 2 + ItemPaddingBottom) };
                b.FlatAppearance.BorderSize = 0;
                // Each button names its pane, over its image; the buttons share the bar's width.
                b.Text = item.Text;
                b.ForeColor = ColorScheme.Get(eColorSchemePart.ItemText);
                if (item.Image != null)
                {
                    b.Image = Painter.Scaled(item.Image, ImageSizeSummaryLine);
                    b.Size = new Size(Math.Max(b.Image.Width + 6, bar.ClientSize.Width / items.Count - 4), b.Image.Height + 6);
                }
                else b.AutoSize = true;
                tips.SetToolTip(b, string.IsNullOrEmpty(item.Tooltip) ? item.Text : item.Tooltip);
                b.Click += (s, e) => Select((ButtonItem)((Control)s).Tag);
                bar.Controls.Add(b);
            }
            ShowSelected();
        }

        private void Select(ButtonItem item)
        {
            foreach (var other in Items.OfType<ButtonItem>())
                if (other != item && other.OptionGroup == item.OptionGroup) other.Checked = false;
            item.Checked = true;
            item.RaiseClick();
        }

        private void ItemCheckedChanged(object sender, EventArgs e) { ShowSelected(); }

        private void ShowSelected()
        {
            var selected = Selected;
            foreach (Control c in bar.Controls)
                c.BackColor = c.Tag == selected && selected != null ? ColorScheme.Get(eColorSchemePart.ItemBackground2) : Color.Transparent;
            foreach (var panel in Controls.OfType<NavigationPanePanel>())
                panel.Visible = panel.ParentItem != null && panel.ParentItem == selected;
            if (selected != null) TitlePanel.Text = selected.Text;
        }

        // Panels fill what the title and the bar leave, so they are laid out last.
        protected override void OnControlAdded(ControlEventArgs e)
        {
            base.OnControlAdded(e);
            if (e.Control is NavigationPanePanel) { e.Control.BringToFront(); ShowSelected(); }
        }

        // The Designer code sets the items' images after adding them, so the bar is built once the
        // pane is created.
        protected override void OnCreateControl()
        {
            base.OnCreateControl();
            RebuildBar();
        }
    }

    public class NavigationPanePanel : PanelEx
    {
        /// <summary>The pane's button that shows this panel.</summary>
        public ButtonItem ParentItem { get; set; }
    }
}
