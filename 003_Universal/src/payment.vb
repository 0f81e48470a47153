' Declares the controls and per-instance helper objects of a Windows Forms window, along with its
' constructor and its disposal. When an instance is created, the field initializers run after the
' base Form constructor and before the constructor body, so every helper object and the
' SqlConnection exist before InitializeComponent builds the controls. The helpers are private
' fields that every member of the partial class can share. con1 is built from a string read off
' con, so the order of those declarations matters. Dispose releases the component container only
' on an explicit dispose, and it hands off to the base Form in every case.
Imports System.Data.SqlClient
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class payment
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control is Friend, so any code in the same assembly can read or set it. It is also
    ''' WithEvents, so methods with a Handles clause naming the field get attached to it, and
    ''' assigning a new object to the field moves those handlers to the new object.
    ''' </summary>
    Friend WithEvents dgv1 As System.Windows.Forms.DataGridView
    Friend WithEvents cb1 As System.Windows.Forms.CheckBox
    Friend WithEvents txtincharge As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The numbered grid columns are separate objects from the col-prefixed columns further down. A
    ''' column belongs to a grid only once it is added to that grid's Columns collection, so
    ''' declaring it here adds it nowhere.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dtpPaydate As System.Windows.Forms.DateTimePicker
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dtpcdate As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtcamt As System.Windows.Forms.TextBox
    Friend WithEvents txtPayment As System.Windows.Forms.TextBox
    Friend WithEvents txttotalbal As System.Windows.Forms.TextBox
    Friend WithEvents txtcno As System.Windows.Forms.TextBox
    Friend WithEvents txtbank As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txttotalpaid As System.Windows.Forms.TextBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents txtBalance As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txttotalamount As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtactual As System.Windows.Forms.TextBox
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtid As System.Windows.Forms.TextBox
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents cbobranch As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    ''' <summary>
    ''' txtaccno and txttobank are ComboBoxes despite their prefix. Code reading them must use
    ''' ComboBox members such as Text or SelectedItem, not TextBox-only ones.
    ''' </summary>
    Friend WithEvents txtaccno As System.Windows.Forms.ComboBox
    Friend WithEvents txttobank As System.Windows.Forms.ComboBox
    Friend WithEvents btnrefresh As System.Windows.Forms.Button
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents btnPay As System.Windows.Forms.Button
    Friend WithEvents btndelete As System.Windows.Forms.Button
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents txtaccno1 As System.Windows.Forms.TextBox
    Friend WithEvents ExpandablePanel1 As DevComponents.DotNetBar.ExpandablePanel
    Friend WithEvents rb6 As System.Windows.Forms.RadioButton
    Friend WithEvents rb5 As System.Windows.Forms.RadioButton
    Friend WithEvents rb4 As System.Windows.Forms.RadioButton
    Friend WithEvents txttobank1 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents rb2 As System.Windows.Forms.RadioButton
    Friend WithEvents rb3 As System.Windows.Forms.RadioButton
    Friend WithEvents rb1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblid As System.Windows.Forms.Label
    Friend WithEvents btnmodify As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txt2 As System.Windows.Forms.TextBox
    Friend WithEvents txt1 As System.Windows.Forms.TextBox
    Friend WithEvents txtcinhand As System.Windows.Forms.TextBox
    Friend WithEvents txtcheque As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtoeid As System.Windows.Forms.TextBox
    ''' <summary>
    ''' cbostation is a TextBox despite its prefix, so it has no Items list or SelectedIndex.
    ''' </summary>
    Friend WithEvents cbostation As System.Windows.Forms.TextBox
    Friend WithEvents txtfyear As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtchequeold As System.Windows.Forms.TextBox
    Friend WithEvents txt2old As System.Windows.Forms.TextBox
    Friend WithEvents btnprint1 As System.Windows.Forms.Button
    Friend WithEvents lblpid As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtTotal As System.Windows.Forms.TextBox
    ''' <summary>
    ''' These three tax fields are TextBoxX controls from the DotNetBar library, not standard
    ''' TextBoxes. Code that handles both kinds together must go through members shared by both.
    ''' </summary>
    Friend WithEvents txtSGST As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtCGST As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtTaxper As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn20 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' btnselect is a DataGridViewButtonColumn, not a Button. A click in one of its cells raises
    ''' the owning grid's CellContentClick or CellClick event with that column's index, and raises
    ''' no Click event of its own.
    ''' </summary>
    Friend WithEvents btnselect As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents colid As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colstation As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colincharge As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colPaydate1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colPayment1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colcamt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colBalAmt1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colsid As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colsstate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colbank As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colchno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colchdate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colmode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents coltobank As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colbranch As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colaccno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTaxper As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCTaxable As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colBTaxable As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCGST As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSGST As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTotal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn22 As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' Instance field initializers run in declaration order each time the form is constructed, so
    ''' con must already hold an object before con1's initializer reads con.dupconstr. Moving con1
    ''' above this line would make that read hit Nothing and fail the whole construction.
    ''' </summary>
    Dim con As New connection
    ''' <summary>
    ''' Each New here runs that class's constructor every time the form is created. An exception
    ''' thrown by any of them escapes from New, and no form object is produced.
    ''' </summary>
    Dim pe As New PurchaseEntry
    Dim os As New otherstationstock
    Dim com As New companyregisteration
    Dim fc As New Finantialclass
    ''' <summary>
    ''' trans is Nothing until a member assigns it. Code that uses it must first have begun a
    ''' transaction on an open connection.
    ''' </summary>
    Dim trans As SqlTransaction
    ''' <summary>
    ''' Constructing a SqlConnection only stores the connection string and does not open it. Callers
    ''' must call Open before running commands and must close it themselves, because Dispose below
    ''' does not touch this field.
    ''' </summary>
    Dim con1 As New SqlConnection(con.dupconstr)
    Dim Usr As New clsUserRights
    Dim num As New Num2Words
    Dim co As New companyregisterationclass
    ''' <summary>
    ''' username starts as Nothing, not an empty string, until some member assigns it.
    ''' </summary>
    Dim username As String
    Dim act As New activityclass
    ''' <summary>
    ''' i is a form-level Integer that starts at 0. Its value persists between calls to different
    ''' members, so each user must reset it as needed.
    ''' </summary>
    Dim i As Integer

    ''' <summary>
    ''' The class carries the DesignerGenerated attribute, and it declares its own constructor. In
    ''' that case the compiler adds no InitializeComponent call, so removing the call here would
    ''' leave every control field Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes sure the base Form releases its window handle and child controls
        ' even if disposing the container throws.
        Try
            ' disposing is True only for an explicit Dispose call, not during finalization, which
            ' is when other managed objects are still safe to touch. components stays Nothing when
            ' the form holds no container-owned components, so the null check avoids a
            ' NullReferenceException.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The original disposing flag is passed on unchanged, so the base class takes the same
            ' managed or finalizer-only path.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
