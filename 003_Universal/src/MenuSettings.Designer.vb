<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MenuSettings
    Inherits System.Windows.Forms.Form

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
        Me.tblCtrlHolder = New System.Windows.Forms.TableLayoutPanel()
        Me.SuspendLayout()
        '
        'tblCtrlHolder
        '
        Me.tblCtrlHolder.AutoSize = True
        Me.tblCtrlHolder.ColumnCount = 1
        Me.tblCtrlHolder.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblCtrlHolder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblCtrlHolder.Location = New System.Drawing.Point(0, 0)
        Me.tblCtrlHolder.Name = "tblCtrlHolder"
        Me.tblCtrlHolder.RowCount = 1
        Me.tblCtrlHolder.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tblCtrlHolder.Size = New System.Drawing.Size(674, 412)
        Me.tblCtrlHolder.TabIndex = 3
        '
        'MenuSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(674, 412)
        Me.Controls.Add(Me.tblCtrlHolder)
        Me.MaximizeBox = False
        Me.Name = "MenuSettings"
        Me.Text = "MenuSettings"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tblCtrlHolder As System.Windows.Forms.TableLayoutPanel
End Class
