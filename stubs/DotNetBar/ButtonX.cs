// Stand-in for DevComponents.DotNetBar.ButtonX: a Windows Forms Button painted in the suite's
// colour tables and shape, with its image at a fixed size and position, a drop-down of ButtonItems
// (SubItems, opened from the arrow at its side) and keyboard shortcuts (Shortcuts).
using System;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Windows.Forms;

namespace DevComponents.DotNetBar
{
    public class ButtonX : Button
    {
        private const int ArrowWidth = 14;
        private Image image;
        private Size imageFixedSize;
        private bool hot, pressed, downOnArrow;

        public ButtonX()
        {
            SetStyle(ControlStyles.UserPaint | ControlStyles.AllPaintingInWmPaint | ControlStyles.OptimizedDoubleBuffer
                | ControlStyles.ResizeRedraw | ControlStyles.SupportsTransparentBackColor, true);
            SubItems = new SubItemsCollection();
            SubItems.Changed += (s, e) => Invalidate();
            Shortcuts = new ShortcutsCollection(this);
        }

        public eButtonColor ColorTable { get; set; } = eButtonColor.Flat;
        public eImagePosition ImagePosition { get; set; }
        public ePopupSide PopupSide { get; set; }
        public ShapeDescriptor Shape { get; set; }
        public eDotNetBarStyle Style { get; set; }
        public SubItemsCollection SubItems { get; }
        public ShortcutsCollection Shortcuts { get; }

        public new Image Image
        {
            get { return image; }
            set { image = value; UpdateImage(); }
        }

        /// <summary>The size the image is drawn at (empty: its own size).</summary>
        public Size ImageFixedSize
        {
            get { return imageFixedSize; }
            set { imageFixedSize = value; UpdateImage(); }
        }

        private Image shown;
        private void UpdateImage()
        {
            shown = Painter.Scaled(image, imageFixedSize);
            Invalidate();
        }

        private Rectangle ArrowRect => SubItems.Count == 0 ? Rectangle.Empty
            : new Rectangle(ClientSize.Width - ArrowWidth, 0, ArrowWidth, ClientSize.Height);

        protected override void OnMouseEnter(EventArgs e) { hot = true; Invalidate(); base.OnMouseEnter(e); }
        protected override void OnMouseLeave(EventArgs e) { hot = false; pressed = false; Invalidate(); base.OnMouseLeave(e); }
        protected override void OnMouseDown(MouseEventArgs e)
        {
            if (e.Button == MouseButtons.Left) { pressed = true; downOnArrow = ArrowRect.Contains(e.Location); Invalidate(); }
            base.OnMouseDown(e);
        }
        protected override void OnMouseUp(MouseEventArgs e) { pressed = false; Invalidate(); base.OnMouseUp(e); }
        protected override void OnGotFocus(EventArgs e) { Invalidate(); base.OnGotFocus(e); }
        protected override void OnLostFocus(EventArgs e) { Invalidate(); base.OnLostFocus(e); }

        /// <summary>A click on the arrow opens the drop-down; elsewhere it is the button's Click.</summary>
        protected override void OnClick(EventArgs e)
        {
            if (downOnArrow && SubItems.Count > 0) { downOnArrow = false; ShowPopup(); return; }
            base.OnClick(e);
        }

        private void ShowPopup()
        {
            var menu = new ContextMenuStrip();
            foreach (var item in SubItems)
            {
                if (item.BeginGroup && menu.Items.Count > 0) menu.Items.Add(new ToolStripSeparator());
                var b = item as ButtonItem;
                var entry = new ToolStripMenuItem(item.Text, b?.Image) { ToolTipText = item.Tooltip };
                var it = item;
                entry.Click += (s, a) => it.RaiseClick();
                menu.Items.Add(entry);
            }
            menu.Closed += (s, a) => BeginInvoke((MethodInvoker)menu.Dispose);
            switch (PopupSide)
            {
                case ePopupSide.Right: menu.Show(this, new Point(Width, 0)); break;
                case ePopupSide.Left: menu.Show(this, Point.Empty, ToolStripDropDownDirection.Left); break;
                case ePopupSide.Top: menu.Show(this, Point.Empty, ToolStripDropDownDirection.AboveRight); break;
                default: menu.Show(this, new Point(0, Height)); break;
            }
        }

