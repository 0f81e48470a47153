<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form8PrintWin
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
        Me.report8dataset = New Universal.report8dataset()
        Me.All_Bill_MasterBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.duplicatedataset = New Universal.duplicatedataset()
        Me.duplicatebillmasterBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.report8dataset, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.All_Bill_MasterBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.duplicatedataset, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.duplicatebillmasterBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'report8dataset
        '
        Me.report8dataset.DataSetName = "report8dataset"
        Me.report8dataset.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'All_Bill_MasterBindingSource
        '
        Me.All_Bill_MasterBindingSource.DataMember = "All_Bill_Master"
        Me.All_Bill_MasterBindingSource.DataSource = Me.report8dataset
        '
        'duplicatedataset
        '
        Me.duplicatedataset.DataSetName = "duplicatedataset"
        Me.duplicatedataset.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'duplicatebillmasterBindingSource
        '
        Me.duplicatebillmasterBindingSource.DataMember = "duplicatebillmaster"
        Me.duplicatebillmasterBindingSource.DataSource = Me.duplicatedataset
        '
        'Form8PrintWin
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(698, 414)
        Me.Name = "Form8PrintWin"
        Me.Text = "Print"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.report8dataset, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.All_Bill_MasterBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.duplicatedataset, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.duplicatebillmasterBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents All_Bill_MasterBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents report8dataset As Universal.report8dataset
    Friend WithEvents duplicatebillmasterBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents duplicatedataset As Universal.duplicatedataset


End Class
