// Stand-in for DevComponents.DotNetBar.Office2007Form: the suite's form with its own caption; here
// a plain Windows Forms Form whose caption the window manager draws.
using System.Drawing;
using System.Windows.Forms;

namespace DevComponents.DotNetBar
{
    public class Office2007Form : Form
    {
        /// <summary>The font of the caption; the window manager's caption keeps its own.</summary>
        public Font CaptionFont { get; set; }
    }
}
