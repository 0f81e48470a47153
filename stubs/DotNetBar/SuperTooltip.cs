// Stand-in for DevComponents.DotNetBar.SuperTooltip and SuperTooltipInfo: the tooltip with a
// header, body and footer that a control shows under the mouse, here a Windows Forms ToolTip.
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace DevComponents.DotNetBar
{
    public class SuperTooltip : Component
    {
        private readonly ToolTip tip = new ToolTip();

        public SuperTooltip() { tip.AutoPopDelay = 10000; }

        /// <summary>Kept as given: the Windows Forms tooltip hides as the mouse leaves.</summary>
        public int DelayTooltipHideDuration { get; set; } = 500;
        /// <summary>The widest a tooltip line grows (pixels); longer text wraps.</summary>
        public int MaximumWidth { get; set; }

        public bool ShowTooltipImmediately
        {
            get { return tip.InitialDelay == 0; }
            set { tip.InitialDelay = value ? 0 : 500; tip.ReshowDelay = value ? 0 : 100; }
        }

        public void SetSuperTooltip(object control, SuperTooltipInfo info)
        {
            var c = control as Control;
            if (c == null) return;
            if (info == null) { tip.SetToolTip(c, null); return; }
            if (info.Color == eTooltipColor.Gray) tip.BackColor = Color.Gainsboro;
            else if (info.Color == eTooltipColor.Lime) tip.BackColor = Color.FromArgb(230, 255, 200);
            string text = info.HeaderVisible ? info.HeaderText : "";
            if (!string.IsNullOrEmpty(info.BodyText)) text += (text.Length > 0 ? "\n" : "") + Wrap(info.BodyText, c.Font);
            if (info.FooterVisible && !string.IsNullOrEmpty(info.FooterText)) text += "\n" + info.FooterText;
            tip.SetToolTip(c, text);
        }

        private string Wrap(string text, Font font)
        {
            if (MaximumWidth <= 0 || TextRenderer.MeasureText(text, font).Width <= MaximumWidth) return text;
            var lines = new System.Text.StringBuilder();
            string line = "";
            foreach (var word in text.Split(' '))
            {
                string next = line.Length == 0 ? word : line + " " + word;
                if (line.Length > 0 && TextRenderer.MeasureText(next, font).Width > MaximumWidth) { lines.AppendLine(line); line = word; }
                else line = next;
            }
            return lines.Append(line).ToString();
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing) tip.Dispose();
            base.Dispose(disposing);
        }
    }

    public class SuperTooltipInfo
    {
        public SuperTooltipInfo(string headerText, string footerText, string bodyText, Image bodyImage, Image footerImage, eTooltipColor color)
            : this(headerText, footerText, bodyText, bodyImage, footerImage, color, true, true, Size.Empty) { }

        public SuperTooltipInfo(string headerText, string footerText, string bodyText, Image bodyImage, Image footerImage,
            eTooltipColor color, bool headerVisible, bool footerVisible, Size customSize)
        {
            HeaderText = headerText; FooterText = footerText; BodyText = bodyText;
            Color = color; HeaderVisible = headerVisible; FooterVisible = footerVisible;
        }

        internal string HeaderText { get; }
        internal string FooterText { get; }
        internal string BodyText { get; }
        internal eTooltipColor Color { get; }
        internal bool HeaderVisible { get; }
        internal bool FooterVisible { get; }
    }
}
