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
''' The jobs of the main window, masters, settings, tools, accounts and vouchers, run
''' through their forms' own buttons in the shared test company, and the rules they rest on: the
''' trial, the package and the user's rights.
''' </summary>
<Collection("Database")>
Public Class MainWindowJobsTests
    Public Sub New()
        FormsCompany.Use()
        ' The program watches its dialogs from its start (My.Application's Startup).
        Universal.My.MyApplication.watchdialogs()
        Main.UserName = "SuperAdmin"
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

    ''' <summary>Runs a handler of a form that no public member reaches (an Enter key, a grid click).</summary>
    Private Shared Sub Raise(ByVal form As Object, ByVal handler As String, ByVal e As EventArgs)
        form.GetType.GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form, {form, e})
    End Sub

    Private Shared Sub Enter(ByVal form As Object, ByVal handler As String)
        Raise(form, handler, New KeyEventArgs(Keys.Enter))
    End Sub

    ''' <summary>Clicks the cell of column in the first grid row whose cell match holds value.</summary>
    Private Shared Sub ClickRow(ByVal form As Object, ByVal handler As String, ByVal grid As DataGridView, ByVal column As String, ByVal match As Integer, ByVal value As String)
        For Each r As DataGridViewRow In grid.Rows
            If r.Cells(match).Value & "" = value Then
                Raise(form, handler, New DataGridViewCellEventArgs(grid.Columns(column).Index, r.Index))
                Exit Sub
            End If
        Next
        Throw New Xunit.Sdk.XunitException(value & " is not in the list")
    End Sub

    Private Shared Function Unique(ByVal prefix As String) As String
        Return prefix & Guid.NewGuid.ToString("N").Substring(0, 6).ToUpper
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
            Assert.True(Main.Visible And Main.Enabled)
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
                Assert.True(l.Visible And l.Enabled)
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
    Public Sub TrialMessageShowsOnThePanelsColour()
        Dim t As New Trial
        t.Show()
        Dim l As Control = t.lblMsg
        ' A point of the message's box where no letter falls, in the label's and in the panel's terms.
        Dim x As Integer = l.Width - 3, y As Integer = l.Height - 3
        Using label As New Drawing.Bitmap(l.Width, l.Height), panel As New Drawing.Bitmap(t.PanelEx1.Width, t.PanelEx1.Height)
            l.DrawToBitmap(label, l.ClientRectangle)
            t.PanelEx1.DrawToBitmap(panel, t.PanelEx1.ClientRectangle)
            Assert.StartsWith("Remaining", l.Text)
            Assert.Equal(panel.GetPixel(l.Left + x, l.Top + y).ToArgb, label.GetPixel(x, y).ToArgb)
        End Using
        t.Close()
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

    <Fact>
    Public Sub UserLoadedAfterAnAdminKeepsHisOwnRightsWhenSaved()
        Dim admin As String = Unique("BOSS"), clerk As String = Unique("CLERK")
        Using s As New Answers
            Dim u As New UserRights
            u.Show()
            For Each name As String In {admin, clerk}
                u.txtUser.Text = name
                u.txtPass.Text = "pw"
                u.txtConfirm.Text = "pw"
                u.chkAdmin.Checked = (name = admin)
                u.chkMod_Master.Checked = True
                u.BtnSave.PerformClick()
            Next
            For Each name As String In {admin, clerk}
                Raise(u, "UserRights_KeyDown", New KeyEventArgs(Keys.Control Or Keys.F))
                u.cmbSearch.SelectedItem = name
            Next
            u.txtConfirm.Text = "pw"
            u.BtnSave.PerformClick()
            Assert.Equal(3, s.Messages.FindAll(Function(m) m = "Saved").Count)
            Dim row As DataRow = FormsCompany.Query("select RIGHT_MST_ADD,RIGHT_MST_MOD,ADMIN from users where username=@p0", clerk).Rows(0)
            Assert.Equal({False, True, False}, {CBool(row(0)), CBool(row(1)), CBool(row(2))})
            u.Close()
        End Using
    End Sub
