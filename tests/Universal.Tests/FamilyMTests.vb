Imports System.Reflection
Imports System.Windows.Forms
Imports Universal

''' <summary>
''' Answers what a job puts on the screen while it runs, as its user would: each message box is
''' noted and closed with the answer given, and each other window that opens over the job is handed
''' to OnWindow (Trial, for one).
''' </summary>
Friend Class Answers
    Implements IDisposable
    Public ReadOnly Messages As New List(Of String)
    Public Answer As DialogResult = DialogResult.OK
    Public OnWindow As Action(Of Form)
    Private ReadOnly shown As New List(Of Form)
    Private WithEvents ticker As New Timer With {.Interval = 150}

    Public Sub New()
        ticker.Start()
    End Sub

    Private Sub ticker_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles ticker.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray
            If f.GetType.Name.Contains("MessageBox") Then
                Dim text As FieldInfo = f.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                Messages.Add(If(text Is Nothing, f.Text, CStr(text.GetValue(f))))
                f.DialogResult = Answer
                f.Close()
            ElseIf f.Modal AndAlso OnWindow IsNot Nothing Then
                ' A window is answered from the tick after it was first seen, when its Load has run.
                If shown.Contains(f) Then OnWindow(f) Else shown.Add(f)
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ticker.Stop()
        ticker.Dispose()
    End Sub
End Class

''' <summary>
''' The jobs of the main window, masters, settings, tools, accounts and vouchers (issue 13), run
''' through their forms' own buttons in the shared test company, and the rules they rest on: the
''' trial, the package and the user's rights.
''' </summary>
Public Class FamilyMTests
    Public Sub New()
        FormsCompany.Use()
        Main.lblUser.Text = "SuperAdmin"
    End Sub

    ''' <summary>The program's main window, as the login hands on to it.</summary>
    Private Shared ReadOnly Property Main As UniversalMaster
        Get
            Return Universal.My.MyProject.Forms.UniversalMaster
        End Get
    End Property

    Private Shared Function Count(ByVal sql As String, ParamArray values() As Object) As Integer
        Return FormsCompany.Query(sql, values).Rows.Count
    End Function

    Private Shared Function Login(ByVal user As String, ByVal password As String, ByVal screen As Answers) As login
        Dim f As New login
        f.Show()
        f.Txt_user.Text = user
        f.Txt_pwd.Text = password
        f.btnlogin.PerformClick()
        Return f
    End Function

#Region "The start: login, trial, package, rights"
    <Fact>
    Public Sub GoodLoginOpensTheMainWindowWithTheTrialOverIt()
        Dim trialseen As String = ""
        Using s As New Answers
            s.OnWindow = Sub(f)
                             Dim t As Trial = TryCast(f, Trial)
                             If t IsNot Nothing Then trialseen = t.lblMsg.Text : t.btnContinue.PerformClick()
                         End Sub
            Dim l As login = Login("SuperAdmin", "secret", s)
            Assert.StartsWith("Remaining", trialseen)
            Assert.True(Main.Visible)
            Assert.Equal("SuperAdmin", Main.UserName)
            Assert.False(l.Visible)
            Main.Close()
            l.Close()
        End Using
    End Sub

    <Fact>
    Public Sub WrongPasswordKeepsTheLogin()
        Using s As New Answers
            Dim l As login = Login("SuperAdmin", "wrong", s)
            Assert.Equal({"Invalid user name or password"}, s.Messages)
            Assert.True(l.Visible)
            l.Close()
        End Using
    End Sub

    <Fact>
    Public Sub ExpiredTrialOffersNoContinueAndTheLoginComesBack()
        Dim lg As New login
        Dim starts As Date = New Trial().datefm
        Dim ends As Date = New Trial().dateto
        FormsCompany.Exec("update BARCODEPRINT1 set Datef=@p0", Date.Today.AddDays(-40))
        lg.updatedatet(Date.Today.AddDays(-10))
        Try
            Dim expired As Boolean = True
            Using s As New Answers
                s.OnWindow = Sub(f)
                                 Dim t As Trial = TryCast(f, Trial)
                                 If t IsNot Nothing Then expired = Not t.btnContinue.Enabled AndAlso t.lblMsg.Text.Contains("expired") : t.Close()
                             End Sub
                Dim l As login = Login("SuperAdmin", "secret", s)
                Assert.True(expired)
                Assert.False(Main.Visible)
                Assert.True(l.Visible)
                l.Close()
            End Using
        Finally
            FormsCompany.Exec("update BARCODEPRINT1 set Datef=@p0", starts)
            lg.updatedatet(ends)
        End Try
    End Sub

    <Fact>
    Public Sub PurchaseWithoutTheLicenceServerLeavesTheTrial()
        Dim op As New operations
        Using s As New Answers
            Dim t As New Trial
            t.Show()
            t.btnPurchase.PerformClick()
            Assert.Single(s.Messages)
            Assert.Equal("False", op.checktextilestatus())
            t.Close()
        End Using
    End Sub

    <Fact>
    Public Sub PackageStaysAsRegisteredWhenTheOnlineRecordCannotBeHad()
        Using s As New Answers
            Dim a As New Activation1
            a.Show()
            Assert.Equal("Your Current Package is GOLD", a.lblMsg.Text)
            Assert.Contains("Can't Find the Online Status. Please Check The Internet Connection ", s.Messages)
            Assert.False(a.btnActivatepackage.Visible)
            Assert.False(a.BtnAddSubPack.Visible)
            a.Close()
        End Using
    End Sub

    <Fact>
    Public Sub UserWithoutTheRightToAddMastersCannotSaveAnItem()
        Dim name As String = "CLERK" & Guid.NewGuid.ToString("N").Substring(0, 6).ToUpper
        Using s As New Answers
            Dim u As New UserRights
            u.Show()
            u.txtUser.Text = name
            u.txtPass.Text = "pw"
            u.txtConfirm.Text = "pw"
            u.chkMod_Master.Checked = True
            u.BtnSave.PerformClick()
            Assert.Contains("Saved", s.Messages)
            u.Close()
            Main.lblUser.Text = name
            Dim f As New ItemsMasterBarcode
            f.Show()
            f.cbocatagory.Text = "GENERAL"
            f.txtcompany.Text = "ACME"
            f.cbosubcategory.Text = "STD"
            f.txtitem.Text = name
            f.btnEnter.PerformClick()
            Assert.Contains("You Have No Rights To Add Masters", s.Messages)
            Assert.Equal(0, Count("select * from itemmaster where item=@p0", name))
            f.Close()
        End Using
    End Sub
#End Region
End Class
