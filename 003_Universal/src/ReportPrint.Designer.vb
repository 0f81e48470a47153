<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportPrint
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
        Me.CrystalReportViewer1 = New CrystalDecisions.Windows.Forms.CrystalReportViewer()
        Me.Mangopurbill1 = New Universal.mangopurbill()
        Me.reportDocument2 = New CrystalDecisions.CrystalReports.Engine.ReportDocument()
        CType(Me.Mangopurbill1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CrystalReportViewer1
        '
        Me.CrystalReportViewer1.ActiveViewIndex = 0
        Me.CrystalReportViewer1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CrystalReportViewer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CrystalReportViewer1.Location = New System.Drawing.Point(0, 0)
        Me.CrystalReportViewer1.Name = "CrystalReportViewer1"
        Me.CrystalReportViewer1.ReportSource = Me.reportDocument2
        Me.CrystalReportViewer1.Size = New System.Drawing.Size(1040, 391)
        Me.CrystalReportViewer1.TabIndex = 0
        '
        'Mangopurbill1
        '
        Me.Mangopurbill1.DataSetName = "mangopurbill"
        Me.Mangopurbill1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'reportDocument2
        '
        Me.reportDocument2.FileName = "rassdk://F:\landavo\marketview2021\inv\Universal\Mango Forms\SalesAllReport.rpt"
        '
        'ReportPrint
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1040, 391)
        Me.Controls.Add(Me.CrystalReportViewer1)
        Me.Name = "ReportPrint"
        Me.Text = "ReportPrint"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.Mangopurbill1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CrystalReportViewer1 As CrystalDecisions.Windows.Forms.CrystalReportViewer
    Friend WithEvents Mangopurbill1 As Universal.mangopurbill
    Friend WithEvents reportDocument2 As CrystalDecisions.CrystalReports.Engine.ReportDocument
End Class
