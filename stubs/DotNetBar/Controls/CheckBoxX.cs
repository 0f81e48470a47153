// Stand-in for DevComponents.DotNetBar.Controls.CheckBoxX: a Windows Forms CheckBox.
using System.Windows.Forms;

namespace DevComponents.DotNetBar.Controls
{
    public class CheckBoxX : CheckBox
    {
    }
}
