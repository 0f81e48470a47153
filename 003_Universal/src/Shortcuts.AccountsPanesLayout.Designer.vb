Partial Class Shortcuts
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Shortcuts))
        Me.btnSalesEntry.Text = "SalesEntry"
        Me.ButtonItem1.Checked = True
        Me.ButtonItem1.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Image
        Me.ButtonItem1.Image = CType(resources.GetObject("ButtonItem1.Image"), System.Drawing.Image)
        Me.ButtonItem1.ImageFixedSize = New System.Drawing.Size(50, 50)
        Me.ButtonItem1.Name = "ButtonItem1"
        Me.ButtonItem1.OptionGroup = "navBar"
        Me.ButtonItem1.PersonalizedMenus = DevComponents.DotNetBar.ePersonalizedMenus.Both
        Me.ButtonItem1.PopupType = DevComponents.DotNetBar.ePopupType.ToolBar
        Me.ButtonItem1.Text = "Master && Transactions"
        Me.ButtonItem1.Tooltip = "Master && Transactions"
        '
        'NavigationPanePanel5
        '
        Me.NavigationPanePanel5.Controls.Add(Me.btnfVoucher)
        Me.NavigationPanePanel5.Controls.Add(Me.btnfReceipt)
        Me.NavigationPanePanel5.Controls.Add(Me.btnfBPayment)
        Me.NavigationPanePanel5.Controls.Add(Me.btnfPayment)
        Me.NavigationPanePanel5.Controls.Add(Me.btnfDrawIn)
        Me.NavigationPanePanel5.Controls.Add(Me.btnfCap)
        Me.NavigationPanePanel5.Controls.Add(Me.btnfExp)
        Me.NavigationPanePanel5.Controls.Add(Me.btnfDraw)
        Me.NavigationPanePanel5.Controls.Add(Me.btnfCapIn)
        Me.NavigationPanePanel5.Controls.Add(Me.btnfDpn)
        Me.NavigationPanePanel5.Controls.Add(Me.btnfInc)
        Me.NavigationPanePanel5.Controls.Add(Me.btnfBad)
        Me.NavigationPanePanel5.Controls.Add(Me.btnfPurch)
        Me.NavigationPanePanel5.Controls.Add(Me.btnfspl)
        Me.NavigationPanePanel5.Controls.Add(Me.btnfop)
        Me.NavigationPanePanel5.Controls.Add(Me.btnfStk)
        Me.NavigationPanePanel5.Controls.Add(Me.btnfSale)
        Me.NavigationPanePanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavigationPanePanel5.Location = New System.Drawing.Point(1, 1)
        Me.NavigationPanePanel5.Name = "NavigationPanePanel5"
        Me.NavigationPanePanel5.ParentItem = Me.ButtonItem5
        Me.NavigationPanePanel5.Size = New System.Drawing.Size(504, 324)
        Me.NavigationPanePanel5.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.NavigationPanePanel5.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.NavigationPanePanel5.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.NavigationPanePanel5.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.NavigationPanePanel5.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.NavigationPanePanel5.Style.GradientAngle = 90
        Me.NavigationPanePanel5.TabIndex = 6
        '
        'btnfVoucher
        '
        Me.btnfVoucher.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnfVoucher.BackColor = System.Drawing.Color.Transparent
        Me.btnfVoucher.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnfVoucher.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnfVoucher.Enabled = False
        Me.btnfVoucher.Font = New System.Drawing.Font("Candara", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnfVoucher.ForeColor = System.Drawing.Color.Maroon
        Me.btnfVoucher.Image = CType(resources.GetObject("btnfVoucher.Image"), System.Drawing.Image)
        Me.btnfVoucher.ImageFixedSize = New System.Drawing.Size(60, 50)
        Me.btnfVoucher.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnfVoucher.Location = New System.Drawing.Point(337, 204)
        Me.btnfVoucher.Margin = New System.Windows.Forms.Padding(4)
        Me.btnfVoucher.Name = "btnfVoucher"
        Me.btnfVoucher.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(16, 2, 2, 10)
        Me.btnfVoucher.Size = New System.Drawing.Size(79, 95)
        Me.btnfVoucher.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnfVoucher.TabIndex = 76
        Me.btnfVoucher.Text = "Voucher Cheque"
        '
        'btnfReceipt
        '
        Me.btnfReceipt.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnfReceipt.BackColor = System.Drawing.Color.Transparent
        Me.btnfReceipt.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnfReceipt.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnfReceipt.Enabled = False
        Me.btnfReceipt.Font = New System.Drawing.Font("Candara", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnfReceipt.ForeColor = System.Drawing.Color.Maroon
        Me.btnfReceipt.Image = CType(resources.GetObject("btnfReceipt.Image"), System.Drawing.Image)
        Me.btnfReceipt.ImageFixedSize = New System.Drawing.Size(60, 50)
        Me.btnfReceipt.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnfReceipt.Location = New System.Drawing.Point(254, 204)
        Me.btnfReceipt.Margin = New System.Windows.Forms.Padding(4)
        Me.btnfReceipt.Name = "btnfReceipt"
        Me.btnfReceipt.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(16, 2, 2, 10)
        Me.btnfReceipt.Size = New System.Drawing.Size(79, 95)
        Me.btnfReceipt.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnfReceipt.TabIndex = 75
        Me.btnfReceipt.Text = "Receipt"
        '
        'btnfBPayment
        '
        Me.btnfBPayment.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnfBPayment.BackColor = System.Drawing.Color.Transparent
        Me.btnfBPayment.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnfBPayment.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnfBPayment.Enabled = False
        Me.btnfBPayment.Font = New System.Drawing.Font("Candara", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnfBPayment.ForeColor = System.Drawing.Color.Maroon
        Me.btnfBPayment.Image = CType(resources.GetObject("btnfBPayment.Image"), System.Drawing.Image)
        Me.btnfBPayment.ImageFixedSize = New System.Drawing.Size(60, 50)
        Me.btnfBPayment.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnfBPayment.Location = New System.Drawing.Point(88, 204)
        Me.btnfBPayment.Margin = New System.Windows.Forms.Padding(4)
        Me.btnfBPayment.Name = "btnfBPayment"
        Me.btnfBPayment.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(16, 2, 2, 10)
        Me.btnfBPayment.Size = New System.Drawing.Size(79, 95)
        Me.btnfBPayment.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnfBPayment.TabIndex = 74
        Me.btnfBPayment.Text = "Payment for Partners"
        '
        'btnfPayment
        '
        Me.btnfPayment.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnfPayment.BackColor = System.Drawing.Color.Transparent
        Me.btnfPayment.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnfPayment.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnfPayment.Enabled = False
        Me.btnfPayment.Font = New System.Drawing.Font("Candara", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnfPayment.ForeColor = System.Drawing.Color.Maroon
        Me.btnfPayment.Image = CType(resources.GetObject("btnfPayment.Image"), System.Drawing.Image)
        Me.btnfPayment.ImageFixedSize = New System.Drawing.Size(60, 50)
        Me.btnfPayment.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnfPayment.Location = New System.Drawing.Point(171, 204)
        Me.btnfPayment.Margin = New System.Windows.Forms.Padding(4)
        Me.btnfPayment.Name = "btnfPayment"
        Me.btnfPayment.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(16, 2, 2, 10)
        Me.btnfPayment.Size = New System.Drawing.Size(79, 95)
        Me.btnfPayment.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnfPayment.TabIndex = 73
        Me.btnfPayment.Text = "Payment"
        '
        'btnfDrawIn
        '
        Me.btnfDrawIn.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnfDrawIn.BackColor = System.Drawing.Color.Transparent
        Me.btnfDrawIn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnfDrawIn.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnfDrawIn.Enabled = False
        Me.btnfDrawIn.Font = New System.Drawing.Font("Candara", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnfDrawIn.ForeColor = System.Drawing.Color.Maroon
        Me.btnfDrawIn.Image = CType(resources.GetObject("btnfDrawIn.Image"), System.Drawing.Image)
        Me.btnfDrawIn.ImageFixedSize = New System.Drawing.Size(60, 50)
        Me.btnfDrawIn.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnfDrawIn.Location = New System.Drawing.Point(6, 204)
        Me.btnfDrawIn.Margin = New System.Windows.Forms.Padding(4)
        Me.btnfDrawIn.Name = "btnfDrawIn"
        Me.btnfDrawIn.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(16, 2, 2, 10)
        Me.btnfDrawIn.Size = New System.Drawing.Size(79, 95)
        Me.btnfDrawIn.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnfDrawIn.TabIndex = 72
        Me.btnfDrawIn.Text = "Drawings Interest"
        '
        'btnfCap
        '
        Me.btnfCap.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnfCap.BackColor = System.Drawing.Color.Transparent
        Me.btnfCap.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnfCap.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnfCap.Enabled = False
        Me.btnfCap.Font = New System.Drawing.Font("Candara", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnfCap.ForeColor = System.Drawing.Color.Maroon
        Me.btnfCap.Image = CType(resources.GetObject("btnfCap.Image"), System.Drawing.Image)
        Me.btnfCap.ImageFixedSize = New System.Drawing.Size(60, 50)
        Me.btnfCap.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnfCap.Location = New System.Drawing.Point(171, 7)
        Me.btnfCap.Margin = New System.Windows.Forms.Padding(4)
        Me.btnfCap.Name = "btnfCap"
        Me.btnfCap.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(16, 2, 2, 10)
        Me.btnfCap.Size = New System.Drawing.Size(79, 95)
        Me.btnfCap.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnfCap.TabIndex = 71
        Me.btnfCap.Text = "Capital Entry"
        '
        'btnfExp
        '
        Me.btnfExp.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnfExp.BackColor = System.Drawing.Color.Transparent
        Me.btnfExp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnfExp.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnfExp.Enabled = False
        Me.btnfExp.Font = New System.Drawing.Font("Candara", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnfExp.ForeColor = System.Drawing.Color.Maroon
        Me.btnfExp.Image = CType(resources.GetObject("btnfExp.Image"), System.Drawing.Image)
        Me.btnfExp.ImageFixedSize = New System.Drawing.Size(60, 50)
        Me.btnfExp.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnfExp.Location = New System.Drawing.Point(337, 7)
        Me.btnfExp.Margin = New System.Windows.Forms.Padding(4)
        Me.btnfExp.Name = "btnfExp"
        Me.btnfExp.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(16, 2, 2, 10)
        Me.btnfExp.Size = New System.Drawing.Size(79, 95)
        Me.btnfExp.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnfExp.TabIndex = 70
        Me.btnfExp.Text = "Expense"
        '
        'btnfDraw
        '
        Me.btnfDraw.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnfDraw.BackColor = System.Drawing.Color.Transparent
        Me.btnfDraw.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnfDraw.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnfDraw.Enabled = False
        Me.btnfDraw.Font = New System.Drawing.Font("Candara", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnfDraw.ForeColor = System.Drawing.Color.Maroon
        Me.btnfDraw.Image = CType(resources.GetObject("btnfDraw.Image"), System.Drawing.Image)
        Me.btnfDraw.ImageFixedSize = New System.Drawing.Size(60, 50)
        Me.btnfDraw.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnfDraw.Location = New System.Drawing.Point(337, 106)
        Me.btnfDraw.Margin = New System.Windows.Forms.Padding(4)
        Me.btnfDraw.Name = "btnfDraw"
        Me.btnfDraw.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(16, 2, 2, 10)
        Me.btnfDraw.Size = New System.Drawing.Size(79, 95)
        Me.btnfDraw.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnfDraw.TabIndex = 69
        Me.btnfDraw.Text = "Drawings"
        '
        'btnfCapIn
        '
        Me.btnfCapIn.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnfCapIn.BackColor = System.Drawing.Color.Transparent
        Me.btnfCapIn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnfCapIn.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnfCapIn.Enabled = False
        Me.btnfCapIn.Font = New System.Drawing.Font("Candara", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnfCapIn.ForeColor = System.Drawing.Color.Maroon
        Me.btnfCapIn.Image = CType(resources.GetObject("btnfCapIn.Image"), System.Drawing.Image)
        Me.btnfCapIn.ImageFixedSize = New System.Drawing.Size(60, 50)
        Me.btnfCapIn.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnfCapIn.Location = New System.Drawing.Point(420, 106)
        Me.btnfCapIn.Margin = New System.Windows.Forms.Padding(4)
        Me.btnfCapIn.Name = "btnfCapIn"
        Me.btnfCapIn.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(16, 2, 2, 10)
        Me.btnfCapIn.Size = New System.Drawing.Size(79, 95)
        Me.btnfCapIn.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnfCapIn.TabIndex = 65
        Me.btnfCapIn.Text = "Capital Interest"
        '
        'btnfDpn
        '
        Me.btnfDpn.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnfDpn.BackColor = System.Drawing.Color.Transparent
        Me.btnfDpn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnfDpn.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnfDpn.Enabled = False
        Me.btnfDpn.Font = New System.Drawing.Font("Candara", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnfDpn.ForeColor = System.Drawing.Color.Maroon
        Me.btnfDpn.Image = CType(resources.GetObject("btnfDpn.Image"), System.Drawing.Image)
        Me.btnfDpn.ImageFixedSize = New System.Drawing.Size(60, 50)
        Me.btnfDpn.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnfDpn.Location = New System.Drawing.Point(88, 106)
        Me.btnfDpn.Margin = New System.Windows.Forms.Padding(4)
        Me.btnfDpn.Name = "btnfDpn"
        Me.btnfDpn.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(16, 2, 2, 10)
        Me.btnfDpn.Size = New System.Drawing.Size(79, 95)
        Me.btnfDpn.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnfDpn.TabIndex = 64
        Me.btnfDpn.Text = "Depreciation"
        '
        'btnfInc
        '
        Me.btnfInc.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnfInc.BackColor = System.Drawing.Color.Transparent
        Me.btnfInc.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnfInc.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnfInc.Enabled = False
        Me.btnfInc.Font = New System.Drawing.Font("Candara", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnfInc.ForeColor = System.Drawing.Color.Maroon
        Me.btnfInc.Image = CType(resources.GetObject("btnfInc.Image"), System.Drawing.Image)
        Me.btnfInc.ImageFixedSize = New System.Drawing.Size(60, 50)
        Me.btnfInc.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnfInc.Location = New System.Drawing.Point(254, 7)
        Me.btnfInc.Margin = New System.Windows.Forms.Padding(4)
        Me.btnfInc.Name = "btnfInc"
        Me.btnfInc.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(16, 2, 2, 10)
        Me.btnfInc.Size = New System.Drawing.Size(79, 95)
        Me.btnfInc.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnfInc.TabIndex = 63
        Me.btnfInc.Text = "Income"
        '
        'btnfBad
        '
        Me.btnfBad.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnfBad.BackColor = System.Drawing.Color.Transparent
        Me.btnfBad.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnfBad.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnfBad.Enabled = False
        Me.btnfBad.Font = New System.Drawing.Font("Candara", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnfBad.ForeColor = System.Drawing.Color.Maroon
        Me.btnfBad.Image = CType(resources.GetObject("btnfBad.Image"), System.Drawing.Image)
        Me.btnfBad.ImageFixedSize = New System.Drawing.Size(60, 50)
        Me.btnfBad.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnfBad.Location = New System.Drawing.Point(254, 106)
        Me.btnfBad.Margin = New System.Windows.Forms.Padding(4)
        Me.btnfBad.Name = "btnfBad"
        Me.btnfBad.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(16, 2, 2, 10)
        Me.btnfBad.Size = New System.Drawing.Size(79, 95)
        Me.btnfBad.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnfBad.TabIndex = 62
        Me.btnfBad.Text = "Bad Debts"
        '
        'btnfPurch
        '
        Me.btnfPurch.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnfPurch.BackColor = System.Drawing.Color.Transparent
        Me.btnfPurch.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnfPurch.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnfPurch.Enabled = False
        Me.btnfPurch.Font = New System.Drawing.Font("Candara", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnfPurch.ForeColor = System.Drawing.Color.Maroon
        Me.btnfPurch.Image = CType(resources.GetObject("btnfPurch.Image"), System.Drawing.Image)
        Me.btnfPurch.ImageFixedSize = New System.Drawing.Size(60, 50)
        Me.btnfPurch.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnfPurch.Location = New System.Drawing.Point(420, 7)
        Me.btnfPurch.Margin = New System.Windows.Forms.Padding(4)
        Me.btnfPurch.Name = "btnfPurch"
        Me.btnfPurch.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(16, 2, 2, 10)
        Me.btnfPurch.Size = New System.Drawing.Size(79, 95)
        Me.btnfPurch.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnfPurch.TabIndex = 60
        Me.btnfPurch.Text = "Purchase"
        '
        'btnfspl
        '
        Me.btnfspl.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnfspl.BackColor = System.Drawing.Color.Transparent
        Me.btnfspl.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnfspl.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnfspl.Enabled = False
        Me.btnfspl.Font = New System.Drawing.Font("Candara", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnfspl.ForeColor = System.Drawing.Color.Maroon
        Me.btnfspl.Image = CType(resources.GetObject("btnfspl.Image"), System.Drawing.Image)
        Me.btnfspl.ImageFixedSize = New System.Drawing.Size(50, 50)
        Me.btnfspl.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnfspl.Location = New System.Drawing.Point(171, 106)
        Me.btnfspl.Margin = New System.Windows.Forms.Padding(4)
        Me.btnfspl.Name = "btnfspl"
        Me.btnfspl.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(16, 2, 2, 10)
        Me.btnfspl.Size = New System.Drawing.Size(79, 95)
        Me.btnfspl.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnfspl.TabIndex = 61
        Me.btnfspl.Text = "Sale Profit/Loss"
        '
        'btnfop
        '
        Me.btnfop.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnfop.BackColor = System.Drawing.Color.Transparent
        Me.btnfop.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnfop.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnfop.Enabled = False
        Me.btnfop.Font = New System.Drawing.Font("Candara", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnfop.ForeColor = System.Drawing.Color.Maroon
        Me.btnfop.Image = CType(resources.GetObject("btnfop.Image"), System.Drawing.Image)
        Me.btnfop.ImageFixedSize = New System.Drawing.Size(60, 50)
        Me.btnfop.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnfop.Location = New System.Drawing.Point(6, 7)
        Me.btnfop.Margin = New System.Windows.Forms.Padding(4)
        Me.btnfop.Name = "btnfop"
        Me.btnfop.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(16, 2, 2, 10)
        Me.btnfop.Size = New System.Drawing.Size(79, 95)
        Me.btnfop.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnfop.TabIndex = 57
        Me.btnfop.Text = "Opening Stock-Fixed Asset"
        '
        'btnfStk
        '
        Me.btnfStk.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnfStk.BackColor = System.Drawing.Color.Transparent
        Me.btnfStk.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnfStk.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnfStk.Enabled = False
        Me.btnfStk.Font = New System.Drawing.Font("Candara", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnfStk.ForeColor = System.Drawing.Color.Maroon
        Me.btnfStk.Image = CType(resources.GetObject("btnfStk.Image"), System.Drawing.Image)
        Me.btnfStk.ImageFixedSize = New System.Drawing.Size(60, 50)
        Me.btnfStk.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnfStk.Location = New System.Drawing.Point(88, 7)
        Me.btnfStk.Margin = New System.Windows.Forms.Padding(4)
        Me.btnfStk.Name = "btnfStk"
        Me.btnfStk.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(16, 2, 2, 10)
        Me.btnfStk.Shortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlShift3)
        Me.btnfStk.Size = New System.Drawing.Size(79, 95)
        Me.btnfStk.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnfStk.TabIndex = 58
        Me.btnfStk.Text = "Stock Report"
        '
        'btnfSale
        '
        Me.btnfSale.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnfSale.BackColor = System.Drawing.Color.Transparent
        Me.btnfSale.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnfSale.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnfSale.Enabled = False
        Me.btnfSale.Font = New System.Drawing.Font("Candara", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnfSale.ForeColor = System.Drawing.Color.Maroon
        Me.btnfSale.Image = CType(resources.GetObject("btnfSale.Image"), System.Drawing.Image)
        Me.btnfSale.ImageFixedSize = New System.Drawing.Size(60, 50)
        Me.btnfSale.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnfSale.Location = New System.Drawing.Point(6, 106)
        Me.btnfSale.Margin = New System.Windows.Forms.Padding(4)
        Me.btnfSale.Name = "btnfSale"
        Me.btnfSale.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(16, 2, 2, 10)
        Me.btnfSale.Size = New System.Drawing.Size(79, 95)
        Me.btnfSale.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnfSale.TabIndex = 59
        Me.btnfSale.Text = "Sales"
        '
        'ButtonItem5
        '
        Me.ButtonItem5.Image = CType(resources.GetObject("ButtonItem5.Image"), System.Drawing.Image)
        Me.ButtonItem5.ImageFixedSize = New System.Drawing.Size(50, 50)
        Me.ButtonItem5.Name = "ButtonItem5"
        Me.ButtonItem5.OptionGroup = "navBar"
        Me.ButtonItem5.Text = "Advanced Accounts"
        Me.ButtonItem5.Tooltip = "Advanced Accounts"
        '
        'NavigationPanePanel4
        '
        Me.NavigationPanePanel4.Controls.Add(Me.btnBank)
        Me.NavigationPanePanel4.Controls.Add(Me.btnCash)
        Me.NavigationPanePanel4.Controls.Add(Me.btnRp)
        Me.NavigationPanePanel4.Controls.Add(Me.btnIncome)
        Me.NavigationPanePanel4.Controls.Add(Me.btnBal)
        Me.NavigationPanePanel4.Controls.Add(Me.btnpl)
        Me.NavigationPanePanel4.Controls.Add(Me.btnTrialBal)
        Me.NavigationPanePanel4.Controls.Add(Me.btnDebitCredit)
        Me.NavigationPanePanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavigationPanePanel4.Location = New System.Drawing.Point(1, 1)
        Me.NavigationPanePanel4.Name = "NavigationPanePanel4"
        Me.NavigationPanePanel4.ParentItem = Me.ButtonItem4
        Me.NavigationPanePanel4.Size = New System.Drawing.Size(504, 324)
        Me.NavigationPanePanel4.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.NavigationPanePanel4.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.NavigationPanePanel4.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.NavigationPanePanel4.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.NavigationPanePanel4.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.NavigationPanePanel4.Style.GradientAngle = 90
        Me.NavigationPanePanel4.TabIndex = 5
        '
        'btnBank
        '
        Me.btnBank.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnBank.BackColor = System.Drawing.Color.Transparent
        Me.btnBank.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnBank.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnBank.Enabled = False
        Me.btnBank.Font = New System.Drawing.Font("Candara", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBank.ForeColor = System.Drawing.Color.Maroon
        Me.btnBank.Image = CType(resources.GetObject("btnBank.Image"), System.Drawing.Image)
        Me.btnBank.ImageFixedSize = New System.Drawing.Size(60, 50)
        Me.btnBank.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnBank.Location = New System.Drawing.Point(89, 106)
        Me.btnBank.Margin = New System.Windows.Forms.Padding(4)
        Me.btnBank.Name = "btnBank"
        Me.btnBank.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(16, 2, 2, 10)
        Me.btnBank.Size = New System.Drawing.Size(79, 95)
        Me.btnBank.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnBank.TabIndex = 80
        Me.btnBank.Text = "Bank Balance"
        '
        'btnCash
        '
        Me.btnCash.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCash.BackColor = System.Drawing.Color.Transparent
        Me.btnCash.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnCash.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnCash.Enabled = False
        Me.btnCash.Font = New System.Drawing.Font("Candara", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCash.ForeColor = System.Drawing.Color.Maroon
        Me.btnCash.Image = CType(resources.GetObject("btnCash.Image"), System.Drawing.Image)
        Me.btnCash.ImageFixedSize = New System.Drawing.Size(60, 50)
        Me.btnCash.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnCash.Location = New System.Drawing.Point(6, 106)
        Me.btnCash.Margin = New System.Windows.Forms.Padding(4)
        Me.btnCash.Name = "btnCash"
        Me.btnCash.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(16, 2, 2, 10)
        Me.btnCash.Size = New System.Drawing.Size(79, 95)
        Me.btnCash.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnCash.TabIndex = 79
        Me.btnCash.Text = "Cash Balance"
        '
        'btnRp
        '
        Me.btnRp.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnRp.BackColor = System.Drawing.Color.Transparent
        Me.btnRp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnRp.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnRp.Enabled = False
        Me.btnRp.Font = New System.Drawing.Font("Candara", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRp.ForeColor = System.Drawing.Color.Maroon
        Me.btnRp.Image = CType(resources.GetObject("btnRp.Image"), System.Drawing.Image)
        Me.btnRp.ImageFixedSize = New System.Drawing.Size(60, 50)
        Me.btnRp.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnRp.Location = New System.Drawing.Point(420, 5)
        Me.btnRp.Margin = New System.Windows.Forms.Padding(4)
        Me.btnRp.Name = "btnRp"
        Me.btnRp.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(16, 2, 2, 10)
        Me.btnRp.Size = New System.Drawing.Size(79, 95)
        Me.btnRp.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnRp.TabIndex = 78
        Me.btnRp.Text = "Receipt && Payment"
        '
        'btnIncome
        '
        Me.btnIncome.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnIncome.BackColor = System.Drawing.Color.Transparent
        Me.btnIncome.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnIncome.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnIncome.Enabled = False
        Me.btnIncome.Font = New System.Drawing.Font("Candara", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnIncome.ForeColor = System.Drawing.Color.Maroon
        Me.btnIncome.Image = CType(resources.GetObject("btnIncome.Image"), System.Drawing.Image)
        Me.btnIncome.ImageFixedSize = New System.Drawing.Size(60, 50)
        Me.btnIncome.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnIncome.Location = New System.Drawing.Point(337, 5)
        Me.btnIncome.Margin = New System.Windows.Forms.Padding(4)
        Me.btnIncome.Name = "btnIncome"
        Me.btnIncome.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(16, 2, 2, 10)
        Me.btnIncome.Size = New System.Drawing.Size(79, 95)
        Me.btnIncome.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnIncome.TabIndex = 77
        Me.btnIncome.Text = "Income && Expense"
        '
        'btnBal
        '
        Me.btnBal.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnBal.BackColor = System.Drawing.Color.Transparent
        Me.btnBal.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnBal.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnBal.Enabled = False
        Me.btnBal.Font = New System.Drawing.Font("Candara", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBal.ForeColor = System.Drawing.Color.Maroon
        Me.btnBal.Image = CType(resources.GetObject("btnBal.Image"), System.Drawing.Image)
        Me.btnBal.ImageFixedSize = New System.Drawing.Size(60, 50)
        Me.btnBal.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnBal.Location = New System.Drawing.Point(254, 5)
        Me.btnBal.Margin = New System.Windows.Forms.Padding(4)
        Me.btnBal.Name = "btnBal"
        Me.btnBal.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(16, 2, 2, 10)
        Me.btnBal.Size = New System.Drawing.Size(79, 95)
        Me.btnBal.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnBal.TabIndex = 76
        Me.btnBal.Text = "BalanceSheet"
        '
        'btnpl
        '
        Me.btnpl.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnpl.BackColor = System.Drawing.Color.Transparent
        Me.btnpl.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnpl.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnpl.Enabled = False
        Me.btnpl.Font = New System.Drawing.Font("Candara", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnpl.ForeColor = System.Drawing.Color.Maroon
        Me.btnpl.Image = CType(resources.GetObject("btnpl.Image"), System.Drawing.Image)
        Me.btnpl.ImageFixedSize = New System.Drawing.Size(60, 50)
        Me.btnpl.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnpl.Location = New System.Drawing.Point(171, 5)
        Me.btnpl.Margin = New System.Windows.Forms.Padding(4)
        Me.btnpl.Name = "btnpl"
        Me.btnpl.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(16, 2, 2, 10)
        Me.btnpl.Size = New System.Drawing.Size(79, 95)
        Me.btnpl.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnpl.TabIndex = 75
        Me.btnpl.Text = "Profit && Loss"
        '
        'btnTrialBal
        '
        Me.btnTrialBal.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnTrialBal.BackColor = System.Drawing.Color.Transparent
        Me.btnTrialBal.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnTrialBal.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnTrialBal.Enabled = False
        Me.btnTrialBal.Font = New System.Drawing.Font("Candara", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTrialBal.ForeColor = System.Drawing.Color.Maroon
        Me.btnTrialBal.Image = CType(resources.GetObject("btnTrialBal.Image"), System.Drawing.Image)
        Me.btnTrialBal.ImageFixedSize = New System.Drawing.Size(60, 50)
        Me.btnTrialBal.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnTrialBal.Location = New System.Drawing.Point(89, 5)
        Me.btnTrialBal.Margin = New System.Windows.Forms.Padding(4)
        Me.btnTrialBal.Name = "btnTrialBal"
        Me.btnTrialBal.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(16, 2, 2, 10)
        Me.btnTrialBal.Size = New System.Drawing.Size(79, 95)
        Me.btnTrialBal.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnTrialBal.TabIndex = 74
        Me.btnTrialBal.Text = "Trial Balance"
        '
        'btnDebitCredit
        '
        Me.btnDebitCredit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnDebitCredit.BackColor = System.Drawing.Color.Transparent
        Me.btnDebitCredit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnDebitCredit.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnDebitCredit.Enabled = False
        Me.btnDebitCredit.Font = New System.Drawing.Font("Candara", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDebitCredit.ForeColor = System.Drawing.Color.Maroon
        Me.btnDebitCredit.Image = CType(resources.GetObject("btnDebitCredit.Image"), System.Drawing.Image)
        Me.btnDebitCredit.ImageFixedSize = New System.Drawing.Size(60, 50)
        Me.btnDebitCredit.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnDebitCredit.Location = New System.Drawing.Point(6, 5)
        Me.btnDebitCredit.Margin = New System.Windows.Forms.Padding(4)
        Me.btnDebitCredit.Name = "btnDebitCredit"
        Me.btnDebitCredit.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(16, 2, 2, 10)
        Me.btnDebitCredit.Size = New System.Drawing.Size(79, 95)
        Me.btnDebitCredit.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnDebitCredit.TabIndex = 73
        Me.btnDebitCredit.Text = "Credit/Debit"
        '
        'ButtonItem4
        '
        Me.ButtonItem4.Image = CType(resources.GetObject("ButtonItem4.Image"), System.Drawing.Image)
        Me.ButtonItem4.ImageFixedSize = New System.Drawing.Size(50, 50)
        Me.ButtonItem4.Name = "ButtonItem4"
        Me.ButtonItem4.OptionGroup = "navBar"
        Me.ButtonItem4.Text = "Accounts"
        Me.ButtonItem4.Tooltip = "Accounts"
        '
        'NavigationPanePanel6
        '
        Me.NavigationPanePanel6.Controls.Add(Me.btnfDispayLedger)
        Me.NavigationPanePanel6.Controls.Add(Me.btnfBal)
        Me.NavigationPanePanel6.Controls.Add(Me.btnftrail)
        Me.NavigationPanePanel6.Controls.Add(Me.btnfPl)
    End Sub
End Class
