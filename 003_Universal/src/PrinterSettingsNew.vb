' Partial form class, built on a DotNetBar Office2007 form, that holds a printer-settings screen:
' combo boxes, text boxes, buttons, labels and a file-open dialog, plus a connection and a
' companyregisteration object created with each form instance. The constructor lays out the
' controls, and Dispose releases the designer's component container before the base form tears
' down.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class PrinterSettingsNew
    Inherits DevComponents.DotNetBar.Office2007Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handler methods attach to these controls through Handles clauses;
    ''' reassigning a field moves those handlers to the new control.
    ''' </summary>
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents lblQtnMrp As System.Windows.Forms.Label
    Friend WithEvents cmbcopies As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents cmbctype As System.Windows.Forms.ComboBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents cmbonline As System.Windows.Forms.ComboBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents cmbinc_tax As System.Windows.Forms.ComboBox
    Friend WithEvents cbopdf As System.Windows.Forms.ComboBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtPrinterName As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents txtpath As System.Windows.Forms.TextBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Label24 As System.Windows.Forms.Label

    ''' <summary>
    ''' Field initializers run before the constructor body, so con1 and com already exist when
    ''' InitializeComponent is called.
    ''' </summary>
    Dim con1 As New connection
    Dim com As New companyregisteration

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' components stays Nothing when the designer added no container-owned components, so
            ' the check avoids a null call.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Placed in Finally so the base form is still disposed even if disposing the component
            ' container throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
