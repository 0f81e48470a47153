Imports System.Drawing
Imports System.Reflection
Imports System.Windows.Forms
Imports Universal

''' <summary>
''' A new user's first round through the main window: a company is made, picked and
''' logged in to through the program's own start, its menus refreshed (Settings › Refresh Menus,
''' then log out and in again), and every menu item the user sees and every Shortcuts button is
''' clicked once. Each opens its form or shows the program's own message; none may end in an
''' exception, and each form lies within the main window as it opens on a 1366×768 screen. Log
''' out then brings the login back, and Exit the company picker.
''' </summary>
<Collection("Database")>
Public Class MenuWalkTests
    Private ReadOnly output As Abstractions.ITestOutputHelper

    Public Sub New(ByVal output As Abstractions.ITestOutputHelper)
        Me.output = output
    End Sub

    Private Shared ReadOnly Property Main As UniversalMaster
        Get
            Return Universal.My.MyProject.Forms.UniversalMaster
        End Get
    End Property

    Private Shared ReadOnly Property TheLogin As login
        Get
            Return Universal.My.MyProject.Forms.login
        End Get
    End Property

    Private Shared ReadOnly Property Picker As SelectCompany
        Get
            Return Universal.My.MyProject.Forms.SelectCompany
        End Get
    End Property

    ''' <summary>
    ''' Clicks one thing at a time and notes what it did: the forms it opened (closed again
    ''' before the next click), the messages it showed, or the exception it ended in.
    ''' </summary>
    Private Class Walk
        Implements IDisposable
        Public ReadOnly Lines As New List(Of String)
        Public ReadOnly Faults As New List(Of String)
        Public ReadOnly Screen As New Answers With {.Answer = DialogResult.Yes}
        Private ReadOnly dialogs As New List(Of String)
        Private current As String = ""

        Sub New()
            Screen.OnWindow = Sub(f)
                                  If TypeOf f Is Trial Then
                                      dialogs.Add("Trial: " & CType(f, Trial).lblMsg.Text)
                                      CType(f, Trial).btnContinue.PerformClick()
                                  Else
                                      dialogs.Add(f.GetType.Name)
                                      f.Close()
                                  End If
                              End Sub
            AddHandler Application.ThreadException, AddressOf thrown
        End Sub

        Private Sub thrown(ByVal sender As Object, ByVal e As Threading.ThreadExceptionEventArgs)
            Faults.Add(current & ": " & Describe(e.Exception))
        End Sub

        Private Shared Function Describe(ByVal ex As Exception) As String
            While TypeOf ex Is TargetInvocationException AndAlso ex.InnerException IsNot Nothing
                ex = ex.InnerException
            End While
            Dim where As String = If(ex.StackTrace, "").Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).FirstOrDefault(Function(l) l.Contains("Universal."))
            Return ex.GetType.Name & ": " & ex.Message & " " & Trim(where)
        End Function

        ''' <summary>
        ''' Runs one click; the forms it brought up are closed again unless leave is set (the
        ''' start's own windows).
        ''' </summary>
        Public Sub Click(ByVal name As String, ByVal act As Action, Optional ByVal leave As Boolean = False)
            Dim before As New HashSet(Of Form)(Application.OpenForms.Cast(Of Form).Where(Function(f) f.Visible))
            Screen.Messages.Clear()
            dialogs.Clear()
            current = name
            Try
                act()
                Application.DoEvents()
            Catch ex As Exception
                Faults.Add(name & ": " & Describe(ex))
            End Try
            Dim opened As List(Of Form) = Application.OpenForms.Cast(Of Form).Where(Function(f) f.Visible AndAlso Not before.Contains(f) AndAlso Not f.GetType.Name.Contains("MessageBox")).ToList
            ' Each form lies within the part of the main window that shows the forms (Panel1).
            Dim area As Rectangle = Main.Panel1.RectangleToScreen(Main.Panel1.ClientRectangle)
            For Each f As Form In opened.Where(Function(o) o IsNot Main)
                Dim r As Rectangle = If(f.Parent Is Nothing, f.Bounds, f.Parent.RectangleToScreen(f.Bounds))
                If Not area.Contains(r) Then Faults.Add(name & ": " & f.GetType.Name & " at " & r.ToString & " reaches outside the main window's " & area.ToString)
            Next
            Lines.Add(name & " -> " & String.Join(", ", opened.Select(Function(f) f.GetType.Name).Concat(dialogs.Select(Function(d) d & " (dialog)"))) &
                      If(Screen.Messages.Count > 0, " [" & String.Join(" | ", Screen.Messages) & "]", ""))
            For Each f As Form In If(leave, New List(Of Form), opened)
                Try
                    f.Close()
                Catch ex As Exception
                    Faults.Add(name & " (closing " & f.GetType.Name & "): " & Describe(ex))
                End Try
            Next
            current = ""
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            RemoveHandler Application.ThreadException, AddressOf thrown
            Screen.Dispose()
        End Sub
    End Class

    ''' <summary>Every menu item under items that the user sees, depth first, with its path.</summary>
    Private Shared Iterator Function Items(ByVal list As ToolStripItemCollection, ByVal path As String) As IEnumerable(Of Tuple(Of String, ToolStripMenuItem))
        For Each item As ToolStripMenuItem In list.OfType(Of ToolStripMenuItem).ToList
            If Not item.Available Then Continue For
            Dim here As String = path & item.Text.Replace("&&", "&") & " (" & item.Name & ")"
            If item.DropDownItems.Count > 0 Then
                For Each i In Items(item.DropDownItems, here & " › ")
                    Yield i
                Next
            Else
                Yield Tuple.Create(here, item)
            End If
        Next
    End Function

    ''' <summary>Picks the company and logs in as its first user, as the program starts.</summary>
    Private Shared Sub SignIn(ByVal w As Walk)
        w.Click("Login", Sub()
                             TheLogin.Txt_user.Text = companyregistration.firstuser
                             TheLogin.Txt_pwd.Text = "secret"
                             TheLogin.btnlogin.PerformClick()
                         End Sub, True)
        Assert.True(Main.Visible, String.Join(vbLf, w.Lines.Concat(w.Faults)))
        ' The main window as it opens maximized on a 1366×768 screen, whatever screen the test has.
        Main.WindowState = FormWindowState.Normal
        Main.Bounds = New Rectangle(0, 0, 1366, 768)
    End Sub

    Private Shared Function Company(ByVal type As String) As String
        Dim name As String = FormsCompany.Create("W")
        Call New SelectCompany().setcompany(name)
        FormsCompany.ExecIn(name, "update companymaster set softwaretype=@p0", type)
        Return name
    End Function

    ''' <summary>
    ''' The walk for a company of each kind of business that the menu handlers tell apart: the
    ''' general screens (BARCODE, the kind a new company has), the computer shop's and the mango
    ''' trade's; the other kinds (BATTERY, BATCHCODE, WOOD, TEXTILE) open no screen that these do not.
    ''' </summary>
    <Theory>
    <InlineData("BARCODE")>
    <InlineData("COMPUTER")>
    <InlineData("MANGO")>
    Public Sub EveryMenuItemAndShortcutOpensItsFormOrTheProgramsMessage(ByVal type As String)
        Dim name As String = Company(type)
        ' The program starts afresh: its picker, login and main window are made anew.
        Universal.My.MyProject.Forms.SelectCompany = Nothing
        Universal.My.MyProject.Forms.login = Nothing
        Universal.My.MyProject.Forms.UniversalMaster = Nothing
        ' The program runs from its own folder, as the README's start command has it.
        Dim folder As String = Environment.CurrentDirectory
        Environment.CurrentDirectory = ProgramFolder()
        ' The program watches its dialogs from its start (My.Application's Startup).
        Universal.My.MyApplication.watchdialogs()
        Try
            Using w As New Walk
                w.Click("Select company", Sub()
                                              Picker.Show()
                                              Picker.cmbcompany.Text = name
                                              Picker.btnok.PerformClick()
                                          End Sub, True)
                SignIn(w)
                w.Click("Settings › Refresh Menus", Sub() Main.RefreshMenusToolStripMenuItem.PerformClick())
                w.Click("Log out", Sub() Main.LogOutToolStripMenuItem.PerformClick(), True)
                Assert.True(TheLogin.Visible)
                SignIn(w)
                For Each i In Items(Main.MenuStrip.Items, "").ToList
                    If i.Item2 Is Main.LogOutToolStripMenuItem OrElse i.Item2 Is Main.ExitToolStripMenuItem Then Continue For
                    w.Click(i.Item1, Sub() i.Item2.PerformClick())
                Next
                ' The buttons of the panes, and the pane bar's buttons, which stand for the pane items.
                For Each b As Button In AllControls(Universal.My.MyProject.Forms.Shortcuts).OfType(Of Button).ToList
                    Dim label As String = "Shortcuts " & If(b.Name = "", "pane " & CallByName(b.Tag, "Text", CallType.Get), b.Text.Replace("&&", "&") & " (" & b.Name & ")")
                    If b Is Universal.My.MyProject.Forms.Shortcuts.ButtonX2 Then
                        ' The calculator is an outside program (stubs/Calculator), tried by hand: the
                        ' test host does not start programs of its own.
                        w.Lines.Add(label & " -> calc.exe (not started here)")
                    ElseIf b.Enabled Then
                        w.Click(label, Sub() GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(b, {EventArgs.Empty}))
                    Else
                        w.Lines.Add(label & " -> disabled")
                    End If
                Next
                w.Click("Log out", Sub() Main.LogOutToolStripMenuItem.PerformClick(), True)
                Assert.True(TheLogin.Visible)
                SignIn(w)
                w.Click("Exit", Sub() Main.ExitToolStripMenuItem.PerformClick(), True)
                Assert.True(Picker.Visible)
                For Each line As String In w.Lines
                    output.WriteLine(line)
                Next
                Assert.True(w.Faults.Count = 0, String.Join(vbLf, w.Faults))
                ' The refreshed menus are there: the sales entry opens the kind of business's own form.
                Assert.Contains(w.Lines, Function(l) l.StartsWith("Sales (SalesToolStripMenuItem) › Sales Entry (SalesEntrToolStripMenuItem) -> " & If(type = "MANGO", "MangoSales", "Form8SalesEntry")))
            End Using
        Finally
            Environment.CurrentDirectory = folder
        End Try
    End Sub

    Private Shared Iterator Function AllControls(ByVal c As Control) As IEnumerable(Of Control)
        For Each child As Control In c.Controls
            Yield child
            For Each d In AllControls(child)
                Yield d
            Next
        Next
    End Function
End Class
