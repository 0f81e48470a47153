// Stand-in for DevComponents.DotNetBar.Controls.GroupPanel: a box with its Text as a title, painted
// in its Style (an ElementStyle: gradient, rounded border, title alignment). Child controls are
// placed in the area below the title, as in the suite's GroupPanel.
using System;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Windows.Forms;

namespace DevComponents.DotNetBar.Controls
{
    public class GroupPanel : Panel
    {
        private readonly Panel content;

        public GroupPanel()
        {
            SetStyle(ControlStyles.UserPaint | ControlStyles.AllPaintingInWmPaint | ControlStyles.OptimizedDoubleBuffer
                | ControlStyles.ResizeRedraw | ControlStyles.SupportsTransparentBackColor, true);
            content = new Panel { Dock = DockStyle.Fill, BackColor = Color.Transparent };
            Controls.Add(content);
        }

        public Color CanvasColor { get; set; } = SystemColors.Control;
        public eDotNetBarStyle ColorSchemeStyle { get; set; } = eDotNetBarStyle.Office2007;
        public ElementStyle Style { get; } = new ElementStyle();

        private int TitleHeight => Font.Height + 4;

        /// <summary>The area below the title and inside the border.</summary>
        public override Rectangle DisplayRectangle
        {
            get
            {
                var r = ClientRectangle;
                int left = Math.Max(1, Style.BorderLeftWidth) + 1;
                return Rectangle.FromLTRB(left, TitleHeight,
                    Math.Max(left, r.Right - Math.Max(1, Style.BorderRightWidth) - 1), Math.Max(TitleHeight, r.Bottom - Math.Max(1, Style.BorderBottomWidth) - 1));
            }
        }

        protected override void OnTextChanged(EventArgs e) { Invalidate(); base.OnTextChanged(e); }

        protected override ControlCollection CreateControlsInstance() { return new GroupControls(this); }

        /// <summary>Controls added to the panel go into the area below the title.</summary>
        private sealed class GroupControls : ControlCollection
        {
            private readonly GroupPanel owner;
            public GroupControls(GroupPanel owner) : base(owner) { this.owner = owner; }

            public override void Add(Control value)
            {
                if (owner.content == null || value == owner.content) base.Add(value);
                else owner.content.Controls.Add(value);
            }
        }

        private GraphicsPath Outline()
        {
            var r = new Rectangle(0, 0, ClientSize.Width - 1, ClientSize.Height - 1);
            int d = Style.CornerType == eCornerType.Rounded ? Style.CornerDiameter : 0;
            return Painter.RoundRect(r, d, d, d, d);
        }

        protected override void OnPaintBackground(PaintEventArgs e)
        {
            using (var b = new SolidBrush(CanvasColor)) e.Graphics.FillRectangle(b, ClientRectangle);
            Color c1 = Style.BackColor.IsEmpty ? BackColor : Style.BackColor;
            Color c2 = ColorScheme.Get(Style.BackColor2SchemePart);
            if (ClientSize.Width < 2 || ClientSize.Height < 2 || c1.A == 0) return;
            using (var path = Outline())
            using (Brush b = c2.IsEmpty ? (Brush)new SolidBrush(c1) : new LinearGradientBrush(ClientRectangle, c1, c2, Style.BackColorGradientAngle))
            {
                e.Graphics.SmoothingMode = SmoothingMode.AntiAlias;
                e.Graphics.FillPath(b, path);
            }
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            var g = e.Graphics;
            if (ClientSize.Width < 2 || ClientSize.Height < 2) return;
            g.SmoothingMode = SmoothingMode.AntiAlias;
            bool border = Style.BorderTop == eStyleBorderType.Solid || Style.BorderBottom == eStyleBorderType.Solid
                || Style.BorderLeft == eStyleBorderType.Solid || Style.BorderRight == eStyleBorderType.Solid;
            if (border)
            {
                Color bc = ColorScheme.Get(Style.BorderColorSchemePart);
                using (var p = new Pen(bc.IsEmpty ? SystemColors.ControlDark : bc, Math.Max(1, Style.BorderTopWidth)))
                using (var path = Outline())
                    g.DrawPath(p, path);
            }
            g.SmoothingMode = SmoothingMode.Default;
            if (string.IsNullOrEmpty(Text)) return;
            var tr = new Rectangle(4, 1, ClientSize.Width - 8, TitleHeight - 2);
            Color fore = ColorScheme.Get(Style.TextColorSchemePart);
            if (fore.IsEmpty) fore = ForeColor;
            var trim = Style.TextTrimming == eStyleTextTrimming.EllipsisCharacter ? StringTrimming.EllipsisCharacter : StringTrimming.None;
            if (!Style.TextShadowColor.IsEmpty)
                Painter.Text(g, Text, Font, Style.TextShadowColor, new Rectangle(tr.X + 1, tr.Y + 1, tr.Width, tr.Height),
                    (StringAlignment)Style.TextAlignment, (StringAlignment)Style.TextLineAlignment, trim);
            Painter.Text(g, Text, Font, fore, tr, (StringAlignment)Style.TextAlignment, (StringAlignment)Style.TextLineAlignment, trim);
        }
    }
}
