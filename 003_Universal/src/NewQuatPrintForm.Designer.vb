<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NewQuatPrintForm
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
        Me.components = New System.ComponentModel.Container()
        Me.QUATPRINTBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.QuatPrintDSET = New Universal.QuatPrintDSET()
        CType(Me.QUATPRINTBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QuatPrintDSET, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'QUATPRINTBindingSource
        '
        Me.QUATPRINTBindingSource.DataMember = "QUATPRINT"
        Me.QUATPRINTBindingSource.DataSource = Me.QuatPrintDSET
        '
        'QuatPrintDSET
        '
        Me.QuatPrintDSET.DataSetName = "QuatPrintDSET"
        Me.QuatPrintDSET.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'NewQuatPrintForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(813, 489)
        Me.Name = "NewQuatPrintForm"
        Me.Text = "NewQuatPrintForm"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.QUATPRINTBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QuatPrintDSET, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents QUATPRINTBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents QuatPrintDSET As Universal.QuatPrintDSET
End Class
