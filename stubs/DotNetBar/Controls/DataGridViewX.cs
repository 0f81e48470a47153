// Stand-in for DevComponents.DotNetBar.Controls.DataGridViewX: a Windows Forms DataGridView.
using System.Windows.Forms;

namespace DevComponents.DotNetBar.Controls
{
    public class DataGridViewX : DataGridView
    {
    }
}
