Partial Class Shortcuts
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Shortcuts))
        '
        'NavigationPanePanel6
        '
        Me.NavigationPanePanel6.Controls.Add(Me.btnfTrade)
        Me.NavigationPanePanel6.Controls.Add(Me.btnFmahine)
        Me.NavigationPanePanel6.Controls.Add(Me.btnfCapRepo)
        Me.NavigationPanePanel6.Controls.Add(Me.btnFDpnRepo)
        Me.NavigationPanePanel6.Controls.Add(Me.btnfDaybook)
        Me.NavigationPanePanel6.Controls.Add(Me.btnfsaleRepo)
        Me.NavigationPanePanel6.Controls.Add(Me.btnfPurchrepo)
        Me.NavigationPanePanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavigationPanePanel6.Location = New System.Drawing.Point(1, 1)
        Me.NavigationPanePanel6.Name = "NavigationPanePanel6"
        Me.NavigationPanePanel6.ParentItem = Me.ButtonItem6
        Me.NavigationPanePanel6.Size = New System.Drawing.Size(504, 324)
        Me.NavigationPanePanel6.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.NavigationPanePanel6.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.NavigationPanePanel6.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.NavigationPanePanel6.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.NavigationPanePanel6.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.NavigationPanePanel6.Style.GradientAngle = 90
        Me.NavigationPanePanel6.TabIndex = 7
        '
        'btnfDispayLedger
        '
        Me.btnfDispayLedger.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnfDispayLedger.BackColor = System.Drawing.Color.Transparent
        Me.btnfDispayLedger.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnfDispayLedger.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnfDispayLedger.Enabled = False
        Me.btnfDispayLedger.Font = New System.Drawing.Font("Candara", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnfDispayLedger.ForeColor = System.Drawing.Color.Maroon
        Me.btnfDispayLedger.Image = CType(resources.GetObject("btnfDispayLedger.Image"), System.Drawing.Image)
        Me.btnfDispayLedger.ImageFixedSize = New System.Drawing.Size(35, 35)
        Me.btnfDispayLedger.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnfDispayLedger.Location = New System.Drawing.Point(337, 104)
        Me.btnfDispayLedger.Margin = New System.Windows.Forms.Padding(4)
        Me.btnfDispayLedger.Name = "btnfDispayLedger"
        Me.btnfDispayLedger.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(16, 2, 2, 10)
        Me.btnfDispayLedger.Size = New System.Drawing.Size(79, 95)
        Me.btnfDispayLedger.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.btnfDispayLedger.TabIndex = 83
        Me.btnfDispayLedger.Text = "Display Ledger"
        '
        'btnfBal
        '
        Me.btnfBal.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnfBal.BackColor = System.Drawing.Color.Transparent
        Me.btnfBal.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnfBal.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnfBal.Enabled = False
        Me.btnfBal.Font = New System.Drawing.Font("Candara", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnfBal.ForeColor = System.Drawing.Color.Maroon
        Me.btnfBal.Image = CType(resources.GetObject("btnfBal.Image"), System.Drawing.Image)
        Me.btnfBal.ImageFixedSize = New System.Drawing.Size(35, 35)
        Me.btnfBal.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnfBal.Location = New System.Drawing.Point(253, 104)
        Me.btnfBal.Margin = New System.Windows.Forms.Padding(4)
        Me.btnfBal.Name = "btnfBal"
        Me.btnfBal.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(16, 2, 2, 10)
        Me.btnfBal.Size = New System.Drawing.Size(79, 95)
        Me.btnfBal.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.btnfBal.TabIndex = 82
        Me.btnfBal.Text = "BalanceSheet"
        '
        'btnftrail
        '
        Me.btnftrail.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnftrail.BackColor = System.Drawing.Color.Transparent
        Me.btnftrail.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnftrail.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnftrail.Enabled = False
        Me.btnftrail.Font = New System.Drawing.Font("Candara", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnftrail.ForeColor = System.Drawing.Color.Maroon
        Me.btnftrail.Image = CType(resources.GetObject("btnftrail.Image"), System.Drawing.Image)
        Me.btnftrail.ImageFixedSize = New System.Drawing.Size(35, 35)
        Me.btnftrail.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnftrail.Location = New System.Drawing.Point(171, 104)
        Me.btnftrail.Margin = New System.Windows.Forms.Padding(4)
        Me.btnftrail.Name = "btnftrail"
        Me.btnftrail.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(16, 2, 2, 10)
        Me.btnftrail.Size = New System.Drawing.Size(79, 95)
        Me.btnftrail.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.btnftrail.TabIndex = 81
        Me.btnftrail.Text = "Trial Balance"
        '
        'btnfPl
        '
        Me.btnfPl.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnfPl.BackColor = System.Drawing.Color.Transparent
        Me.btnfPl.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnfPl.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnfPl.Enabled = False
        Me.btnfPl.Font = New System.Drawing.Font("Candara", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnfPl.ForeColor = System.Drawing.Color.Maroon
        Me.btnfPl.Image = CType(resources.GetObject("btnfPl.Image"), System.Drawing.Image)
        Me.btnfPl.ImageFixedSize = New System.Drawing.Size(35, 35)
        Me.btnfPl.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnfPl.Location = New System.Drawing.Point(88, 104)
        Me.btnfPl.Margin = New System.Windows.Forms.Padding(4)
        Me.btnfPl.Name = "btnfPl"
        Me.btnfPl.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(16, 2, 2, 10)
        Me.btnfPl.Size = New System.Drawing.Size(79, 95)
        Me.btnfPl.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.btnfPl.TabIndex = 80
        Me.btnfPl.Text = "Profit&&Loss App. Acccount"
        '
        'btnfTrade
        '
        Me.btnfTrade.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnfTrade.BackColor = System.Drawing.Color.Transparent
        Me.btnfTrade.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnfTrade.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnfTrade.Enabled = False
        Me.btnfTrade.Font = New System.Drawing.Font("Candara", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnfTrade.ForeColor = System.Drawing.Color.Maroon
        Me.btnfTrade.Image = CType(resources.GetObject("btnfTrade.Image"), System.Drawing.Image)
        Me.btnfTrade.ImageFixedSize = New System.Drawing.Size(35, 35)
        Me.btnfTrade.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnfTrade.Location = New System.Drawing.Point(5, 104)
        Me.btnfTrade.Margin = New System.Windows.Forms.Padding(4)
        Me.btnfTrade.Name = "btnfTrade"
        Me.btnfTrade.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(16, 2, 2, 10)
        Me.btnfTrade.Size = New System.Drawing.Size(79, 95)
        Me.btnfTrade.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.btnfTrade.TabIndex = 79
        Me.btnfTrade.Text = "Trading Account"
        '
        'btnFmahine
        '
        Me.btnFmahine.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnFmahine.BackColor = System.Drawing.Color.Transparent
        Me.btnFmahine.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnFmahine.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnFmahine.Enabled = False
        Me.btnFmahine.Font = New System.Drawing.Font("Candara", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFmahine.ForeColor = System.Drawing.Color.Maroon
        Me.btnFmahine.Image = CType(resources.GetObject("btnFmahine.Image"), System.Drawing.Image)
        Me.btnFmahine.ImageFixedSize = New System.Drawing.Size(35, 35)
        Me.btnFmahine.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnFmahine.Location = New System.Drawing.Point(419, 4)
        Me.btnFmahine.Margin = New System.Windows.Forms.Padding(4)
        Me.btnFmahine.Name = "btnFmahine"
        Me.btnFmahine.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(16, 2, 2, 10)
        Me.btnFmahine.Size = New System.Drawing.Size(79, 95)
        Me.btnFmahine.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.btnFmahine.TabIndex = 78
        Me.btnFmahine.Text = "Machinery Account"
        '
        'btnfCapRepo
        '
        Me.btnfCapRepo.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnfCapRepo.BackColor = System.Drawing.Color.Transparent
        Me.btnfCapRepo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnfCapRepo.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnfCapRepo.Enabled = False
        Me.btnfCapRepo.Font = New System.Drawing.Font("Candara", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnfCapRepo.ForeColor = System.Drawing.Color.Maroon
        Me.btnfCapRepo.Image = CType(resources.GetObject("btnfCapRepo.Image"), System.Drawing.Image)
        Me.btnfCapRepo.ImageFixedSize = New System.Drawing.Size(35, 35)
        Me.btnfCapRepo.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnfCapRepo.Location = New System.Drawing.Point(337, 4)
        Me.btnfCapRepo.Margin = New System.Windows.Forms.Padding(4)
        Me.btnfCapRepo.Name = "btnfCapRepo"
        Me.btnfCapRepo.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(16, 2, 2, 10)
        Me.btnfCapRepo.Size = New System.Drawing.Size(79, 95)
        Me.btnfCapRepo.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.btnfCapRepo.TabIndex = 77
        Me.btnfCapRepo.Text = "Capital Account"
        '
        'btnFDpnRepo
        '
        Me.btnFDpnRepo.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnFDpnRepo.BackColor = System.Drawing.Color.Transparent
        Me.btnFDpnRepo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnFDpnRepo.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnFDpnRepo.Enabled = False
        Me.btnFDpnRepo.Font = New System.Drawing.Font("Candara", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFDpnRepo.ForeColor = System.Drawing.Color.Maroon
        Me.btnFDpnRepo.Image = CType(resources.GetObject("btnFDpnRepo.Image"), System.Drawing.Image)
        Me.btnFDpnRepo.ImageFixedSize = New System.Drawing.Size(35, 35)
        Me.btnFDpnRepo.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnFDpnRepo.Location = New System.Drawing.Point(253, 4)
        Me.btnFDpnRepo.Margin = New System.Windows.Forms.Padding(4)
        Me.btnFDpnRepo.Name = "btnFDpnRepo"
        Me.btnFDpnRepo.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(16, 2, 2, 10)
        Me.btnFDpnRepo.Size = New System.Drawing.Size(79, 95)
        Me.btnFDpnRepo.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.btnFDpnRepo.TabIndex = 76
        Me.btnFDpnRepo.Text = "Depreciation Account"
        '
        'btnfDaybook
        '
        Me.btnfDaybook.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnfDaybook.BackColor = System.Drawing.Color.Transparent
        Me.btnfDaybook.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnfDaybook.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnfDaybook.Enabled = False
        Me.btnfDaybook.Font = New System.Drawing.Font("Candara", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnfDaybook.ForeColor = System.Drawing.Color.Maroon
        Me.btnfDaybook.Image = CType(resources.GetObject("btnfDaybook.Image"), System.Drawing.Image)
        Me.btnfDaybook.ImageFixedSize = New System.Drawing.Size(35, 35)
        Me.btnfDaybook.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnfDaybook.Location = New System.Drawing.Point(171, 4)
        Me.btnfDaybook.Margin = New System.Windows.Forms.Padding(4)
        Me.btnfDaybook.Name = "btnfDaybook"
        Me.btnfDaybook.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(16, 2, 2, 10)
        Me.btnfDaybook.Size = New System.Drawing.Size(79, 95)
        Me.btnfDaybook.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.btnfDaybook.TabIndex = 75
        Me.btnfDaybook.Text = "Daybook"
        '
        'btnfsaleRepo
        '
        Me.btnfsaleRepo.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnfsaleRepo.BackColor = System.Drawing.Color.Transparent
        Me.btnfsaleRepo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnfsaleRepo.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnfsaleRepo.Enabled = False
        Me.btnfsaleRepo.Font = New System.Drawing.Font("Candara", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnfsaleRepo.ForeColor = System.Drawing.Color.Maroon
        Me.btnfsaleRepo.Image = CType(resources.GetObject("btnfsaleRepo.Image"), System.Drawing.Image)
        Me.btnfsaleRepo.ImageFixedSize = New System.Drawing.Size(35, 35)
        Me.btnfsaleRepo.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnfsaleRepo.Location = New System.Drawing.Point(88, 4)
        Me.btnfsaleRepo.Margin = New System.Windows.Forms.Padding(4)
        Me.btnfsaleRepo.Name = "btnfsaleRepo"
        Me.btnfsaleRepo.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(16, 2, 2, 10)
        Me.btnfsaleRepo.Size = New System.Drawing.Size(79, 95)
        Me.btnfsaleRepo.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.btnfsaleRepo.TabIndex = 74
        Me.btnfsaleRepo.Text = "Sales Report"
        '
        'btnfPurchrepo
        '
        Me.btnfPurchrepo.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnfPurchrepo.BackColor = System.Drawing.Color.Transparent
        Me.btnfPurchrepo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnfPurchrepo.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnfPurchrepo.Enabled = False
        Me.btnfPurchrepo.Font = New System.Drawing.Font("Candara", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnfPurchrepo.ForeColor = System.Drawing.Color.Maroon
        Me.btnfPurchrepo.Image = CType(resources.GetObject("btnfPurchrepo.Image"), System.Drawing.Image)
        Me.btnfPurchrepo.ImageFixedSize = New System.Drawing.Size(35, 35)
        Me.btnfPurchrepo.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnfPurchrepo.Location = New System.Drawing.Point(5, 4)
        Me.btnfPurchrepo.Margin = New System.Windows.Forms.Padding(4)
        Me.btnfPurchrepo.Name = "btnfPurchrepo"
        Me.btnfPurchrepo.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(16, 2, 2, 10)
        Me.btnfPurchrepo.Size = New System.Drawing.Size(79, 95)
        Me.btnfPurchrepo.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.btnfPurchrepo.TabIndex = 73
        Me.btnfPurchrepo.Text = "Purchase Report"
        '
        'ButtonItem6
        '
        Me.ButtonItem6.Image = CType(resources.GetObject("ButtonItem6.Image"), System.Drawing.Image)
        Me.ButtonItem6.ImageFixedSize = New System.Drawing.Size(50, 50)
        Me.ButtonItem6.Name = "ButtonItem6"
        Me.ButtonItem6.OptionGroup = "navBar"
        Me.ButtonItem6.Text = "Advanced Accounts Reports"
        Me.ButtonItem6.Tooltip = "Advanced Accounts Reports"
        '
        'NavigationPanePanel2
        '
        Me.NavigationPanePanel2.Controls.Add(Me.btnManufacturingorder)
        Me.NavigationPanePanel2.Controls.Add(Me.btnSalesOrder)
        Me.NavigationPanePanel2.Controls.Add(Me.btnPurchseOrder)
        Me.NavigationPanePanel2.Controls.Add(Me.btnPaymentcheque)
        Me.NavigationPanePanel2.Controls.Add(Me.btnReceiptCheque)
        Me.NavigationPanePanel2.Controls.Add(Me.btnSalesCheque)
        Me.NavigationPanePanel2.Controls.Add(Me.btnPurchaseCheque)
        Me.NavigationPanePanel2.Controls.Add(Me.btnQuotation)
        Me.NavigationPanePanel2.Controls.Add(Me.btnDeposit)
        Me.NavigationPanePanel2.Controls.Add(Me.btnPayment)
        Me.NavigationPanePanel2.Controls.Add(Me.btnReceipt)
        Me.NavigationPanePanel2.Controls.Add(Me.btnFinished)
        Me.NavigationPanePanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavigationPanePanel2.Location = New System.Drawing.Point(1, 1)
        Me.NavigationPanePanel2.Name = "NavigationPanePanel2"
        Me.NavigationPanePanel2.ParentItem = Me.ButtonItem2
        Me.NavigationPanePanel2.Size = New System.Drawing.Size(504, 324)
        Me.NavigationPanePanel2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.NavigationPanePanel2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.NavigationPanePanel2.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.NavigationPanePanel2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.NavigationPanePanel2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.NavigationPanePanel2.Style.GradientAngle = 90
        Me.NavigationPanePanel2.TabIndex = 3
        '
        'btnManufacturingorder
        '
        Me.btnManufacturingorder.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnManufacturingorder.BackColor = System.Drawing.Color.Transparent
        Me.btnManufacturingorder.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnManufacturingorder.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnManufacturingorder.Enabled = False
        Me.btnManufacturingorder.Font = New System.Drawing.Font("Candara", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnManufacturingorder.ForeColor = System.Drawing.Color.Maroon
        Me.btnManufacturingorder.Image = CType(resources.GetObject("btnManufacturingorder.Image"), System.Drawing.Image)
        Me.btnManufacturingorder.ImageFixedSize = New System.Drawing.Size(60, 50)
        Me.btnManufacturingorder.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnManufacturingorder.Location = New System.Drawing.Point(419, 105)
        Me.btnManufacturingorder.Margin = New System.Windows.Forms.Padding(4)
        Me.btnManufacturingorder.Name = "btnManufacturingorder"
        Me.btnManufacturingorder.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(16, 2, 2, 10)
        Me.btnManufacturingorder.Size = New System.Drawing.Size(79, 95)
        Me.btnManufacturingorder.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.btnManufacturingorder.TabIndex = 60
        Me.btnManufacturingorder.Text = "Manufacturing"
        '
        'btnSalesOrder
        '
        Me.btnSalesOrder.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSalesOrder.BackColor = System.Drawing.Color.Transparent
        Me.btnSalesOrder.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSalesOrder.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnSalesOrder.Enabled = False
        Me.btnSalesOrder.Font = New System.Drawing.Font("Candara", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSalesOrder.ForeColor = System.Drawing.Color.Maroon
        Me.btnSalesOrder.Image = CType(resources.GetObject("btnSalesOrder.Image"), System.Drawing.Image)
        Me.btnSalesOrder.ImageFixedSize = New System.Drawing.Size(60, 50)
        Me.btnSalesOrder.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnSalesOrder.Location = New System.Drawing.Point(255, 105)
        Me.btnSalesOrder.Margin = New System.Windows.Forms.Padding(4)
        Me.btnSalesOrder.Name = "btnSalesOrder"
        Me.btnSalesOrder.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(16, 2, 2, 10)
        Me.btnSalesOrder.Size = New System.Drawing.Size(79, 95)
        Me.btnSalesOrder.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.btnSalesOrder.TabIndex = 59
        Me.btnSalesOrder.Text = "Sales Order"
        '
        'btnPurchseOrder
        '
        Me.btnPurchseOrder.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnPurchseOrder.BackColor = System.Drawing.Color.Transparent
        Me.btnPurchseOrder.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnPurchseOrder.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnPurchseOrder.Enabled = False
        Me.btnPurchseOrder.Font = New System.Drawing.Font("Candara", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPurchseOrder.ForeColor = System.Drawing.Color.Maroon
        Me.btnPurchseOrder.Image = CType(resources.GetObject("btnPurchseOrder.Image"), System.Drawing.Image)
        Me.btnPurchseOrder.ImageFixedSize = New System.Drawing.Size(60, 50)
        Me.btnPurchseOrder.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnPurchseOrder.Location = New System.Drawing.Point(337, 105)
        Me.btnPurchseOrder.Margin = New System.Windows.Forms.Padding(4)
        Me.btnPurchseOrder.Name = "btnPurchseOrder"
        Me.btnPurchseOrder.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(16, 2, 2, 10)
        Me.btnPurchseOrder.Size = New System.Drawing.Size(79, 95)
        Me.btnPurchseOrder.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.btnPurchseOrder.TabIndex = 57
        Me.btnPurchseOrder.Text = "Purchase Order"
        '
        'btnPaymentcheque
        '
        Me.btnPaymentcheque.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnPaymentcheque.BackColor = System.Drawing.Color.Transparent
        Me.btnPaymentcheque.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnPaymentcheque.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnPaymentcheque.Enabled = False
        Me.btnPaymentcheque.Font = New System.Drawing.Font("Candara", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPaymentcheque.ForeColor = System.Drawing.Color.Maroon
        Me.btnPaymentcheque.Image = CType(resources.GetObject("btnPaymentcheque.Image"), System.Drawing.Image)
        Me.btnPaymentcheque.ImageFixedSize = New System.Drawing.Size(60, 50)
        Me.btnPaymentcheque.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnPaymentcheque.Location = New System.Drawing.Point(173, 105)
        Me.btnPaymentcheque.Margin = New System.Windows.Forms.Padding(4)
        Me.btnPaymentcheque.Name = "btnPaymentcheque"
        Me.btnPaymentcheque.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(16, 2, 2, 10)
        Me.btnPaymentcheque.Size = New System.Drawing.Size(79, 95)
        Me.btnPaymentcheque.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.btnPaymentcheque.TabIndex = 54
        Me.btnPaymentcheque.Text = "Payment Cheque"
        '
        'btnReceiptCheque
        '
        Me.btnReceiptCheque.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnReceiptCheque.BackColor = System.Drawing.Color.Transparent
        Me.btnReceiptCheque.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnReceiptCheque.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnReceiptCheque.Enabled = False
        Me.btnReceiptCheque.Font = New System.Drawing.Font("Candara", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReceiptCheque.ForeColor = System.Drawing.Color.Maroon
        Me.btnReceiptCheque.Image = CType(resources.GetObject("btnReceiptCheque.Image"), System.Drawing.Image)
        Me.btnReceiptCheque.ImageFixedSize = New System.Drawing.Size(60, 50)
        Me.btnReceiptCheque.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnReceiptCheque.Location = New System.Drawing.Point(90, 105)
        Me.btnReceiptCheque.Margin = New System.Windows.Forms.Padding(4)
        Me.btnReceiptCheque.Name = "btnReceiptCheque"
        Me.btnReceiptCheque.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(16, 2, 2, 10)
        Me.btnReceiptCheque.Size = New System.Drawing.Size(79, 95)
        Me.btnReceiptCheque.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.btnReceiptCheque.TabIndex = 53
        Me.btnReceiptCheque.Text = "Receipt Cheque"
        '
        'btnSalesCheque
        '
        Me.btnSalesCheque.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSalesCheque.BackColor = System.Drawing.Color.Transparent
        Me.btnSalesCheque.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSalesCheque.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnSalesCheque.Enabled = False
        Me.btnSalesCheque.Font = New System.Drawing.Font("Candara", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSalesCheque.ForeColor = System.Drawing.Color.Maroon
        Me.btnSalesCheque.Image = CType(resources.GetObject("btnSalesCheque.Image"), System.Drawing.Image)
        Me.btnSalesCheque.ImageFixedSize = New System.Drawing.Size(60, 50)
        Me.btnSalesCheque.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnSalesCheque.Location = New System.Drawing.Point(7, 105)
        Me.btnSalesCheque.Margin = New System.Windows.Forms.Padding(4)
        Me.btnSalesCheque.Name = "btnSalesCheque"
        Me.btnSalesCheque.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(16, 2, 2, 10)
        Me.btnSalesCheque.Size = New System.Drawing.Size(79, 95)
        Me.btnSalesCheque.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.btnSalesCheque.TabIndex = 52
        Me.btnSalesCheque.Text = "Sales Cheque"
        '
        'btnPurchaseCheque
        '
        Me.btnPurchaseCheque.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnPurchaseCheque.BackColor = System.Drawing.Color.Transparent
        Me.btnPurchaseCheque.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnPurchaseCheque.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnPurchaseCheque.Enabled = False
        Me.btnPurchaseCheque.Font = New System.Drawing.Font("Candara", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPurchaseCheque.ForeColor = System.Drawing.Color.Maroon
        Me.btnPurchaseCheque.Image = CType(resources.GetObject("btnPurchaseCheque.Image"), System.Drawing.Image)
        Me.btnPurchaseCheque.ImageFixedSize = New System.Drawing.Size(60, 50)
        Me.btnPurchaseCheque.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnPurchaseCheque.Location = New System.Drawing.Point(419, 6)
        Me.btnPurchaseCheque.Margin = New System.Windows.Forms.Padding(4)
        Me.btnPurchaseCheque.Name = "btnPurchaseCheque"
        Me.btnPurchaseCheque.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(16, 2, 2, 10)
        Me.btnPurchaseCheque.Size = New System.Drawing.Size(79, 95)
        Me.btnPurchaseCheque.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.btnPurchaseCheque.TabIndex = 51
        Me.btnPurchaseCheque.Text = "Purchase Cheque"
        '
        'btnQuotation
        '
        Me.btnQuotation.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnQuotation.BackColor = System.Drawing.Color.Transparent
        Me.btnQuotation.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnQuotation.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnQuotation.Enabled = False
        Me.btnQuotation.Font = New System.Drawing.Font("Candara", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnQuotation.ForeColor = System.Drawing.Color.Maroon
        Me.btnQuotation.Image = CType(resources.GetObject("btnQuotation.Image"), System.Drawing.Image)
        Me.btnQuotation.ImageFixedSize = New System.Drawing.Size(60, 50)
        Me.btnQuotation.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnQuotation.Location = New System.Drawing.Point(337, 6)
        Me.btnQuotation.Margin = New System.Windows.Forms.Padding(4)
        Me.btnQuotation.Name = "btnQuotation"
        Me.btnQuotation.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(16, 2, 2, 10)
        Me.btnQuotation.Size = New System.Drawing.Size(79, 95)
        Me.btnQuotation.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.btnQuotation.TabIndex = 50
        Me.btnQuotation.Text = "Quotation"
        '
        'btnDeposit
        '
        Me.btnDeposit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnDeposit.BackColor = System.Drawing.Color.Transparent
        Me.btnDeposit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnDeposit.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnDeposit.Enabled = False
        Me.btnDeposit.Font = New System.Drawing.Font("Candara", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeposit.ForeColor = System.Drawing.Color.Maroon
        Me.btnDeposit.Image = CType(resources.GetObject("btnDeposit.Image"), System.Drawing.Image)
        Me.btnDeposit.ImageFixedSize = New System.Drawing.Size(60, 50)
        Me.btnDeposit.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnDeposit.Location = New System.Drawing.Point(255, 6)
        Me.btnDeposit.Margin = New System.Windows.Forms.Padding(4)
        Me.btnDeposit.Name = "btnDeposit"
        Me.btnDeposit.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(16, 2, 2, 10)
        Me.btnDeposit.Size = New System.Drawing.Size(79, 95)
        Me.btnDeposit.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.btnDeposit.TabIndex = 49
        Me.btnDeposit.Text = "Deposit"
        '
        'btnPayment
        '
        Me.btnPayment.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnPayment.BackColor = System.Drawing.Color.Transparent
        Me.btnPayment.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnPayment.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnPayment.Enabled = False
        Me.btnPayment.Font = New System.Drawing.Font("Candara", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPayment.ForeColor = System.Drawing.Color.Maroon
        Me.btnPayment.Image = CType(resources.GetObject("btnPayment.Image"), System.Drawing.Image)
        Me.btnPayment.ImageFixedSize = New System.Drawing.Size(60, 50)
        Me.btnPayment.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnPayment.Location = New System.Drawing.Point(173, 6)
        Me.btnPayment.Margin = New System.Windows.Forms.Padding(4)
        Me.btnPayment.Name = "btnPayment"
        Me.btnPayment.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(16, 2, 2, 10)
        Me.btnPayment.Size = New System.Drawing.Size(79, 95)
        Me.btnPayment.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.btnPayment.TabIndex = 48
        Me.btnPayment.Text = "Payment"
        '
        'btnReceipt
        '
        Me.btnReceipt.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnReceipt.BackColor = System.Drawing.Color.Transparent
        Me.btnReceipt.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnReceipt.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnReceipt.Enabled = False
        Me.btnReceipt.Font = New System.Drawing.Font("Candara", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReceipt.ForeColor = System.Drawing.Color.Maroon
        Me.btnReceipt.Image = CType(resources.GetObject("btnReceipt.Image"), System.Drawing.Image)
        Me.btnReceipt.ImageFixedSize = New System.Drawing.Size(60, 50)
        Me.btnReceipt.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnReceipt.Location = New System.Drawing.Point(90, 6)
        Me.btnReceipt.Margin = New System.Windows.Forms.Padding(4)
        Me.btnReceipt.Name = "btnReceipt"
        Me.btnReceipt.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(16, 2, 2, 10)
        Me.btnReceipt.Size = New System.Drawing.Size(79, 95)
        Me.btnReceipt.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.btnReceipt.TabIndex = 47
        Me.btnReceipt.Text = "Receipt"
        '
        'btnFinished
        '
        Me.btnFinished.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnFinished.BackColor = System.Drawing.Color.Transparent
        Me.btnFinished.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnFinished.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnFinished.Enabled = False
        Me.btnFinished.Font = New System.Drawing.Font("Candara", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFinished.ForeColor = System.Drawing.Color.Maroon
        Me.btnFinished.Image = CType(resources.GetObject("btnFinished.Image"), System.Drawing.Image)
        Me.btnFinished.ImageFixedSize = New System.Drawing.Size(60, 50)
        Me.btnFinished.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnFinished.Location = New System.Drawing.Point(7, 6)
        Me.btnFinished.Margin = New System.Windows.Forms.Padding(4)
        Me.btnFinished.Name = "btnFinished"
        Me.btnFinished.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(16, 2, 2, 10)
        Me.btnFinished.Size = New System.Drawing.Size(79, 95)
        Me.btnFinished.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.btnFinished.TabIndex = 46
        Me.btnFinished.Text = "Finished Product"
        '
        'ButtonItem2
        '
        Me.ButtonItem2.Image = CType(resources.GetObject("ButtonItem2.Image"), System.Drawing.Image)
        Me.ButtonItem2.ImageFixedSize = New System.Drawing.Size(50, 50)
        Me.ButtonItem2.Name = "ButtonItem2"
        Me.ButtonItem2.OptionGroup = "navBar"
        Me.ButtonItem2.Text = "Transactions"
        Me.ButtonItem2.Tooltip = "Transactions"
        '
        'NavigationPanePanel3
        '
        Me.NavigationPanePanel3.Controls.Add(Me.btnReceiptrepo)
        Me.NavigationPanePanel3.Controls.Add(Me.btnPaymentRepo)
        Me.NavigationPanePanel3.Controls.Add(Me.btnMonthly)
        Me.NavigationPanePanel3.Controls.Add(Me.btnFast)
        Me.NavigationPanePanel3.Controls.Add(Me.btnTax)
        Me.NavigationPanePanel3.Controls.Add(Me.btnPhoneBook)
        Me.NavigationPanePanel3.Controls.Add(Me.btnSalesTax)
        Me.NavigationPanePanel3.Controls.Add(Me.btnCreditnotesearch)
        Me.NavigationPanePanel3.Controls.Add(Me.btnSalesSearch)
        Me.NavigationPanePanel3.Controls.Add(Me.btnFinishedPro)
        Me.NavigationPanePanel3.Controls.Add(Me.btnRawMaterial)
        Me.NavigationPanePanel3.Controls.Add(Me.btnProductLst)
        Me.NavigationPanePanel3.Controls.Add(Me.btnStkTrans)
        Me.NavigationPanePanel3.Controls.Add(Me.btnStockreturnsearch)
        Me.NavigationPanePanel3.Controls.Add(Me.btnDebitSearch)
        Me.NavigationPanePanel3.Controls.Add(Me.btnPurchaseSearch)
        Me.NavigationPanePanel3.Controls.Add(Me.btnPurchaseTax)
        Me.NavigationPanePanel3.Controls.Add(Me.btnPriceList)
        Me.NavigationPanePanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavigationPanePanel3.Location = New System.Drawing.Point(1, 1)
        Me.NavigationPanePanel3.Name = "NavigationPanePanel3"
        Me.NavigationPanePanel3.ParentItem = Me.ButtonItem3
        Me.NavigationPanePanel3.Size = New System.Drawing.Size(504, 324)
        Me.NavigationPanePanel3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.NavigationPanePanel3.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.NavigationPanePanel3.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.NavigationPanePanel3.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.NavigationPanePanel3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.NavigationPanePanel3.Style.GradientAngle = 90
        Me.NavigationPanePanel3.TabIndex = 4
        '
        'btnReceiptrepo
        '
        Me.btnReceiptrepo.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnReceiptrepo.BackColor = System.Drawing.Color.Transparent
        Me.btnReceiptrepo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnReceiptrepo.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnReceiptrepo.Enabled = False
    End Sub
End Class
