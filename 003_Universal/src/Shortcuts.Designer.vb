Partial Class Shortcuts
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Shortcuts))
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.NavigationPane1 = New DevComponents.DotNetBar.NavigationPane()
        Me.NavigationPanePanel1 = New DevComponents.DotNetBar.NavigationPanePanel()
        Me.btnManufact = New DevComponents.DotNetBar.ButtonX()
        Me.btnOrder = New DevComponents.DotNetBar.ButtonX()
        Me.btnProduct = New DevComponents.DotNetBar.ButtonX()
        Me.btnDebtor = New DevComponents.DotNetBar.ButtonX()
        Me.btnSalesAcc = New DevComponents.DotNetBar.ButtonX()
        Me.btnStockReturn = New DevComponents.DotNetBar.ButtonX()
        Me.btnCreditNote = New DevComponents.DotNetBar.ButtonX()
        Me.btnStockTransfer = New DevComponents.DotNetBar.ButtonX()
        Me.btnDebitnote = New DevComponents.DotNetBar.ButtonX()
        Me.btnPurchaseAc = New DevComponents.DotNetBar.ButtonX()
        Me.btnSundryCreditor = New DevComponents.DotNetBar.ButtonX()
        Me.btnSalesCancel = New DevComponents.DotNetBar.ButtonX()
        Me.btnPurchaseEntry = New DevComponents.DotNetBar.ButtonX()
        Me.btnItemMaster = New DevComponents.DotNetBar.ButtonX()
        Me.btnSalesModification = New DevComponents.DotNetBar.ButtonX()
        Me.btnOpenstok = New DevComponents.DotNetBar.ButtonX()
        Me.btnStockReport = New DevComponents.DotNetBar.ButtonX()
        Me.btnSalesEntry = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonItem1 = New DevComponents.DotNetBar.ButtonItem()
        Me.NavigationPanePanel5 = New DevComponents.DotNetBar.NavigationPanePanel()
        Me.btnfVoucher = New DevComponents.DotNetBar.ButtonX()
        Me.btnfReceipt = New DevComponents.DotNetBar.ButtonX()
        Me.btnfBPayment = New DevComponents.DotNetBar.ButtonX()
        Me.btnfPayment = New DevComponents.DotNetBar.ButtonX()
        Me.btnfDrawIn = New DevComponents.DotNetBar.ButtonX()
        Me.btnfCap = New DevComponents.DotNetBar.ButtonX()
        Me.btnfExp = New DevComponents.DotNetBar.ButtonX()
        Me.btnfDraw = New DevComponents.DotNetBar.ButtonX()
        Me.btnfCapIn = New DevComponents.DotNetBar.ButtonX()
        Me.btnfDpn = New DevComponents.DotNetBar.ButtonX()
        Me.btnfInc = New DevComponents.DotNetBar.ButtonX()
        Me.btnfBad = New DevComponents.DotNetBar.ButtonX()
        Me.btnfPurch = New DevComponents.DotNetBar.ButtonX()
        Me.btnfspl = New DevComponents.DotNetBar.ButtonX()
        Me.btnfop = New DevComponents.DotNetBar.ButtonX()
        Me.btnfStk = New DevComponents.DotNetBar.ButtonX()
        Me.btnfSale = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonItem5 = New DevComponents.DotNetBar.ButtonItem()
        Me.NavigationPanePanel4 = New DevComponents.DotNetBar.NavigationPanePanel()
        Me.btnBank = New DevComponents.DotNetBar.ButtonX()
        Me.btnCash = New DevComponents.DotNetBar.ButtonX()
        Me.btnRp = New DevComponents.DotNetBar.ButtonX()
        Me.btnIncome = New DevComponents.DotNetBar.ButtonX()
        Me.btnBal = New DevComponents.DotNetBar.ButtonX()
        Me.btnpl = New DevComponents.DotNetBar.ButtonX()
        Me.btnTrialBal = New DevComponents.DotNetBar.ButtonX()
        Me.btnDebitCredit = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonItem4 = New DevComponents.DotNetBar.ButtonItem()
        Me.NavigationPanePanel6 = New DevComponents.DotNetBar.NavigationPanePanel()
        Me.btnfDispayLedger = New DevComponents.DotNetBar.ButtonX()
        Me.btnfBal = New DevComponents.DotNetBar.ButtonX()
        Me.btnftrail = New DevComponents.DotNetBar.ButtonX()
        Me.btnfPl = New DevComponents.DotNetBar.ButtonX()
        Me.btnfTrade = New DevComponents.DotNetBar.ButtonX()
        Me.btnFmahine = New DevComponents.DotNetBar.ButtonX()
        Me.btnfCapRepo = New DevComponents.DotNetBar.ButtonX()
        Me.btnFDpnRepo = New DevComponents.DotNetBar.ButtonX()
        Me.btnfDaybook = New DevComponents.DotNetBar.ButtonX()
        Me.btnfsaleRepo = New DevComponents.DotNetBar.ButtonX()
        Me.btnfPurchrepo = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonItem6 = New DevComponents.DotNetBar.ButtonItem()
        Me.NavigationPanePanel2 = New DevComponents.DotNetBar.NavigationPanePanel()
        Me.btnManufacturingorder = New DevComponents.DotNetBar.ButtonX()
        Me.btnSalesOrder = New DevComponents.DotNetBar.ButtonX()
        Me.btnPurchseOrder = New DevComponents.DotNetBar.ButtonX()
        Me.btnPaymentcheque = New DevComponents.DotNetBar.ButtonX()
        Me.btnReceiptCheque = New DevComponents.DotNetBar.ButtonX()
        Me.btnSalesCheque = New DevComponents.DotNetBar.ButtonX()
        Me.btnPurchaseCheque = New DevComponents.DotNetBar.ButtonX()
        Me.btnQuotation = New DevComponents.DotNetBar.ButtonX()
        Me.btnDeposit = New DevComponents.DotNetBar.ButtonX()
        Me.btnPayment = New DevComponents.DotNetBar.ButtonX()
        Me.btnReceipt = New DevComponents.DotNetBar.ButtonX()
        Me.btnFinished = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonItem2 = New DevComponents.DotNetBar.ButtonItem()
        Me.NavigationPanePanel3 = New DevComponents.DotNetBar.NavigationPanePanel()
        Me.btnReceiptrepo = New DevComponents.DotNetBar.ButtonX()
        Me.btnPaymentRepo = New DevComponents.DotNetBar.ButtonX()
        Me.btnMonthly = New DevComponents.DotNetBar.ButtonX()
        Me.btnFast = New DevComponents.DotNetBar.ButtonX()
        Me.btnTax = New DevComponents.DotNetBar.ButtonX()
        Me.btnPhoneBook = New DevComponents.DotNetBar.ButtonX()
        Me.btnSalesTax = New DevComponents.DotNetBar.ButtonX()
        Me.btnCreditnotesearch = New DevComponents.DotNetBar.ButtonX()
        Me.btnSalesSearch = New DevComponents.DotNetBar.ButtonX()
        Me.btnFinishedPro = New DevComponents.DotNetBar.ButtonX()
        Me.btnRawMaterial = New DevComponents.DotNetBar.ButtonX()
        Me.btnProductLst = New DevComponents.DotNetBar.ButtonX()
        Me.btnStkTrans = New DevComponents.DotNetBar.ButtonX()
        Me.btnStockreturnsearch = New DevComponents.DotNetBar.ButtonX()
        Me.btnDebitSearch = New DevComponents.DotNetBar.ButtonX()
        Me.btnPurchaseSearch = New DevComponents.DotNetBar.ButtonX()
        Me.btnPurchaseTax = New DevComponents.DotNetBar.ButtonX()
        Me.btnPriceList = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonItem3 = New DevComponents.DotNetBar.ButtonItem()
        Me.NavigationPanePanel7 = New DevComponents.DotNetBar.NavigationPanePanel()
        Me.ButtonX3 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX()
        Me.btnBonusTran = New DevComponents.DotNetBar.ButtonX()
        Me.btnBonusMaster = New DevComponents.DotNetBar.ButtonX()
        Me.btnSmsSettings = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonItem7 = New DevComponents.DotNetBar.ButtonItem()
        Me.PanelEx1.SuspendLayout()
        Me.NavigationPane1.SuspendLayout()
        Me.NavigationPanePanel1.SuspendLayout()
        Me.NavigationPanePanel5.SuspendLayout()
        Me.NavigationPanePanel4.SuspendLayout()
        Me.NavigationPanePanel6.SuspendLayout()
        Me.NavigationPanePanel2.SuspendLayout()
        Me.NavigationPanePanel3.SuspendLayout()
        Me.NavigationPanePanel7.SuspendLayout()
        Me.SuspendLayout()
        'LabelX1
        Me.LabelX1.BackColor = System.Drawing.Color.Transparent
        Me.LabelX1.Font = New System.Drawing.Font("Cambria", 30.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX1.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.LabelX1.Location = New System.Drawing.Point(1, 4)
        Me.LabelX1.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(513, 57)
        Me.LabelX1.TabIndex = 30
        Me.LabelX1.Text = "MARKET VIEW "
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Center
        'LabelX2
        Me.LabelX2.BackColor = System.Drawing.Color.Transparent
        Me.LabelX2.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX2.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.LabelX2.Location = New System.Drawing.Point(1, 51)
        Me.LabelX2.Margin = New System.Windows.Forms.Padding(4)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(513, 32)
        Me.LabelX2.TabIndex = 31
        Me.LabelX2.Text = "Right view for your business solution..."
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Center
        'PanelEx1
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.Controls.Add(Me.LinkLabel1)
        Me.PanelEx1.Controls.Add(Me.NavigationPane1)
        Me.PanelEx1.Controls.Add(Me.LabelX2)
        Me.PanelEx1.Controls.Add(Me.LabelX1)
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(514, 482)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(3, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 32
        'LinkLabel1
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.LinkColor = System.Drawing.Color.White
        Me.LinkLabel1.Location = New System.Drawing.Point(446, 4)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(64, 17)
        Me.LinkLabel1.TabIndex = 34
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "[LogOut]"
        'NavigationPane1
        Me.NavigationPane1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.NavigationPane1.Controls.Add(Me.NavigationPanePanel1)
        Me.NavigationPane1.Controls.Add(Me.NavigationPanePanel5)
        Me.NavigationPane1.Controls.Add(Me.NavigationPanePanel4)
        Me.NavigationPane1.Controls.Add(Me.NavigationPanePanel6)
        Me.NavigationPane1.Controls.Add(Me.NavigationPanePanel2)
        Me.NavigationPane1.Controls.Add(Me.NavigationPanePanel3)
        Me.NavigationPane1.Controls.Add(Me.NavigationPanePanel7)
        Me.NavigationPane1.ImageSizeSummaryLine = New System.Drawing.Size(50, 50)
        Me.NavigationPane1.ItemPaddingBottom = 2
        Me.NavigationPane1.ItemPaddingTop = 2
        Me.NavigationPane1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem1, Me.ButtonItem2, Me.ButtonItem3, Me.ButtonItem4, Me.ButtonItem5, Me.ButtonItem6, Me.ButtonItem7})
        Me.NavigationPane1.Location = New System.Drawing.Point(5, 78)
        Me.NavigationPane1.Name = "NavigationPane1"
        Me.NavigationPane1.NavigationBarHeight = 66
        Me.NavigationPane1.Padding = New System.Windows.Forms.Padding(1)
        Me.NavigationPane1.Size = New System.Drawing.Size(506, 392)
        Me.NavigationPane1.TabIndex = 32
        Me.NavigationPane1.TitlePanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.NavigationPane1.TitlePanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.NavigationPane1.TitlePanel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavigationPane1.TitlePanel.Location = New System.Drawing.Point(1, 1)
        Me.NavigationPane1.TitlePanel.Name = "panelTitle"
        Me.NavigationPane1.TitlePanel.Size = New System.Drawing.Size(504, 24)
        Me.NavigationPane1.TitlePanel.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.NavigationPane1.TitlePanel.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.NavigationPane1.TitlePanel.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.NavigationPane1.TitlePanel.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.NavigationPane1.TitlePanel.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.Bottom
        Me.NavigationPane1.TitlePanel.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.NavigationPane1.TitlePanel.Style.GradientAngle = 90
        Me.NavigationPane1.TitlePanel.Style.MarginLeft = 4
        Me.NavigationPane1.TitlePanel.TabIndex = 0
        Me.NavigationPane1.TitlePanel.Text = "My Utility"
        'NavigationPanePanel1
        Me.NavigationPanePanel1.Controls.Add(Me.btnManufact)
        Me.NavigationPanePanel1.Controls.Add(Me.btnOrder)
        Me.NavigationPanePanel1.Controls.Add(Me.btnProduct)
        Me.NavigationPanePanel1.Controls.Add(Me.btnDebtor)
        Me.NavigationPanePanel1.Controls.Add(Me.btnSalesAcc)
        Me.NavigationPanePanel1.Controls.Add(Me.btnStockReturn)
        Me.NavigationPanePanel1.Controls.Add(Me.btnCreditNote)
        Me.NavigationPanePanel1.Controls.Add(Me.btnStockTransfer)
        Me.NavigationPanePanel1.Controls.Add(Me.btnDebitnote)
        Me.NavigationPanePanel1.Controls.Add(Me.btnPurchaseAc)
        Me.NavigationPanePanel1.Controls.Add(Me.btnSundryCreditor)
        Me.NavigationPanePanel1.Controls.Add(Me.btnSalesCancel)
        Me.NavigationPanePanel1.Controls.Add(Me.btnPurchaseEntry)
        Me.NavigationPanePanel1.Controls.Add(Me.btnItemMaster)
        Me.NavigationPanePanel1.Controls.Add(Me.btnSalesModification)
        Me.NavigationPanePanel1.Controls.Add(Me.btnOpenstok)
        Me.NavigationPanePanel1.Controls.Add(Me.btnStockReport)
        Me.NavigationPanePanel1.Controls.Add(Me.btnSalesEntry)
        Me.NavigationPanePanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavigationPanePanel1.Location = New System.Drawing.Point(1, 25)
        Me.NavigationPanePanel1.Name = "NavigationPanePanel1"
        Me.NavigationPanePanel1.ParentItem = Me.ButtonItem1
        Me.NavigationPanePanel1.Size = New System.Drawing.Size(504, 300)
        Me.NavigationPanePanel1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.NavigationPanePanel1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.NavigationPanePanel1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.NavigationPanePanel1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.NavigationPanePanel1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.NavigationPanePanel1.Style.GradientAngle = 90
        Me.NavigationPanePanel1.TabIndex = 2
        'btnManufact
        Me.btnManufact.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnManufact.BackColor = System.Drawing.Color.Transparent
        Me.btnManufact.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnManufact.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnManufact.Enabled = False
        Me.btnManufact.Font = New System.Drawing.Font("Candara", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnManufact.ForeColor = System.Drawing.Color.Maroon
        Me.btnManufact.Image = CType(resources.GetObject("btnManufact.Image"), System.Drawing.Image)
        Me.btnManufact.ImageFixedSize = New System.Drawing.Size(60, 50)
        Me.btnManufact.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnManufact.Location = New System.Drawing.Point(419, 200)
        Me.btnManufact.Margin = New System.Windows.Forms.Padding(4)
        Me.btnManufact.Name = "btnManufact"
        Me.btnManufact.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(16, 2, 2, 10)
        Me.btnManufact.Size = New System.Drawing.Size(79, 95)
        Me.btnManufact.Style = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.btnManufact.TabIndex = 55
        Me.btnManufact.Text = "Product Entry"
        'btnOrder
        Me.btnOrder.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnOrder.BackColor = System.Drawing.Color.Transparent
        Me.btnOrder.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnOrder.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnOrder.Enabled = False
        Me.btnOrder.Font = New System.Drawing.Font("Candara", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOrder.ForeColor = System.Drawing.Color.Maroon
        Me.btnOrder.Image = CType(resources.GetObject("btnOrder.Image"), System.Drawing.Image)
        Me.btnOrder.ImageFixedSize = New System.Drawing.Size(60, 50)
        Me.btnOrder.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnOrder.Location = New System.Drawing.Point(336, 200)
        Me.btnOrder.Margin = New System.Windows.Forms.Padding(4)
        Me.btnOrder.Name = "btnOrder"
        Me.btnOrder.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(16, 2, 2, 10)
        Me.btnOrder.Size = New System.Drawing.Size(79, 95)
        Me.btnOrder.Style = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.btnOrder.TabIndex = 54
        Me.btnOrder.Text = "Order Entry"
        'btnProduct
        Me.btnProduct.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnProduct.BackColor = System.Drawing.Color.Transparent
        Me.btnProduct.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnProduct.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnProduct.Enabled = False
        Me.btnProduct.Font = New System.Drawing.Font("Candara", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProduct.ForeColor = System.Drawing.Color.Maroon
        Me.btnProduct.Image = CType(resources.GetObject("btnProduct.Image"), System.Drawing.Image)
        Me.btnProduct.ImageFixedSize = New System.Drawing.Size(60, 50)
        Me.btnProduct.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnProduct.Location = New System.Drawing.Point(254, 200)
        Me.btnProduct.Margin = New System.Windows.Forms.Padding(4)
        Me.btnProduct.Name = "btnProduct"
        Me.btnProduct.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(16, 2, 2, 10)
        Me.btnProduct.Size = New System.Drawing.Size(79, 95)
        Me.btnProduct.Style = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.btnProduct.TabIndex = 53
        Me.btnProduct.Text = "Product Master"
        'btnDebtor
        Me.btnDebtor.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnDebtor.BackColor = System.Drawing.Color.Transparent
        Me.btnDebtor.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnDebtor.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnDebtor.Enabled = False
        Me.btnDebtor.Font = New System.Drawing.Font("Candara", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDebtor.ForeColor = System.Drawing.Color.Maroon
        Me.btnDebtor.Image = CType(resources.GetObject("btnDebtor.Image"), System.Drawing.Image)
        Me.btnDebtor.ImageFixedSize = New System.Drawing.Size(60, 50)
        Me.btnDebtor.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnDebtor.Location = New System.Drawing.Point(171, 200)
        Me.btnDebtor.Margin = New System.Windows.Forms.Padding(4)
        Me.btnDebtor.Name = "btnDebtor"
        Me.btnDebtor.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(16, 2, 2, 10)
        Me.btnDebtor.Size = New System.Drawing.Size(79, 95)
        Me.btnDebtor.Style = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.btnDebtor.TabIndex = 52
        Me.btnDebtor.Text = "Sundry Debtor"
        'btnSalesAcc
        Me.btnSalesAcc.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSalesAcc.BackColor = System.Drawing.Color.Transparent
        Me.btnSalesAcc.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSalesAcc.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnSalesAcc.Enabled = False
        Me.btnSalesAcc.Font = New System.Drawing.Font("Candara", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSalesAcc.ForeColor = System.Drawing.Color.Maroon
        Me.btnSalesAcc.Image = CType(resources.GetObject("btnSalesAcc.Image"), System.Drawing.Image)
        Me.btnSalesAcc.ImageFixedSize = New System.Drawing.Size(60, 50)
        Me.btnSalesAcc.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnSalesAcc.Location = New System.Drawing.Point(88, 200)
        Me.btnSalesAcc.Margin = New System.Windows.Forms.Padding(4)
        Me.btnSalesAcc.Name = "btnSalesAcc"
        Me.btnSalesAcc.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(16, 2, 2, 10)
        Me.btnSalesAcc.Size = New System.Drawing.Size(79, 95)
        Me.btnSalesAcc.Style = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.btnSalesAcc.TabIndex = 51
        Me.btnSalesAcc.Text = "Sales Account"
        'btnStockReturn
        Me.btnStockReturn.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnStockReturn.BackColor = System.Drawing.Color.Transparent
        Me.btnStockReturn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnStockReturn.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnStockReturn.Enabled = False
        Me.btnStockReturn.Font = New System.Drawing.Font("Candara", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStockReturn.ForeColor = System.Drawing.Color.Maroon
        Me.btnStockReturn.Image = CType(resources.GetObject("btnStockReturn.Image"), System.Drawing.Image)
        Me.btnStockReturn.ImageFixedSize = New System.Drawing.Size(60, 50)
        Me.btnStockReturn.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnStockReturn.Location = New System.Drawing.Point(336, 4)
        Me.btnStockReturn.Margin = New System.Windows.Forms.Padding(4)
        Me.btnStockReturn.Name = "btnStockReturn"
        Me.btnStockReturn.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(16, 2, 2, 10)
        Me.btnStockReturn.Size = New System.Drawing.Size(79, 95)
        Me.btnStockReturn.Style = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.btnStockReturn.TabIndex = 50
        Me.btnStockReturn.Text = "Stock Adjustment"
        'btnCreditNote
        Me.btnCreditNote.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCreditNote.BackColor = System.Drawing.Color.Transparent
        Me.btnCreditNote.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnCreditNote.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnCreditNote.Enabled = False
        Me.btnCreditNote.Font = New System.Drawing.Font("Candara", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCreditNote.ForeColor = System.Drawing.Color.Maroon
        Me.btnCreditNote.Image = CType(resources.GetObject("btnCreditNote.Image"), System.Drawing.Image)
        Me.btnCreditNote.ImageFixedSize = New System.Drawing.Size(60, 50)
        Me.btnCreditNote.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnCreditNote.Location = New System.Drawing.Point(419, 102)
        Me.btnCreditNote.Margin = New System.Windows.Forms.Padding(4)
        Me.btnCreditNote.Name = "btnCreditNote"
        Me.btnCreditNote.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(16, 2, 2, 10)
        Me.btnCreditNote.Shortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlShiftS)
        Me.btnCreditNote.Size = New System.Drawing.Size(79, 95)
        Me.btnCreditNote.Style = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.btnCreditNote.TabIndex = 43
        Me.btnCreditNote.Text = "Credit Note"
        'btnStockTransfer
        Me.btnStockTransfer.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnStockTransfer.BackColor = System.Drawing.Color.Transparent
        Me.btnStockTransfer.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnStockTransfer.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnStockTransfer.Enabled = False
        Me.btnStockTransfer.Font = New System.Drawing.Font("Candara", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStockTransfer.ForeColor = System.Drawing.Color.Maroon
        Me.btnStockTransfer.Image = CType(resources.GetObject("btnStockTransfer.Image"), System.Drawing.Image)
        Me.btnStockTransfer.ImageFixedSize = New System.Drawing.Size(60, 50)
        Me.btnStockTransfer.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnStockTransfer.Location = New System.Drawing.Point(254, 4)
        Me.btnStockTransfer.Margin = New System.Windows.Forms.Padding(4)
        Me.btnStockTransfer.Name = "btnStockTransfer"
        Me.btnStockTransfer.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(16, 2, 2, 10)
        Me.btnStockTransfer.Shortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlShiftS)
        Me.btnStockTransfer.Size = New System.Drawing.Size(79, 95)
        Me.btnStockTransfer.Style = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.btnStockTransfer.TabIndex = 42
        Me.btnStockTransfer.Text = "Stock Transfer"
        'btnDebitnote
        Me.btnDebitnote.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnDebitnote.BackColor = System.Drawing.Color.Transparent
        Me.btnDebitnote.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnDebitnote.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnDebitnote.Enabled = False
        Me.btnDebitnote.Font = New System.Drawing.Font("Candara", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDebitnote.ForeColor = System.Drawing.Color.Maroon
        Me.btnDebitnote.Image = CType(resources.GetObject("btnDebitnote.Image"), System.Drawing.Image)
        Me.btnDebitnote.ImageFixedSize = New System.Drawing.Size(60, 50)
        Me.btnDebitnote.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnDebitnote.Location = New System.Drawing.Point(5, 102)
        Me.btnDebitnote.Margin = New System.Windows.Forms.Padding(4)
        Me.btnDebitnote.Name = "btnDebitnote"
        Me.btnDebitnote.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(16, 2, 2, 10)
        Me.btnDebitnote.Size = New System.Drawing.Size(79, 95)
        Me.btnDebitnote.Style = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.btnDebitnote.TabIndex = 41
        Me.btnDebitnote.Text = "Debit Note"
        'btnPurchaseAc
        Me.btnPurchaseAc.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnPurchaseAc.BackColor = System.Drawing.Color.Transparent
        Me.btnPurchaseAc.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnPurchaseAc.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnPurchaseAc.Enabled = False
        Me.btnPurchaseAc.Font = New System.Drawing.Font("Candara", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPurchaseAc.ForeColor = System.Drawing.Color.Maroon
        Me.btnPurchaseAc.Image = CType(resources.GetObject("btnPurchaseAc.Image"), System.Drawing.Image)
        Me.btnPurchaseAc.ImageFixedSize = New System.Drawing.Size(60, 50)
        Me.btnPurchaseAc.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnPurchaseAc.Location = New System.Drawing.Point(171, 102)
        Me.btnPurchaseAc.Margin = New System.Windows.Forms.Padding(4)
        Me.btnPurchaseAc.Name = "btnPurchaseAc"
        Me.btnPurchaseAc.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(16, 2, 2, 10)
        Me.btnPurchaseAc.Size = New System.Drawing.Size(79, 95)
        Me.btnPurchaseAc.Style = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.btnPurchaseAc.TabIndex = 40
        Me.btnPurchaseAc.Text = "Purchase Account"
        'btnSundryCreditor
        Me.btnSundryCreditor.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSundryCreditor.BackColor = System.Drawing.Color.Transparent
        Me.btnSundryCreditor.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSundryCreditor.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnSundryCreditor.Enabled = False
        Me.btnSundryCreditor.Font = New System.Drawing.Font("Candara", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSundryCreditor.ForeColor = System.Drawing.Color.Maroon
        Me.btnSundryCreditor.Image = CType(resources.GetObject("btnSundryCreditor.Image"), System.Drawing.Image)
        Me.btnSundryCreditor.ImageFixedSize = New System.Drawing.Size(60, 50)
        Me.btnSundryCreditor.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnSundryCreditor.Location = New System.Drawing.Point(88, 102)
        Me.btnSundryCreditor.Margin = New System.Windows.Forms.Padding(4)
        Me.btnSundryCreditor.Name = "btnSundryCreditor"
        Me.btnSundryCreditor.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(16, 2, 2, 10)
        Me.btnSundryCreditor.Size = New System.Drawing.Size(79, 95)
        Me.btnSundryCreditor.Style = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.btnSundryCreditor.TabIndex = 39
        Me.btnSundryCreditor.Text = "Sundry Creditor"
        'btnSalesCancel
        Me.btnSalesCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSalesCancel.BackColor = System.Drawing.Color.Transparent
        Me.btnSalesCancel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSalesCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnSalesCancel.Enabled = False
        Me.btnSalesCancel.Font = New System.Drawing.Font("Candara", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSalesCancel.ForeColor = System.Drawing.Color.Maroon
        Me.btnSalesCancel.Image = CType(resources.GetObject("btnSalesCancel.Image"), System.Drawing.Image)
        Me.btnSalesCancel.ImageFixedSize = New System.Drawing.Size(60, 50)
        Me.btnSalesCancel.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnSalesCancel.Location = New System.Drawing.Point(5, 200)
        Me.btnSalesCancel.Margin = New System.Windows.Forms.Padding(4)
        Me.btnSalesCancel.Name = "btnSalesCancel"
        Me.btnSalesCancel.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(16, 2, 2, 10)
        Me.btnSalesCancel.Size = New System.Drawing.Size(79, 95)
        Me.btnSalesCancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.btnSalesCancel.TabIndex = 38
        Me.btnSalesCancel.Text = "Cancel Sale"
        'btnPurchaseEntry
        Me.btnPurchaseEntry.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnPurchaseEntry.BackColor = System.Drawing.Color.Transparent
        Me.btnPurchaseEntry.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnPurchaseEntry.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnPurchaseEntry.Enabled = False
        Me.btnPurchaseEntry.Font = New System.Drawing.Font("Candara", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPurchaseEntry.ForeColor = System.Drawing.Color.Maroon
        Me.btnPurchaseEntry.Image = CType(resources.GetObject("btnPurchaseEntry.Image"), System.Drawing.Image)
        Me.btnPurchaseEntry.ImageFixedSize = New System.Drawing.Size(60, 50)
        Me.btnPurchaseEntry.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnPurchaseEntry.Location = New System.Drawing.Point(419, 4)
        Me.btnPurchaseEntry.Margin = New System.Windows.Forms.Padding(4)
        Me.btnPurchaseEntry.Name = "btnPurchaseEntry"
        Me.btnPurchaseEntry.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(16, 2, 2, 10)
        Me.btnPurchaseEntry.Size = New System.Drawing.Size(79, 95)
        Me.btnPurchaseEntry.Style = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.btnPurchaseEntry.TabIndex = 36
        Me.btnPurchaseEntry.Text = "Purchase"
        'btnItemMaster
        Me.btnItemMaster.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnItemMaster.BackColor = System.Drawing.Color.Transparent
        Me.btnItemMaster.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnItemMaster.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnItemMaster.Enabled = False
        Me.btnItemMaster.Font = New System.Drawing.Font("Candara", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnItemMaster.ForeColor = System.Drawing.Color.Maroon
        Me.btnItemMaster.Image = CType(resources.GetObject("btnItemMaster.Image"), System.Drawing.Image)
        Me.btnItemMaster.ImageFixedSize = New System.Drawing.Size(50, 50)
        Me.btnItemMaster.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnItemMaster.Location = New System.Drawing.Point(5, 4)
        Me.btnItemMaster.Margin = New System.Windows.Forms.Padding(4)
        Me.btnItemMaster.Name = "btnItemMaster"
        Me.btnItemMaster.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(16, 2, 2, 10)
        Me.btnItemMaster.Size = New System.Drawing.Size(79, 95)
        Me.btnItemMaster.Style = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.btnItemMaster.TabIndex = 32
        Me.btnItemMaster.Text = "ItemMaster"
        'btnSalesModification
        Me.btnSalesModification.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSalesModification.BackColor = System.Drawing.Color.Transparent
        Me.btnSalesModification.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSalesModification.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnSalesModification.Enabled = False
        Me.btnSalesModification.Font = New System.Drawing.Font("Candara", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSalesModification.ForeColor = System.Drawing.Color.Maroon
        Me.btnSalesModification.Image = CType(resources.GetObject("btnSalesModification.Image"), System.Drawing.Image)
        Me.btnSalesModification.ImageFixedSize = New System.Drawing.Size(50, 50)
        Me.btnSalesModification.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnSalesModification.Location = New System.Drawing.Point(336, 102)
        Me.btnSalesModification.Margin = New System.Windows.Forms.Padding(4)
        Me.btnSalesModification.Name = "btnSalesModification"
        Me.btnSalesModification.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(16, 2, 2, 10)
        Me.btnSalesModification.Size = New System.Drawing.Size(79, 95)
        Me.btnSalesModification.Style = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.btnSalesModification.TabIndex = 37
        Me.btnSalesModification.Text = "Sales Modification"
        'btnOpenstok
        Me.btnOpenstok.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnOpenstok.BackColor = System.Drawing.Color.Transparent
        Me.btnOpenstok.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnOpenstok.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnOpenstok.Enabled = False
        Me.btnOpenstok.Font = New System.Drawing.Font("Candara", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOpenstok.ForeColor = System.Drawing.Color.Maroon
        Me.btnOpenstok.Image = CType(resources.GetObject("btnOpenstok.Image"), System.Drawing.Image)
        Me.btnOpenstok.ImageFixedSize = New System.Drawing.Size(60, 50)
        Me.btnOpenstok.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnOpenstok.Location = New System.Drawing.Point(88, 4)
        Me.btnOpenstok.Margin = New System.Windows.Forms.Padding(4)
        Me.btnOpenstok.Name = "btnOpenstok"
        Me.btnOpenstok.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(16, 2, 2, 10)
        Me.btnOpenstok.Size = New System.Drawing.Size(79, 95)
        Me.btnOpenstok.Style = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.btnOpenstok.TabIndex = 33
        Me.btnOpenstok.Text = "Opening Stock"
        'btnStockReport
        Me.btnStockReport.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnStockReport.BackColor = System.Drawing.Color.Transparent
        Me.btnStockReport.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnStockReport.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnStockReport.Enabled = False
        Me.btnStockReport.Font = New System.Drawing.Font("Candara", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStockReport.ForeColor = System.Drawing.Color.Maroon
        Me.btnStockReport.Image = CType(resources.GetObject("btnStockReport.Image"), System.Drawing.Image)
        Me.btnStockReport.ImageFixedSize = New System.Drawing.Size(60, 50)
        Me.btnStockReport.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnStockReport.Location = New System.Drawing.Point(171, 4)
        Me.btnStockReport.Margin = New System.Windows.Forms.Padding(4)
        Me.btnStockReport.Name = "btnStockReport"
        Me.btnStockReport.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(16, 2, 2, 10)
        Me.btnStockReport.Shortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlShiftS)
        Me.btnStockReport.Size = New System.Drawing.Size(79, 95)
        Me.btnStockReport.Style = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.btnStockReport.TabIndex = 34
        Me.btnStockReport.Text = "Stock Report"
        'btnSalesEntry
        Me.btnSalesEntry.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSalesEntry.BackColor = System.Drawing.Color.Transparent
        Me.btnSalesEntry.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSalesEntry.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnSalesEntry.Enabled = False
        Me.btnSalesEntry.Font = New System.Drawing.Font("Candara", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSalesEntry.ForeColor = System.Drawing.Color.Maroon
        Me.btnSalesEntry.Image = CType(resources.GetObject("btnSalesEntry.Image"), System.Drawing.Image)
        Me.btnSalesEntry.ImageFixedSize = New System.Drawing.Size(60, 50)
        Me.btnSalesEntry.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnSalesEntry.Location = New System.Drawing.Point(254, 102)
        Me.btnSalesEntry.Margin = New System.Windows.Forms.Padding(4)
        Me.btnSalesEntry.Name = "btnSalesEntry"
        Me.btnSalesEntry.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(16, 2, 2, 10)
        Me.btnSalesEntry.Size = New System.Drawing.Size(79, 95)
        Me.btnSalesEntry.Style = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.btnSalesEntry.TabIndex = 35
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
    End Sub

End Class
