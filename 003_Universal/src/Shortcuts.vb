' Declares the designer half of a Windows Forms form built from DevComponents DotNetBar buttons, a
' navigation pane panel and a link label, alongside helper objects and a SqlConnection that are
' created with each instance. Field initializers run before the constructor calls
' InitializeComponent, so the helpers exist before the controls are set up.
Imports System.Data.SqlClient
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Shortcuts
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' con1 reads con.dupconstr in its initializer, which works only because con is declared first
    ''' in this Dim; swapping them would make creating the form fail.
    ''' </summary>
    Dim con As New connection, con1 As New SqlConnection(con.dupconstr)
    Dim op As New operations
    Dim com As New companyregisteration

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are released only on explicit disposal, not from a finalizer.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs in Finally so the base form is disposed even if releasing components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls' events.
    ''' </summary>
    Friend WithEvents btnFDpnRepo As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnFmahine As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnfCapRepo As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnfTrade As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnfPl As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnftrail As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnfDispayLedger As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnfBal As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnReceiptrepo As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnPaymentRepo As DevComponents.DotNetBar.ButtonX
    Friend WithEvents NavigationPanePanel7 As DevComponents.DotNetBar.NavigationPanePanel
    Friend WithEvents ButtonItem7 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSmsSettings As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnBonusMaster As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnBonusTran As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX3 As DevComponents.DotNetBar.ButtonX
End Class