#End Region
#Region "Masters"
    <Fact>
    Public Sub ItemMasterSavesAnItemWithItsBarcode()
        Dim name As String = Unique("SOAP")
        Using s As New Answers
            Dim f As New ItemsMasterBarcode
            f.Show()
            f.cbocatagory.Text = "GENERAL"
            f.txtcompany.Text = "ACME"
            f.cbosubcategory.Text = "STD"
            f.txtitem.Text = name
            f.txtbarcode.Text = name & "BC"
            f.txtSPrice.Text = "25"
            f.btnEnter.PerformClick()
            Assert.Contains("Item saved Sucessfully!", s.Messages)
            Dim row As DataRow = FormsCompany.Query("select barcode1,sp from itemmaster where item=@p0", name).Rows(0)
            Assert.Equal(name & "BC", row(0))
            Assert.Equal(25.0, CDbl(row(1)))
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub ItemMasterWithPicturesKeepsThePicture()
        Dim name As String = Unique("LAMP")
        Dim picture As String = IO.Path.Combine(IO.Path.GetTempPath, name & ".png")
        Using b As New Drawing.Bitmap(4, 4)
            b.Save(picture, Drawing.Imaging.ImageFormat.Png)
        End Using
        Using s As New Answers
            Dim f As New ItemMaster1
            f.Show()
            f.cbocatagory.Text = "GENERAL"
            f.txtcompany.Text = "ACME"
            f.cbosubcategory.Text = "STD"
            f.txtitem.Text = name
            f.txtphoto.Text = picture
            f.btnEnter.PerformClick()
            Assert.Contains("Item saved Sucessfully!", s.Messages)
            Dim row As DataRow = FormsCompany.Query("select photo_name,photo from itemmaster where item=@p0", name).Rows(0)
            Assert.Equal(name & ".png", row(0))
            Assert.Equal(IO.File.ReadAllBytes(picture), CType(row(1), Byte()))
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub DebtorIsEnteredAndItsBalanceModifiedFromTheList()
        Dim name As String = Unique("DEBTOR")
        Using s As New Answers
            Dim f As New sundrydetailsNew
            f.Show()
            f.cboCD.Text = "Debtor"
            f.txtname.Text = name
            f.txtBalance.Text = "100"
            f.bnEnter.PerformClick()
            Assert.Contains("Account details entered successfully to the database", s.Messages)
            ClickRow(f, "dgvcreditor_CellContentClick", f.dgvcreditor, "colselect1", 1, name)
            f.txtBalance.Text = "250"
            f.btnmodify.PerformClick()
            Assert.Contains("Account details modified successfully to the database", s.Messages)
            Assert.Equal(250.0, CDbl(FormsCompany.Query("select bal from sundry_details where name=@p0 and status=0", name).Rows(0)(0)))
            f.Close()
        End Using
    End Sub
#End Region

