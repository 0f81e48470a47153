// Stand-in for DevComponents.DotNetBar.LabelX: a Windows Forms Label with the suite's text
// alignment (vertically centred) and its transparent background, which shows its parent's.
using System.Drawing;
using System.Windows.Forms;

namespace DevComponents.DotNetBar
{
    public class LabelX : Label
    {
        private StringAlignment textAlignment;

        public LabelX() { TextAlign = ContentAlignment.MiddleLeft; BackColor = Color.Transparent; }

        public eDotNetBarStyle Style { get; set; }

        /// <summary>Whether long text goes on to further lines; otherwise it ends in an ellipsis.</summary>
        public bool WordWrap
        {
            get { return !AutoEllipsis; }
            set { AutoEllipsis = !value; }
        }

        public StringAlignment TextAlignment
        {
            get { return textAlignment; }
            set
            {
                textAlignment = value;
                TextAlign = value == StringAlignment.Center ? ContentAlignment.MiddleCenter
                    : value == StringAlignment.Far ? ContentAlignment.MiddleRight : ContentAlignment.MiddleLeft;
            }
        }
    }
}
