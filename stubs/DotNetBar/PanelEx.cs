// Stand-in for DevComponents.DotNetBar.PanelEx: a Windows Forms Panel that paints the gradient,
// border and text of its Style (an ItemStyle).
using System;
using System.Drawing;
using System.Windows.Forms;

namespace DevComponents.DotNetBar
{
    public class PanelEx : Panel
    {
        public PanelEx()
        {
            SetStyle(ControlStyles.UserPaint | ControlStyles.AllPaintingInWmPaint | ControlStyles.OptimizedDoubleBuffer
                | ControlStyles.ResizeRedraw | ControlStyles.SupportsTransparentBackColor, true);
        }

        /// <summary>The colour around the panel's own painting.</summary>
        public Color CanvasColor { get; set; } = SystemColors.Control;
        public eDotNetBarStyle ColorSchemeStyle { get; set; } = eDotNetBarStyle.Office2007;
        public ItemStyle Style { get; } = new ItemStyle();

        /// <summary>The part of the panel that Style paints.</summary>
        protected virtual Rectangle StyleBounds => ClientRectangle;

        // The gradient goes with the background, so that transparent child controls show it.
        protected override void OnPaintBackground(PaintEventArgs e)
        {
            base.OnPaintBackground(e);
            Style.PaintBackground(e.Graphics, StyleBounds);
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            Style.PaintBorderAndText(e.Graphics, StyleBounds, Text, Font, ForeColor);
            base.OnPaint(e);
        }

        protected override void OnTextChanged(EventArgs e)
        {
            Invalidate();
            base.OnTextChanged(e);
        }
    }
}
