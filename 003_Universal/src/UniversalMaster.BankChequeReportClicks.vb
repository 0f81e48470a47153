' Menu click handlers on the main MDI form, each opening one child form: searches, cheque lists,
' bank, payment, stock, tax and deposit screens. Each handler sets the form's MdiParent to this
' window, calls Show and moves it to (0, 25) so it sits below the menu strip. Most handlers also
' add the form to Panel1, bring it to the front and send Shortcuts to the back, so the child draws
' above the shortcut area. Four handlers read the company type through
' op.selecttype(com.fetch_company) and, when column 9 of the first row equals MANGO, open a
' separate MANGO form instead of the default one.
Partial Public Class UniversalMaster
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Opens the spares purchase-return form as a plain MDI child: it is not added to Panel1, and
    ''' Shortcuts keeps its z-order.
    ''' </summary>
    Private Sub PurchaseReturnToolStripMenuItem_Click_1(sender As Object, e As EventArgs)
        invoicereturnspares1.MdiParent = Me
        invoicereturnspares1.Show()
        ' Location is set after Show, so it overrides any position the form picks while loading.
        ' Setting WindowState to Normal restores a form left maximized or minimized by an earlier
        ' use.
        invoicereturnspares1.Location = New Point(0, 25)
        invoicereturnspares1.WindowState = FormWindowState.Normal
    End Sub

    ''' <summary>
    ''' Follows the same plain MDI-child pattern as the purchase-return handler, without Panel1
    ''' hosting.
    ''' </summary>
    Private Sub CreditdebitReportToolStripMenuItem1_Click(sender As Object, e As EventArgs)
        otherexpensesordinary.MdiParent = Me
        otherexpensesordinary.Show()
        otherexpensesordinary.Location = New Point(0, 25)
        otherexpensesordinary.WindowState = FormWindowState.Normal
    End Sub

    ''' <summary>
    ''' Follows the plain MDI-child pattern for the ordinary bank details form.
    ''' </summary>
    Private Sub BankDetailsToolStripMenuItem1_Click(sender As Object, e As EventArgs)
        bankdetailsordinary.MdiParent = Me
        bankdetailsordinary.Show()
        bankdetailsordinary.Location = New Point(0, 25)
        bankdetailsordinary.WindowState = FormWindowState.Normal
    End Sub


    ''' <summary>
    ''' Picks the purchase search screen by company type, then hosts the chosen form in Panel1.
    ''' </summary>
    Private Sub PurchaseSearchToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles PurchaseSearchToolStripMenuItem1.Click
        Dim dt As New DataTable
        ' op.selecttype is given the current company from com.fetch_company. The code expects at
        ' least one row, with the type in the tenth column (index 9).
        dt = op.selecttype(com.fetch_company)
        ' The cell is compared as it is, without the ToString.ToUpper used by the withdrawal and
        ' status handlers.
        If (dt.Rows(0).Item(9) = "MANGO") Then
            purchasesearchmango.MdiParent = Me
            purchasesearchmango.Show()
            ' Adding the form to Panel1.Controls reparents it into the panel. BringToFront then
            ' puts it on top within the panel, and Shortcuts.SendToBack pushes the shortcut
            ' control behind its siblings.
            Panel1.Controls.Add(purchasesearchmango)
            purchasesearchmango.BringToFront()
            Shortcuts.SendToBack()
            purchasesearchmango.Location = New Point(0, 25)
            purchasesearchmango.WindowState = FormWindowState.Normal
        Else
            PurchaseSearchNew.MdiParent = Me
            PurchaseSearchNew.Show()
            Panel1.Controls.Add(PurchaseSearchNew)
            PurchaseSearchNew.BringToFront()
            Shortcuts.SendToBack()
            PurchaseSearchNew.Location = New Point(0, 25)
            PurchaseSearchNew.WindowState = FormWindowState.Normal
        End If

    End Sub

    ''' <summary>
    ''' Chooses between the MANGO and default sales search forms by the same company-type test as
    ''' the purchase search.
    ''' </summary>
    Private Sub SalesSearchToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles SalesSearchToolStripMenuItem1.Click
        Dim dt As New DataTable
        dt = op.selecttype(com.fetch_company)
        ' As in the purchase search, the raw cell is compared without uppercasing.
        If (dt.Rows(0).Item(9) = "MANGO") Then
            salessearchmango.MdiParent = Me
            salessearchmango.Show()
            Panel1.Controls.Add(salessearchmango)
            salessearchmango.BringToFront()
            Shortcuts.SendToBack()
            salessearchmango.Location = New Point(0, 25)
            salessearchmango.WindowState = FormWindowState.Normal
        Else
            salessearch1.MdiParent = Me
            salessearch1.Show()
            Panel1.Controls.Add(salessearch1)
            salessearch1.BringToFront()
            Shortcuts.SendToBack()
            salessearch1.Location = New Point(0, 25)
            salessearch1.WindowState = FormWindowState.Normal
        End If

    End Sub

    ''' <summary>
    ''' Opens the shared sales-entry form in its 8B mode, where only rbopt2 is shown and selected.
    ''' The radio buttons are set after Show, so they override whatever the form's load code set.
    ''' </summary>
    Private Sub Form8BSalesEntryToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Form8SalesEntry.MdiParent = Me
        Form8SalesEntry.Show()
        Form8SalesEntry.Location = New Point(0, 25)
        Form8SalesEntry.WindowState = FormWindowState.Normal
        Form8SalesEntry.rbopt2.Visible = True
        Form8SalesEntry.rbopt2.Checked = True
        Form8SalesEntry.rbopt3.Visible = False
        Form8SalesEntry.rbopt1.Visible = False

    End Sub

    ''' <summary>
    ''' Uses the same Form8SalesEntry object as the 8B item but shows and checks only rbopt1.
    ''' Whichever of the two items ran last decides which option the form offers.
    ''' </summary>
    Private Sub Form8DSalesEntryToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Form8SalesEntry.MdiParent = Me
        Form8SalesEntry.Show()
        Form8SalesEntry.Location = New Point(0, 25)
        Form8SalesEntry.WindowState = FormWindowState.Normal
        Form8SalesEntry.rbopt1.Visible = True
        Form8SalesEntry.rbopt1.Checked = True
        Form8SalesEntry.rbopt2.Visible = False
        Form8SalesEntry.rbopt3.Visible = False

    End Sub

    ''' <summary>
    ''' Opens the date search form as a plain MDI child, not hosted in Panel1.
    ''' </summary>
    Private Sub SearchByQuantityToolStripMenuItem_Click(sender As Object, e As EventArgs)
        searchbydate.MdiParent = Me
        searchbydate.Show()
        searchbydate.Location = New Point(0, 25)
        searchbydate.WindowState = FormWindowState.Normal
    End Sub

    ''' <summary>
    ''' Sets status to 1 and a hidden label copy of it before Show. Any code that runs while the
    ''' form first loads therefore already sees mode 1.
    ''' </summary>
    Private Sub ChequeDetailsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ChequeDetailsToolStripMenuItem.Click
        chequedetailsNew.status = 1
        chequedetailsNew.lblstatus.Text = "1"
        chequedetailsNew.lblstatus.Visible = False
        chequedetailsNew.Show()
        chequedetailsNew.MdiParent = Me
        Panel1.Controls.Add(chequedetailsNew)
        chequedetailsNew.BringToFront()
        Shortcuts.SendToBack()
        chequedetailsNew.Location = New Point(0, 25)
        chequedetailsNew.WindowState = FormWindowState.Normal
    End Sub

    ''' <summary>
    ''' Uses the same chequedetailsNew object as the other cheque item but sets status 0 only after
    ''' Show and positioning. Code that runs during the first Show still sees the previous status
    ''' value.
    ''' </summary>
    Private Sub ChequeDetailsToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ChequeDetailsToolStripMenuItem1.Click
        chequedetailsNew.Show()
        chequedetailsNew.MdiParent = Me
        Panel1.Controls.Add(chequedetailsNew)
        chequedetailsNew.BringToFront()
        Shortcuts.SendToBack()
        chequedetailsNew.Location = New Point(0, 25)
        chequedetailsNew.WindowState = FormWindowState.Normal
        chequedetailsNew.status = 0
        chequedetailsNew.lblstatus.Text = "0"
        chequedetailsNew.lblstatus.Visible = False
    End Sub

    ''' <summary>
    ''' Hosts the stock value form in Panel1, restoring it to normal size.
    ''' </summary>
    Private Sub StockValueToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles StockValueToolStripMenuItem.Click
        stockvaluenewINV.MdiParent = Me
        stockvaluenewINV.Show()
        Panel1.Controls.Add(stockvaluenewINV)
        stockvaluenewINV.BringToFront()
        Shortcuts.SendToBack()
        stockvaluenewINV.Location = New Point(0, 25)
        stockvaluenewINV.WindowState = FormWindowState.Normal
    End Sub

    ''' <summary>
    ''' Opens the purchase return list as a plain MDI child.
    ''' </summary>
    Private Sub PurchaseToolStripMenuItem1_Click(sender As Object, e As EventArgs)
        PurchaseReturnList.MdiParent = Me
        PurchaseReturnList.Show()
        PurchaseReturnList.Location = New Point(0, 25)
        PurchaseReturnList.WindowState = FormWindowState.Normal
    End Sub

    ''' <summary>
    ''' Hosts the cancelled cheque form in Panel1 above Shortcuts.
    ''' </summary>
    Private Sub BouncedChequeListToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BouncedChequeListToolStripMenuItem.Click
        CancelledCheque.MdiParent = Me
        CancelledCheque.Show()
        Panel1.Controls.Add(CancelledCheque)
        CancelledCheque.BringToFront()
        Shortcuts.SendToBack()
        CancelledCheque.Location = New Point(0, 25)
        CancelledCheque.WindowState = FormWindowState.Normal
    End Sub

    ''' <summary>
    ''' Hosts the sales return list in Panel1, using the standard child-form sequence.
    ''' </summary>
    Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem1.Click
        SalesReturnList.MdiParent = Me
        SalesReturnList.Show()
        Panel1.Controls.Add(SalesReturnList)
        SalesReturnList.BringToFront()
        Shortcuts.SendToBack()
        SalesReturnList.Location = New Point(0, 25)
        SalesReturnList.WindowState = FormWindowState.Normal
    End Sub

    ''' <summary>
    ''' Hosts the passed cheque report in Panel1 and resets it to normal size.
    ''' </summary>
    Private Sub PassedChequeListToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PassedChequeListToolStripMenuItem.Click
        PassedCheckReport.MdiParent = Me
        PassedCheckReport.Show()
        Panel1.Controls.Add(PassedCheckReport)
        PassedCheckReport.BringToFront()
        Shortcuts.SendToBack()
        PassedCheckReport.Location = New Point(0, 25)
        PassedCheckReport.WindowState = FormWindowState.Normal

    End Sub

    ''' <summary>
    ''' Opens the other-station stock form without resetting WindowState, so a form left maximized
    ''' reopens maximized.
    ''' </summary>
    Private Sub OtherStationStockToolStripMenuItem_Click(sender As Object, e As EventArgs)
        otherstationstock.MdiParent = Me
        otherstationstock.Show()
        otherstationstock.Location = New Point(0, 25)
    End Sub

    ''' <summary>
    ''' Opens the other-station entry form as a plain MDI child, keeping its current window state.
    ''' </summary>
    Private Sub OtherStationEntryToolStripMenuItem_Click(sender As Object, e As EventArgs)
        otherstationentry.MdiParent = Me
        otherstationentry.Show()
        otherstationentry.Location = New Point(0, 25)
    End Sub

    ''' <summary>
    ''' Hosts the other-station report in Panel1 but, unlike most hosted forms, leaves its window
    ''' state untouched.
    ''' </summary>
    Private Sub OtheToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OtheToolStripMenuItem.Click
        otherstationreport.MdiParent = Me
        otherstationreport.Show()
        Panel1.Controls.Add(otherstationreport)
        otherstationreport.BringToFront()
        Shortcuts.SendToBack()
        otherstationreport.Location = New Point(0, 25)
    End Sub

    ''' <summary>
    ''' Opens the same Bankcreation form as BankCreationToolStripMenuItem1_Click. This version also
    ''' forces WindowState back to Normal.
    ''' </summary>
    Private Sub BankCreationToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Bankcreation.MdiParent = Me
        Bankcreation.Show()
        Panel1.Controls.Add(Bankcreation)
        Bankcreation.BringToFront()
        Shortcuts.SendToBack()
        Bankcreation.Location = New Point(0, 25)
        Bankcreation.WindowState = FormWindowState.Normal
    End Sub

    ''' <summary>
    ''' Hosts the payment entry form in Panel1 at normal size.
    ''' </summary>
    Private Sub PaymentEntryToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PaymentEntryToolStripMenuItem.Click
        payment.MdiParent = Me
        payment.Show()
        Panel1.Controls.Add(payment)
        payment.BringToFront()
        Shortcuts.SendToBack()
        payment.Location = New Point(0, 25)
        payment.WindowState = FormWindowState.Normal

    End Sub

    ''' <summary>
    ''' Chooses the withdrawal screen by company type.
    ''' </summary>
    Private Sub WithdrawalEntryToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles WithdrawalEntryToolStripMenuItem.Click
        Dim dt As New DataTable()
        dt = op.selecttype(com.fetch_company)
        ' ToString turns a DBNull cell into an empty string, which falls to the default branch.
        ' ToUpper makes any casing of mango select PaymentExpense.
        If dt.Rows(0).Item(9).ToString.ToUpper = "MANGO" Then
            PaymentExpense.MdiParent = Me
            PaymentExpense.Show()
            Panel1.Controls.Add(PaymentExpense)
            PaymentExpense.BringToFront()
            Shortcuts.SendToBack()
            PaymentExpense.Location = New Point(0, 25)
            PaymentExpense.WindowState = FormWindowState.Normal
        Else
            ' Hides the lease button before showing the default withdrawal form. The MANGO branch
            ' leaves PaymentExpense's controls as they are.
            Paymentwithdraw.btnLease.Visible = False
            Paymentwithdraw.MdiParent = Me
            Paymentwithdraw.Show()
            Panel1.Controls.Add(Paymentwithdraw)
            Paymentwithdraw.BringToFront()
            Shortcuts.SendToBack()
            Paymentwithdraw.Location = New Point(0, 25)
            Paymentwithdraw.WindowState = FormWindowState.Normal
        End If

    End Sub

    ''' <summary>
    ''' Hosts the bank balance report in Panel1 at normal size.
    ''' </summary>
    Private Sub BalanceReportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BalanceReportToolStripMenuItem.Click
        bankbalreport.MdiParent = Me
        bankbalreport.Show()
        Panel1.Controls.Add(bankbalreport)
        bankbalreport.BringToFront()
        Shortcuts.SendToBack()
        bankbalreport.Location = New Point(0, 25)
        bankbalreport.WindowState = FormWindowState.Normal
    End Sub

    ''' <summary>
    ''' Opens Cashinhand as a plain MDI child. The cash-in-hand entry item opens the same form but
    ''' hosts it in Panel1.
    ''' </summary>
    Private Sub ToolStripMenuItem3_Click(sender As Object, e As EventArgs)
        Cashinhand.MdiParent = Me
        Cashinhand.Show()
        Cashinhand.Location = New Point(0, 25)
        Cashinhand.WindowState = FormWindowState.Normal
    End Sub

    ''' <summary>
    ''' Hosts the bank cheque details form in Panel1, restoring it to normal size.
    ''' </summary>
    Private Sub ChequeDetailsToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ChequeDetailsToolStripMenuItem2.Click
        BankchequedetailsNew.MdiParent = Me
        BankchequedetailsNew.Show()
        Panel1.Controls.Add(BankchequedetailsNew)
        BankchequedetailsNew.BringToFront()
        Shortcuts.SendToBack()
        BankchequedetailsNew.Location = New Point(0, 25)
        BankchequedetailsNew.WindowState = FormWindowState.Normal
    End Sub

    ''' <summary>
    ''' Hosts the cash-in-hand report in Panel1 without resetting its window state.
    ''' </summary>
    Private Sub CashBalanceReportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CashBalanceReportToolStripMenuItem.Click
        cashinhandreport.MdiParent = Me
        cashinhandreport.Show()
        Panel1.Controls.Add(cashinhandreport)
        cashinhandreport.BringToFront()
        Shortcuts.SendToBack()
        cashinhandreport.Location = New Point(0, 25)
    End Sub

    ''' <summary>
    ''' Hosts the bank passed cheque form and turns off its maximize box. Its window state is not
    ''' reset.
    ''' </summary>
    Private Sub BankPassedChequeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BankPassedChequeToolStripMenuItem.Click
        bankpassedcheque.MdiParent = Me
        bankpassedcheque.Show()
        Panel1.Controls.Add(bankpassedcheque)
        bankpassedcheque.BringToFront()
        Shortcuts.SendToBack()
        ' Setting MaximizeBox to False only removes the maximize button. It does not un-maximize a
        ' form that is already maximized.
        bankpassedcheque.MaximizeBox = False
        bankpassedcheque.Location = New Point(0, 25)
    End Sub

    ''' <summary>
    ''' Hosts the bank cancelled cheque form in Panel1 and keeps its current window state.
    ''' </summary>
    Private Sub BankCancelledToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BankCancelledToolStripMenuItem.Click
        bankcancelledcheque.MdiParent = Me
        bankcancelledcheque.Show()
        Panel1.Controls.Add(bankcancelledcheque)
        bankcancelledcheque.BringToFront()
        Shortcuts.SendToBack()
        bankcancelledcheque.Location = New Point(0, 25)
    End Sub

    ''' <summary>
    ''' Opens tax settings as a plain MDI child, outside Panel1.
    ''' </summary>
    Private Sub ToolStripMenuItem4_Click(sender As Object, e As EventArgs)
        TaxSettings.MdiParent = Me
        TaxSettings.Show()
        TaxSettings.Location = New Point(0, 25)
    End Sub

    ''' <summary>
    ''' Opens the tax year selection form as a plain MDI child, outside Panel1.
    ''' </summary>
    Private Sub ToolStripMenuItem5_Click(sender As Object, e As EventArgs)
        SelectTaxYear.MdiParent = Me
        SelectTaxYear.Show()
        SelectTaxYear.Location = New Point(0, 25)
    End Sub

    ''' <summary>
    ''' Chooses the status report by company type. MANGO companies get the lease status report.
    ''' </summary>
    Private Sub StatusReportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles StatusReportToolStripMenuItem.Click
        Dim dt As New DataTable
        dt = op.selecttype(com.fetch_company)

        ' Uses the same ToString.ToUpper comparison as the withdrawal handler, so casing and
        ' DBNull are handled the same way.
        If dt.Rows(0).Item(9).ToString.ToUpper = "MANGO" Then
            LeaseStatusReport.MdiParent = Me
            LeaseStatusReport.Show()
            Panel1.Controls.Add(LeaseStatusReport)
            LeaseStatusReport.BringToFront()
            Shortcuts.SendToBack()
            LeaseStatusReport.Location = New Point(0, 25)
        Else
            StatusReport.MdiParent = Me
            StatusReport.Show()
            Panel1.Controls.Add(StatusReport)
            StatusReport.BringToFront()
            Shortcuts.SendToBack()
            StatusReport.Location = New Point(0, 25)
        End If

    End Sub

    ''' <summary>
    ''' Hosts the sales report in Panel1, keeping its window state.
    ''' </summary>
    Private Sub SalesReportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SalesReportToolStripMenuItem.Click
        SalesReport.MdiParent = Me
        SalesReport.Show()
        Panel1.Controls.Add(SalesReport)
        SalesReport.BringToFront()
        Shortcuts.SendToBack()
        SalesReport.Location = New Point(0, 25)
    End Sub

    ''' <summary>
    ''' Reopens the same Bankcreation form as BankCreationToolStripMenuItem_Click, but without the
    ''' WindowState reset.
    ''' </summary>
    Private Sub BankCreationToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles BankCreationToolStripMenuItem1.Click
        Bankcreation.MdiParent = Me
        Bankcreation.Show()
        Panel1.Controls.Add(Bankcreation)
        Bankcreation.BringToFront()
        Shortcuts.SendToBack()
        Bankcreation.Location = New Point(0, 25)
    End Sub

    ''' <summary>
    ''' Hosts Cashinhand in Panel1. The same form is opened unhosted by ToolStripMenuItem3_Click.
    ''' </summary>
    Private Sub CashInHandEntryToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CashInHandEntryToolStripMenuItem.Click
        Cashinhand.MdiParent = Me
        Cashinhand.Show()
        Panel1.Controls.Add(Cashinhand)
        Cashinhand.BringToFront()
        Shortcuts.SendToBack()
        Cashinhand.Location = New Point(0, 25)
    End Sub

    ''' <summary>
    ''' Hosts the item-wise stock report in Panel1 at normal size.
    ''' </summary>
    Private Sub ItemStockReportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ItemStockReportToolStripMenuItem.Click
        StockReport_By_Item.MdiParent = Me
        StockReport_By_Item.Show()
        Panel1.Controls.Add(StockReport_By_Item)
        StockReport_By_Item.BringToFront()
        Shortcuts.SendToBack()
        StockReport_By_Item.Location = New Point(0, 25)
        StockReport_By_Item.WindowState = FormWindowState.Normal
    End Sub

    ''' <summary>
    ''' Hosts the stock transfer form in Panel1, restoring it to normal size.
    ''' </summary>
    Private Sub StockTransferToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles StockTransferToolStripMenuItem.Click
        StockTransfer.MdiParent = Me
        StockTransfer.Show()
        Panel1.Controls.Add(StockTransfer)
        StockTransfer.BringToFront()
        Shortcuts.SendToBack()
        StockTransfer.Location = New Point(0, 25)
        StockTransfer.WindowState = FormWindowState.Normal
    End Sub

    ''' <summary>
    ''' Hosts the sales search by form type in Panel1, keeping its window state.
    ''' </summary>
    Private Sub SalesSearchByFormTypeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SalesSearchByFormTypeToolStripMenuItem.Click
        salessearch_formtype.MdiParent = Me
        salessearch_formtype.Show()
        Panel1.Controls.Add(salessearch_formtype)
        salessearch_formtype.BringToFront()
        Shortcuts.SendToBack()
        salessearch_formtype.Location = New Point(0, 25)
    End Sub

    ''' <summary>
    ''' Hosts the deposit entry form in Panel1 and resets it to normal size.
    ''' </summary>
    Private Sub ToolStripMenuItem6_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem6.Click
        Depositform.MdiParent = Me
        Depositform.Show()
        Panel1.Controls.Add(Depositform)
        Depositform.BringToFront()
        Shortcuts.SendToBack()
        Depositform.Location = New Point(0, 25)
        Depositform.WindowState = FormWindowState.Normal

    End Sub

    ''' <summary>
    ''' Hosts the deposit report in Panel1 and resets it to normal size, like the deposit entry
    ''' item.
    ''' </summary>
    Private Sub ToolStripMenuItem7_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem7.Click
        DepositReport.MdiParent = Me
        DepositReport.Show()
        Panel1.Controls.Add(DepositReport)
        DepositReport.BringToFront()
        Shortcuts.SendToBack()
        DepositReport.Location = New Point(0, 25)
        DepositReport.WindowState = FormWindowState.Normal
    End Sub
End Class
