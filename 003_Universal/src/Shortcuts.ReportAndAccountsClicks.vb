' Opens report and account forms from shortcut buttons. Every Click handler runs the same steps on
' a form's default instance: it makes the form an MDI child of UniversalMaster, shows it, moves it
' into UniversalMaster.Panel1, sends this Shortcuts form to the back, and places the form at (0,
' 25). Most handlers also reset the form to Normal window state. The forms are referenced by class
' name, so VB's default instances are reused, and a second click acts on the same form while it
' has not been closed and disposed. A few handlers also preset state on the target: a Trn_Type
' string for TaxReportItemwise, a cbostatus selection for StocktransferReport, and a locked cboCD
' value with hidden credit-limit controls for VoucherLedgerCreation.
Partial Public Class Shortcuts
    Inherits System.Windows.Forms.Form

    Private Sub btnPurchaseTax_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPurchaseTax.Click
        ' MdiParent is assigned first because it makes the form a non-top-level window, and the
        ' later Panel1.Controls.Add throws ArgumentException for a top-level form.
        TaxReportItemwise.MdiParent = UniversalMaster
        ' Trn_Type is set before Show so the value is already in place when the form's Load event
        ' runs the first time this instance is shown.
        TaxReportItemwise.Trn_Type = "PUR"
        TaxReportItemwise.Show()
        ' Adding the form to Panel1.Controls makes the panel its parent, so the Location set below
        ' is measured from Panel1's client area.
        UniversalMaster.Panel1.Controls.Add(TaxReportItemwise)
        ' SendToBack lowers Shortcuts in its parent's z-order so it does not cover the form just
        ' opened.
        Me.SendToBack()
        ' X of 0 aligns the form with Panel1's left edge, and Y of 25 leaves a 25-pixel band at
        ' the top of the panel uncovered.
        TaxReportItemwise.Location = New Point(0, 25)
        ' Resetting to Normal clears any maximized or minimized state left from an earlier opening
        ' of the same instance, so the Location just set is what the user sees.
        TaxReportItemwise.WindowState = FormWindowState.Normal

    End Sub
    ''' <summary>
    ''' Same open-and-place sequence as btnPurchaseTax_Click, with no preset value on the target
    ''' form.
    ''' </summary>
    Private Sub btnPurchaseSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPurchaseSearch.Click
        PurchaseSearchNew.MdiParent = UniversalMaster
        PurchaseSearchNew.Show()
        UniversalMaster.Panel1.Controls.Add(PurchaseSearchNew)
        Me.SendToBack()
        PurchaseSearchNew.Location = New Point(0, 25)
        PurchaseSearchNew.WindowState = FormWindowState.Normal
    End Sub
    ''' <summary>
    ''' Opens PurchaseReturnSearch1 with the shared sequence: MDI child, shown, placed in Panel1 at
    ''' (0, 25), Normal state.
    ''' </summary>
    Private Sub btnDebitSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDebitSearch.Click
        PurchaseReturnSearch1.MdiParent = UniversalMaster
        PurchaseReturnSearch1.Show()
        UniversalMaster.Panel1.Controls.Add(PurchaseReturnSearch1)
        Me.SendToBack()
        PurchaseReturnSearch1.Location = New Point(0, 25)
        PurchaseReturnSearch1.WindowState = FormWindowState.Normal
    End Sub
    Private Sub btnStockreturnsearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStockreturnsearch.Click
        StocktransferReport.MdiParent = UniversalMaster
        ' Index 1 selects the second item, so cbostatus must already hold at least two items or
        ' this throws ArgumentOutOfRangeException. The index is set before Show, so on a first
        ' opening the selection is in place before Load runs.
        StocktransferReport.cbostatus.SelectedIndex = 1

        StocktransferReport.Show()
        UniversalMaster.Panel1.Controls.Add(StocktransferReport)
        Me.SendToBack()
        ' Unlike most handlers, this one does not reset WindowState, so a form left minimized or
        ' maximized earlier stays that way.
        StocktransferReport.Location = New Point(0, 25)

    End Sub
    Private Sub btnStkTrans_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStkTrans.Click
        StocktransferReport.MdiParent = UniversalMaster

        ' Uses the same StocktransferReport instance as btnStockreturnsearch_Click but selects
        ' index 0. Whichever of the two buttons was clicked last decides the selection on the open
        ' form.
        StocktransferReport.cbostatus.SelectedIndex = 0
        StocktransferReport.Show()
        UniversalMaster.Panel1.Controls.Add(StocktransferReport)
        Me.SendToBack()
        StocktransferReport.Location = New Point(0, 25)
    End Sub
    ''' <summary>
    ''' Opens ManuFactRepo with the shared sequence; the Normal reset at the end makes the (0, 25)
    ''' position visible.
    ''' </summary>
    Private Sub btnProductLst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProductLst.Click
        ManuFactRepo.MdiParent = UniversalMaster
        ManuFactRepo.Show()
        UniversalMaster.Panel1.Controls.Add(ManuFactRepo)
        Me.SendToBack()
        ManuFactRepo.Location = New Point(0, 25)

        ManuFactRepo.WindowState = FormWindowState.Normal
    End Sub
    ''' <summary>
    ''' Opens Manufacturing_Unit_Stock with the same steps; the form must accept MdiParent before it
    ''' can be added to Panel1.
    ''' </summary>
    Private Sub btnRawMaterial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRawMaterial.Click
        Manufacturing_Unit_Stock.MdiParent = UniversalMaster
        Manufacturing_Unit_Stock.Show()
        UniversalMaster.Panel1.Controls.Add(Manufacturing_Unit_Stock)
        Me.SendToBack()
        Manufacturing_Unit_Stock.Location = New Point(0, 25)

        Manufacturing_Unit_Stock.WindowState = FormWindowState.Normal
    End Sub
    ''' <summary>
    ''' Opens ManufacturedStockReport; the order of MdiParent, Show, Controls.Add and placement
    ''' matches the other handlers.
    ''' </summary>
    Private Sub btnFinishedPro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFinishedPro.Click
        ManufacturedStockReport.MdiParent = UniversalMaster
        ManufacturedStockReport.Show()
        UniversalMaster.Panel1.Controls.Add(ManufacturedStockReport)
        Me.SendToBack()
        ManufacturedStockReport.Location = New Point(0, 25)

        ManufacturedStockReport.WindowState = FormWindowState.Normal
    End Sub
    ''' <summary>
    ''' Opens salessearch1 with the shared sequence.
    ''' </summary>
    Private Sub btnSalesSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalesSearch.Click
        salessearch1.MdiParent = UniversalMaster
        salessearch1.Show()
        UniversalMaster.Panel1.Controls.Add(salessearch1)
        Me.SendToBack()
        salessearch1.Location = New Point(0, 25)

        salessearch1.WindowState = FormWindowState.Normal
    End Sub
    ''' <summary>
    ''' Opens SalesReturnSearchNew with the shared sequence.
    ''' </summary>
    Private Sub btnCreditnotesearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCreditnotesearch.Click
        SalesReturnSearchNew.MdiParent = UniversalMaster
        SalesReturnSearchNew.Show()
        UniversalMaster.Panel1.Controls.Add(SalesReturnSearchNew)
        Me.SendToBack()
        SalesReturnSearchNew.Location = New Point(0, 25)

        SalesReturnSearchNew.WindowState = FormWindowState.Normal
    End Sub

    Private Sub btnSalesTax_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalesTax.Click
        TaxReportItemwise.MdiParent = UniversalMaster
        ' Shares the TaxReportItemwise instance with btnPurchaseTax_Click, and only the Trn_Type
        ' string differs. The last of the two buttons clicked decides the value held by the shared
        ' form.
        TaxReportItemwise.Trn_Type = "SAL"
        TaxReportItemwise.Show()
        UniversalMaster.Panel1.Controls.Add(TaxReportItemwise)
        Me.SendToBack()
        TaxReportItemwise.Location = New Point(0, 25)
        TaxReportItemwise.WindowState = FormWindowState.Normal
    End Sub
    ''' <summary>
    ''' Opens PhoneBook with the shared sequence; a repeat click reuses the same default instance.
    ''' </summary>
    Private Sub btnPhoneBook_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPhoneBook.Click
        PhoneBook.MdiParent = UniversalMaster
        PhoneBook.Show()
        UniversalMaster.Panel1.Controls.Add(PhoneBook)
        Me.SendToBack()

        PhoneBook.Location = New Point(0, 25)
        PhoneBook.WindowState = FormWindowState.Normal
    End Sub
    ''' <summary>
    ''' Opens VatPaid with the shared sequence.
    ''' </summary>
    Private Sub btnTax_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTax.Click
        VatPaid.MdiParent = UniversalMaster

        VatPaid.Show()
        UniversalMaster.Panel1.Controls.Add(VatPaid)
        Me.SendToBack()
        VatPaid.Location = New Point(0, 25)

        VatPaid.WindowState = FormWindowState.Normal
    End Sub
    ''' <summary>
    ''' Opens FastMovingItem with the shared sequence.
    ''' </summary>
    Private Sub btnFast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFast.Click
        FastMovingItem.MdiParent = UniversalMaster
        FastMovingItem.Show()
        UniversalMaster.Panel1.Controls.Add(FastMovingItem)
        Me.SendToBack()
        FastMovingItem.Location = New Point(0, 25)

        FastMovingItem.WindowState = FormWindowState.Normal
    End Sub
    ''' <summary>
    ''' Opens MonthlyReport with the shared sequence.
    ''' </summary>
    Private Sub btnMonthly_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMonthly.Click
        MonthlyReport.MdiParent = UniversalMaster
        MonthlyReport.Show()
        UniversalMaster.Panel1.Controls.Add(MonthlyReport)
        Me.SendToBack()
        MonthlyReport.Location = New Point(0, 25)

        MonthlyReport.WindowState = FormWindowState.Normal
    End Sub
    ''' <summary>
    ''' Opens paymentreport with the shared sequence.
    ''' </summary>
    Private Sub btnPaymentRepo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPaymentRepo.Click
        paymentreport.MdiParent = UniversalMaster
        paymentreport.Show()
        UniversalMaster.Panel1.Controls.Add(paymentreport)
        Me.SendToBack()
        paymentreport.Location = New Point(0, 25)
        paymentreport.WindowState = FormWindowState.Normal

    End Sub

    ''' <summary>
    ''' Opens ReceiptEntryreport with the shared sequence.
    ''' </summary>
    Private Sub btnReceiptrepo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReceiptrepo.Click
        ReceiptEntryreport.MdiParent = UniversalMaster
        ReceiptEntryreport.Show()
        UniversalMaster.Panel1.Controls.Add(ReceiptEntryreport)
        Me.SendToBack()
        ReceiptEntryreport.Location = New Point(0, 25)
        ReceiptEntryreport.WindowState = FormWindowState.Normal

    End Sub

    ''' <summary>
    ''' Opens otherexpenses with the shared sequence.
    ''' </summary>
    Private Sub btnDebitCredit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDebitCredit.Click
        otherexpenses.MdiParent = UniversalMaster
        otherexpenses.Show()
        UniversalMaster.Panel1.Controls.Add(otherexpenses)
        Me.SendToBack()
        otherexpenses.Location = New Point(0, 25)
        otherexpenses.WindowState = FormWindowState.Normal
    End Sub

    ''' <summary>
    ''' Opens Fx_TrialBalance with the shared sequence; like the other handlers it passes no
    ''' parameters to the form.
    ''' </summary>
    Private Sub btnTrialBal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTrialBal.Click
        Fx_TrialBalance.MdiParent = UniversalMaster
        Fx_TrialBalance.Show()
        UniversalMaster.Panel1.Controls.Add(Fx_TrialBalance)
        Me.SendToBack()
        Fx_TrialBalance.Location = New Point(0, 25)
        Fx_TrialBalance.WindowState = FormWindowState.Normal
    End Sub

    ''' <summary>
    ''' Opens ProfitAndLossAccount with the shared sequence.
    ''' </summary>
    Private Sub btnpl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnpl.Click
        ProfitAndLossAccount.MdiParent = UniversalMaster
        ProfitAndLossAccount.Show()
        UniversalMaster.Panel1.Controls.Add(ProfitAndLossAccount)
        Me.SendToBack()
        ProfitAndLossAccount.Location = New Point(0, 25)
        ProfitAndLossAccount.WindowState = FormWindowState.Normal
    End Sub

    ''' <summary>
    ''' Opens FxBalanceSheet with the shared sequence.
    ''' </summary>
    Private Sub btnBal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBal.Click
        FxBalanceSheet.MdiParent = UniversalMaster
        FxBalanceSheet.Show()
        UniversalMaster.Panel1.Controls.Add(FxBalanceSheet)
        Me.SendToBack()
        FxBalanceSheet.Location = New Point(0, 25)
        FxBalanceSheet.WindowState = FormWindowState.Normal
    End Sub

    ''' <summary>
    ''' Opens IncomeAndExpenditureAccount with the shared sequence.
    ''' </summary>
    Private Sub btnIncome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIncome.Click
        IncomeAndExpenditureAccount.MdiParent = UniversalMaster
        IncomeAndExpenditureAccount.Show()
        UniversalMaster.Panel1.Controls.Add(IncomeAndExpenditureAccount)
        Me.SendToBack()
        IncomeAndExpenditureAccount.Location = New Point(0, 25)
        IncomeAndExpenditureAccount.WindowState = FormWindowState.Normal
    End Sub

    ''' <summary>
    ''' Opens ReceiptAndPaymentReport with the shared sequence.
    ''' </summary>
    Private Sub btnRp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRp.Click
        ReceiptAndPaymentReport.MdiParent = UniversalMaster
        ReceiptAndPaymentReport.Show()
        UniversalMaster.Panel1.Controls.Add(ReceiptAndPaymentReport)
        Me.SendToBack()
        ReceiptAndPaymentReport.Location = New Point(0, 25)
        ReceiptAndPaymentReport.WindowState = FormWindowState.Normal
    End Sub

    ''' <summary>
    ''' Opens cashinhandreport with the shared sequence.
    ''' </summary>
    Private Sub btnCash_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCash.Click
        cashinhandreport.MdiParent = UniversalMaster
        cashinhandreport.Show()
        UniversalMaster.Panel1.Controls.Add(cashinhandreport)
        Me.SendToBack()
        cashinhandreport.Location = New Point(0, 25)
        cashinhandreport.WindowState = FormWindowState.Normal
    End Sub

    ''' <summary>
    ''' Opens bankbalreport with the shared sequence.
    ''' </summary>
    Private Sub btnBank_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBank.Click
        bankbalreport.MdiParent = UniversalMaster
        bankbalreport.Show()
        UniversalMaster.Panel1.Controls.Add(bankbalreport)
        Me.SendToBack()
        bankbalreport.Location = New Point(0, 25)
        bankbalreport.WindowState = FormWindowState.Normal
    End Sub

    ''' <summary>
    ''' Opens FxOpeningStock with the shared sequence.
    ''' </summary>
    Private Sub btnfop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnfop.Click
        FxOpeningStock.MdiParent = UniversalMaster
        FxOpeningStock.Show()
        UniversalMaster.Panel1.Controls.Add(FxOpeningStock)
        Me.SendToBack()
        FxOpeningStock.Location = New Point(0, 25)
        FxOpeningStock.WindowState = FormWindowState.Normal

    End Sub

    ''' <summary>
    ''' Opens FxStockValue with the shared sequence.
    ''' </summary>
    Private Sub btnfStk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnfStk.Click
        FxStockValue.MdiParent = UniversalMaster
        FxStockValue.Show()
        UniversalMaster.Panel1.Controls.Add(FxStockValue)
        Me.SendToBack()
        FxStockValue.Location = New Point(0, 25)
        FxStockValue.WindowState = FormWindowState.Normal
    End Sub

    ''' <summary>
    ''' Opens FxCapitalAccount with the shared sequence.
    ''' </summary>
    Private Sub btnfCap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnfCap.Click
        FxCapitalAccount.MdiParent = UniversalMaster
        FxCapitalAccount.Show()
        UniversalMaster.Panel1.Controls.Add(FxCapitalAccount)
        Me.SendToBack()
        FxCapitalAccount.Location = New Point(0, 25)
        FxCapitalAccount.WindowState = FormWindowState.Normal
    End Sub

    ''' <summary>
    ''' Opens the shared VoucherLedgerCreation form and locks it to the Income type.
    ''' </summary>
    Private Sub btnfInc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnfInc.Click
        VoucherLedgerCreation.MdiParent = UniversalMaster
        VoucherLedgerCreation.Show()
        UniversalMaster.Panel1.Controls.Add(VoucherLedgerCreation)
        Me.SendToBack()
        ' These settings are applied after Show, so on a first opening they come after the form's
        ' Load handler has run and Load does not overwrite them. cboCD is fixed to "Income" and
        ' disabled so the type cannot be switched from this entry point.
        VoucherLedgerCreation.cboCD.Text = "Income"
        VoucherLedgerCreation.cboCD.Enabled = False
        ' Only the debitors print button stays enabled in this mode.
        VoucherLedgerCreation.btnprintdebitors.Enabled = True
        VoucherLedgerCreation.btnprintcreditors.Enabled = False
        ' GroupBox2 and the credit-limit label and textbox are hidden, since this mode has no use
        ' for a credit limit.
        VoucherLedgerCreation.GroupBox2.Visible = False
        VoucherLedgerCreation.txtCreditLimit.Visible = False
        VoucherLedgerCreation.lblLimit.Visible = False
        ' Assigning the integer 0 to Text relies on implicit conversion to the string "0", which
        ' compiles only with Option Strict Off. It also clears any limit left from an earlier use
        ' of the instance.
        VoucherLedgerCreation.txtCreditLimit.Text = 0

        VoucherLedgerCreation.Location = New Point(0, 25)
        VoucherLedgerCreation.WindowState = FormWindowState.Normal
        ' The caption is set last, so it reflects whichever of btnfInc_Click or btnfExp_Click ran
        ' most recently on the shared instance.
        VoucherLedgerCreation.lblCaption.Text = "Income Account"
    End Sub

    ''' <summary>
    ''' Mirrors btnfInc_Click with Expense values. Both handlers reuse one VoucherLedgerCreation
    ''' instance, so every setting below is reapplied in full rather than assumed from a previous
    ''' opening.
    ''' </summary>
    Private Sub btnfExp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnfExp.Click
        VoucherLedgerCreation.MdiParent = UniversalMaster
        VoucherLedgerCreation.Show()
        UniversalMaster.Panel1.Controls.Add(VoucherLedgerCreation)
        Me.SendToBack()
        ' Setting cboCD.Text to "Expense" after Show overrides whatever the combo held, including
        ' "Income" from a prior btnfInc_Click.
        VoucherLedgerCreation.cboCD.Text = "Expense"
        VoucherLedgerCreation.cboCD.Enabled = False
        VoucherLedgerCreation.btnprintdebitors.Enabled = True
        VoucherLedgerCreation.btnprintcreditors.Enabled = False
        VoucherLedgerCreation.GroupBox2.Visible = False
        VoucherLedgerCreation.txtCreditLimit.Visible = False
        VoucherLedgerCreation.lblLimit.Visible = False
        ' Resets the hidden credit limit to "0" through the same implicit integer-to-string
        ' conversion as in btnfInc_Click.
        VoucherLedgerCreation.txtCreditLimit.Text = 0
        VoucherLedgerCreation.Location = New Point(0, 25)
        VoucherLedgerCreation.WindowState = FormWindowState.Normal
        VoucherLedgerCreation.lblCaption.Text = "Expense Account"
    End Sub

    ''' <summary>
    ''' Opens FxPurchase with the shared sequence.
    ''' </summary>
    Private Sub btnfPurch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnfPurch.Click
        FxPurchase.MdiParent = UniversalMaster
        FxPurchase.Show()
        UniversalMaster.Panel1.Controls.Add(FxPurchase)
        Me.SendToBack()


        FxPurchase.Location = New Point(0, 25)


        FxPurchase.WindowState = FormWindowState.Normal
    End Sub

    ''' <summary>
    ''' Opens FxSales with the shared sequence.
    ''' </summary>
    Private Sub btnfSale_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnfSale.Click
        FxSales.MdiParent = UniversalMaster
        FxSales.Show()
        UniversalMaster.Panel1.Controls.Add(FxSales)
        Me.SendToBack()


        FxSales.Location = New Point(0, 25)


        FxSales.WindowState = FormWindowState.Normal
    End Sub

    ''' <summary>
    ''' Opens FxDepreciation with the shared sequence; it is the last handler and sets nothing on
    ''' the form beyond placement and window state.
    ''' </summary>
    Private Sub btnfDpn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnfDpn.Click
        FxDepreciation.MdiParent = UniversalMaster
        FxDepreciation.Show()
        UniversalMaster.Panel1.Controls.Add(FxDepreciation)
        Me.SendToBack()
        FxDepreciation.Location = New Point(0, 25)
        FxDepreciation.WindowState = FormWindowState.Normal
    End Sub


End Class
