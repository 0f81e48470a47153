Imports System.Windows.Forms.SendKeys
Imports DevComponents.DotNetBar
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Partial Public Class UniversalMaster
    Inherits Office2007Form

    Dim st As New settingsclass
    Dim act As New activityclass
    Dim reg As New companyregisterationclass
    Dim log As New loginclass
    Dim op As New operations
    Dim com As New companyregisteration
    Dim con As New connection
    ''' <summary>
    ''' Initializers run in declaration order, so con must stay above this line; this creates the
    ''' connection without opening it.
    ''' </summary>
    Dim con1 As New SqlConnection(con.dupconstr())
    Public User As New clsUserRights

    Public Sub New()
        InitializeComponent()
        AddHandler Controls.OfType(Of MdiClient)().First().ControlAdded, AddressOf mdichildadded
    End Sub

    ''' <summary>
    ''' The menus open their forms as MDI children, move them into Panel1 and mostly set them
    ''' Normal. Mono keeps no size to restore for a form maximized in its designer before it is
    ''' shown, so Normal would shrink it to its caption: such a form comes in Normal instead, at
    ''' the size its designer gives it.
    ''' </summary>
    Private Sub mdichildadded(ByVal sender As Object, ByVal e As ControlEventArgs)
        Dim f As Form = TryCast(e.Control, Form)
        If f IsNot Nothing AndAlso f.WindowState = FormWindowState.Maximized Then f.WindowState = FormWindowState.Normal
        If f IsNot Nothing AndAlso watched.Add(f) Then
            If f.IsHandleCreated Then loaded.Add(f)
            AddHandler f.FormClosing, AddressOf mdichildclosing
            AddHandler f.Load, Sub() loaded.Add(f)
            AddHandler f.Disposed, Sub()
                                       watched.Remove(f)
                                       loaded.Remove(f)
                                   End Sub
        End If
    End Sub

    ''' <summary>
    ''' A form that closes itself in its Load (a report with no financial year set) is closed once
    ''' Show has finished, as on Windows: Mono disposes it at once, and the rest of Show then fails.
    ''' The Load handler added above runs after the form's own, so until it has run (for a form not
    ''' shown before) the form is still loading; a close put off once goes through the next time.
    ''' </summary>
    Private ReadOnly watched As New HashSet(Of Form), loaded As New HashSet(Of Form)

    Private Sub mdichildclosing(ByVal sender As Object, ByVal e As FormClosingEventArgs)
        Dim f As Form = sender
        If e.CloseReason = CloseReason.UserClosing AndAlso loaded.Add(f) AndAlso f.IsHandleCreated Then
            e.Cancel = True
            f.BeginInvoke(New MethodInvoker(AddressOf f.Close))
        End If
    End Sub

    ''' <summary>
    ''' The menus show a form under the MDI client and then move it into Panel1. Mono moves the
    ''' control but leaves its window under the MDI client, behind Panel1, where it can't be seen;
    ''' its window is put under Panel1 here, as Windows does. (XplatUI is Mono's window layer; on
    ''' .NET there is none and nothing is done.)
    ''' </summary>
    Private Sub panel1formadded(ByVal sender As Object, ByVal e As ControlEventArgs) Handles Panel1.ControlAdded
        Dim xplat As Type = GetType(Form).Assembly.GetType("System.Windows.Forms.XplatUI")
        If xplat IsNot Nothing AndAlso TypeOf e.Control Is Form AndAlso e.Control.IsHandleCreated Then
            xplat.GetMethod("SetParent", Reflection.BindingFlags.Static Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public).Invoke(Nothing, New Object() {e.Control.Handle, Panel1.Handle})
        End If
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Skip on the finalizer path, or when the designer created no components.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
End Class
