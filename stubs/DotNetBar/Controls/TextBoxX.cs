// Stand-in for DevComponents.DotNetBar.Controls.TextBoxX: a Windows Forms TextBox that shows its
// WatermarkText in grey while it is empty and has no focus; Border holds the suite's border style.
using System;
using System.Drawing;
using System.Windows.Forms;

namespace DevComponents.DotNetBar.Controls
{
    public class TextBoxX : TextBox
    {
        private string watermarkText = "";

        public ElementStyle Border { get; } = new ElementStyle();

        public string WatermarkText
        {
            get { return watermarkText; }
            set { watermarkText = value ?? ""; Invalidate(); }
        }

        protected override void WndProc(ref Message m)
        {
            base.WndProc(ref m);
            if (m.Msg == Watermark.WM_PAINT) Watermark.Draw(this, watermarkText, HorizontalAlignment.Left);
        }

        protected override void OnTextChanged(EventArgs e) { Invalidate(); base.OnTextChanged(e); }
        protected override void OnGotFocus(EventArgs e) { Invalidate(); base.OnGotFocus(e); }
        protected override void OnLostFocus(EventArgs e) { Invalidate(); base.OnLostFocus(e); }
    }

    /// <summary>Draws a grey hint over an empty edit control without focus.</summary>
    internal static class Watermark
    {
        public const int WM_PAINT = 0x000F;

        public static void Draw(Control c, string text, HorizontalAlignment align)
        {
            if (string.IsNullOrEmpty(text) || c.Text.Length > 0 || c.Focused || !c.IsHandleCreated) return;
            var flags = TextFormatFlags.VerticalCenter | TextFormatFlags.EndEllipsis | TextFormatFlags.NoPrefix
                | (align == HorizontalAlignment.Right ? TextFormatFlags.Right : align == HorizontalAlignment.Center ? TextFormatFlags.HorizontalCenter : TextFormatFlags.Left);
            var r = c.ClientRectangle;
            r.Inflate(-2, 0);
            using (var g = c.CreateGraphics())
                TextRenderer.DrawText(g, text, c.Font, r, SystemColors.GrayText, flags);
        }
    }
}