#Region "Vouchers and payments"
    ''' <summary>An income or expense ledger, made in the ledger creation form.</summary>
    Private Shared Sub Ledger(ByVal type As String, ByVal name As String, Optional ByVal balance As String = "0")
        Using s As New Answers
            Dim f As New VoucherLedgerCreation
            f.Show()
            f.cboCD.Text = type
            f.txtname.Text = name
            f.txtBalance.Text = balance
            f.bnEnter.PerformClick()
            Assert.Contains("Account details entered successfully to the database", s.Messages)
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub VoucherReceiptIsSavedAgainstAnIncomeLedger()
        Dim name As String = Unique("RENT")
        Ledger("Income", name, "1000")
        Using s As New Answers
            Dim f As New VoucherReceipt
            f.Show()
            f.cbodistributer.Text = name
            Enter(f, "cbodistributer_KeyDown")
            f.txtPayment.Text = "500"
            f.btnPay.PerformClick()
            Assert.Contains("Receipt saved successfully", s.Messages)
            Dim row As DataRow = FormsCompany.Query("select paidamt,mode,balamt from fx_salesaccounts where customer=@p0 and particulers='Receipt'", name).Rows(0)
            Assert.Equal(500.0, CDbl(row(0)))
            Assert.Equal("Cash", row(1))
            ' The ledger's opening 1000, less the 500 received.
            Assert.Equal(500.0, CDbl(row(2)))
            Assert.Equal({1000.0, 500.0}, {Val(f.txttotalamount.Text), Val(f.txttotalbal.Text)})
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub VoucherPaymentByChequeIsSavedAgainstAnExpenseLedger()
        Dim name As String = Unique("POWER")
        Ledger("Expense", name)
        Using s As New Answers
            Dim f As New VoucherPayment
            f.Show()
            f.cbodistributer.Text = name
            Enter(f, "cbodistributer_KeyDown")
            f.rb2.Checked = True
            f.txtamt.Text = "300"
            f.txtcno.Text = "CH77"
            f.txtbank.Text = "SBI"
            f.btnPay.PerformClick()
            Assert.Contains("Payment saved successfully", s.Messages)
            Dim row As DataRow = FormsCompany.Query("select camt,paidamt,mode,cno from fx_purchaseaccounts where dealer=@p0 and acc_type='1' and sstatus=0", name).Rows(0)
            Assert.Equal({300.0, 0.0}, {CDbl(row(0)), CDbl(row(1))})
            Assert.Equal({"Cheque", "CH77"}, {row(2), row(3)})
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub PaymentEntryKeepsItsTaxHalfCgstHalfSgst()
        Dim purpose As String = Unique("REPAIR")
        Using s As New Answers
            Dim f As New Paymentwithdraw
            f.Show()
            f.rb3.Checked = True
            f.txtpurpose.Text = purpose
            f.txtincharge.Text = "RAVI"
            f.txtAmt.Text = "1000"
            f.txtTaxper.Text = "18"
            Assert.Equal("1180.00", f.txtTotal.Text)
            f.btnsave.PerformClick()
            Assert.Contains("Payment saved successfully", s.Messages)
            Dim row As DataRow = FormsCompany.Query("select amount,taxper,cgst,sgst,mode from withdraw where purpose=@p0", purpose).Rows(0)
            Assert.Equal({1000.0, 18.0, 90.0, 90.0}, {CDbl(row(0)), CDbl(row(1)), CDbl(row(2)), CDbl(row(3))})
            Assert.Equal("Cash", row(4))
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub ReceiptEntryIsSavedAndRemoved()
        Dim purpose As String = Unique("DONATION")
        Using s As New Answers
            Dim f As New payment
            f.Show()
            f.cbostation.Text = purpose
            f.txtincharge.Text = "MANU"
            f.txtPayment.Text = "400"
            f.btnPay.PerformClick()
            Assert.Contains("Receipt saved successfully", s.Messages)
            Assert.Equal(400.0, CDbl(FormsCompany.Query("select paidamt from payment where stationname=@p0 and status=0", purpose).Rows(0)(0)))
            ClickRow(f, "dgv1_CellContentClick", f.dgv1, "btnselect", 2, purpose)
            s.Answer = DialogResult.Yes
            f.btndelete.PerformClick()
            Assert.Contains("Receipt removed", s.Messages)
            Assert.Equal(0, Count("select * from payment where stationname=@p0 and status=0", purpose))
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub SalaryForAPeriodIsPaidOnce()
        Dim staff As New Staff_Details
        Dim id As String = staff.NewEmpId
        staff.InsertStaff(id, Unique("STAFF"), New Date(2024, 4, 1), "SSLC", "ROAD", "9999", "CLERK", True, 12000)
        Using s As New Answers
            Dim f As New Staff_Salary
            f.Show()
            For i As Integer = 1 To 2
                f.cmbName.SelectedValue = id
                f.dtpFrom.Value = New Date(2024, 5, 1)
                f.dtpTo.Value = New Date(2024, 5, 31)
                f.txtCash.Text = "12000"
                f.btnSave.PerformClick()
            Next
            Assert.Equal({"Salary details saved", "Salary already paid for this period"}, s.Messages)
            Assert.Equal(1, Count("select * from staff_salary where emp_id=@p0", id))
            ' A work completed, removed and completed again pays its commission once.
            Dim work As String = Unique("W")
            FormsCompany.Exec("insert into service_header(cmp_no,entry_date,status) values(@p0,'2024-05-10',1)", work)
            FormsCompany.Exec("insert into service_header(cmp_no,entry_date,status) values(@p0,'2024-05-12',0)", work)
            FormsCompany.Exec("insert into service_eng_details(cmp_no,emp_id,commision) values(@p0,@p1,200)", work, id)
            f.ButtonX1.PerformClick()
            Assert.Equal("200", f.txtExtra.Text)
            f.Close()
        End Using
    End Sub
#End Region
#Region "Settings and tools"
    ''' <summary>
    ''' A company of the tests' own, made through the program's company registration, for the jobs
    ''' that change a whole company: its settings, its tables, a copy into it.
    ''' </summary>
    Private Shared ReadOnly Own As String = NewCompany()

    Private Shared Function NewCompany() As String
        connection.writesetting("ConnectionIdentifier.txt", "127.0.0.1")
        Dim name As String = Unique("M")
        TestCompanies.Made.Add(name)
        Call New companyregistration().createcompany(name, "MAIN ROAD", "", "", "", "", "", "", "KERALA", "32", "", "/tmp", "GOLD", "secret")
        Return name
    End Function

    Private Shared Sub UseOwn()
        Call New SelectCompany().setcompany(Own)
    End Sub

    Private Shared Function Picture(ByVal name As String) As String
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath, name & ".png")
        Using b As New Drawing.Bitmap(4, 4)
            b.Save(file, Drawing.Imaging.ImageFormat.Png)
        End Using
        Return file
    End Function

    <Fact>
    Public Sub CompanySettingsAreSavedAndShownAgain()
        UseOwn()
        Using s As New Answers
            Dim f As New CompanySettings
            f.Show()
            f.cmbnegative.Text = "Yes"
            f.cmbFast.Text = "YES"
            f.txtbonusper.Text = "3"
            f.btnSubmit.PerformClick()
            Assert.Contains("Settings saved successfully", s.Messages)
            f.Close()
            Dim again As New CompanySettings
            again.Show()
            Assert.Equal({"Yes", "YES", "3"}, {again.cmbnegative.Text, again.cmbFast.Text, again.txtbonusper.Text})
            again.Close()
        End Using
    End Sub

    <Fact>
    Public Sub NewFinancialYearTakesTheItemMaster()
        Dim item As String = Unique("TEA")
        FormsCompany.StockItem(Unique("IC"), item, 1, "B1", "R1")
        Using s As New Answers
            Dim f As New CompanySettingsInNewFinancialYear
            f.Show()
            f.cboFromdb.SelectedItem = FormsCompany.Name
            f.cboTodb.SelectedItem = Own
            f.btnset.PerformClick()
            Assert.Contains("Successfully transfered Itemmaster", s.Messages)
            Assert.Equal(1, FormsCompany.QueryIn(Own, "select * from itemmaster where item=@p0", item).Rows.Count)
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub NewFinancialYearTakesTheSettingsEachIntoItsOwnColumn()
        Dim last As String = NewCompany(), this As String = NewCompany()
        FormsCompany.ExecIn(last, "update companymaster set ws_tprint='YES', gst_status='NO', Print_size8d=8.5")
        Using s As New Answers
            Dim f As New CompanySettingsInNewFinancialYear
            f.Show()
            f.cboFromdb.SelectedItem = last
            f.cboTodb.SelectedItem = this
            f.btnUpdate.PerformClick()
            Assert.Contains("Successfully transfered the company settings", s.Messages)
            Dim copied As DataRow = FormsCompany.QueryIn(this, "select ws_tprint, Print_size8d from companymaster").Rows(0)
            Assert.Equal("YES", copied("ws_tprint"))
            Assert.Equal(8.5, CDbl(copied("Print_size8d")))
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub PrinterSettingsKeepTheMarginsAndTheLogo()
        UseOwn()
        Using s As New Answers
            Dim f As New PrinterSettingsNew
            f.Show()
            f.cboForm8.Checked = True
            f.cbowidth8.Text = "8"
            f.txttop8.Text = "12"
            f.txtBottom8.Text = "5"
            f.txtLeft8.Text = "4"
            f.txtRight8.Text = "3"
            f.bntset.PerformClick()
            f.txtpath.Text = Picture(Unique("LOGO"))
            f.Button3.PerformClick()
            Assert.Contains("Image saved successfully", s.Messages)
            f.Close()
            Dim again As New PrinterSettingsNew
            again.Show()
            Assert.Equal({"12", "5", "4", "3"}, {again.txttop8.Text, again.txtBottom8.Text, again.txtLeft8.Text, again.txtRight8.Text})
            Assert.NotNull(again.PictureBox1.Image)
            again.Close()
        End Using
    End Sub

    <Fact>
    Public Sub AlterTableMakesATableAndAddsAField()
        UseOwn()
        Dim table As String = Unique("TB")
        Using s As New Answers
            Dim f As New AlterTable
            f.Show()
            f.txttable.Text = table
            f.btninsert.PerformClick()
            Assert.Contains("The Table Created Successfully", s.Messages)
            f.txttable.Text = table
            f.txtfname.Text = "remarks"
            f.cmdtype.Text = "Varchar"
            f.txtsize.Text = "40"
            f.btnadd.PerformClick()
            f.btnupdate.PerformClick()
            FormsCompany.ExecIn(Own, "insert into " & table & "(slno,remarks) values(1,'FIRST')")
            Assert.Equal("FIRST", FormsCompany.QueryIn(Own, "select remarks from " & table).Rows(0)(0))
            s.Answer = DialogResult.Yes
            f.btntruncate.PerformClick()
            Assert.Equal(0, FormsCompany.QueryIn(Own, "select * from " & table).Rows.Count)
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub SynchronizeMCopiesTheTablesToMySql()
        Dim code As String = Unique("SY")
        FormsCompany.StockItem(code, "SYNC" & code, 7, "B1", "R1")
        ' The MySQL database named by the connectionmysql.txt that the build ships beside the program;
        ' the copy goes through the file d:\data_collection.txt, kept in a folder d: here.
        connection.writesetting("connectionmysql.txt", IO.File.ReadAllText(IO.Path.Combine(ProgramFolder(), "connectionmysql.txt")))
        IO.Directory.CreateDirectory("d:")
        Using s As New Answers
            Dim f As New AlterTable
            f.Show()
            ' Synchronize-M is a hidden button of the form.
            Click(f, "btnsyn")
            f.Close()
            Assert.Contains("Inserted Successfully", s.Messages)
        End Using
        Using my As New MySql.Data.MySqlClient.MySqlConnection(connection.readsetting("connectionmysql.txt"))
            my.Open()
            Dim cmd As New MySql.Data.MySqlClient.MySqlCommand("select item, qty from stockreport where itemcode=@code", my)
            cmd.Parameters.AddWithValue("@code", code)
            Dim r As MySql.Data.MySqlClient.MySqlDataReader = cmd.ExecuteReader
            Assert.True(r.Read)
            Assert.Equal({"SYNC" & code, "7"}, {r(0).ToString, Val(r(1).ToString).ToString})
        End Using
    End Sub

    <Fact>
    Public Sub ShedExpenseIsSavedInItsOwnColumn()
        Using s As New Answers
            Dim f As New PaymentExpense
            f.Show()
            Dim peno As String = f.txtPayId.Text
            f.TabControl1.SelectedTab = f.SHEDEXPENCE
            f.txtShedExp.Text = "750"
            f.btnShedSave.PerformClick()
            Dim row As DataRow = FormsCompany.Query("select shedexpence,laboursalary from paymentexpense where peno=@p0", peno).Rows(0)
            Assert.Equal({750.0, 0.0}, {CDbl(row(0)), CDbl(row(1))})
            Assert.Contains(f.dgvShed.Rows.Cast(Of DataGridViewRow), Function(r) r.Cells(0).Value & "" = peno)
            f.Close()
        End Using
    End Sub
#End Region

#Region "Main window and accounts"
    <Fact>
    Public Sub RefreshedMenusGiveTheSuperAdminThePackagesMenusOnly()
        UseOwn()
        ' The main window is made after the company is picked, as at the start, so it works in Own.
        Universal.My.MyProject.Forms.UniversalMaster = Nothing
        Main.UserName = "SuperAdmin"
        Using s As New Answers
            s.Answer = DialogResult.Yes
            Main.Show()
            Main.RefreshMenusToolStripMenuItem.PerformClick()
            Main.Close()
        End Using
        Dim gold As Integer = FormsCompany.QueryIn(Own, "select * from user_menus where gold=1").Rows.Count
        Assert.True(gold > 100)
        Assert.Equal(gold, FormsCompany.QueryIn(Own, "select * from user_roles where user_id=-1").Rows.Count)
        Assert.Equal(0, FormsCompany.QueryIn(Own, "select * from user_roles r inner join user_menus m on m.menu_id=r.menu_id where r.user_id=-1 and m.gold=0").Rows.Count)
    End Sub

    ''' <summary>A debtor's opening balance, as the sundry form keeps it.</summary>
    Private Shared Sub Debtor(ByVal amount As Double)
        FormsCompany.ExecIn(Own, "insert into salesaccounts(customer,actualamt,sstatus,status) values(@p0,@p1,1,0)", Unique("DEB"), amount)
    End Sub

    Private Shared Function Cell(ByVal grid As DataGridView, ByVal label As String, ByVal labelcol As String, ByVal valuecol As String) As Double
        For Each r As DataGridViewRow In grid.Rows
            If r.Cells(labelcol).Value & "" = label Then Return Val(r.Cells(valuecol).Value & "")
        Next
        Throw New Xunit.Sdk.XunitException(label & " is not in the list")
    End Function

    <Fact>
    Public Sub BalanceSheetCountsADebtorsOpeningBalance()
        UseOwn()
        Dim f As New FxBalanceSheet
        f.Show()
        f.bntSearch.PerformClick()
        Dim before As Double = Cell(f.dgv, "Opening Balance", "colLiability", "colLAmt")
        Debtor(500)
        f.bntSearch.PerformClick()
        Assert.Equal(before + 500, Cell(f.dgv, "Opening Balance", "colLiability", "colLAmt"))
        Assert.Equal(Cell(f.dgv, "Total", "colLiability", "colLAmt"), f.dgv.Rows.Cast(Of DataGridViewRow).Where(Function(r) r.Cells("colLiability").Value & "" <> "Total").Sum(Function(r) Val(r.Cells("colLAmt").Value & "")))
        f.Close()
    End Sub

    <Fact>
    Public Sub BalanceSheetCountsInterestOnCapitalOnceAndTakesDepreciationOffTheFixedAssets()
        UseOwn()
        Dim f As New FxBalanceSheet
        f.Show()
        f.bntSearch.PerformClick()
        Dim before() As Double = {Cell(f.dgv, "Total", "colLiability", "colLAmt"), Cell(f.dgv, "Fixed Assets", "colAsset", "colAAmt")}
        FormsCompany.ExecIn(Own, "insert into fx_capital_interest(inc_date,amount,business_man,trn_type) values(@p0,100,'RAVI','ADD')", Date.Today)
        FormsCompany.ExecIn(Own, "insert into fx_depreciation(d_date,d_amt) values(@p0,40)", Date.Today)
        f.bntSearch.PerformClick()
        Assert.Equal({before(0) + 100, before(1) - 40}, {Cell(f.dgv, "Total", "colLiability", "colLAmt"), Cell(f.dgv, "Fixed Assets", "colAsset", "colAAmt")})
        f.Close()
    End Sub

    <Fact>
    Public Sub TrialBalanceCreditsADebtorsOpeningBalance()
        UseOwn()
        Dim f As New Fx_TrialBalance
        f.Show()
        f.btnDetailed.PerformClick()
        Dim before As Double = Cell(f.dgv, "Opening Balance", "colParticulers", "colCredit")
        Debtor(300)
        f.btnDetailed.PerformClick()
        Assert.Equal(before + 300, Cell(f.dgv, "Opening Balance", "colParticulers", "colCredit"))
        f.Close()
    End Sub
#End Region
End Class
