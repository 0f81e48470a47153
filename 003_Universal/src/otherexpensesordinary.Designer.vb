<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class otherexpensesordinary
    Inherits otherexpenses

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        'otherexpensesordinary
        '
        Me.Name = "otherexpensesordinary"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
