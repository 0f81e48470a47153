''' <summary>
''' The buttons of the Master && Transactions and Transactions panes do what the main window's
''' menu items of the same job do. Each is usable when its menu item is there for the user (the
''' user's rights and the package decide which are).
''' </summary>
Partial Public Class Shortcuts
    Inherits System.Windows.Forms.Form

    Private Function jobs() As Object(,)
        Return New Object(,) {{btnSundryCreditor, UniversalMaster.SundryCreditorsToolStripMenuItem}, _
            {btnSalesCancel, UniversalMaster.SalesReturnToolStripMenuItem}, _
            {btnPurchaseEntry, UniversalMaster.PurchaseEntryToolStripMenuItem}, _
            {btnItemMaster, UniversalMaster.ItemMasterToolStripMenuItem}, _
            {btnSalesModification, UniversalMaster.ReprintBillModificationToolStripMenuItem}, _
            {btnOpenstok, UniversalMaster.OpeningStockEntryToolStripMenuItem}, _
            {btnStockReport, UniversalMaster.StockReportToolStripMenuItem}, _
            {btnSalesEntry, UniversalMaster.SalesEntrToolStripMenuItem}, _
            {btnDebitnote, UniversalMaster.PurchaseReturnToolStripMenuItem1}, _
            {btnStockTransfer, UniversalMaster.StockTransferToolStripMenuItem}, _
            {btnCreditNote, UniversalMaster.SalesReturnToolStripMenuItem1}, _
            {btnPurchaseAc, UniversalMaster.PurchaseAccountToolStripMenuItem}, _
            {btnPayment, UniversalMaster.WithdrawalEntryToolStripMenuItem}, _
            {btnReceipt, UniversalMaster.PaymentEntryToolStripMenuItem}, _
            {btnFinished, UniversalMaster.ManufacturedStockEntryToolStripMenuItem}, _
            {btnPurchaseCheque, UniversalMaster.ChequeDetailsToolStripMenuItem}, _
            {btnQuotation, UniversalMaster.QuotationToolStripMenuItem}, _
            {btnDeposit, UniversalMaster.ToolStripMenuItem6}, _
            {btnSalesCheque, UniversalMaster.ChequeDetailsToolStripMenuItem1}, _
            {btnManufact, UniversalMaster.ManufacturingToolStripMenuItem}, _
            {btnOrder, UniversalMaster.ManuFacturingOrderToolStripMenuItem}, _
            {btnProduct, UniversalMaster.ToolStripMenuItem4}, _
            {btnDebtor, UniversalMaster.SundryDebtorsToolStripMenuItem}, _
            {btnSalesAcc, UniversalMaster.SalesAccountsToolStripMenuItem}, _
            {btnStockReturn, UniversalMaster.StockReportToolStripMenuItem1}, _
            {btnPaymentcheque, UniversalMaster.ChequeDetailsToolStripMenuItem2}, _
            {btnReceiptCheque, UniversalMaster.VoucherChequesToolStripMenuItem}, _
            {btnSalesOrder, UniversalMaster.SalesOrderToolStripMenuItem}, _
            {btnPurchseOrder, UniversalMaster.PurchaseOrderToolStripMenuItem}, _
            {btnPriceList, UniversalMaster.ItemsPriceListToolStripMenuItem}, _
            {btnManufacturingorder, UniversalMaster.ManuFacturingOrderToolStripMenuItem}}
    End Function

    ''' <summary>
    ''' The buttons of the other panes open their forms themselves; each is usable, like those
    ''' above, when the main window's menu item of the same job is there for the user.
    ''' </summary>
    Private Function panes() As Object(,)
        Return New Object(,) {{btnPurchaseTax, UniversalMaster.ByAllToolStripMenuItem}, _
            {btnPurchaseSearch, UniversalMaster.PurchaseSearchToolStripMenuItem1}, _
            {btnDebitSearch, UniversalMaster.PurchaseReturnSearchToolStripMenuItem}, _
            {btnStockreturnsearch, UniversalMaster.StockReturnReportToolStripMenuItem}, _
            {btnStkTrans, UniversalMaster.StockTransferReportToolStripMenuItem1}, _
            {btnProductLst, UniversalMaster.ToolStripMenuItem3}, _
            {btnRawMaterial, UniversalMaster.ManufaturingUnitStockToolStripMenuItem}, _
            {btnFinishedPro, UniversalMaster.ManufacturedStockReportToolStripMenuItem}, _
            {btnSalesSearch, UniversalMaster.SalesSearchToolStripMenuItem1}, _
            {btnCreditnotesearch, UniversalMaster.SalesReturnSearchToolStripMenuItem}, _
            {btnSalesTax, UniversalMaster.ByAllToolStripMenuItem1}, _
            {btnPhoneBook, UniversalMaster.PhoneBookToolStripMenuItem}, _
            {btnTax, UniversalMaster.TaxDetailesToolStripMenuItem}, _
            {btnFast, UniversalMaster.FastMovingItemToolStripMenuItem}, _
            {btnMonthly, UniversalMaster.MonthlyReportToolStripMenuItem}, _
            {btnPaymentRepo, UniversalMaster.PaymentRepodtToolStripMenuItem}, _
            {btnReceiptrepo, UniversalMaster.ReceiptEntryRepoToolStripMenuItem}, _
            {btnDebitCredit, UniversalMaster.CreditDebitReportToolStripMenuItem1}, _
            {btnTrialBal, UniversalMaster.TrialToolStripMenuItem}, _
            {btnpl, UniversalMaster.ProfitAndLossAccountToolStripMenuItem}, _
            {btnBal, UniversalMaster.BalanceSheetToolStripMenuItem}, _
            {btnIncome, UniversalMaster.IncomeExpenditureToolStripMenuItem}, _
            {btnRp, UniversalMaster.ReceiptAndPaymentAccountToolStripMenuItem}, _
            {btnCash, UniversalMaster.CashBalanceReportToolStripMenuItem}, _
            {btnBank, UniversalMaster.BalanceReportToolStripMenuItem}, _
            {btnfop, UniversalMaster.OpeningFixedAssetsToolStripMenuItem}, _
            {btnfStk, UniversalMaster.StockValueToolStripMenuItem1}, _
            {btnfCap, UniversalMaster.CapitalAccountToolStripMenuItem}, _
            {btnfInc, UniversalMaster.IncomeAccToolStripMenuItem}, _
            {btnfExp, UniversalMaster.ExpenceAccToolStripMenuItem}, _
            {btnfPurch, UniversalMaster.PurchaseToolStripMenuItem3}, _
            {btnfSale, UniversalMaster.SalesToolStripMenuItem2}, _
            {btnfDpn, UniversalMaster.DepreciationToolStripMenuItem}, _
            {btnfspl, UniversalMaster.DepreciationProfitLossToolStripMenuItem}, _
            {btnfBad, UniversalMaster.BadDebtsToolStripMenuItem}, _
            {btnfDraw, UniversalMaster.DrawingsToolStripMenuItem}, _
            {btnfCapIn, UniversalMaster.CapitalInterestToolStripMenuItem}, _
            {btnfDrawIn, UniversalMaster.DrawingsInterestToolStripMenuItem}, _
            {btnfBPayment, UniversalMaster.PaymentForPartnersToolStripMenuItem}, _
            {btnfPayment, UniversalMaster.PaymentToolStripMenuItem}, _
            {btnfReceipt, UniversalMaster.ReceiptToolStripMenuItem}, _
            {btnfVoucher, UniversalMaster.VoucherChequesToolStripMenuItem}, _
            {btnfPurchrepo, UniversalMaster.PurchaseReportToolStripMenuItem1}, _
            {btnfsaleRepo, UniversalMaster.SalesReportsToolStripMenuItem}, _
            {btnfDaybook, UniversalMaster.DaybookToolStripMenuItem}, _
            {btnFDpnRepo, UniversalMaster.DepreciationAccToolStripMenuItem}, _
            {btnfCapRepo, UniversalMaster.CapitalAccToolStripMenuItem}, _
            {btnFmahine, UniversalMaster.MachineryAccToolStripMenuItem}, _
            {btnfTrade, UniversalMaster.TradingAccountToolStripMenuItem}, _
            {btnfPl, UniversalMaster.ProfitLossAppropriationAccountToolStripMenuItem}, _
            {btnftrail, UniversalMaster.TralBalanceToolStripMenuItem}, _
            {btnfBal, UniversalMaster.BalanceSheetToolStripMenuItem1}, _
            {btnfDispayLedger, UniversalMaster.DisplayLedgersToolStripMenuItem}}
    End Function

    Private Sub Shortcuts_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load, Me.Activated
        For Each j As Object(,) In {jobs(), panes()}
            For i As Integer = 0 To j.GetLength(0) - 1
                CType(j(i, 0), Control).Enabled = CType(j(i, 1), ToolStripItem).Available
            Next
        Next
    End Sub

    Private Sub jobbutton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSundryCreditor.Click, btnSalesCancel.Click, btnPurchaseEntry.Click, btnItemMaster.Click, btnSalesModification.Click, btnOpenstok.Click, btnStockReport.Click, btnSalesEntry.Click, btnDebitnote.Click, btnStockTransfer.Click, btnCreditNote.Click, btnPurchaseAc.Click, btnPayment.Click, btnReceipt.Click, btnFinished.Click, btnPurchaseCheque.Click, btnQuotation.Click, btnDeposit.Click, btnSalesCheque.Click, btnManufact.Click, btnOrder.Click, btnProduct.Click, btnDebtor.Click, btnSalesAcc.Click, btnStockReturn.Click, btnPaymentcheque.Click, btnReceiptCheque.Click, btnSalesOrder.Click, btnPurchseOrder.Click, btnPriceList.Click, btnManufacturingorder.Click
        Dim j As Object(,) = jobs()
        For i As Integer = 0 To j.GetLength(0) - 1
            If j(i, 0) Is sender Then CType(j(i, 1), ToolStripItem).PerformClick()
        Next
    End Sub
End Class
