Partial Class UniversalMaster
    Inherits DevComponents.DotNetBar.Office2007Form

    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents ToolStripStatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents MASTERToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ItemMasterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PurchaseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PurchaseEntryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StockToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StockReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SalesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SalesEntrToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PurchaseAccountToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UserStatusToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LogOutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReprintBillModificationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReportsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SalesAccountsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SundryCreditorsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SundryDebtorsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ItemsPriceListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TaxSearchToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpeningStockEntryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SalesReturnToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PurchaseSearchToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SalesSearchToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChequeDetailsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChequeDetailsToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StockValueToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BouncedChequeListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PassedChequeListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OtheToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PaymentEntryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WithdrawalEntryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BalanceReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChequeDetailsToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CashBalanceReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BankPassedChequeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BankCancelledToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
