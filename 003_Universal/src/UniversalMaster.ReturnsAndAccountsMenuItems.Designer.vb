Partial Class UniversalMaster
    Inherits DevComponents.DotNetBar.Office2007Form

    Friend WithEvents PurchaseReturnSearchToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SalesReturnSearchToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ByTaxToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ByAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ByTaxToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ByAllToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DisplayReportsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReportsToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AccountsReportsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BalanceSheetToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TralBalanceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DepreciationAccToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CapitalAccToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MachineryAccToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StockValueToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MasterToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpeningFixedAssetsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CapitalAccountToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TransactionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PurchaseToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SalesToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DepreciationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DrawingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CapitalInterestToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LedgerCreationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IncomeAccToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExpenceAccToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VoucherEntryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReceiptToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PaymentToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VoucherChequesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TradingAccountToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IncomeExpendureToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DaybookToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProfitLossAppropriationAccountToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DrawingsInterestToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DepreciationProfitLossToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PaymentForPartnersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BadDebtsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PurchaseReportToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
End Class
