<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FxPrintPriview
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
        Me.Bt_Print = New System.Windows.Forms.Button()
        Me.Bt_Exit = New System.Windows.Forms.Button()
        Me.CrystalReportViewer1 = New CrystalDecisions.Windows.Forms.CrystalReportViewer()
        Me.SuspendLayout()
        '
        'Bt_Print
        '
        Me.Bt_Print.Location = New System.Drawing.Point(578, 6)
        Me.Bt_Print.Name = "Bt_Print"
        Me.Bt_Print.Size = New System.Drawing.Size(75, 23)
        Me.Bt_Print.TabIndex = 0
        Me.Bt_Print.Text = "&Print"
        Me.Bt_Print.UseVisualStyleBackColor = True
        '
        'Bt_Exit
        '
        Me.Bt_Exit.Location = New System.Drawing.Point(659, 6)
        Me.Bt_Exit.Name = "Bt_Exit"
        Me.Bt_Exit.Size = New System.Drawing.Size(75, 23)
        Me.Bt_Exit.TabIndex = 1
        Me.Bt_Exit.Text = "E&xit"
        Me.Bt_Exit.UseVisualStyleBackColor = True
        '
        'CrystalReportViewer1
        '
        Me.CrystalReportViewer1.ActiveViewIndex = -1
        Me.CrystalReportViewer1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CrystalReportViewer1.DisplayGroupTree = False
        Me.CrystalReportViewer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CrystalReportViewer1.Location = New System.Drawing.Point(0, 0)
        Me.CrystalReportViewer1.Name = "CrystalReportViewer1"
        Me.CrystalReportViewer1.Size = New System.Drawing.Size(921, 471)
        Me.CrystalReportViewer1.TabIndex = 2
        '
        'FxPrintPriview
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(921, 471)
        Me.Controls.Add(Me.CrystalReportViewer1)
        Me.Controls.Add(Me.Bt_Exit)
        Me.Controls.Add(Me.Bt_Print)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "FxPrintPriview"
        Me.Text = "Print Preview"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Bt_Print As System.Windows.Forms.Button
    Friend WithEvents Bt_Exit As System.Windows.Forms.Button
    Friend WithEvents CrystalReportViewer1 As CrystalDecisions.Windows.Forms.CrystalReportViewer
End Class
