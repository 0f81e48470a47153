Partial Class UniversalMaster
    Inherits DevComponents.DotNetBar.Office2007Form

    Friend WithEvents SalesReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BankCreationToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CashInHandEntryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ItemStockReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StockTransferToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SalesSearchByFormTypeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SalesTaxSearchToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StockTransferReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VendorReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PaymentRepodtToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReceiptEntryRepoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VentorStockReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FastMovingItemToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CompanyMasterToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectCompanyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FinantialYearSettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuActivationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CompanySettingsToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AlterDbTablesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrinterSettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ControlContainerItem10 As DevComponents.DotNetBar.ControlContainerItem
    Friend WithEvents btnOpeningStock As DevComponents.DotNetBar.ButtonX
    Friend WithEvents CompanySettingsForNewFinancialYearToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblUser As System.Windows.Forms.Label
    Friend WithEvents AccountsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IncomeExpenditureToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProfitAndLossAccountToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BalanceSheetToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReceiptAndPaymentAccountToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TrialToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SalesReportByBatchCodeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CustomerReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MonthlyReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TaxDetailesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StockReportToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StockTransferReportToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
End Class
