Partial Class UniversalMaster
    Inherits DevComponents.DotNetBar.Office2007Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UniversalMaster))
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.StatusStrip = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.MenuStrip = New System.Windows.Forms.MenuStrip()
        Me.SettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CompanyMasterToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SelectCompanyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FinantialYearSettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuActivationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CompanySettingsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AlterDbTablesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CreateDBWithoutTableToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrinterSettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CompanySettingsForNewFinancialYearToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TermsConditionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RefreshMenusToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UserCreationToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MASTERToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ItemMasterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpeningStockEntryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ItemsPriceListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BankCreationToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CashInHandEntryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportDetailsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OldCustomerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.StockToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StockReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StockValueToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ItemStockReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StockTransferToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StockReportToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.StockTransferReportToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.StockReturnReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExpiredStockReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PurchaseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PurchaseEntryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PurchaseReturnToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PurchaseOrderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PurchaseAccountToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SundryCreditorsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChequeDetailsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TaxSearchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ByTaxToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ByAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ByBillToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PurchaseSearchToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PurchaseReturnSearchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SalesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SalesEntrToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReprintBillModificationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SalesReturnToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SalesReturnToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SalesOrderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SalesAccountsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SundryDebtorsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Form8SalesEToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WholeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChequeDetailsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SalesSearchToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SalesReturnSearchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SearchByQuantityToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SalesTaxSearchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ByTaxToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ByAllToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ByBillToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ManuFacturingOrderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ManufacturingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ManufacturedStockEntryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ManufacturingREportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ManufaturingUnitStockToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ManufacturedStockReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PaymentEntryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WithdrawalEntryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChequeDetailsToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.QuotationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ServiceMasterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCardMatser = New System.Windows.Forms.ToolStripMenuItem()
        Me.ServicesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem12 = New System.Windows.Forms.ToolStripMenuItem()
        Me.StaffToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WorkReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WorkReportToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.WorkPendingReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AMCToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AMCEntryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AMCCustomerListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OverTimeEntryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AmcCustomersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DueListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ComplaintRegisterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AssignWorkToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WorkChangingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CompleteWorkToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ServiceChequeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReportsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.BouncedChequeListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PassedChequeListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OtheToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BalanceReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CashBalanceReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.BankPassedChequeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BankCancelledToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SalesReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SalesSearchByFormTypeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StockTransferReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StockReturnReportToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SalesReportByBatchCodeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VendorReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PaymentRepodtToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReceiptEntryRepoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VentorStockReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FastMovingItemToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CustomerReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MonthlyReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TaxDetailesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PhoneBookToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PurchaseToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SalesToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ManufacturingToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PurchaseReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CustomerListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem11 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AccountsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CreditDebitReportToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TrialToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProfitAndLossAccountToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BalanceSheetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IncomeExpenditureToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReceiptAndPaymentAccountToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MasterToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpeningFixedAssetsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CapitalAccountToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LedgerCreationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IncomeAccToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExpenceAccToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TransactionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PurchaseToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SalesToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DepreciationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DepreciationProfitLossToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BadDebtsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DrawingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CapitalInterestToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DrawingsInterestToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PaymentForPartnersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VoucherEntryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReceiptToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PaymentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VoucherChequesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DisplayReportsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReportsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.StockValueToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PurchaseReportToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SalesReportsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AccountsReportsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DaybookToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DepreciationAccToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CapitalAccToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MachineryAccToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TradingAccountToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProfitLossAppropriationAccountToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IncomeExpendureToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TralBalanceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BalanceSheetToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DisplayLedgersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UserStatusToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LogOutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ControlContainerItem10 = New DevComponents.DotNetBar.ControlContainerItem()
        Me.lblUser = New System.Windows.Forms.Label()
        Me.btnOpeningStock = New DevComponents.DotNetBar.ButtonX()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblcompanyname = New System.Windows.Forms.Label()
        Me.StatusStrip.SuspendLayout()
        Me.MenuStrip.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolTip
        '
        '
        'StatusStrip
        '
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 656)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Padding = New System.Windows.Forms.Padding(1, 0, 19, 0)
        Me.StatusStrip.Size = New System.Drawing.Size(1020, 22)
        Me.StatusStrip.TabIndex = 7
        Me.StatusStrip.Text = "StatusStrip"
        '
        'ToolStripStatusLabel
        '
        Me.ToolStripStatusLabel.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripStatusLabel.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel.ForeColor = System.Drawing.SystemColors.Control
        Me.ToolStripStatusLabel.Name = "ToolStripStatusLabel"
        Me.ToolStripStatusLabel.Size = New System.Drawing.Size(365, 17)
        Me.ToolStripStatusLabel.Text = "::: Designed and Developed by Contoso Works ::: :::"
        '
        'MenuStrip
        '
        Me.MenuStrip.BackColor = System.Drawing.Color.Silver
        Me.MenuStrip.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.MenuStrip.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SettingsToolStripMenuItem, Me.MASTERToolStripMenuItem, Me.StockToolStripMenuItem, Me.PurchaseToolStripMenuItem, Me.SalesToolStripMenuItem, Me.ToolStripMenuItem9, Me.ToolStripMenuItem2, Me.ToolStripMenuItem8, Me.ReportsToolStripMenuItem, Me.AccountsToolStripMenuItem, Me.ToolStripMenuItem10, Me.UserStatusToolStripMenuItem})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Padding = New System.Windows.Forms.Padding(8, 3, 0, 3)
        Me.MenuStrip.Size = New System.Drawing.Size(1020, 27)
        Me.MenuStrip.TabIndex = 0
        Me.MenuStrip.Text = "MenuStrip"
        '
        'SettingsToolStripMenuItem
        '
        Me.SettingsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CompanyMasterToolStripMenuItem1, Me.SelectCompanyToolStripMenuItem, Me.FinantialYearSettingsToolStripMenuItem, Me.MenuActivationToolStripMenuItem, Me.CompanySettingsToolStripMenuItem1, Me.AlterDbTablesToolStripMenuItem, Me.CreateDBWithoutTableToolStripMenuItem, Me.PrinterSettingsToolStripMenuItem, Me.CompanySettingsForNewFinancialYearToolStripMenuItem, Me.TermsConditionsToolStripMenuItem, Me.RefreshMenusToolStripMenuItem, Me.UserCreationToolStripMenuItem2})
        Me.SettingsToolStripMenuItem.Name = "SettingsToolStripMenuItem"
        Me.SettingsToolStripMenuItem.Size = New System.Drawing.Size(69, 21)
        Me.SettingsToolStripMenuItem.Text = "Settings"
        Me.SettingsToolStripMenuItem.Visible = False
        '
        'CompanyMasterToolStripMenuItem1
        '
        Me.CompanyMasterToolStripMenuItem1.Name = "CompanyMasterToolStripMenuItem1"
        Me.CompanyMasterToolStripMenuItem1.Size = New System.Drawing.Size(332, 22)
        Me.CompanyMasterToolStripMenuItem1.Text = "Company Master"
        Me.CompanyMasterToolStripMenuItem1.Visible = False
        '
        'SelectCompanyToolStripMenuItem
        '
        Me.SelectCompanyToolStripMenuItem.Name = "SelectCompanyToolStripMenuItem"
        Me.SelectCompanyToolStripMenuItem.Size = New System.Drawing.Size(332, 22)
        Me.SelectCompanyToolStripMenuItem.Text = "SelectCompany"
        '
        'FinantialYearSettingsToolStripMenuItem
        '
        Me.FinantialYearSettingsToolStripMenuItem.Name = "FinantialYearSettingsToolStripMenuItem"
        Me.FinantialYearSettingsToolStripMenuItem.Size = New System.Drawing.Size(332, 22)
        Me.FinantialYearSettingsToolStripMenuItem.Text = "Financial Year Settings"
        '
        'MenuActivationToolStripMenuItem
        '
        Me.MenuActivationToolStripMenuItem.Name = "MenuActivationToolStripMenuItem"
        Me.MenuActivationToolStripMenuItem.Size = New System.Drawing.Size(332, 22)
        Me.MenuActivationToolStripMenuItem.Text = "Package Activation"
        '
        'CompanySettingsToolStripMenuItem1
        '
        Me.CompanySettingsToolStripMenuItem1.Name = "CompanySettingsToolStripMenuItem1"
        Me.CompanySettingsToolStripMenuItem1.Size = New System.Drawing.Size(332, 22)
        Me.CompanySettingsToolStripMenuItem1.Text = "Company Settings"
        '
        'AlterDbTablesToolStripMenuItem
        '
        Me.AlterDbTablesToolStripMenuItem.Name = "AlterDbTablesToolStripMenuItem"
        Me.AlterDbTablesToolStripMenuItem.Size = New System.Drawing.Size(332, 22)
        Me.AlterDbTablesToolStripMenuItem.Text = "AlterDb tables"
        '
        'CreateDBWithoutTableToolStripMenuItem
        '
        Me.CreateDBWithoutTableToolStripMenuItem.Name = "CreateDBWithoutTableToolStripMenuItem"
        Me.CreateDBWithoutTableToolStripMenuItem.Size = New System.Drawing.Size(332, 22)
        Me.CreateDBWithoutTableToolStripMenuItem.Text = "Create DB Without Table"
        '
        'PrinterSettingsToolStripMenuItem
        '
        Me.PrinterSettingsToolStripMenuItem.Name = "PrinterSettingsToolStripMenuItem"
        Me.PrinterSettingsToolStripMenuItem.Size = New System.Drawing.Size(332, 22)
        Me.PrinterSettingsToolStripMenuItem.Text = "Printer Settings"
        '
        'CompanySettingsForNewFinancialYearToolStripMenuItem
        '
        Me.CompanySettingsForNewFinancialYearToolStripMenuItem.Name = "CompanySettingsForNewFinancialYearToolStripMenuItem"
        Me.CompanySettingsForNewFinancialYearToolStripMenuItem.Size = New System.Drawing.Size(332, 22)
        Me.CompanySettingsForNewFinancialYearToolStripMenuItem.Text = "Company Settings for New FinancialYear"
        '
        'TermsConditionsToolStripMenuItem
        '
        Me.TermsConditionsToolStripMenuItem.Name = "TermsConditionsToolStripMenuItem"
        Me.TermsConditionsToolStripMenuItem.Size = New System.Drawing.Size(332, 22)
        Me.TermsConditionsToolStripMenuItem.Text = "Terms && Conditions"
        '
        'RefreshMenusToolStripMenuItem
        '
        Me.RefreshMenusToolStripMenuItem.Name = "RefreshMenusToolStripMenuItem"
        Me.RefreshMenusToolStripMenuItem.Size = New System.Drawing.Size(332, 22)
        Me.RefreshMenusToolStripMenuItem.Text = "Refresh Menus"
        '
        'UserCreationToolStripMenuItem2
        '
        Me.UserCreationToolStripMenuItem2.Name = "UserCreationToolStripMenuItem2"
        Me.UserCreationToolStripMenuItem2.Size = New System.Drawing.Size(332, 22)
        Me.UserCreationToolStripMenuItem2.Text = "User Creation"
        '
        'MASTERToolStripMenuItem
        '
        Me.MASTERToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ItemMasterToolStripMenuItem, Me.OpeningStockEntryToolStripMenuItem, Me.ItemsPriceListToolStripMenuItem, Me.BankCreationToolStripMenuItem1, Me.CashInHandEntryToolStripMenuItem, Me.ImportDetailsToolStripMenuItem, Me.OldCustomerToolStripMenuItem, Me.ToolStripMenuItem5})
        Me.MASTERToolStripMenuItem.Name = "MASTERToolStripMenuItem"
        Me.MASTERToolStripMenuItem.Size = New System.Drawing.Size(63, 21)
        Me.MASTERToolStripMenuItem.Text = "&Master"
        '
        'ItemMasterToolStripMenuItem
        '
        Me.ItemMasterToolStripMenuItem.Name = "ItemMasterToolStripMenuItem"
        Me.ItemMasterToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.ItemMasterToolStripMenuItem.Text = "Item Master"
        '
        'OpeningStockEntryToolStripMenuItem
        '
        Me.OpeningStockEntryToolStripMenuItem.Name = "OpeningStockEntryToolStripMenuItem"
        Me.OpeningStockEntryToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.OpeningStockEntryToolStripMenuItem.Text = "Opening Stock Entry"
        '
        'ItemsPriceListToolStripMenuItem
        '
        Me.ItemsPriceListToolStripMenuItem.Name = "ItemsPriceListToolStripMenuItem"
        Me.ItemsPriceListToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.ItemsPriceListToolStripMenuItem.Text = "Items Price List"
        '
        'BankCreationToolStripMenuItem1
        '
        Me.BankCreationToolStripMenuItem1.Name = "BankCreationToolStripMenuItem1"
        Me.BankCreationToolStripMenuItem1.Size = New System.Drawing.Size(208, 22)
        Me.BankCreationToolStripMenuItem1.Text = "Bank Creation"
        '
        'CashInHandEntryToolStripMenuItem
        '
        Me.CashInHandEntryToolStripMenuItem.Name = "CashInHandEntryToolStripMenuItem"
        Me.CashInHandEntryToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.CashInHandEntryToolStripMenuItem.Text = "Cash In Hand Entry"
        '
        'ImportDetailsToolStripMenuItem
        '
        Me.ImportDetailsToolStripMenuItem.Name = "ImportDetailsToolStripMenuItem"
        Me.ImportDetailsToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.ImportDetailsToolStripMenuItem.Text = "Import Details"
        '
        'OldCustomerToolStripMenuItem
        '
        Me.OldCustomerToolStripMenuItem.Name = "OldCustomerToolStripMenuItem"
        Me.OldCustomerToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.OldCustomerToolStripMenuItem.Text = "Old Customer "
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(208, 22)
        Me.ToolStripMenuItem5.Text = "Staff Details"
        '
        'StockToolStripMenuItem
        '
        Me.StockToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StockReportToolStripMenuItem, Me.StockValueToolStripMenuItem, Me.ItemStockReportToolStripMenuItem, Me.StockTransferToolStripMenuItem, Me.StockReportToolStripMenuItem1, Me.StockTransferReportToolStripMenuItem1, Me.StockReturnReportToolStripMenuItem, Me.ExpiredStockReportToolStripMenuItem})
        Me.StockToolStripMenuItem.Name = "StockToolStripMenuItem"
        Me.StockToolStripMenuItem.Size = New System.Drawing.Size(55, 21)
        Me.StockToolStripMenuItem.Text = "&Stock"
        '
        'StockReportToolStripMenuItem
        '
        Me.StockReportToolStripMenuItem.Name = "StockReportToolStripMenuItem"
        Me.StockReportToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.StockReportToolStripMenuItem.Text = "Stock Report"
        '
        'StockValueToolStripMenuItem
        '
        Me.StockValueToolStripMenuItem.Name = "StockValueToolStripMenuItem"
        Me.StockValueToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.StockValueToolStripMenuItem.Text = "Stock Value"
        '
        'ItemStockReportToolStripMenuItem
        '
        Me.ItemStockReportToolStripMenuItem.Name = "ItemStockReportToolStripMenuItem"
        Me.ItemStockReportToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.ItemStockReportToolStripMenuItem.Text = "Item Stock Report"
        '
        'StockTransferToolStripMenuItem
        '
        Me.StockTransferToolStripMenuItem.Name = "StockTransferToolStripMenuItem"
        Me.StockTransferToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.StockTransferToolStripMenuItem.Text = "Stock Transfer"
        '
        'StockReportToolStripMenuItem1
        '
        Me.StockReportToolStripMenuItem1.Name = "StockReportToolStripMenuItem1"
        Me.StockReportToolStripMenuItem1.Size = New System.Drawing.Size(216, 22)
        Me.StockReportToolStripMenuItem1.Text = "Stock Return"
        '
        'StockTransferReportToolStripMenuItem1
        '
        Me.StockTransferReportToolStripMenuItem1.Name = "StockTransferReportToolStripMenuItem1"
        Me.StockTransferReportToolStripMenuItem1.Size = New System.Drawing.Size(216, 22)
        Me.StockTransferReportToolStripMenuItem1.Text = "Stock Transfer Report"
        Me.StockTransferReportToolStripMenuItem1.Visible = False
        '
        'StockReturnReportToolStripMenuItem
        '
        Me.StockReturnReportToolStripMenuItem.Name = "StockReturnReportToolStripMenuItem"
        Me.StockReturnReportToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.StockReturnReportToolStripMenuItem.Text = "Stock Return Report"
        Me.StockReturnReportToolStripMenuItem.Visible = False
        '
        'ExpiredStockReportToolStripMenuItem
        '
        Me.ExpiredStockReportToolStripMenuItem.Name = "ExpiredStockReportToolStripMenuItem"
        Me.ExpiredStockReportToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.ExpiredStockReportToolStripMenuItem.Text = "Expired Stock Report"
        '
        'PurchaseToolStripMenuItem
        '
        Me.PurchaseToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PurchaseEntryToolStripMenuItem, Me.PurchaseReturnToolStripMenuItem1, Me.PurchaseOrderToolStripMenuItem, Me.PurchaseAccountToolStripMenuItem, Me.SundryCreditorsToolStripMenuItem, Me.ChequeDetailsToolStripMenuItem, Me.TaxSearchToolStripMenuItem, Me.PurchaseSearchToolStripMenuItem1, Me.PurchaseReturnSearchToolStripMenuItem})
        Me.PurchaseToolStripMenuItem.Name = "PurchaseToolStripMenuItem"
        Me.PurchaseToolStripMenuItem.Size = New System.Drawing.Size(78, 21)
        Me.PurchaseToolStripMenuItem.Text = "&Purchase"
        '
        'PurchaseEntryToolStripMenuItem
        '
        Me.PurchaseEntryToolStripMenuItem.Name = "PurchaseEntryToolStripMenuItem"
        Me.PurchaseEntryToolStripMenuItem.Size = New System.Drawing.Size(192, 22)
        Me.PurchaseEntryToolStripMenuItem.Text = "Purchase Entry"
        '
        'PurchaseReturnToolStripMenuItem1
        '
        Me.PurchaseReturnToolStripMenuItem1.Name = "PurchaseReturnToolStripMenuItem1"
        Me.PurchaseReturnToolStripMenuItem1.Size = New System.Drawing.Size(192, 22)
        Me.PurchaseReturnToolStripMenuItem1.Text = "Debit Note"
        '
        'PurchaseOrderToolStripMenuItem
        '
        Me.PurchaseOrderToolStripMenuItem.Name = "PurchaseOrderToolStripMenuItem"
        Me.PurchaseOrderToolStripMenuItem.Size = New System.Drawing.Size(192, 22)
        Me.PurchaseOrderToolStripMenuItem.Text = "Purchase Order"
        '
        'PurchaseAccountToolStripMenuItem
        '
        Me.PurchaseAccountToolStripMenuItem.Name = "PurchaseAccountToolStripMenuItem"
        Me.PurchaseAccountToolStripMenuItem.Size = New System.Drawing.Size(192, 22)
        Me.PurchaseAccountToolStripMenuItem.Text = "Purchase Account"
        '
        'SundryCreditorsToolStripMenuItem
        '
        Me.SundryCreditorsToolStripMenuItem.Name = "SundryCreditorsToolStripMenuItem"
        Me.SundryCreditorsToolStripMenuItem.Size = New System.Drawing.Size(192, 22)
        Me.SundryCreditorsToolStripMenuItem.Text = "Sundry Creditors"
        '
        'ChequeDetailsToolStripMenuItem
        '
        Me.ChequeDetailsToolStripMenuItem.Name = "ChequeDetailsToolStripMenuItem"
        Me.ChequeDetailsToolStripMenuItem.Size = New System.Drawing.Size(192, 22)
        Me.ChequeDetailsToolStripMenuItem.Text = "Cheque Details"
        '
        'TaxSearchToolStripMenuItem
        '
        Me.TaxSearchToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ByTaxToolStripMenuItem, Me.ByAllToolStripMenuItem, Me.ByBillToolStripMenuItem})
        Me.TaxSearchToolStripMenuItem.Name = "TaxSearchToolStripMenuItem"
        Me.TaxSearchToolStripMenuItem.Size = New System.Drawing.Size(192, 22)
        Me.TaxSearchToolStripMenuItem.Text = "Tax Search"
        '
        'ByTaxToolStripMenuItem
        '
        Me.ByTaxToolStripMenuItem.Name = "ByTaxToolStripMenuItem"
        Me.ByTaxToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.ByTaxToolStripMenuItem.Text = "By Tax%"
        '
        'ByAllToolStripMenuItem
        '
        Me.ByAllToolStripMenuItem.Name = "ByAllToolStripMenuItem"
        Me.ByAllToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.ByAllToolStripMenuItem.Text = "By All"
        '
        'ByBillToolStripMenuItem
        '
        Me.ByBillToolStripMenuItem.Name = "ByBillToolStripMenuItem"
        Me.ByBillToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.ByBillToolStripMenuItem.Text = "By Bill"
        '
        'PurchaseSearchToolStripMenuItem1
        '
        Me.PurchaseSearchToolStripMenuItem1.Name = "PurchaseSearchToolStripMenuItem1"
        Me.PurchaseSearchToolStripMenuItem1.Size = New System.Drawing.Size(192, 22)
        Me.PurchaseSearchToolStripMenuItem1.Text = "Purchase Search"
        '
        'PurchaseReturnSearchToolStripMenuItem
        '
        Me.PurchaseReturnSearchToolStripMenuItem.Name = "PurchaseReturnSearchToolStripMenuItem"
        Me.PurchaseReturnSearchToolStripMenuItem.Size = New System.Drawing.Size(192, 22)
        Me.PurchaseReturnSearchToolStripMenuItem.Text = "Debit Note Search"
        '
        'SalesToolStripMenuItem
        '
        Me.SalesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SalesEntrToolStripMenuItem, Me.ReprintBillModificationToolStripMenuItem, Me.SalesReturnToolStripMenuItem, Me.SalesReturnToolStripMenuItem1, Me.SalesOrderToolStripMenuItem, Me.SalesAccountsToolStripMenuItem, Me.SundryDebtorsToolStripMenuItem, Me.Form8SalesEToolStripMenuItem, Me.WholeToolStripMenuItem, Me.ChequeDetailsToolStripMenuItem1, Me.SalesSearchToolStripMenuItem1, Me.SalesReturnSearchToolStripMenuItem, Me.SearchByQuantityToolStripMenuItem, Me.SalesTaxSearchToolStripMenuItem, Me.PrintAllToolStripMenuItem})
        Me.SalesToolStripMenuItem.Name = "SalesToolStripMenuItem"
        Me.SalesToolStripMenuItem.Size = New System.Drawing.Size(51, 21)
        Me.SalesToolStripMenuItem.Text = "Sales"
        '
        'SalesEntrToolStripMenuItem
        '
        Me.SalesEntrToolStripMenuItem.Name = "SalesEntrToolStripMenuItem"
        Me.SalesEntrToolStripMenuItem.Size = New System.Drawing.Size(243, 22)
        Me.SalesEntrToolStripMenuItem.Text = "Sales Entry"
        '
        'ReprintBillModificationToolStripMenuItem
        '
        Me.ReprintBillModificationToolStripMenuItem.Name = "ReprintBillModificationToolStripMenuItem"
        Me.ReprintBillModificationToolStripMenuItem.Size = New System.Drawing.Size(243, 22)
        Me.ReprintBillModificationToolStripMenuItem.Text = "Sales Modification"
        '
        'SalesReturnToolStripMenuItem
        '
        Me.SalesReturnToolStripMenuItem.Name = "SalesReturnToolStripMenuItem"
        Me.SalesReturnToolStripMenuItem.Size = New System.Drawing.Size(243, 22)
        Me.SalesReturnToolStripMenuItem.Text = "Sales Remove"
        '
        'SalesReturnToolStripMenuItem1
        '
        Me.SalesReturnToolStripMenuItem1.Name = "SalesReturnToolStripMenuItem1"
        Me.SalesReturnToolStripMenuItem1.Size = New System.Drawing.Size(243, 22)
        Me.SalesReturnToolStripMenuItem1.Text = "Credit Note"
        '
        'SalesOrderToolStripMenuItem
        '
        Me.SalesOrderToolStripMenuItem.Name = "SalesOrderToolStripMenuItem"
        Me.SalesOrderToolStripMenuItem.Size = New System.Drawing.Size(243, 22)
        Me.SalesOrderToolStripMenuItem.Text = "Sales Order"
        '
        'SalesAccountsToolStripMenuItem
        '
        Me.SalesAccountsToolStripMenuItem.Name = "SalesAccountsToolStripMenuItem"
        Me.SalesAccountsToolStripMenuItem.Size = New System.Drawing.Size(243, 22)
        Me.SalesAccountsToolStripMenuItem.Text = "Sales Accounts"
        '
        'SundryDebtorsToolStripMenuItem
        '
        Me.SundryDebtorsToolStripMenuItem.Name = "SundryDebtorsToolStripMenuItem"
        Me.SundryDebtorsToolStripMenuItem.Size = New System.Drawing.Size(243, 22)
        Me.SundryDebtorsToolStripMenuItem.Text = "Sundry Debtors"
        '
        'Form8SalesEToolStripMenuItem
        '
        Me.Form8SalesEToolStripMenuItem.Name = "Form8SalesEToolStripMenuItem"
        Me.Form8SalesEToolStripMenuItem.Size = New System.Drawing.Size(243, 22)
        Me.Form8SalesEToolStripMenuItem.Text = "Sales Entry for WholeSale "
        '
        'WholeToolStripMenuItem
        '
        Me.WholeToolStripMenuItem.Name = "WholeToolStripMenuItem"
        Me.WholeToolStripMenuItem.Size = New System.Drawing.Size(243, 22)
        Me.WholeToolStripMenuItem.Text = "WholeSale Modification"
        '
        'ChequeDetailsToolStripMenuItem1
        '
        Me.ChequeDetailsToolStripMenuItem1.Name = "ChequeDetailsToolStripMenuItem1"
        Me.ChequeDetailsToolStripMenuItem1.Size = New System.Drawing.Size(243, 22)
        Me.ChequeDetailsToolStripMenuItem1.Text = "Cheque Details"
        '
        'SalesSearchToolStripMenuItem1
        '
        Me.SalesSearchToolStripMenuItem1.Name = "SalesSearchToolStripMenuItem1"
        Me.SalesSearchToolStripMenuItem1.Size = New System.Drawing.Size(243, 22)
        Me.SalesSearchToolStripMenuItem1.Text = "Sales Search"
        '
        'SalesReturnSearchToolStripMenuItem
        '
        Me.SalesReturnSearchToolStripMenuItem.Name = "SalesReturnSearchToolStripMenuItem"
        Me.SalesReturnSearchToolStripMenuItem.Size = New System.Drawing.Size(243, 22)
        Me.SalesReturnSearchToolStripMenuItem.Text = "Credit Note Search "
        '
        'SearchByQuantityToolStripMenuItem
        '
        Me.SearchByQuantityToolStripMenuItem.Name = "SearchByQuantityToolStripMenuItem"
        Me.SearchByQuantityToolStripMenuItem.Size = New System.Drawing.Size(243, 22)
        Me.SearchByQuantityToolStripMenuItem.Text = "Search By Quantity"
        '
        'SalesTaxSearchToolStripMenuItem
        '
        Me.SalesTaxSearchToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ByTaxToolStripMenuItem1, Me.ByAllToolStripMenuItem1, Me.ByBillToolStripMenuItem1})
        Me.SalesTaxSearchToolStripMenuItem.Name = "SalesTaxSearchToolStripMenuItem"
        Me.SalesTaxSearchToolStripMenuItem.Size = New System.Drawing.Size(243, 22)
        Me.SalesTaxSearchToolStripMenuItem.Text = "Sales Tax Search"
        '
        'ByTaxToolStripMenuItem1
        '
        Me.ByTaxToolStripMenuItem1.Name = "ByTaxToolStripMenuItem1"
        Me.ByTaxToolStripMenuItem1.Size = New System.Drawing.Size(134, 22)
        Me.ByTaxToolStripMenuItem1.Text = "By Tax%"
        '
        'ByAllToolStripMenuItem1
        '
        Me.ByAllToolStripMenuItem1.Name = "ByAllToolStripMenuItem1"
        Me.ByAllToolStripMenuItem1.Size = New System.Drawing.Size(134, 22)
        Me.ByAllToolStripMenuItem1.Text = "By All"
        '
        'ByBillToolStripMenuItem1
        '
        Me.ByBillToolStripMenuItem1.Name = "ByBillToolStripMenuItem1"
        Me.ByBillToolStripMenuItem1.Size = New System.Drawing.Size(134, 22)
        Me.ByBillToolStripMenuItem1.Text = "By Bill"
        '
        'PrintAllToolStripMenuItem
        '
        Me.PrintAllToolStripMenuItem.Name = "PrintAllToolStripMenuItem"
        Me.PrintAllToolStripMenuItem.Size = New System.Drawing.Size(243, 22)
        Me.PrintAllToolStripMenuItem.Text = "Print All"
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem4, Me.ManuFacturingOrderToolStripMenuItem, Me.ManufacturingToolStripMenuItem, Me.ManufacturedStockEntryToolStripMenuItem, Me.ManufacturingREportToolStripMenuItem, Me.ToolStripMenuItem3, Me.ManufaturingUnitStockToolStripMenuItem, Me.ManufacturedStockReportToolStripMenuItem})
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(112, 21)
        Me.ToolStripMenuItem9.Text = "Manufacturing"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(232, 22)
        Me.ToolStripMenuItem4.Text = "Product Master"
        '
        'ManuFacturingOrderToolStripMenuItem
        '
        Me.ManuFacturingOrderToolStripMenuItem.Name = "ManuFacturingOrderToolStripMenuItem"
        Me.ManuFacturingOrderToolStripMenuItem.Size = New System.Drawing.Size(232, 22)
        Me.ManuFacturingOrderToolStripMenuItem.Text = "Order Form"
        '
        'ManufacturingToolStripMenuItem
        '
        Me.ManufacturingToolStripMenuItem.Name = "ManufacturingToolStripMenuItem"
        Me.ManufacturingToolStripMenuItem.Size = New System.Drawing.Size(232, 22)
        Me.ManufacturingToolStripMenuItem.Text = "Production Entry"
        '
        'ManufacturedStockEntryToolStripMenuItem
        '
        Me.ManufacturedStockEntryToolStripMenuItem.Name = "ManufacturedStockEntryToolStripMenuItem"
        Me.ManufacturedStockEntryToolStripMenuItem.Size = New System.Drawing.Size(232, 22)
        Me.ManufacturedStockEntryToolStripMenuItem.Text = "Finished Product Entry"
        '
        'ManufacturingREportToolStripMenuItem
        '
        Me.ManufacturingREportToolStripMenuItem.Name = "ManufacturingREportToolStripMenuItem"
        Me.ManufacturingREportToolStripMenuItem.Size = New System.Drawing.Size(232, 22)
        Me.ManufacturingREportToolStripMenuItem.Text = "Order Status"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(232, 22)
        Me.ToolStripMenuItem3.Text = "Production Report"
        '
        'ManufaturingUnitStockToolStripMenuItem
        '
        Me.ManufaturingUnitStockToolStripMenuItem.Name = "ManufaturingUnitStockToolStripMenuItem"
        Me.ManufaturingUnitStockToolStripMenuItem.Size = New System.Drawing.Size(232, 22)
        Me.ManufaturingUnitStockToolStripMenuItem.Text = "Raw Material Details"
        '
        'ManufacturedStockReportToolStripMenuItem
        '
        Me.ManufacturedStockReportToolStripMenuItem.Name = "ManufacturedStockReportToolStripMenuItem"
        Me.ManufacturedStockReportToolStripMenuItem.Size = New System.Drawing.Size(232, 22)
        Me.ManufacturedStockReportToolStripMenuItem.Text = "Finished Product Report"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PaymentEntryToolStripMenuItem, Me.WithdrawalEntryToolStripMenuItem, Me.ToolStripMenuItem6, Me.ChequeDetailsToolStripMenuItem2, Me.QuotationToolStripMenuItem})
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(100, 21)
        Me.ToolStripMenuItem2.Text = "Transactions"
        '
        'PaymentEntryToolStripMenuItem
        '
        Me.PaymentEntryToolStripMenuItem.Name = "PaymentEntryToolStripMenuItem"
        Me.PaymentEntryToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.PaymentEntryToolStripMenuItem.Text = "Receipt Entry"
        '
        'WithdrawalEntryToolStripMenuItem
        '
        Me.WithdrawalEntryToolStripMenuItem.Name = "WithdrawalEntryToolStripMenuItem"
        Me.WithdrawalEntryToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.WithdrawalEntryToolStripMenuItem.Text = "Payment Entry"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(174, 22)
        Me.ToolStripMenuItem6.Text = "Deposit Form"
        '
        'ChequeDetailsToolStripMenuItem2
        '
        Me.ChequeDetailsToolStripMenuItem2.Name = "ChequeDetailsToolStripMenuItem2"
        Me.ChequeDetailsToolStripMenuItem2.Size = New System.Drawing.Size(174, 22)
        Me.ChequeDetailsToolStripMenuItem2.Text = "Cheque Details"
        '
        'QuotationToolStripMenuItem
        '
        Me.QuotationToolStripMenuItem.Name = "QuotationToolStripMenuItem"
        Me.QuotationToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.QuotationToolStripMenuItem.Text = "Quotation"
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ServiceMasterToolStripMenuItem, Me.WorkReportToolStripMenuItem, Me.AMCToolStripMenuItem})
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(72, 21)
        Me.ToolStripMenuItem8.Text = "Services"
        '
        'ServiceMasterToolStripMenuItem
        '
        Me.ServiceMasterToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuCardMatser, Me.ServicesToolStripMenuItem, Me.ToolStripMenuItem12, Me.StaffToolStripMenuItem})
        Me.ServiceMasterToolStripMenuItem.Name = "ServiceMasterToolStripMenuItem"
        Me.ServiceMasterToolStripMenuItem.Size = New System.Drawing.Size(131, 22)
        Me.ServiceMasterToolStripMenuItem.Text = "Services"
        '
        'mnuCardMatser
        '
        Me.mnuCardMatser.Name = "mnuCardMatser"
        Me.mnuCardMatser.Size = New System.Drawing.Size(164, 22)
        Me.mnuCardMatser.Text = "Card Master"
        '
        'ServicesToolStripMenuItem
        '
        Me.ServicesToolStripMenuItem.Name = "ServicesToolStripMenuItem"
        Me.ServicesToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.ServicesToolStripMenuItem.Text = "Service Entry"
        '
        'ToolStripMenuItem12
        '
        Me.ToolStripMenuItem12.Name = "ToolStripMenuItem12"
        Me.ToolStripMenuItem12.Size = New System.Drawing.Size(164, 22)
        Me.ToolStripMenuItem12.Text = "Card List"
        '
        'StaffToolStripMenuItem
        '
        Me.StaffToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.StaffToolStripMenuItem.Name = "StaffToolStripMenuItem"
        Me.StaffToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.StaffToolStripMenuItem.Text = "Staff"
        '
        'WorkReportToolStripMenuItem
        '
        Me.WorkReportToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WorkReportToolStripMenuItem1, Me.WorkPendingReportToolStripMenuItem})
        Me.WorkReportToolStripMenuItem.Name = "WorkReportToolStripMenuItem"
        Me.WorkReportToolStripMenuItem.Size = New System.Drawing.Size(131, 22)
        Me.WorkReportToolStripMenuItem.Text = "Reports"
        '
        'WorkReportToolStripMenuItem1
        '
        Me.WorkReportToolStripMenuItem1.Name = "WorkReportToolStripMenuItem1"
        Me.WorkReportToolStripMenuItem1.Size = New System.Drawing.Size(171, 22)
        Me.WorkReportToolStripMenuItem1.Text = "Service Report"
        '
        'WorkPendingReportToolStripMenuItem
        '
        Me.WorkPendingReportToolStripMenuItem.Name = "WorkPendingReportToolStripMenuItem"
        Me.WorkPendingReportToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.WorkPendingReportToolStripMenuItem.Text = "Tax Report"
        '
        'AMCToolStripMenuItem
        '
        Me.AMCToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AMCEntryToolStripMenuItem, Me.AMCCustomerListToolStripMenuItem, Me.OverTimeEntryToolStripMenuItem, Me.AmcCustomersToolStripMenuItem, Me.DueListToolStripMenuItem, Me.ComplaintRegisterToolStripMenuItem, Me.AssignWorkToolStripMenuItem, Me.WorkChangingToolStripMenuItem, Me.CompleteWorkToolStripMenuItem, Me.ServiceChequeToolStripMenuItem})
        Me.AMCToolStripMenuItem.Enabled = False
        Me.AMCToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.AMCToolStripMenuItem.Name = "AMCToolStripMenuItem"
        Me.AMCToolStripMenuItem.Size = New System.Drawing.Size(131, 22)
        Me.AMCToolStripMenuItem.Text = "."
        Me.AMCToolStripMenuItem.Visible = False
        '
        'AMCEntryToolStripMenuItem
        '
        Me.AMCEntryToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.AMCEntryToolStripMenuItem.Name = "AMCEntryToolStripMenuItem"
        Me.AMCEntryToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.AMCEntryToolStripMenuItem.Text = "Attendance"
        '
        'AMCCustomerListToolStripMenuItem
        '
        Me.AMCCustomerListToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.AMCCustomerListToolStripMenuItem.Name = "AMCCustomerListToolStripMenuItem"
        Me.AMCCustomerListToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.AMCCustomerListToolStripMenuItem.Text = "Attendance Register"
        '
        'OverTimeEntryToolStripMenuItem
        '
        Me.OverTimeEntryToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.OverTimeEntryToolStripMenuItem.Name = "OverTimeEntryToolStripMenuItem"
        Me.OverTimeEntryToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.OverTimeEntryToolStripMenuItem.Text = "Over Time Entry"
        '
        'AmcCustomersToolStripMenuItem
        '
        Me.AmcCustomersToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.AmcCustomersToolStripMenuItem.Name = "AmcCustomersToolStripMenuItem"
        Me.AmcCustomersToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.AmcCustomersToolStripMenuItem.Text = "Salary"
        '
        'DueListToolStripMenuItem
        '
        Me.DueListToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.DueListToolStripMenuItem.Name = "DueListToolStripMenuItem"
        Me.DueListToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.DueListToolStripMenuItem.Text = "Salary Cheque"
        '
        'ComplaintRegisterToolStripMenuItem
        '
        Me.ComplaintRegisterToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.ComplaintRegisterToolStripMenuItem.Name = "ComplaintRegisterToolStripMenuItem"
        Me.ComplaintRegisterToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.ComplaintRegisterToolStripMenuItem.Text = "Complaint Register"
        '
        'AssignWorkToolStripMenuItem
        '
        Me.AssignWorkToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.AssignWorkToolStripMenuItem.Name = "AssignWorkToolStripMenuItem"
        Me.AssignWorkToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.AssignWorkToolStripMenuItem.Text = "Assign Work"
        '
        'WorkChangingToolStripMenuItem
        '
        Me.WorkChangingToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.WorkChangingToolStripMenuItem.Name = "WorkChangingToolStripMenuItem"
        Me.WorkChangingToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.WorkChangingToolStripMenuItem.Text = "Work Changing"
        '
        'CompleteWorkToolStripMenuItem
        '
        Me.CompleteWorkToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.CompleteWorkToolStripMenuItem.Name = "CompleteWorkToolStripMenuItem"
        Me.CompleteWorkToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.CompleteWorkToolStripMenuItem.Text = "Complete Work"
        '
        'ServiceChequeToolStripMenuItem
        '
        Me.ServiceChequeToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.ServiceChequeToolStripMenuItem.Name = "ServiceChequeToolStripMenuItem"
        Me.ServiceChequeToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.ServiceChequeToolStripMenuItem.Text = "Service Cheque"
        '
        'ReportsToolStripMenuItem
        '
        Me.ReportsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.BouncedChequeListToolStripMenuItem, Me.PassedChequeListToolStripMenuItem, Me.OtheToolStripMenuItem, Me.BalanceReportToolStripMenuItem, Me.CashBalanceReportToolStripMenuItem, Me.ToolStripMenuItem7, Me.BankPassedChequeToolStripMenuItem, Me.BankCancelledToolStripMenuItem, Me.StatusReportToolStripMenuItem, Me.SalesReportToolStripMenuItem, Me.SalesSearchByFormTypeToolStripMenuItem, Me.StockTransferReportToolStripMenuItem, Me.StockReturnReportToolStripMenuItem1, Me.SalesReportByBatchCodeToolStripMenuItem, Me.VendorReportToolStripMenuItem, Me.PaymentRepodtToolStripMenuItem, Me.ReceiptEntryRepoToolStripMenuItem, Me.VentorStockReportToolStripMenuItem, Me.FastMovingItemToolStripMenuItem, Me.CustomerReportToolStripMenuItem, Me.MonthlyReportToolStripMenuItem, Me.TaxDetailesToolStripMenuItem, Me.PhoneBookToolStripMenuItem, Me.OToolStripMenuItem, Me.PurchaseReportToolStripMenuItem, Me.CustomerListToolStripMenuItem, Me.ToolStripMenuItem11})
        Me.ReportsToolStripMenuItem.Name = "ReportsToolStripMenuItem"
        Me.ReportsToolStripMenuItem.Size = New System.Drawing.Size(63, 21)
        Me.ReportsToolStripMenuItem.Text = "Report"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(248, 22)
        Me.ToolStripMenuItem1.Text = "Sales Remove List"
        '
        'BouncedChequeListToolStripMenuItem
        '
        Me.BouncedChequeListToolStripMenuItem.Name = "BouncedChequeListToolStripMenuItem"
        Me.BouncedChequeListToolStripMenuItem.Size = New System.Drawing.Size(248, 22)
        Me.BouncedChequeListToolStripMenuItem.Text = "Bounced Cheque List"
        Me.BouncedChequeListToolStripMenuItem.Visible = False
        '
        'PassedChequeListToolStripMenuItem
        '
        Me.PassedChequeListToolStripMenuItem.Name = "PassedChequeListToolStripMenuItem"
        Me.PassedChequeListToolStripMenuItem.Size = New System.Drawing.Size(248, 22)
        Me.PassedChequeListToolStripMenuItem.Text = "Passed Cheque List"
        Me.PassedChequeListToolStripMenuItem.Visible = False
        '
        'OtheToolStripMenuItem
        '
        Me.OtheToolStripMenuItem.Name = "OtheToolStripMenuItem"
        Me.OtheToolStripMenuItem.Size = New System.Drawing.Size(248, 22)
        Me.OtheToolStripMenuItem.Text = "Other station Report"
        Me.OtheToolStripMenuItem.Visible = False
        '
        'BalanceReportToolStripMenuItem
        '
        Me.BalanceReportToolStripMenuItem.Name = "BalanceReportToolStripMenuItem"
        Me.BalanceReportToolStripMenuItem.Size = New System.Drawing.Size(248, 22)
        Me.BalanceReportToolStripMenuItem.Text = "Bank Balance Report"
        '
        'CashBalanceReportToolStripMenuItem
        '
        Me.CashBalanceReportToolStripMenuItem.Name = "CashBalanceReportToolStripMenuItem"
        Me.CashBalanceReportToolStripMenuItem.Size = New System.Drawing.Size(248, 22)
        Me.CashBalanceReportToolStripMenuItem.Text = "Cash Balance Report"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(248, 22)
        Me.ToolStripMenuItem7.Text = "Deposit Report"
        '
        'BankPassedChequeToolStripMenuItem
        '
        Me.BankPassedChequeToolStripMenuItem.Name = "BankPassedChequeToolStripMenuItem"
        Me.BankPassedChequeToolStripMenuItem.Size = New System.Drawing.Size(248, 22)
        Me.BankPassedChequeToolStripMenuItem.Text = "Bank Passed Cheque"
        '
        'BankCancelledToolStripMenuItem
        '
        Me.BankCancelledToolStripMenuItem.Name = "BankCancelledToolStripMenuItem"
        Me.BankCancelledToolStripMenuItem.Size = New System.Drawing.Size(248, 22)
        Me.BankCancelledToolStripMenuItem.Text = "Bank Cancelled Cheque"
        '
        'StatusReportToolStripMenuItem
        '
        Me.StatusReportToolStripMenuItem.Name = "StatusReportToolStripMenuItem"
        Me.StatusReportToolStripMenuItem.Size = New System.Drawing.Size(248, 22)
        Me.StatusReportToolStripMenuItem.Text = "Status Report"
        '
        'SalesReportToolStripMenuItem
        '
        Me.SalesReportToolStripMenuItem.Name = "SalesReportToolStripMenuItem"
        Me.SalesReportToolStripMenuItem.Size = New System.Drawing.Size(248, 22)
        Me.SalesReportToolStripMenuItem.Text = "Sales Report"
        '
        'SalesSearchByFormTypeToolStripMenuItem
        '
        Me.SalesSearchByFormTypeToolStripMenuItem.Name = "SalesSearchByFormTypeToolStripMenuItem"
        Me.SalesSearchByFormTypeToolStripMenuItem.Size = New System.Drawing.Size(248, 22)
        Me.SalesSearchByFormTypeToolStripMenuItem.Text = "Sales Search by Form Type"
        '
        'StockTransferReportToolStripMenuItem
        '
        Me.StockTransferReportToolStripMenuItem.Name = "StockTransferReportToolStripMenuItem"
        Me.StockTransferReportToolStripMenuItem.Size = New System.Drawing.Size(248, 22)
        Me.StockTransferReportToolStripMenuItem.Text = "Stock Transfer Report"
        '
        'StockReturnReportToolStripMenuItem1
        '
        Me.StockReturnReportToolStripMenuItem1.Name = "StockReturnReportToolStripMenuItem1"
        Me.StockReturnReportToolStripMenuItem1.Size = New System.Drawing.Size(248, 22)
        Me.StockReturnReportToolStripMenuItem1.Text = "Stock Return Report"
        '
        'SalesReportByBatchCodeToolStripMenuItem
        '
        Me.SalesReportByBatchCodeToolStripMenuItem.Name = "SalesReportByBatchCodeToolStripMenuItem"
        Me.SalesReportByBatchCodeToolStripMenuItem.Size = New System.Drawing.Size(248, 22)
        Me.SalesReportByBatchCodeToolStripMenuItem.Text = "Sales Report By Batch code"
        '
        'VendorReportToolStripMenuItem
        '
        Me.VendorReportToolStripMenuItem.Name = "VendorReportToolStripMenuItem"
        Me.VendorReportToolStripMenuItem.Size = New System.Drawing.Size(248, 22)
        Me.VendorReportToolStripMenuItem.Text = "Vendor Report"
        '
        'PaymentRepodtToolStripMenuItem
        '
        Me.PaymentRepodtToolStripMenuItem.Name = "PaymentRepodtToolStripMenuItem"
        Me.PaymentRepodtToolStripMenuItem.Size = New System.Drawing.Size(248, 22)
        Me.PaymentRepodtToolStripMenuItem.Text = "Payment Report"
        '
        'ReceiptEntryRepoToolStripMenuItem
        '
        Me.ReceiptEntryRepoToolStripMenuItem.Name = "ReceiptEntryRepoToolStripMenuItem"
        Me.ReceiptEntryRepoToolStripMenuItem.Size = New System.Drawing.Size(248, 22)
        Me.ReceiptEntryRepoToolStripMenuItem.Text = "Receipt Entry Report"
        '
        'VentorStockReportToolStripMenuItem
        '
        Me.VentorStockReportToolStripMenuItem.Name = "VentorStockReportToolStripMenuItem"
        Me.VentorStockReportToolStripMenuItem.Size = New System.Drawing.Size(248, 22)
        Me.VentorStockReportToolStripMenuItem.Text = "Ventor Stock Report"
        Me.VentorStockReportToolStripMenuItem.Visible = False
        '
        'FastMovingItemToolStripMenuItem
        '
        Me.FastMovingItemToolStripMenuItem.Name = "FastMovingItemToolStripMenuItem"
        Me.FastMovingItemToolStripMenuItem.Size = New System.Drawing.Size(248, 22)
        Me.FastMovingItemToolStripMenuItem.Text = "FastMovingItem"
        '
        'CustomerReportToolStripMenuItem
        '
        Me.CustomerReportToolStripMenuItem.Name = "CustomerReportToolStripMenuItem"
        Me.CustomerReportToolStripMenuItem.Size = New System.Drawing.Size(248, 22)
        Me.CustomerReportToolStripMenuItem.Text = "Customer Report"
        '
        'MonthlyReportToolStripMenuItem
        '
        Me.MonthlyReportToolStripMenuItem.Name = "MonthlyReportToolStripMenuItem"
        Me.MonthlyReportToolStripMenuItem.Size = New System.Drawing.Size(248, 22)
        Me.MonthlyReportToolStripMenuItem.Text = "Monthly Report"
        '
        'TaxDetailesToolStripMenuItem
        '
        Me.TaxDetailesToolStripMenuItem.Name = "TaxDetailesToolStripMenuItem"
        Me.TaxDetailesToolStripMenuItem.Size = New System.Drawing.Size(248, 22)
        Me.TaxDetailesToolStripMenuItem.Text = "TaxDetails"
        '
        'PhoneBookToolStripMenuItem
        '
        Me.PhoneBookToolStripMenuItem.Name = "PhoneBookToolStripMenuItem"
        Me.PhoneBookToolStripMenuItem.Size = New System.Drawing.Size(248, 22)
        Me.PhoneBookToolStripMenuItem.Text = "Phone Book"
        '
        'OToolStripMenuItem
        '
        Me.OToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PurchaseToolStripMenuItem2, Me.SalesToolStripMenuItem1, Me.ManufacturingToolStripMenuItem1})
        Me.OToolStripMenuItem.Name = "OToolStripMenuItem"
        Me.OToolStripMenuItem.Size = New System.Drawing.Size(248, 22)
        Me.OToolStripMenuItem.Text = "Order Report"
        '
        'PurchaseToolStripMenuItem2
        '
        Me.PurchaseToolStripMenuItem2.Name = "PurchaseToolStripMenuItem2"
        Me.PurchaseToolStripMenuItem2.Size = New System.Drawing.Size(171, 22)
        Me.PurchaseToolStripMenuItem2.Text = "Purchase"
        '
        'SalesToolStripMenuItem1
        '
        Me.SalesToolStripMenuItem1.Name = "SalesToolStripMenuItem1"
        Me.SalesToolStripMenuItem1.Size = New System.Drawing.Size(171, 22)
        Me.SalesToolStripMenuItem1.Text = "Sales"
        '
        'ManufacturingToolStripMenuItem1
        '
        Me.ManufacturingToolStripMenuItem1.Name = "ManufacturingToolStripMenuItem1"
        Me.ManufacturingToolStripMenuItem1.Size = New System.Drawing.Size(171, 22)
        Me.ManufacturingToolStripMenuItem1.Text = "Manufacturing"
        '
        'PurchaseReportToolStripMenuItem
        '
        Me.PurchaseReportToolStripMenuItem.Name = "PurchaseReportToolStripMenuItem"
        Me.PurchaseReportToolStripMenuItem.Size = New System.Drawing.Size(248, 22)
        Me.PurchaseReportToolStripMenuItem.Text = "Purchase Price Report"
        '
        'CustomerListToolStripMenuItem
        '
        Me.CustomerListToolStripMenuItem.Name = "CustomerListToolStripMenuItem"
        Me.CustomerListToolStripMenuItem.Size = New System.Drawing.Size(248, 22)
        Me.CustomerListToolStripMenuItem.Text = "Customer List"
        '
        'ToolStripMenuItem11
        '
        Me.ToolStripMenuItem11.Name = "ToolStripMenuItem11"
        Me.ToolStripMenuItem11.Size = New System.Drawing.Size(248, 22)
        Me.ToolStripMenuItem11.Text = "Free Quantity List"
        '
        'AccountsToolStripMenuItem
        '
        Me.AccountsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CreditDebitReportToolStripMenuItem1, Me.TrialToolStripMenuItem, Me.ProfitAndLossAccountToolStripMenuItem, Me.BalanceSheetToolStripMenuItem, Me.IncomeExpenditureToolStripMenuItem, Me.ReceiptAndPaymentAccountToolStripMenuItem})
        Me.AccountsToolStripMenuItem.Name = "AccountsToolStripMenuItem"
        Me.AccountsToolStripMenuItem.Size = New System.Drawing.Size(78, 21)
        Me.AccountsToolStripMenuItem.Text = "Accounts"
        '
        'CreditDebitReportToolStripMenuItem1
        '
        Me.CreditDebitReportToolStripMenuItem1.Name = "CreditDebitReportToolStripMenuItem1"
        Me.CreditDebitReportToolStripMenuItem1.Size = New System.Drawing.Size(266, 22)
        Me.CreditDebitReportToolStripMenuItem1.Text = "Credit/Debit Report"
        '
        'TrialToolStripMenuItem
        '
        Me.TrialToolStripMenuItem.Name = "TrialToolStripMenuItem"
        Me.TrialToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.TrialToolStripMenuItem.Text = "Trial Balance"
        '
        'ProfitAndLossAccountToolStripMenuItem
        '
        Me.ProfitAndLossAccountToolStripMenuItem.Name = "ProfitAndLossAccountToolStripMenuItem"
        Me.ProfitAndLossAccountToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.ProfitAndLossAccountToolStripMenuItem.Text = "Profit and Loss Account"
        '
        'BalanceSheetToolStripMenuItem
        '
        Me.BalanceSheetToolStripMenuItem.Name = "BalanceSheetToolStripMenuItem"
        Me.BalanceSheetToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.BalanceSheetToolStripMenuItem.Text = "Balance Sheet"
        '
        'IncomeExpenditureToolStripMenuItem
        '
        Me.IncomeExpenditureToolStripMenuItem.Name = "IncomeExpenditureToolStripMenuItem"
        Me.IncomeExpenditureToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.IncomeExpenditureToolStripMenuItem.Text = "Income And Expenditure"
        '
        'ReceiptAndPaymentAccountToolStripMenuItem
        '
        Me.ReceiptAndPaymentAccountToolStripMenuItem.Name = "ReceiptAndPaymentAccountToolStripMenuItem"
        Me.ReceiptAndPaymentAccountToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.ReceiptAndPaymentAccountToolStripMenuItem.Text = "Receipt and Payment Account"
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MasterToolStripMenuItem1, Me.TransactionsToolStripMenuItem, Me.DisplayReportsToolStripMenuItem})
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.Size = New System.Drawing.Size(112, 21)
        Me.ToolStripMenuItem10.Text = "Main Accounts"
        '
        'MasterToolStripMenuItem1
        '
        Me.MasterToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpeningFixedAssetsToolStripMenuItem, Me.CapitalAccountToolStripMenuItem, Me.LedgerCreationToolStripMenuItem})
        Me.MasterToolStripMenuItem1.Name = "MasterToolStripMenuItem1"
        Me.MasterToolStripMenuItem1.Size = New System.Drawing.Size(178, 22)
        Me.MasterToolStripMenuItem1.Text = "Master"
        '
        'OpeningFixedAssetsToolStripMenuItem
        '
        Me.OpeningFixedAssetsToolStripMenuItem.Name = "OpeningFixedAssetsToolStripMenuItem"
        Me.OpeningFixedAssetsToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.OpeningFixedAssetsToolStripMenuItem.Text = "Opening Fixed Assets"
        '
        'CapitalAccountToolStripMenuItem
        '
        Me.CapitalAccountToolStripMenuItem.Name = "CapitalAccountToolStripMenuItem"
        Me.CapitalAccountToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.CapitalAccountToolStripMenuItem.Text = "Capital Entry"
        '
        'LedgerCreationToolStripMenuItem
        '
        Me.LedgerCreationToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.IncomeAccToolStripMenuItem, Me.ExpenceAccToolStripMenuItem})
        Me.LedgerCreationToolStripMenuItem.Name = "LedgerCreationToolStripMenuItem"
        Me.LedgerCreationToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.LedgerCreationToolStripMenuItem.Text = "Ledger Creation"
        '
        'IncomeAccToolStripMenuItem
        '
        Me.IncomeAccToolStripMenuItem.Name = "IncomeAccToolStripMenuItem"
        Me.IncomeAccToolStripMenuItem.Size = New System.Drawing.Size(157, 22)
        Me.IncomeAccToolStripMenuItem.Text = "Income Acc"
        '
        'ExpenceAccToolStripMenuItem
        '
        Me.ExpenceAccToolStripMenuItem.Name = "ExpenceAccToolStripMenuItem"
        Me.ExpenceAccToolStripMenuItem.Size = New System.Drawing.Size(157, 22)
        Me.ExpenceAccToolStripMenuItem.Text = "Expense Acc"
        '
        'TransactionsToolStripMenuItem
        '
        Me.TransactionsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PurchaseToolStripMenuItem3, Me.SalesToolStripMenuItem2, Me.DepreciationToolStripMenuItem, Me.DepreciationProfitLossToolStripMenuItem, Me.BadDebtsToolStripMenuItem, Me.DrawingsToolStripMenuItem, Me.CapitalInterestToolStripMenuItem, Me.DrawingsInterestToolStripMenuItem, Me.PaymentForPartnersToolStripMenuItem, Me.VoucherEntryToolStripMenuItem, Me.VoucherChequesToolStripMenuItem})
        Me.TransactionsToolStripMenuItem.Name = "TransactionsToolStripMenuItem"
        Me.TransactionsToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.TransactionsToolStripMenuItem.Text = "Transactions"
        '
        'PurchaseToolStripMenuItem3
        '
        Me.PurchaseToolStripMenuItem3.Name = "PurchaseToolStripMenuItem3"
        Me.PurchaseToolStripMenuItem3.Size = New System.Drawing.Size(216, 22)
        Me.PurchaseToolStripMenuItem3.Text = "Purchase"
        '
        'SalesToolStripMenuItem2
        '
        Me.SalesToolStripMenuItem2.Name = "SalesToolStripMenuItem2"
        Me.SalesToolStripMenuItem2.Size = New System.Drawing.Size(216, 22)
        Me.SalesToolStripMenuItem2.Text = "Sales"
        '
        'DepreciationToolStripMenuItem
        '
        Me.DepreciationToolStripMenuItem.Name = "DepreciationToolStripMenuItem"
        Me.DepreciationToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.DepreciationToolStripMenuItem.Text = "Depreciation"
        '
        'DepreciationProfitLossToolStripMenuItem
        '
        Me.DepreciationProfitLossToolStripMenuItem.Name = "DepreciationProfitLossToolStripMenuItem"
        Me.DepreciationProfitLossToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.DepreciationProfitLossToolStripMenuItem.Text = "Sale Profit/Loss"
        '
        'BadDebtsToolStripMenuItem
        '
        Me.BadDebtsToolStripMenuItem.Name = "BadDebtsToolStripMenuItem"
        Me.BadDebtsToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.BadDebtsToolStripMenuItem.Text = "Bad Debts"
        '
        'DrawingsToolStripMenuItem
        '
        Me.DrawingsToolStripMenuItem.Name = "DrawingsToolStripMenuItem"
        Me.DrawingsToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.DrawingsToolStripMenuItem.Text = "Drawings"
        '
        'CapitalInterestToolStripMenuItem
        '
        Me.CapitalInterestToolStripMenuItem.Name = "CapitalInterestToolStripMenuItem"
        Me.CapitalInterestToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.CapitalInterestToolStripMenuItem.Text = "Capital Interest"
        '
        'DrawingsInterestToolStripMenuItem
        '
        Me.DrawingsInterestToolStripMenuItem.Name = "DrawingsInterestToolStripMenuItem"
        Me.DrawingsInterestToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.DrawingsInterestToolStripMenuItem.Text = "Drawings Interest"
        '
        'PaymentForPartnersToolStripMenuItem
        '
        Me.PaymentForPartnersToolStripMenuItem.Name = "PaymentForPartnersToolStripMenuItem"
        Me.PaymentForPartnersToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.PaymentForPartnersToolStripMenuItem.Text = "Payment For Partners"
        '
        'VoucherEntryToolStripMenuItem
        '
        Me.VoucherEntryToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ReceiptToolStripMenuItem, Me.PaymentToolStripMenuItem})
        Me.VoucherEntryToolStripMenuItem.Name = "VoucherEntryToolStripMenuItem"
        Me.VoucherEntryToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.VoucherEntryToolStripMenuItem.Text = "Voucher Entry"
        '
        'ReceiptToolStripMenuItem
        '
        Me.ReceiptToolStripMenuItem.Name = "ReceiptToolStripMenuItem"
        Me.ReceiptToolStripMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.ReceiptToolStripMenuItem.Text = "Receipt"
        '
        'PaymentToolStripMenuItem
        '
        Me.PaymentToolStripMenuItem.Name = "PaymentToolStripMenuItem"
        Me.PaymentToolStripMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.PaymentToolStripMenuItem.Text = "Payment"
        '
        'VoucherChequesToolStripMenuItem
        '
        Me.VoucherChequesToolStripMenuItem.Name = "VoucherChequesToolStripMenuItem"
        Me.VoucherChequesToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.VoucherChequesToolStripMenuItem.Text = "Voucher Cheques"
        '
        'DisplayReportsToolStripMenuItem
        '
        Me.DisplayReportsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ReportsToolStripMenuItem1, Me.AccountsReportsToolStripMenuItem})
        Me.DisplayReportsToolStripMenuItem.Name = "DisplayReportsToolStripMenuItem"
        Me.DisplayReportsToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.DisplayReportsToolStripMenuItem.Text = "Display Reports"
        '
        'ReportsToolStripMenuItem1
        '
        Me.ReportsToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StockValueToolStripMenuItem1, Me.PurchaseReportToolStripMenuItem1, Me.SalesReportsToolStripMenuItem})
        Me.ReportsToolStripMenuItem1.Name = "ReportsToolStripMenuItem1"
        Me.ReportsToolStripMenuItem1.Size = New System.Drawing.Size(189, 22)
        Me.ReportsToolStripMenuItem1.Text = "Reports"
        '
        'StockValueToolStripMenuItem1
        '
        Me.StockValueToolStripMenuItem1.Name = "StockValueToolStripMenuItem1"
        Me.StockValueToolStripMenuItem1.Size = New System.Drawing.Size(183, 22)
        Me.StockValueToolStripMenuItem1.Text = "Stock Value"
        '
        'PurchaseReportToolStripMenuItem1
        '
        Me.PurchaseReportToolStripMenuItem1.Name = "PurchaseReportToolStripMenuItem1"
        Me.PurchaseReportToolStripMenuItem1.Size = New System.Drawing.Size(183, 22)
        Me.PurchaseReportToolStripMenuItem1.Text = "Purchase Report"
        '
        'SalesReportsToolStripMenuItem
        '
        Me.SalesReportsToolStripMenuItem.Name = "SalesReportsToolStripMenuItem"
        Me.SalesReportsToolStripMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.SalesReportsToolStripMenuItem.Text = "Sales Report"
        '
        'AccountsReportsToolStripMenuItem
        '
        Me.AccountsReportsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DaybookToolStripMenuItem, Me.DepreciationAccToolStripMenuItem, Me.CapitalAccToolStripMenuItem, Me.MachineryAccToolStripMenuItem, Me.TradingAccountToolStripMenuItem, Me.ProfitLossAppropriationAccountToolStripMenuItem, Me.IncomeExpendureToolStripMenuItem, Me.TralBalanceToolStripMenuItem, Me.BalanceSheetToolStripMenuItem1, Me.DisplayLedgersToolStripMenuItem})
        Me.AccountsReportsToolStripMenuItem.Name = "AccountsReportsToolStripMenuItem"
        Me.AccountsReportsToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.AccountsReportsToolStripMenuItem.Text = "Accounts Reports"
        '
        'DaybookToolStripMenuItem
        '
        Me.DaybookToolStripMenuItem.Name = "DaybookToolStripMenuItem"
        Me.DaybookToolStripMenuItem.Size = New System.Drawing.Size(252, 22)
        Me.DaybookToolStripMenuItem.Text = "Daybook"
        '
        'DepreciationAccToolStripMenuItem
        '
        Me.DepreciationAccToolStripMenuItem.Name = "DepreciationAccToolStripMenuItem"
        Me.DepreciationAccToolStripMenuItem.Size = New System.Drawing.Size(252, 22)
        Me.DepreciationAccToolStripMenuItem.Text = "Depreciation Account"
        '
        'CapitalAccToolStripMenuItem
        '
        Me.CapitalAccToolStripMenuItem.Name = "CapitalAccToolStripMenuItem"
        Me.CapitalAccToolStripMenuItem.Size = New System.Drawing.Size(252, 22)
        Me.CapitalAccToolStripMenuItem.Text = "Capital Account"
        '
        'MachineryAccToolStripMenuItem
        '
        Me.MachineryAccToolStripMenuItem.Name = "MachineryAccToolStripMenuItem"
        Me.MachineryAccToolStripMenuItem.Size = New System.Drawing.Size(252, 22)
        Me.MachineryAccToolStripMenuItem.Text = "Machinery Account"
        '
        'TradingAccountToolStripMenuItem
        '
        Me.TradingAccountToolStripMenuItem.Name = "TradingAccountToolStripMenuItem"
        Me.TradingAccountToolStripMenuItem.Size = New System.Drawing.Size(252, 22)
        Me.TradingAccountToolStripMenuItem.Text = "Trading Account"
        '
        'ProfitLossAppropriationAccountToolStripMenuItem
        '
        Me.ProfitLossAppropriationAccountToolStripMenuItem.Name = "ProfitLossAppropriationAccountToolStripMenuItem"
        Me.ProfitLossAppropriationAccountToolStripMenuItem.Size = New System.Drawing.Size(252, 22)
        Me.ProfitLossAppropriationAccountToolStripMenuItem.Text = "Profit && Loss Appropriation"
        '
        'IncomeExpendureToolStripMenuItem
        '
        Me.IncomeExpendureToolStripMenuItem.Name = "IncomeExpendureToolStripMenuItem"
        Me.IncomeExpendureToolStripMenuItem.Size = New System.Drawing.Size(252, 22)
        Me.IncomeExpendureToolStripMenuItem.Text = "Income && Expendure"
        '
        'TralBalanceToolStripMenuItem
        '
        Me.TralBalanceToolStripMenuItem.Name = "TralBalanceToolStripMenuItem"
        Me.TralBalanceToolStripMenuItem.Size = New System.Drawing.Size(252, 22)
        Me.TralBalanceToolStripMenuItem.Text = "Trial Balance"
        '
        'BalanceSheetToolStripMenuItem1
        '
        Me.BalanceSheetToolStripMenuItem1.Name = "BalanceSheetToolStripMenuItem1"
        Me.BalanceSheetToolStripMenuItem1.Size = New System.Drawing.Size(252, 22)
        Me.BalanceSheetToolStripMenuItem1.Text = "Balance Sheet"
        '
        'DisplayLedgersToolStripMenuItem
        '
        Me.DisplayLedgersToolStripMenuItem.Name = "DisplayLedgersToolStripMenuItem"
        Me.DisplayLedgersToolStripMenuItem.Size = New System.Drawing.Size(252, 22)
        Me.DisplayLedgersToolStripMenuItem.Text = "Display Ledgers"
        '
        'UserStatusToolStripMenuItem
        '
        Me.UserStatusToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LogOutToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.UserStatusToolStripMenuItem.Name = "UserStatusToolStripMenuItem"
        Me.UserStatusToolStripMenuItem.Size = New System.Drawing.Size(90, 21)
        Me.UserStatusToolStripMenuItem.Text = "&User Status"
        '
        'LogOutToolStripMenuItem
        '
        Me.LogOutToolStripMenuItem.Name = "LogOutToolStripMenuItem"
        Me.LogOutToolStripMenuItem.Size = New System.Drawing.Size(128, 22)
        Me.LogOutToolStripMenuItem.Text = "Log Out"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(128, 22)
        Me.ExitToolStripMenuItem.Text = "E&xit"
        '
        'ControlContainerItem10
        '
        Me.ControlContainerItem10.AllowItemResize = True
        Me.ControlContainerItem10.MenuVisibility = DevComponents.DotNetBar.eMenuVisibility.VisibleAlways
        Me.ControlContainerItem10.Name = "ControlContainerItem10"
        '
        'lblUser
        '
        Me.lblUser.AutoSize = True
        Me.lblUser.BackColor = System.Drawing.Color.White
        Me.lblUser.Font = New System.Drawing.Font("Cambria", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUser.Location = New System.Drawing.Point(1053, 9)
        Me.lblUser.Name = "lblUser"
        Me.lblUser.Size = New System.Drawing.Size(39, 14)
        Me.lblUser.TabIndex = 9
        Me.lblUser.Text = "Label1"
        Me.lblUser.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnOpeningStock
        '
        Me.btnOpeningStock.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnOpeningStock.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnOpeningStock.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnOpeningStock.Font = New System.Drawing.Font("Candara", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOpeningStock.Image = CType(resources.GetObject("btnOpeningStock.Image"), System.Drawing.Image)
        Me.btnOpeningStock.ImageFixedSize = New System.Drawing.Size(45, 45)
        Me.btnOpeningStock.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnOpeningStock.Location = New System.Drawing.Point(421, 93)
        Me.btnOpeningStock.Name = "btnOpeningStock"
        Me.btnOpeningStock.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(16, 2, 2, 10)
        Me.btnOpeningStock.Size = New System.Drawing.Size(78, 89)
        Me.btnOpeningStock.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnOpeningStock.TabIndex = 3
        Me.btnOpeningStock.Text = "Opening Stock"
        '
        'Panel1
        '
        Me.Panel1.BackgroundImage = CType(resources.GetObject("Panel1.BackgroundImage"), System.Drawing.Image)
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel1.Controls.Add(Me.lblcompanyname)
        Me.Panel1.Controls.Add(Me.lblUser)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1020, 678)
        Me.Panel1.TabIndex = 13
        '
        'lblcompanyname
        '
        Me.lblcompanyname.AutoSize = True
        Me.lblcompanyname.BackColor = System.Drawing.Color.Transparent
        Me.lblcompanyname.Font = New System.Drawing.Font("Cambria", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblcompanyname.ForeColor = System.Drawing.Color.White
        Me.lblcompanyname.Location = New System.Drawing.Point(940, 38)
        Me.lblcompanyname.Name = "lblcompanyname"
        Me.lblcompanyname.Size = New System.Drawing.Size(64, 22)
        Me.lblcompanyname.TabIndex = 10
        Me.lblcompanyname.Text = "Label1"
        '
        'UniversalMaster
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gray
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(1020, 678)
        Me.ControlBox = False
        Me.Controls.Add(Me.MenuStrip)
        Me.Controls.Add(Me.StatusStrip)
        Me.Controls.Add(Me.Panel1)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.MenuStrip
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "UniversalMaster"
        Me.Text = " "
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
