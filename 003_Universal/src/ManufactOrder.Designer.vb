<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ManufactOrder
    Inherits PurchaseSaleOrder

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblAdvance = New System.Windows.Forms.Label()
        Me.txtAdvance = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'lblAdvance
        '
        Me.lblAdvance.AutoSize = True
        Me.lblAdvance.BackColor = System.Drawing.Color.Transparent
        Me.lblAdvance.Location = New System.Drawing.Point(270, 511)
        Me.lblAdvance.Name = "lblAdvance"
        Me.lblAdvance.TabIndex = 0
        Me.lblAdvance.Text = "Advance :"
        Me.lblAdvance.Visible = False
        '
        'txtAdvance
        '
        Me.txtAdvance.Location = New System.Drawing.Point(330, 508)
        Me.txtAdvance.Name = "txtAdvance"
        Me.txtAdvance.Size = New System.Drawing.Size(120, 20)
        Me.txtAdvance.TabIndex = 1
        Me.txtAdvance.Visible = False
        '
        'ManufactOrder
        '
        Me.Controls.Add(Me.txtAdvance)
        Me.Controls.Add(Me.lblAdvance)
        Me.Name = "ManufactOrder"
        Me.Text = "Manufacturing Order"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblAdvance As System.Windows.Forms.Label
    Friend WithEvents txtAdvance As System.Windows.Forms.TextBox
End Class
