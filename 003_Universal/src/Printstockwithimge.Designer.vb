<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Printstockwithimge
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
        Me.CrystalReportViewer1 = New CrystalDecisions.Windows.Forms.CrystalReportViewer()
        Me.ReportStockimage1 = New Universal.ReportStockimage()
        Me.SuspendLayout()
        '
        'Bt_Print
        '
        Me.Bt_Print.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bt_Print.Location = New System.Drawing.Point(812, 12)
        Me.Bt_Print.Name = "Bt_Print"
        Me.Bt_Print.Size = New System.Drawing.Size(78, 23)
        Me.Bt_Print.TabIndex = 11
        Me.Bt_Print.Text = "Print"
        Me.Bt_Print.UseVisualStyleBackColor = True
        '
        'CrystalReportViewer1
        '
        Me.CrystalReportViewer1.ActiveViewIndex = 0
        Me.CrystalReportViewer1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CrystalReportViewer1.DisplayGroupTree = False
        Me.CrystalReportViewer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CrystalReportViewer1.Location = New System.Drawing.Point(0, 0)
        Me.CrystalReportViewer1.Name = "CrystalReportViewer1"
        Me.CrystalReportViewer1.ReportSource = Me.ReportStockimage1
        Me.CrystalReportViewer1.Size = New System.Drawing.Size(953, 484)
        Me.CrystalReportViewer1.TabIndex = 1
        '
        'Printstockwithimge
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(953, 484)
        Me.Controls.Add(Me.Bt_Print)
        Me.Controls.Add(Me.CrystalReportViewer1)
        Me.Name = "Printstockwithimge"
        Me.Text = "Printstockwithimge"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CrystalReportViewer1 As CrystalDecisions.Windows.Forms.CrystalReportViewer
    Friend WithEvents Bt_Print As System.Windows.Forms.Button
    Friend WithEvents ReportStockimage1 As Universal.ReportStockimage
End Class
