' Runs the main MDI window of the application: its load step decides which menu items the
' signed-in user sees, and its menu and key handlers open child forms inside it. Most openers
' repeat one pattern: make the child's MdiParent this form, show it, add it to Panel1, bring it to
' the front, push the Shortcuts form behind it, and pin it at (0, 25) in Normal state. Several
' handlers and the load step read the first row returned by op.selecttype(com.fetch_company()) and
' choose forms, labels or menu items from its columns by index. Exit and log off record an
' activity through act.insertactivitydetails and pass control to the SelectCompany or login form.
' The load step also fills GST from load_GST_Status, and MenuIsEnableInMasterForm checks a menu
' name and user pair against the role tables.
Imports System.Windows.Forms.Form
Imports System.Windows.Forms.MdiLayout
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports System.ComponentModel

Imports Microsoft.Office.Interop

Partial Public Class UniversalMaster
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Exit records a log-off activity under login.user, closes this window and returns to company
    ''' selection with an empty, focused company box.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        ' Any failure of the activity insert is swallowed, so exiting never stops on a logging
        ' error.
        Try
            Dim i As Integer = act.insertactivitydetails(Now.Date, Now.TimeOfDay.ToString, login.user, "Log off", "Log off", "Log off", 0.0, " ")
        Catch ex As Exception
        End Try
        Me.Close()
        SelectCompany.Show()
        SelectCompany.cmbcompany.Text = ""
        SelectCompany.cmbcompany.Focus()
    End Sub

    ''' <summary>
    ''' Log out only acts on a Yes answer; on No nothing is closed or logged.
    ''' </summary>
    Private Sub LogOutToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles LogOutToolStripMenuItem.Click
        Dim result As MsgBoxResult = MsgBox("This will end your session", MsgBoxStyle.YesNo)
        If result = MsgBoxResult.Yes Then
            ' Closes the default instances of the child forms this window can open before the
            ' login screen is shown again.
            ItemsMaster.Close()
            openingstockINv.Close()
            salesprice.Close()
            technocompanyregisteration.Close()
            sundrydetailstransfer.Close()
            PurchaseEntry.Close()
            PurchaseAccountNew.Close()
            sundrydetailsNew.Close()
            taxsearch.Close()
            sundrydetailstransfer.Close()
            invoicereturnspares1.Close()
            PurchaseSearchNew.Close()
            VoucherCheque.Close()
            StockReport.Close()
            stockvaluenewINV.Close()
            Form8SalesEntry.Close()
            salessearch.Close()
            salesaccounts1.Close()
            modification.Close()
            sundrydetailsNew.Close()
            salesaccountsnew.Close()
            invoicereturnnew.Close()
            SalesReturnSearchNew.Close()
            searchbydate.Close()
            otherexpenses.Close()
            bankdetails.Close()

            Me.Close()
            ' The menu strip is disabled once this window is closed and the login form takes over.
            MenuStrip.Enabled = False
            login.Show()
            ' Both credential boxes are cleared, the login form is activated, and focus lands in
            ' the user name box.
            login.Txt_pwd.Text = ""
            login.Txt_user.Text = ""
            login.Focus()
            login.Txt_user.Focus()
            ' The log-off is recorded under UserName after the login screen is already showing;
            ' this call has no Try around it.
            Dim i As Integer = act.insertactivitydetails(Now.Date, Now.TimeOfDay.ToString, UserName, "Log off", "Log off", "Log off", 0.0, "")

        End If

    End Sub
    ''' <summary>
    ''' Opens the modification form with TrnType "R" set before it is shown, then sets Modify to the
    ''' string "True" after it is positioned.
    ''' </summary>
    Private Sub ReprintBillModificationToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ReprintBillModificationToolStripMenuItem.Click
        modification.MdiParent = Me
        modification.TrnType = "R"
        modification.Show()
        Panel1.Controls.Add(modification)
        modification.BringToFront()
        Shortcuts.SendToBack()

        modification.Location = New Point(0, 25)
        modification.WindowState = FormWindowState.Normal
        modification.Modify = "True"
    End Sub

    ''' <summary>
    ''' The company form is shown first and only then attached as an MDI child and placed at (0,
    ''' 25).
    ''' </summary>
    Private Sub CompanyToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        companyregistration.Show()
        companyregistration.MdiParent = Me
        companyregistration.Location = New Point(0, 25)
    End Sub

    Private Sub ApplicationToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Opens the expenses form as an MDI child at (0, 25) without adding it to Panel1, so Shortcuts
    ''' is not pushed behind it.
    ''' </summary>
    Private Sub CreditdebitReportToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        otherexpenses.Show()
        otherexpenses.MdiParent = Me
        otherexpenses.Location = New Point(0, 25)
        otherexpenses.WindowState = FormWindowState.Normal
    End Sub

    ''' <summary>
    ''' Same direct MDI opening as the expenses form, for the bank details form.
    ''' </summary>
    Private Sub BankDetailsToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        bankdetails.Show()
        bankdetails.MdiParent = Me
        bankdetails.Location = New Point(0, 25)
        bankdetails.WindowState = FormWindowState.Normal
    End Sub

    ''' <summary>
    ''' Opens the return form, setting its location before it becomes an MDI child.
    ''' </summary>
    Private Sub PurchaseReturnToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        invoicereturnspares1.Show()
        invoicereturnspares1.Location = New Point(0, 25)
        invoicereturnspares1.MdiParent = Me
        invoicereturnspares1.WindowState = FormWindowState.Normal
    End Sub

    ''' <summary>
    ''' Standard Panel1 pattern for the sales accounts form.
    ''' </summary>
    Private Sub SalesAccountsToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SalesAccountsToolStripMenuItem.Click
        salesaccounts1.Show()
        salesaccounts1.MdiParent = Me
        salesaccounts1.Location = New Point(0, 25)
        Panel1.Controls.Add(salesaccounts1)
        salesaccounts1.BringToFront()
        Shortcuts.SendToBack()
        salesaccounts1.WindowState = FormWindowState.Normal

    End Sub

    ''' <summary>
    ''' Puts the shared sundry details form in debtor mode: category combo fixed to "Debtor" and
    ''' locked, btnprintcreditors enabled and btnprintdebitors disabled.
    ''' </summary>
    Private Sub SundryDebtorsToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SundryDebtorsToolStripMenuItem.Click

        sundrydetailsNew.MdiParent = Me
        sundrydetailsNew.Show()
        Panel1.Controls.Add(sundrydetailsNew)
        sundrydetailsNew.BringToFront()
        Shortcuts.SendToBack()
        sundrydetailsNew.cboCD.Text = "Debtor"
        sundrydetailsNew.btncustomodi.Visible = True

        sundrydetailsNew.cboCD.Enabled = False
        sundrydetailsNew.btnprintcreditors.Enabled = True
        sundrydetailsNew.btnprintdebitors.Enabled = False
        sundrydetailsNew.Location = New Point(0, 25)
        sundrydetailsNew.WindowState = FormWindowState.Normal
    End Sub

    ''' <summary>
    ''' Puts the same sundry details instance in creditor mode; the debtor handler does not reset
    ''' GroupBox2, the credit-limit controls or the date controls, so their state carries over from
    ''' here on that shared instance.
    ''' </summary>
    Private Sub SundryCreditorsToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SundryCreditorsToolStripMenuItem.Click
        Dim dtMangoTable As New DataTable
        dtMangoTable = op.selecttype(com.fetch_company())
        ' Reads column index 9 of the first company row, upper-cased; with no Try, an empty result
        ' table throws here.
        Dim stDbName As String = dtMangoTable.Rows(0)(9).ToString.ToUpper
        ' For "MANGO" the date picker is shown and the balance label reads "Pro. Lease:"; for any
        ' other value the date is hidden and the label reads "Balance:".
        If stDbName = "MANGO" Then
            sundrydetailsNew.lblDate.Visible = True
            sundrydetailsNew.dtpdate.Visible = True
            sundrydetailsNew.LBLBALMANGO.Text = "Pro. Lease:"
        Else
            sundrydetailsNew.lblDate.Visible = False
            sundrydetailsNew.dtpdate.Visible = False
            sundrydetailsNew.LBLBALMANGO.Text = "Balance:"
        End If
        sundrydetailsNew.MdiParent = Me
        sundrydetailsNew.cboCD.Text = "Creditor"
        sundrydetailsNew.btncustomodi.Visible = True
        sundrydetailsNew.cboCD.Enabled = False
        sundrydetailsNew.btnprintdebitors.Enabled = True
        sundrydetailsNew.btnprintcreditors.Enabled = False
        sundrydetailsNew.GroupBox2.Visible = False
        sundrydetailsNew.txtCreditLimit.Visible = False
        sundrydetailsNew.lblLimit.Visible = False
        ' The integer 0 is converted to the text "0" so the hidden credit limit holds a numeric
        ' value.
        sundrydetailsNew.txtCreditLimit.Text = 0
        ' Unlike the debtor handler, every control is configured before Show, so the form first
        ' appears already in creditor mode.
        sundrydetailsNew.Show()
        Panel1.Controls.Add(sundrydetailsNew)
        sundrydetailsNew.BringToFront()
        Shortcuts.SendToBack()

        sundrydetailsNew.Location = New Point(0, 25)
        sundrydetailsNew.WindowState = FormWindowState.Normal

    End Sub

    ''' <summary>
    ''' Opens the engineer form directly as an MDI child in Normal state.
    ''' </summary>
    Private Sub EntryToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        engineermaster.Show()
        engineermaster.Location = New Point(0, 25)
        engineermaster.MdiParent = Me
        engineermaster.WindowState = FormWindowState.Normal
    End Sub

    ''' <summary>
    ''' Opens the attendance report as an MDI child at (0, 25).
    ''' </summary>
    Private Sub StaffAttendanceSearchToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        Staff_AttendanceReport.Show()
        Staff_AttendanceReport.Location = New Point(0, 25)
        Staff_AttendanceReport.MdiParent = Me
    End Sub

    ''' <summary>
    ''' Opens the activity monitoring form as an MDI child at (0, 25).
    ''' </summary>
    Private Sub ActivityMonitoringToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        activitydetails.Show()
        activitydetails.MdiParent = Me
        activitydetails.Location = New Point(0, 25)
    End Sub

    ''' <summary>
    ''' Opens the Excel purchase import form as an MDI child at (0, 25).
    ''' </summary>
    Private Sub PurchaseModificationToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        ImportPurchaseFromExcel.MdiParent = Me
        ImportPurchaseFromExcel.Show()
        ImportPurchaseFromExcel.Location = New Point(0, 25)
    End Sub

    ''' <summary>
    ''' Standard Panel1 pattern for the sales price form.
    ''' </summary>
    Private Sub ItemsPriceListToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ItemsPriceListToolStripMenuItem.Click
        salesprice.MdiParent = Me
        salesprice.Show()
        Panel1.Controls.Add(salesprice)
        salesprice.BringToFront()
        Shortcuts.SendToBack()
        salesprice.Location = New Point(0, 25)
        salesprice.WindowState = FormWindowState.Normal
    End Sub

    ''' <summary>
    ''' Chooses the opening stock form from column index 9 of the first company row.
    ''' </summary>
    Private Sub OpeningStockEntryToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles OpeningStockEntryToolStripMenuItem.Click
        Dim dtCompDet As New DataTable
        dtCompDet = op.selecttype(com.fetch_company())
        ' This comparison is not upper-cased, unlike the creditor handler, so a value of
        ' "computer" falls to the else branch and opens openingstockINv.
        If dtCompDet.Rows(0)(9) = "COMPUTER" Then
            OpeningStockEntry_compu.MdiParent = Me
            OpeningStockEntry_compu.Show()
            Panel1.Controls.Add(OpeningStockEntry_compu)
            OpeningStockEntry_compu.BringToFront()
            Shortcuts.SendToBack()
            OpeningStockEntry_compu.Location = New Point(0, 25)
            OpeningStockEntry_compu.WindowState = FormWindowState.Normal
        Else
            openingstockINv.MdiParent = Me
            openingstockINv.Show()
            Panel1.Controls.Add(openingstockINv)
            openingstockINv.BringToFront()
            Shortcuts.SendToBack()
            openingstockINv.Location = New Point(0, 25)
            openingstockINv.WindowState = FormWindowState.Normal
        End If

    End Sub

    ''' <summary>
    ''' Opens the transfer form directly as an MDI child in Normal state.
    ''' </summary>
    Private Sub SundrydetailstransferToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        sundrydetailstransfer.MdiParent = Me
        sundrydetailstransfer.Show()
        sundrydetailstransfer.Location = New Point(0, 25)
        sundrydetailstransfer.WindowState = FormWindowState.Normal
    End Sub

    ''' <summary>
    ''' Hidden keyboard shortcuts that open restricted forms for specific user names.
    ''' </summary>
    Private Sub UniversalMaster_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Modifiers must equal Control alone, so Ctrl+Shift+M does not match; UserName is compared
        ' exactly, so a different letter case does not match either.
        If (UserName = "DEVELOPER" And e.KeyCode = Keys.M And e.Modifiers = Keys.Control) Then
            Dim Password As String
            ' The form opens only when the typed text equals the fixed string; any other entry
            ' does nothing and shows no message.
            Password = InputBox("Please Enter The Password")
            If Password = "PASSWORD_PLACEHOLDER" Then
                MenuMaster.MdiParent = Me
                MenuMaster.Show()
                Panel1.Controls.Add(MenuMaster)
                MenuMaster.BringToFront()
                Shortcuts.SendToBack()
                MenuMaster.Location = New Point(0, 25)
            End If

        ElseIf (UserName = "ADMINISTRATOR" And e.KeyCode = Keys.S And e.Modifiers = Keys.Control) Then

            ' Ctrl+S for ADMINISTRATOR opens the sales form in Panel1 at (0, 25).
            SecAccountSales.MdiParent = Me
            SecAccountSales.Show()
            Panel1.Controls.Add(SecAccountSales)
            SecAccountSales.BringToFront()
            Shortcuts.SendToBack()
            SecAccountSales.Location = New Point(0, 25)
        ElseIf (UserName = "ADMINISTRATOR" And e.KeyCode = Keys.P And e.Modifiers = Keys.Control) Then
            ' Ctrl+P for ADMINISTRATOR opens the purchase form the same way.
            SecAccountPurchase.MdiParent = Me
            SecAccountPurchase.Show()
            Panel1.Controls.Add(SecAccountPurchase)
            SecAccountPurchase.BringToFront()
            Shortcuts.SendToBack()
            SecAccountPurchase.Location = New Point(0, 25)
        ElseIf (UserName = "ADMINISTRATOR" And e.KeyCode = Keys.O And e.Modifiers = Keys.Control) Then
            ' Ctrl+O for ADMINISTRATOR opens the stock form the same way.
            SecAccountStock.MdiParent = Me
            SecAccountStock.Show()
            Panel1.Controls.Add(SecAccountStock)
            SecAccountStock.BringToFront()
            Shortcuts.SendToBack()
            SecAccountStock.Location = New Point(0, 25)
        End If
    End Sub



    ''' <summary>
    ''' Sets menu visibility for the signed-in user and, for non-administrators, shows Shortcuts and
    ''' applies the company-dependent menus.
    ''' </summary>
    Public Sub UniversalMaster_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        UserName = UserName
        ' Menus start hidden and any open Shortcuts form is closed before the user's rights decide
        ' what to show.
        Call HideMenu()
        Shortcuts.Close()
        lblUser.Text = UserName
        ' SetUserRights must run before User.UserID and the User.Right_ flags are read below.
        Call User.SetUserRights(UserName)


        User_ID = User.UserID

        ' The check is upper-cased, so any letter case of administrator takes this branch, which
        ' leaves only user status, log out and exit visible and skips all company lookups.
        If lblUser.Text.ToUpper = "ADMINISTRATOR" Then
            Call HideMenu()
            Shortcuts.Close()
            SettingsToolStripMenuItem.Visible = False
            UserStatusToolStripMenuItem.Visible = True
            LogOutToolStripMenuItem.Visible = True
            ExitToolStripMenuItem.Visible = True
        Else
            ' All other users get the full menu, then items are narrowed below.
            Call ShowMenu()
            SettingsToolStripMenuItem.Visible = False
            UserStatusToolStripMenuItem.Visible = True
            LogOutToolStripMenuItem.Visible = True
            ExitToolStripMenuItem.Visible = True
            ' Shortcuts appears only for users with the view-shortcuts right, placed at (250, 110)
            ' inside Panel1.
            If User.Right_View_ShortCuts = True Then
                Shortcuts.MdiParent = Me
                Panel1.Controls.Add(Shortcuts)
                Shortcuts.Show()
                Shortcuts.StartPosition = FormStartPosition.CenterScreen
                Shortcuts.Location = New Point(250, 110)
            Else
                Shortcuts.Visible = False
            End If
            Dim dtexpiry As New DataTable
            Try
                dtexpiry = op.selecttype(com.fetch_company())
                ' The expired stock report is shown only when column index 18 is "YES" and the
                ' user has the admin right; any error, such as an empty table, is swallowed and
                ' leaves the item as it was.
                If dtexpiry.Rows(0)(18) = "YES" And User.Right_To_Admin Then
                    ExpiredStockReportToolStripMenuItem.Visible = True
                Else
                    ExpiredStockReportToolStripMenuItem.Visible = False
                End If
            Catch ex As Exception
            End Try
            OtheToolStripMenuItem.Visible = False
            IncomeExpendureToolStripMenuItem.Visible = False
            Dim dtComp As New DataTable
            ' A separate companyregisteration instance supplies the company for this lookup.
            Dim comReg As New companyregisteration
            Try
                dtComp = op.selecttype(comReg.fetch_company())
                ' Column index 27 is checked for DBNull before comparing; True shows both
                ' OToolStripMenuItem and the manufacturing item, while False or null hides only
                ' the manufacturing item.
                If Not IsDBNull(dtComp.Rows(0)(27)) Then
                    If dtComp.Rows(0)(27) = True Then
                        OToolStripMenuItem.Visible = True
                        ManufacturingToolStripMenuItem1.Visible = True
                    Else
                        ManufacturingToolStripMenuItem1.Visible = False
                    End If
                Else
                    ManufacturingToolStripMenuItem1.Visible = False
                End If
            Catch ex As Exception
            End Try
            ' SuperAdmin is matched exactly, with no case folding, and is the only name that sees
            ' the settings and database maintenance items.
            If UserName = "SuperAdmin" Then
                SettingsToolStripMenuItem.Visible = True
                CompanyMasterToolStripMenuItem1.Visible = True
                SelectCompanyToolStripMenuItem.Visible = True
                FinantialYearSettingsToolStripMenuItem.Visible = True
                MenuActivationToolStripMenuItem.Visible = True
                CompanySettingsToolStripMenuItem1.Visible = True
                AlterDbTablesToolStripMenuItem.Visible = True
                CreateDBWithoutTableToolStripMenuItem.Visible = True
                PrinterSettingsToolStripMenuItem.Visible = True
                CompanySettingsForNewFinancialYearToolStripMenuItem.Visible = True
                TermsConditionsToolStripMenuItem.Visible = True
                RefreshMenusToolStripMenuItem.Visible = True
                UserCreationToolStripMenuItem2.Visible = True
            Else
                SettingsToolStripMenuItem.Visible = False
                CompanyMasterToolStripMenuItem1.Visible = False
                SelectCompanyToolStripMenuItem.Visible = False
                FinantialYearSettingsToolStripMenuItem.Visible = False
                MenuActivationToolStripMenuItem.Visible = False
                CompanySettingsToolStripMenuItem1.Visible = False
                AlterDbTablesToolStripMenuItem.Visible = False
                CreateDBWithoutTableToolStripMenuItem.Visible = False
                PrinterSettingsToolStripMenuItem.Visible = False
                CompanySettingsForNewFinancialYearToolStripMenuItem.Visible = False
                TermsConditionsToolStripMenuItem.Visible = False
                RefreshMenusToolStripMenuItem.Visible = False
                UserCreationToolStripMenuItem2.Visible = False
            End If
            CustomerListToolStripMenuItem.Visible = True
            ByBillToolStripMenuItem1.Visible = True
            ByAllToolStripMenuItem1.Visible = True
            ToolStripMenuItem11.Visible = True
            ' GST becomes "Based On GST" or an empty string.
            GST = load_GST_Status()
            TaxSearchToolStripMenuItem.Visible = True

            lblcompanyname.Text = com.fetch_dbname()
        End If
    End Sub

    ''' <summary>
    ''' Returns "Based On GST" only when the current company's first gst_status row is "YES"; with
    ''' no rows, a null value or any other value it returns an empty string.
    ''' </summary>
    Public Function load_GST_Status() As String
        Dim companyadp As New SqlDataAdapter("select gst_status from Companymaster where company=@company", con.dupcon())
        ' The company name is passed as a parameter instead of being built into the SQL text.
        companyadp.SelectCommand.Parameters.Add("@company", SqlDbType.VarChar, 450).Value = com.fetch_company()

        If con.dupcon().State = ConnectionState.Closed Then
            con.dupcon().Close()
        End If
        Dim dts As New DataTable
        ' Fill opens the adapter's connection if it is closed and closes it again afterwards.
        companyadp.Fill(dts)
        Dim Status As String = ""
        If dts.Rows.Count > 0 Then
            If Not IsDBNull(dts.Rows(0)(0)) Then
                If dts.Rows(0)(0) <> "" Or dts.Rows(0)(0) <> Nothing Then
                    If dts.Rows(0)(0) = "YES" Then
                        Status = "Based On GST"
                    End If
                End If
            End If
        End If
        ' Closes the connection returned by con.dupcon() before returning.
        con.dupcon().Close()
        Return Status

    End Function
    ''' <summary>
    ''' Returns True when a USER_MENUS row with this menu name is joined to a USER_ROLES row for the
    ''' current User_ID; otherwise it keeps the default False.
    ''' </summary>
    Private Function MenuIsEnableInMasterForm(ByVal MenuName As String) As Boolean
        Try
            ' con1 is opened only when closed, so an already open connection is reused.
            If con1.State = ConnectionState.Closed Then con1.Open()
            Dim adp As New SqlDataAdapter("SELECT m.menu_id, m.Master_Form, m.menu_name, m.description, r.user_id FROM USER_MENUS AS m INNER JOIN  USER_ROLES AS r ON r.menu_id = m.menu_id WHERE (m.menu_name = @menu_Name) AND (r.user_id = @User_ID)  ", con1)
            adp.SelectCommand.Parameters.Add("@Menu_Name", SqlDbType.VarChar, 550).Value = MenuName
            adp.SelectCommand.Parameters.Add("@User_ID", SqlDbType.Int).Value = User_ID
            Dim dta As New DataTable
            adp.Fill(dta)
            If dta.Rows.Count > 0 Then
                ' Reaching this point requires at least one matching row, and that row sets the
                ' result to True.
                If Not IsDBNull(dta.Rows(0)(0).ToString) Then
                    MenuIsEnableInMasterForm = True
                End If

            End If
            con1.Close()
        Catch ex As Exception
            ' Any error is shown to the user and the function then returns False.
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Standard Panel1 pattern for the sales return form.
    ''' </summary>
    Private Sub SalesReturnToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SalesReturnToolStripMenuItem.Click
        invoicereturnnew.MdiParent = Me
        invoicereturnnew.Show()
        Panel1.Controls.Add(invoicereturnnew)
        invoicereturnnew.BringToFront()
        Shortcuts.SendToBack()
        invoicereturnnew.Location = New Point(0, 25)
        invoicereturnnew.WindowState = FormWindowState.Normal
    End Sub


End Class