        /// <summary>Top, bottom and border colours of the colour table; hot: the mouse is over it.</summary>
        private void Colors(bool hotOrPressed, out Color top, out Color bottom, out Color border, out bool always)
        {
            always = ColorTable.ToString().EndsWith("WithBackground") || ColorTable == eButtonColor.BlueOrb;
            switch (ColorTable)
            {
                case eButtonColor.OrangeWithBackground:
                    top = Color.FromArgb(255, 244, 214); bottom = Color.FromArgb(255, 199, 116); border = Color.FromArgb(194, 118, 43); break;
                case eButtonColor.Magenta:
                case eButtonColor.MagentaWithBackground:
                    top = Color.FromArgb(252, 230, 248); bottom = Color.FromArgb(226, 157, 214); border = Color.FromArgb(160, 70, 150); break;
                case eButtonColor.Flat:
                    top = bottom = BackColor.A == 255 ? BackColor : SystemColors.Control; border = SystemColors.ControlDark; always = true; break;
                default:
                    top = Color.FromArgb(227, 239, 255); bottom = Color.FromArgb(165, 202, 250); border = Color.FromArgb(101, 147, 207); break;
            }
            if (hotOrPressed && ColorTable != eButtonColor.Flat)
            {
                top = Color.FromArgb(255, 248, 220); bottom = Color.FromArgb(255, 214, 120); border = Color.FromArgb(219, 161, 64);
            }
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            var g = e.Graphics;
            g.SmoothingMode = SmoothingMode.AntiAlias;
            var r = new Rectangle(0, 0, ClientSize.Width - 1, ClientSize.Height - 1);
            if (r.Width <= 0 || r.Height <= 0) return;
            bool active = Enabled && (hot || pressed || Focused);
            Colors(Enabled && (hot || pressed), out Color top, out Color bottom, out Color border, out bool always);
            using (var path = Shape != null ? Shape.GetPath(r) : Painter.RoundRect(r, 2, 2, 2, 2))
            {
                if (always || active)
                {
                    if (pressed) { var t = top; top = bottom; bottom = t; }
                    if (!Enabled) { top = ControlPaint.Light(top); bottom = ControlPaint.Light(bottom); }
                    using (var b = new LinearGradientBrush(r, top, bottom, 90f)) g.FillPath(b, path);
                    using (var p = new Pen(Enabled ? border : SystemColors.ControlDark)) g.DrawPath(p, path);
                }
            }
            g.SmoothingMode = SmoothingMode.Default;

            var content = Rectangle.FromLTRB(3, 3, ClientSize.Width - 3 - (SubItems.Count > 0 ? ArrowWidth : 0), ClientSize.Height - 3);
            var textRect = content;
            if (shown != null)
            {
                Size s = shown.Size;
                Rectangle ir;
                if (ImagePosition == eImagePosition.Top)
                {
                    ir = new Rectangle(content.Left + (content.Width - s.Width) / 2, content.Top, s.Width, s.Height);
                    textRect = Rectangle.FromLTRB(content.Left, ir.Bottom + 1, content.Right, content.Bottom);
                }
                else
                {
                    ir = new Rectangle(content.Left, content.Top + (content.Height - s.Height) / 2, s.Width, s.Height);
                    textRect = Rectangle.FromLTRB(ir.Right + 3, content.Top, content.Right, content.Bottom);
                }
                if (Enabled) g.DrawImage(shown, ir);
                else ControlPaint.DrawImageDisabled(g, shown, ir.X, ir.Y, Color.Transparent);
            }
            TextRenderer.DrawText(g, Text, Font, textRect, Enabled ? ForeColor : SystemColors.GrayText,
                TextFormatFlags.HorizontalCenter | TextFormatFlags.VerticalCenter | TextFormatFlags.WordBreak);

            if (SubItems.Count > 0)
            {
                var a = ArrowRect;
                using (var p = new Pen(Color.FromArgb(120, border))) g.DrawLine(p, a.Left, a.Top + 3, a.Left, a.Bottom - 4);
                int cx = a.Left + a.Width / 2, cy = a.Top + a.Height / 2;
                using (var b = new SolidBrush(Enabled ? ForeColor : SystemColors.GrayText))
                    g.FillPolygon(b, new[] { new Point(cx - 3, cy - 1), new Point(cx + 4, cy - 1), new Point(cx, cy + 3) });
            }
            if (Focused && ShowFocusCues) ControlPaint.DrawFocusRectangle(g, Rectangle.Inflate(ClientRectangle, -3, -3));
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing) ShortcutsCollection.Unregister(this);
            base.Dispose(disposing);
        }
    }

    /// <summary>The keys that click a ButtonX while its form is the active one.</summary>
    public class ShortcutsCollection : Collection<eShortcut>
    {
        private static readonly List<ButtonX> buttons = new List<ButtonX>();
        private static Filter filter;
        private readonly ButtonX owner;

        internal ShortcutsCollection(ButtonX owner) { this.owner = owner; }

        protected override void InsertItem(int index, eShortcut item)
        {
            base.InsertItem(index, item);
            if (!buttons.Contains(owner)) buttons.Add(owner);
            if (filter == null) { filter = new Filter(); Application.AddMessageFilter(filter); }
        }

        internal static void Unregister(ButtonX b) { buttons.Remove(b); }

        private sealed class Filter : IMessageFilter
        {
            public bool PreFilterMessage(ref Message m)
            {
                const int WM_KEYDOWN = 0x100, WM_SYSKEYDOWN = 0x104;
                if (m.Msg != WM_KEYDOWN && m.Msg != WM_SYSKEYDOWN) return false;
                var key = (eShortcut)(((Keys)(int)(long)m.WParam & Keys.KeyCode) | Control.ModifierKeys);
                Form active = Form.ActiveForm;
                if (active != null && active.IsMdiContainer && active.ActiveMdiChild != null) active = active.ActiveMdiChild;
                foreach (var b in buttons.ToArray())
                {
                    if (b.Shortcuts.Contains(key) && b.Visible && b.Enabled && b.FindForm() == active)
                    {
                        b.PerformClick();
                        return true;
                    }
                }
                return false;
            }
        }
    }
}
