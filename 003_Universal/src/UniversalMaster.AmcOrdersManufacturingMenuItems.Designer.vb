Partial Class UniversalMaster
    Inherits DevComponents.DotNetBar.Office2007Form

    Friend WithEvents StockReturnReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PhoneBookToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StockReturnReportToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImportDetailsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Form8SalesEToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExpiredStockReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WholeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CreditDebitReportToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TermsConditionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AMCToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AMCEntryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AMCCustomerListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DueListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OldCustomerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RefreshMenusToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UserCreationToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WorkReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CreateDBWithoutTableToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PurchaseOrderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SalesOrderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PurchaseToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SalesToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AmcCustomersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ManuFacturingOrderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ManufacturingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ManufacturedStockEntryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ManufacturingREportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ServiceMasterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SearchByQuantityToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ManufaturingUnitStockToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ManufacturedStockReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PurchaseReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PurchaseReturnToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SalesReturnToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
End Class
