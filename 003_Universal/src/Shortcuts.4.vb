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

    Private Sub Shortcuts_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load, Me.Activated
        Dim j As Object(,) = jobs()
        For i As Integer = 0 To j.GetLength(0) - 1
            CType(j(i, 0), Control).Enabled = CType(j(i, 1), ToolStripItem).Available
        Next
    End Sub

    Private Sub jobbutton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSundryCreditor.Click, btnSalesCancel.Click, btnPurchaseEntry.Click, btnItemMaster.Click, btnSalesModification.Click, btnOpenstok.Click, btnStockReport.Click, btnSalesEntry.Click, btnDebitnote.Click, btnStockTransfer.Click, btnCreditNote.Click, btnPurchaseAc.Click, btnPayment.Click, btnReceipt.Click, btnFinished.Click, btnPurchaseCheque.Click, btnQuotation.Click, btnDeposit.Click, btnSalesCheque.Click, btnManufact.Click, btnOrder.Click, btnProduct.Click, btnDebtor.Click, btnSalesAcc.Click, btnStockReturn.Click, btnPaymentcheque.Click, btnReceiptCheque.Click, btnSalesOrder.Click, btnPurchseOrder.Click, btnPriceList.Click, btnManufacturingorder.Click
        Dim j As Object(,) = jobs()
        For i As Integer = 0 To j.GetLength(0) - 1
            If j(i, 0) Is sender Then CType(j(i, 1), ToolStripItem).PerformClick()
        Next
    End Sub
End Class
