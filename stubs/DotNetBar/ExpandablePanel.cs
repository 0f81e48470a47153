// Stand-in for DevComponents.DotNetBar.ExpandablePanel: a PanelEx with a title bar (TitleText in
// TitleStyle) whose button, or the whole title with ExpandOnTitleClick, folds the panel down to
// its title and opens it again to ExpandedBounds' height.
using System;
using System.Drawing;
using System.Windows.Forms;

namespace DevComponents.DotNetBar
{
    public class ExpandablePanel : PanelEx
    {
        private bool expanded = true, titlePressed;
        private Rectangle expandedBounds;
        private string titleText = "";
        private int titleHeight = 26;

        public ItemStyle TitleStyle { get; } = new ItemStyle();
        public ItemStyle TitleStyleMouseDown { get; } = new ItemStyle();
        public int AnimationTime { get; set; } = 100;
        public bool ExpandOnTitleClick { get; set; }
        /// <summary>TopToBottom keeps the bottom edge in place when folding, BottomToTop the top.</summary>
        public eCollapseDirection CollapseDirection { get; set; }

        public string TitleText
        {
            get { return titleText; }
            set { titleText = value ?? ""; Invalidate(); }
        }

        public int TitleHeight
        {
            get { return titleHeight; }
            set { titleHeight = value; PerformLayout(); Invalidate(); }
        }

        /// <summary>The panel's bounds when open.</summary>
        public Rectangle ExpandedBounds
        {
            get { return expandedBounds; }
            set { expandedBounds = value; }
        }

        public bool Expanded
        {
            get { return expanded; }
            set
            {
                if (expanded == value) return;
                expanded = value;
                bool keepBottom = CollapseDirection == eCollapseDirection.TopToBottom;
                if (!value)
                {
                    if (Height > titleHeight) expandedBounds = Bounds;
                    SetBounds(Left, keepBottom ? Bottom - titleHeight : Top, Width, titleHeight);
                }
                else if (expandedBounds.Height > 0)
                {
                    int h = expandedBounds.Height;
                    SetBounds(Left, keepBottom ? Bottom - h : Top, Width, h);
                }
                Invalidate();
            }
        }

        private Rectangle TitleBounds => new Rectangle(0, 0, ClientSize.Width, Math.Min(titleHeight, ClientSize.Height));
        private Rectangle ButtonBounds => new Rectangle(ClientSize.Width - titleHeight, 0, titleHeight, TitleBounds.Height);
        protected override Rectangle StyleBounds => Rectangle.FromLTRB(0, titleHeight, ClientSize.Width, Math.Max(titleHeight, ClientSize.Height));

        /// <summary>Docked child controls go below the title.</summary>
        public override Rectangle DisplayRectangle
        {
            get
            {
                var r = base.DisplayRectangle;
                return Rectangle.FromLTRB(r.Left, Math.Max(r.Top, titleHeight), r.Right, Math.Max(r.Bottom, titleHeight));
            }
        }

        protected override void OnPaintBackground(PaintEventArgs e)
        {
            base.OnPaintBackground(e);
            var style = titlePressed && !TitleStyleMouseDown.BackColor1.Resolved.IsEmpty ? TitleStyleMouseDown : TitleStyle;
            style.PaintBackground(e.Graphics, TitleBounds);
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            var g = e.Graphics;
            var title = TitleBounds;
            var b = ButtonBounds;
            TitleStyle.PaintText(g, Rectangle.FromLTRB(title.Left, title.Top, b.Left, title.Bottom), TitleText, Font, ForeColor);
            Painter.Border(g, title, TitleStyle.Border, TitleStyle.BorderSide, TitleStyle.BorderColor.Resolved);
            // The fold button: a chevron pointing the way the panel will move.
            Color c = TitleStyle.ForeColor.Resolved.IsEmpty ? ForeColor : TitleStyle.ForeColor.Resolved;
            int cx = b.Left + b.Width / 2, cy = b.Top + b.Height / 2;
            bool up = expanded == (CollapseDirection == eCollapseDirection.BottomToTop);
            using (var p = new Pen(c, 2f))
                for (int i = -3; i <= 1; i += 4)
                    if (up) g.DrawLines(p, new[] { new Point(cx - 4, cy + 2 + i), new Point(cx, cy - 2 + i), new Point(cx + 4, cy + 2 + i) });
                    else g.DrawLines(p, new[] { new Point(cx - 4, cy - 2 + i), new Point(cx, cy + 2 + i), new Point(cx + 4, cy - 2 + i) });
        }

        protected override void OnMouseDown(MouseEventArgs e)
        {
            if (e.Button == MouseButtons.Left && TitleBounds.Contains(e.Location)) { titlePressed = true; Invalidate(TitleBounds); }
            base.OnMouseDown(e);
        }

        protected override void OnMouseUp(MouseEventArgs e)
        {
            bool wasPressed = titlePressed;
            titlePressed = false;
            if (wasPressed)
            {
                Invalidate(TitleBounds);
                if (ButtonBounds.Contains(e.Location) || (ExpandOnTitleClick && TitleBounds.Contains(e.Location)))
                    Expanded = !Expanded;
            }
            base.OnMouseUp(e);
        }
    }
}
