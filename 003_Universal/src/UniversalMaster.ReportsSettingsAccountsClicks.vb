' Click handlers on the main MDI form that open report, settings, accounts and entry screens
' inside Panel1. Most handlers repeat the same sequence on a VB default form instance: set
' MdiParent to this form, show it, add it to Panel1, bring it forward, push Shortcuts behind it,
' place it at (0, 25) and often reset WindowState to Normal. Some handlers first preset a control
' or property on the target form, such as a status combo index, a TrnType of "W" or a hidden
' button, so the same form opens in a different mode depending on the menu item. The company
' master handler reads the package from COMPANYMASTER and counts active dbpath rows to decide
' whether company registration may open. The batch-code sales handler chooses between two forms
' based on a value in the first row of a lookup table.
Imports System.Data.SqlClient
Partial Public Class UniversalMaster
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Opens the stock transfer report with the first status entry preselected; the same default
    ''' instance also serves the other transfer and return menu items, which set the index to 0 or 1
    ''' before showing it.
    ''' </summary>
    Private Sub StockTransferReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StockTransferReportToolStripMenuItem.Click
        ' MdiParent is set before the form is added to Panel1 because assigning an MDI parent
        ' makes the form non-top-level, and Controls.Add throws for a top-level form.
        StocktransferReport.MdiParent = Me
        StocktransferReport.cbostatus.SelectedIndex = 0
        StocktransferReport.Show()
        ' Adding the form to Panel1's Controls re-parents it into the panel, so it is drawn within
        ' the panel rather than the plain MDI client area.
        Panel1.Controls.Add(StocktransferReport)
        StocktransferReport.BringToFront()
        ' Shortcuts is sent to the back so it stays beneath the newly opened form in the panel's
        ' z-order.
        Shortcuts.SendToBack()
        ' Location is applied after the form joins Panel1, so (0, 25) is measured from the panel's
        ' top-left corner.
        StocktransferReport.Location = New Point(0, 25)
        ' Resetting to Normal undoes any earlier maximize or minimize of this reused instance so
        ' the fixed Location takes effect.
        StocktransferReport.WindowState = FormWindowState.Normal
    End Sub

    Private Sub VendorReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VendorReportToolStripMenuItem.Click
        PurchaseReport.MdiParent = Me
        PurchaseReport.Show()
        Panel1.Controls.Add(PurchaseReport)
        PurchaseReport.BringToFront()
        Shortcuts.SendToBack()
        PurchaseReport.Location = New Point(0, 25)
        PurchaseReport.WindowState = FormWindowState.Normal
    End Sub

    Private Sub PaymentRepodtToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PaymentRepodtToolStripMenuItem.Click
        paymentreport.MdiParent = Me
        paymentreport.Show()
        Panel1.Controls.Add(paymentreport)
        paymentreport.BringToFront()
        Shortcuts.SendToBack()
        paymentreport.Location = New Point(0, 25)
        paymentreport.WindowState = FormWindowState.Normal
    End Sub

    Private Sub ReceiptEntryRepoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReceiptEntryRepoToolStripMenuItem.Click
        ReceiptEntryreport.MdiParent = Me
        ReceiptEntryreport.Show()
        Panel1.Controls.Add(ReceiptEntryreport)
        ReceiptEntryreport.BringToFront()
        Shortcuts.SendToBack()
        ' The maximize button is turned off on this report, leaving it in the normal state set
        ' just below.
        ReceiptEntryreport.MaximizeBox = False
        ReceiptEntryreport.Location = New Point(0, 25)
        ReceiptEntryreport.WindowState = FormWindowState.Normal
    End Sub

    Private Sub VentorStockReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VentorStockReportToolStripMenuItem.Click
        vendorStock.MdiParent = Me
        vendorStock.Show()
        Panel1.Controls.Add(vendorStock)
        vendorStock.BringToFront()
        Shortcuts.SendToBack()
        vendorStock.Location = New Point(0, 25)
        vendorStock.WindowState = FormWindowState.Normal
    End Sub

    Private Sub FastMovingItemToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FastMovingItemToolStripMenuItem.Click
        FastMovingItem.MdiParent = Me
        FastMovingItem.Show()
        Panel1.Controls.Add(FastMovingItem)
        FastMovingItem.BringToFront()
        Shortcuts.SendToBack()
        FastMovingItem.Location = New Point(0, 25)
        FastMovingItem.WindowState = FormWindowState.Normal
    End Sub

    Private Sub CompanyMasterToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CompanyMasterToolStripMenuItem1.Click
        ' The package column of the active company row decides whether another company may be
        ' registered; the first comma-separated token must be DIAMOND or PLATINUM.
        Dim c As SqlClient.SqlCommand
        ' SqlCommand.ExecuteScalar does not open its connection, so con.dupcon is opened here.
        ' With no matching row the result is Nothing.
        c = New SqlCommand("SELECT package FROM COMPANYMASTER WHERE (STATUS = 0) ", con.dupcon)
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        ' ExecuteScalar returns Object, which is implicitly converted to String here.
        Dim co As String = c.ExecuteScalar
        ' The connection is closed right after the read, whatever state it was in before the call.
        con.dupcon.Close()
        Dim com() As String
        ' Split yields a one-element array holding an empty string when co is Nothing or empty, so
        ' com(0) can always be read; for "PLATINUM,x" com(0) is "PLATINUM".
        com = Split(co, ",")
        Dim d As New DataTable
        ' A selectcom_name instance is created only to read its cnstr connection string; the
        ' dbpath query runs on that connection, not on con.dupcon.
        Dim frm As New selectcom_name
        Dim dscon As New SqlClient.SqlConnection(frm.cnstr)
        If dscon.State = ConnectionState.Closed Then
            dscon.Open()
        End If
        ' Every dbpath row with status 0 is loaded into d; only the row count is used below. This
        ' query runs even when no package value was found.
        Dim dst As New SqlClient.SqlDataAdapter("select * from dbpath where status=0", dscon)
        dst.Fill(d)
        dscon.Close()

        ' Comparing with vbNullString treats Nothing and an empty string alike, so with no package
        ' the handler ends without opening anything or showing a message.
        If co <> vbNullString Then
            ' Or evaluates both comparisons; any first token other than these two exact values
            ' leads to the no-rights message.
            If com(0) = "DIAMOND" Or com(0) = "PLATINUM" Then
                ' Registration opens only while fewer than two active dbpath rows exist: with 1
                ' row the form opens, with 2 or more the "already exist" message appears.
                If d.Rows.Count < 2 Then
                    companyregistration.MdiParent = Me
                    ' Here the form joins Panel1 before Show, which works because MdiParent was
                    ' already set on the line above.
                    Panel1.Controls.Add(companyregistration)
                    companyregistration.BringToFront()
                    Shortcuts.SendToBack()
                    companyregistration.Show()
                    companyregistration.Location = New Point(0, 25)
                Else
                    MsgBox("Secondary company already exist", MsgBoxStyle.Information)
                End If
            Else
                MsgBox("You have no rights to add new company", MsgBoxStyle.Information)
            End If
        Else
        End If

    End Sub

    Private Sub SelectCompanyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectCompanyToolStripMenuItem.Click
        SelectCompany.MdiParent = Me
        ' The create-new link is made visible whenever company selection is opened from this menu.
        SelectCompany.linkCreateNew.Visible = True
        SelectCompany.Show()
        Panel1.Controls.Add(SelectCompany)
        SelectCompany.BringToFront()
        Shortcuts.SendToBack()
        SelectCompany.Location = New Point(0, 25)
    End Sub

    Private Sub AlterDbTablesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AlterDbTablesToolStripMenuItem.Click
        AlterTable.MdiParent = Me
        AlterTable.Show()
        Panel1.Controls.Add(AlterTable)
        AlterTable.BringToFront()
        Shortcuts.SendToBack()
        AlterTable.Location = New Point(0, 25)
    End Sub

    Private Sub FinantialYearSettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FinantialYearSettingsToolStripMenuItem.Click
        Financialyear_settings.MdiParent = Me
        Financialyear_settings.Show()
        ' Maximize is disabled on the financial year settings form when it is opened from the
        ' menu.
        Financialyear_settings.MaximizeBox = False
        Panel1.Controls.Add(Financialyear_settings)
        Financialyear_settings.BringToFront()
        Shortcuts.SendToBack()
        Financialyear_settings.Location = New Point(0, 25)
        ' The next button is hidden, so the form is shown as a standalone settings screen rather
        ' than as a step with a next action.
        Financialyear_settings.btnnext.Visible = False
    End Sub

    Private Sub CompanySettingsToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CompanySettingsToolStripMenuItem1.Click
        CompanySettings.MdiParent = Me
        CompanySettings.Show()
        Panel1.Controls.Add(CompanySettings)
        CompanySettings.BringToFront()
        Shortcuts.SendToBack()
        CompanySettings.Location = New Point(0, 25)
    End Sub

    Private Sub MenuActivationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuActivationToolStripMenuItem.Click
        Activation1.MdiParent = Me
        Activation1.Show()
        Panel1.Controls.Add(Activation1)
        Activation1.BringToFront()
        Shortcuts.SendToBack()
        Activation1.Location = New Point(0, 25)
    End Sub

    Private Sub PrinterSettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrinterSettingsToolStripMenuItem.Click
        PrinterSettingsNew.MdiParent = Me
        PrinterSettingsNew.Show()
        Panel1.Controls.Add(PrinterSettingsNew)
        PrinterSettingsNew.BringToFront()
        Shortcuts.SendToBack()
        PrinterSettingsNew.Location = New Point(0, 25)
        ' As with the financial year form, the next button is hidden when printer settings are
        ' opened from the menu.
        PrinterSettingsNew.btnNext.Visible = False
    End Sub

    Private Sub CompanySettingsForNewFinancialYearToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CompanySettingsForNewFinancialYearToolStripMenuItem.Click
        CompanySettingsInNewFinancialYear.MdiParent = Me
        CompanySettingsInNewFinancialYear.Show()
        Panel1.Controls.Add(CompanySettingsInNewFinancialYear)
        CompanySettingsInNewFinancialYear.BringToFront()
        Shortcuts.SendToBack()
        CompanySettingsInNewFinancialYear.Location = New Point(0, 25)
    End Sub

    Private Sub PrinterSettingsToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        PrinterSettingsNew.MdiParent = Me
        PrinterSettingsNew.Show()
        PrinterSettingsNew.Location = New Point(0, 25)
    End Sub

    Private Sub YourPlanToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Activation1.MdiParent = Me
        Activation1.Show()
        Activation1.Location = New Point(0, 25)
    End Sub

    Private Sub IncomeExpenditureToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IncomeExpenditureToolStripMenuItem.Click
        IncomeAndExpenditureAccount.MdiParent = Me
        IncomeAndExpenditureAccount.Show()
        Panel1.Controls.Add(IncomeAndExpenditureAccount)
        IncomeAndExpenditureAccount.BringToFront()
        Shortcuts.SendToBack()
        IncomeAndExpenditureAccount.Location = New Point(0, 25)
        IncomeAndExpenditureAccount.WindowState = FormWindowState.Normal

    End Sub

    Private Sub ProfitAndLossAccountToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProfitAndLossAccountToolStripMenuItem.Click
        ProfitAndLossAccount.MdiParent = Me
        ProfitAndLossAccount.Show()
        Panel1.Controls.Add(ProfitAndLossAccount)
        ProfitAndLossAccount.BringToFront()
        Shortcuts.SendToBack()
        ProfitAndLossAccount.Location = New Point(0, 25)
        ProfitAndLossAccount.WindowState = FormWindowState.Normal
    End Sub

    Private Sub BalanceSheetToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BalanceSheetToolStripMenuItem.Click
        FxBalanceSheet.MdiParent = Me
        FxBalanceSheet.Show()
        Panel1.Controls.Add(FxBalanceSheet)
        FxBalanceSheet.BringToFront()
        Shortcuts.SendToBack()
        FxBalanceSheet.Location = New Point(0, 25)
        FxBalanceSheet.WindowState = FormWindowState.Normal
    End Sub

    Private Sub ReceiptAndPaymentAccountToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReceiptAndPaymentAccountToolStripMenuItem.Click
        ReceiptAndPaymentReport.MdiParent = Me
        ReceiptAndPaymentReport.Show()
        Panel1.Controls.Add(ReceiptAndPaymentReport)
        ReceiptAndPaymentReport.BringToFront()
        Shortcuts.SendToBack()
        ReceiptAndPaymentReport.Location = New Point(0, 25)
        ReceiptAndPaymentReport.WindowState = FormWindowState.Normal
    End Sub

    Private Sub TrialToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrialToolStripMenuItem.Click
        Fx_TrialBalance.MdiParent = Me
        Fx_TrialBalance.Show()
        Panel1.Controls.Add(Fx_TrialBalance)
        Fx_TrialBalance.BringToFront()
        Shortcuts.SendToBack()
        Fx_TrialBalance.Location = New Point(0, 25)
        Fx_TrialBalance.WindowState = FormWindowState.Normal
    End Sub

    Private Sub SalesReportByBatchCodeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SalesReportByBatchCodeToolStripMenuItem.Click
        Dim dt As New DataTable
        ' The table returned by this call must have at least one row; otherwise Rows(0) throws
        ' before either form is chosen.
        dt = op.selecttype(com.fetch_company)
        ' Column index 9 of the first row selects the form: "BATTERY" or "COMPUTER" opens
        ' CustomerWithSlNo, and any other value opens SearchBachcodeDetails.
        If dt.Rows(0).Item(9) = "BATTERY" Or dt.Rows(0).Item(9) = "COMPUTER" Then
            CustomerWithSlNo.MdiParent = Me
            CustomerWithSlNo.Show()
            Panel1.Controls.Add(CustomerWithSlNo)
            CustomerWithSlNo.BringToFront()
            Shortcuts.SendToBack()
            CustomerWithSlNo.Location = New Point(0, 25)
            CustomerWithSlNo.WindowState = FormWindowState.Normal
        Else
            ' Both branches apply the same opening sequence and differ only in the form they open.
            SearchBachcodeDetails.MdiParent = Me
            SearchBachcodeDetails.Show()
            Panel1.Controls.Add(SearchBachcodeDetails)
            SearchBachcodeDetails.BringToFront()
            Shortcuts.SendToBack()
            SearchBachcodeDetails.Location = New Point(0, 25)
            SearchBachcodeDetails.WindowState = FormWindowState.Normal
        End If

    End Sub

    Private Sub CustomerReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustomerReportToolStripMenuItem.Click
        CustomerReport.MdiParent = Me
        CustomerReport.Show()
        Panel1.Controls.Add(CustomerReport)
        CustomerReport.BringToFront()
        Shortcuts.SendToBack()
        CustomerReport.Location = New Point(0, 25)
        CustomerReport.WindowState = FormWindowState.Normal
    End Sub

    Private Sub MonthlyReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MonthlyReportToolStripMenuItem.Click
        MonthlyReport.MdiParent = Me
        MonthlyReport.Show()
        Panel1.Controls.Add(MonthlyReport)
        MonthlyReport.BringToFront()
        Shortcuts.SendToBack()
        MonthlyReport.Location = New Point(0, 25)
        MonthlyReport.WindowState = FormWindowState.Normal
    End Sub

    Private Sub TaxDetailesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TaxDetailesToolStripMenuItem.Click
        VatPaid.MdiParent = Me
        VatPaid.Show()
        Panel1.Controls.Add(VatPaid)
        VatPaid.BringToFront()
        Shortcuts.SendToBack()
        ' vatpaid and VatPaid name the same default instance because Visual Basic identifiers are
        ' case-insensitive.
        vatpaid.Location = New Point(0, 25)
    End Sub

    Private Sub StockReportToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StockReportToolStripMenuItem1.Click
        creditnote.MdiParent = Me
        creditnote.Show()
        Panel1.Controls.Add(creditnote)
        creditnote.BringToFront()
        Shortcuts.SendToBack()
        creditnote.Location = New Point(0, 25)
        creditnote.WindowState = FormWindowState.Normal
    End Sub

    Private Sub StockTransferReportToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StockTransferReportToolStripMenuItem1.Click
        StocktransferReport.MdiParent = Me
        ' Unlike the first stock transfer handler, this one does not reset WindowState, so a
        ' maximized or minimized instance keeps that state.
        StocktransferReport.cbostatus.SelectedIndex = 0
        StocktransferReport.Show()
        Panel1.Controls.Add(StocktransferReport)
        StocktransferReport.BringToFront()
        Shortcuts.SendToBack()
        StocktransferReport.Location = New Point(0, 25)
    End Sub

    Private Sub StockReturnReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StockReturnReportToolStripMenuItem.Click
        StocktransferReport.MdiParent = Me
        ' Index 1 preselects the return status on the shared stock transfer report; because the
        ' instance is reused, whichever menu item was clicked last decides the selection shown.
        StocktransferReport.cbostatus.SelectedIndex = 1
        StocktransferReport.Show()
        Panel1.Controls.Add(StocktransferReport)
        StocktransferReport.BringToFront()
        Shortcuts.SendToBack()
        StocktransferReport.Location = New Point(0, 25)
    End Sub

    Private Sub PhoneBookToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PhoneBookToolStripMenuItem.Click
        PhoneBook.MdiParent = Me
        PhoneBook.Show()
        Panel1.Controls.Add(PhoneBook)
        PhoneBook.BringToFront()
        Shortcuts.SendToBack()
        PhoneBook.Location = New Point(0, 25)
    End Sub

    Private Sub StockReturnReportToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StockReturnReportToolStripMenuItem1.Click
        StocktransferReport.MdiParent = Me
        ' Same behaviour as the other stock return handler: the shared report opens with status
        ' index 1.
        StocktransferReport.cbostatus.SelectedIndex = 1
        StocktransferReport.Show()
        Panel1.Controls.Add(StocktransferReport)
        StocktransferReport.BringToFront()
        Shortcuts.SendToBack()
        StocktransferReport.Location = New Point(0, 25)
    End Sub

    Private Sub ImportDetailsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportDetailsToolStripMenuItem.Click
        ImportDatabases.MdiParent = Me
        ImportDatabases.Show()
        Panel1.Controls.Add(ImportDatabases)
        ImportDatabases.BringToFront()
        Shortcuts.SendToBack()
        ImportDatabases.Location = New Point(0, 25)
    End Sub

    Private Sub ToolStripMenuItem4_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        productmaster.MdiParent = Me
        productmaster.Show()
        productmaster.Location = New Point(0, 25)
    End Sub

    Private Sub ManufacturedStockEntryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ManufacturingStock.MdiParent = Me
        ManufacturingStock.Show()
        ManufacturingStock.Location = New Point(0, 25)
        ManufacturingStock.WindowState = FormWindowState.Normal
    End Sub

    Private Sub Form8SalesEToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Form8SalesEToolStripMenuItem.Click

        ' A new Form8SalesEntry is created on every click, so repeated clicks open separate
        ' windows, each with its own " (W)" label suffix and TrnType.
        Dim form8W As New Form8SalesEntry()
        ' TrnType is set before Show so it is already in place when the form first appears.
        form8W.TrnType = "W"
        ' The suffix is appended once to the new instance's label; for a label reading "Sales" it
        ' becomes "Sales (W)".
        form8W.Label19.Text = form8W.Label19.Text & " (W)"
        form8W.MdiParent = Me
        form8W.Show()
        ' The new instance is added to Panel1 like the default instances but is not explicitly
        ' brought to front; Shortcuts is still pushed back.
        Panel1.Controls.Add(form8W)
        Shortcuts.SendToBack()
        form8W.Location = New Point(0, 25)
        form8W.WindowState = FormWindowState.Normal
    End Sub


    Private Sub ExpiredStockReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExpiredStockReportToolStripMenuItem.Click
        Expired_Stock_Report.MdiParent = Me
        Expired_Stock_Report.Show()
        Panel1.Controls.Add(Expired_Stock_Report)
        Expired_Stock_Report.BringToFront()
        Shortcuts.SendToBack()
        Expired_Stock_Report.Location = New Point(0, 25)
        Expired_Stock_Report.WindowState = FormWindowState.Normal
    End Sub

    Private Sub WholeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WholeToolStripMenuItem.Click
        modification.MdiParent = Me
        ' modification is a reused default instance, so the EndsWith check stops the suffix from
        ' stacking on repeated clicks: "Edit" becomes "Edit (W)" on the first click and stays
        ' unchanged after that.
        If Not modification.Label16.Text.EndsWith(" (W)") Then modification.Label16.Text = modification.Label16.Text & " (W)"
        ' TrnType is set to "W" before Show, matching the sales entry handler, so this instance
        ' opens in the same "W" mode.
        modification.TrnType = "W"
        modification.Show()
        Panel1.Controls.Add(modification)
        modification.BringToFront()
        Shortcuts.SendToBack()
        modification.Location = New Point(0, 25)
        modification.WindowState = FormWindowState.Normal
    End Sub

    Private Sub CreditDebitReportToolStripMenuItem1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreditDebitReportToolStripMenuItem1.Click
        ' Opens the otherexpenses form with the standard sequence, without resetting WindowState.
        otherexpenses.MdiParent = Me
        otherexpenses.Show()
        Panel1.Controls.Add(otherexpenses)
        otherexpenses.BringToFront()
        Shortcuts.SendToBack()
        otherexpenses.Location = New Point(0, 25)
    End Sub
End Class
