// Stand-in for the Windows calculator (calc.exe), which is not to be had here; the Shortcuts'
// Calculator button starts it with Shell("calc.exe"). A plain window: a sum typed or clicked in
// (digits, + - * / and brackets) is worked out on = or Enter.
using System;
using System.Data;
using System.Drawing;
using System.Globalization;
using System.Windows.Forms;

namespace Calculator
{
    public class CalculatorForm : Form
    {
        private readonly TextBox display = new TextBox { Dock = DockStyle.Top, TextAlign = HorizontalAlignment.Right, Font = new Font(FontFamily.GenericSansSerif, 14) };

        public CalculatorForm()
        {
            Text = "Calculator";
            ClientSize = new Size(240, 260);
            var keys = new TableLayoutPanel { Dock = DockStyle.Fill, ColumnCount = 4, RowCount = 5 };
            for (int i = 0; i < 4; i++) keys.ColumnStyles.Add(new ColumnStyle(SizeType.Percent, 25));
            for (int i = 0; i < 5; i++) keys.RowStyles.Add(new RowStyle(SizeType.Percent, 20));
            foreach (var key in new[] { "7", "8", "9", "/", "4", "5", "6", "*", "1", "2", "3", "-", "0", ".", "=", "+", "(", ")", "C", "" })
            {
                if (key == "") continue;
                var b = new Button { Text = key, Dock = DockStyle.Fill };
                b.Click += (s, e) => Press(key);
                keys.Controls.Add(b);
            }
            Controls.Add(keys);
            Controls.Add(display);
            display.KeyDown += (s, e) => { if (e.KeyCode == Keys.Enter) { Press("="); e.SuppressKeyPress = true; } };
        }

        /// <summary>The result of the sum shown, or "Error" where it is not one.</summary>
        public static string Work(string sum)
        {
            try { return Convert.ToDouble(new DataTable().Compute(sum, ""), CultureInfo.InvariantCulture).ToString(CultureInfo.InvariantCulture); }
            catch (Exception) { return "Error"; }
        }

        private void Press(string key)
        {
            if (key == "C") display.Text = "";
            else if (key == "=") display.Text = Work(display.Text);
            else display.AppendText(key);
        }

        [STAThread]
        public static void Main()
        {
            Application.EnableVisualStyles();
            Application.Run(new CalculatorForm());
        }
    }
}
