Imports System.Reflection
Imports System.Windows.Forms
Imports Microsoft.VisualBasic.ApplicationServices
Imports Universal

''' <summary>
''' The start as a new user meets it inside the main window: a second company from the company
''' picker, an error that escapes a form's handler, Refresh Menus after a change of company.
''' </summary>
<Collection("Database")>
Public Class NewUserStartTests
    Public Sub New()
        FormsCompany.Use()
        ' The main window is made in the company picked, as at the start.
        Universal.My.MyProject.Forms.UniversalMaster = Nothing
        Main.UserName = "SuperAdmin"
    End Sub

    Private Shared ReadOnly Property Main As UniversalMaster
        Get
            Return Universal.My.MyProject.Forms.UniversalMaster
        End Get
    End Property

    <Fact>
    Public Sub CreateNewCompanyInTheMainWindowShowsTheRegistrationInFront()
        Using s As New Answers
            Main.Show()
            Main.SelectCompanyToolStripMenuItem.PerformClick()
            Dim picker As SelectCompany = Universal.My.MyProject.Forms.SelectCompany
            GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(picker.linkCreateNew, {New LinkLabelLinkClickedEventArgs(picker.linkCreateNew.Links(0))})
            Dim registration As companyregistration = Universal.My.MyProject.Forms.companyregistration
            Assert.Same(Main.Panel1, registration.Parent)
            Assert.Equal(0, Main.Panel1.Controls.GetChildIndex(registration))
            registration.Close()
            picker.Close()
            Main.Close()
        End Using
    End Sub

    <Fact>
    Public Sub AnErrorInAHandlerShowsItsMessageAndTheMainWindowGoesOn()
        ' The program's start, with its own handling of what escapes an event handler.
        Dim app As New Universal.My.MyApplication
        Dim shown As String = ""
        Try
            Using s As New Answers
                s.OnWindow = Sub(f)
                                 shown = String.Join(" ", f.Controls.Cast(Of Control).Select(Function(c) c.Text))
                                 f.DialogResult = DialogResult.Ignore
                             End Sub
                Main.Show()
                ' What Windows Forms does with an exception that a click handler lets out.
                Application.OnThreadException(New FormatException("Failed to convert parameter value from a String to a Double."))
                Assert.Contains("Failed to convert parameter value", shown)
                Assert.True(Main.Visible)
                Main.Close()
            End Using
        Finally
            ' The handler leaves with this test, so that no other test meets its dialog.
            Dim handler As [Delegate] = [Delegate].CreateDelegate(GetType(UnhandledExceptionEventHandler), app, "MyApplication_UnhandledException", False, False)
            If handler IsNot Nothing Then GetType(WindowsFormsApplicationBase).GetEvent("UnhandledException").RemoveEventHandler(app, handler)
        End Try
    End Sub

    <Fact>
    Public Sub RefreshMenusRightAfterAChangeOfCompanyFillsThatCompanysMenus()
        Dim other As String = FormsCompany.Create("N")
        Using s As New Answers
            s.Answer = DialogResult.Yes
            Main.Show()
            ' Settings › SelectCompany picks another company; the main window stays.
            Call New SelectCompany().setcompany(other)
            Main.RefreshMenusToolStripMenuItem.PerformClick()
            Main.Close()
        End Using
        Assert.True(FormsCompany.QueryIn(other, "select * from user_menus").Rows.Count > 100)
        Assert.True(FormsCompany.QueryIn(other, "select * from user_roles where user_id=-1").Rows.Count > 100)
    End Sub
End Class
