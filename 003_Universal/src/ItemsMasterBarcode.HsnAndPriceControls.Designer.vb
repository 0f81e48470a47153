Partial Class ItemsMasterBarcode
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtPunit As System.Windows.Forms.TextBox
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txthsn As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents btngstmodi As System.Windows.Forms.Button
    Friend WithEvents btngst As System.Windows.Forms.Button
    Friend WithEvents btnhsn As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents chkmodi_store As System.Windows.Forms.CheckBox
    Friend WithEvents txtRsper As System.Windows.Forms.TextBox
    Friend WithEvents lblWsper As System.Windows.Forms.Label
    Friend WithEvents lblRsper As System.Windows.Forms.Label
    Friend WithEvents txtwsper As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents chksell_mode As System.Windows.Forms.CheckBox
    Friend WithEvents btndelete As System.Windows.Forms.Button
    Friend WithEvents colbtnSelect As System.Windows.Forms.DataGridViewButtonColumn
    Public WithEvents chkbyItem As System.Windows.Forms.CheckBox
    Public WithEvents GroupBox1 As System.Windows.Forms.GroupBox
End Class
