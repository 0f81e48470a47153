Partial Class PurchaseEntry_computer
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.btnsearch = New System.Windows.Forms.Button()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.txtsearchpno = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.lbldis = New System.Windows.Forms.Label()
        Me.lblEquation = New System.Windows.Forms.Label()
        Me.txtOrderNo = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.txtcbal = New System.Windows.Forms.TextBox()
        Me.txtcashbal = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.cmbDecimals = New System.Windows.Forms.ComboBox()
        Me.lblDecimal = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.txtdutytax = New System.Windows.Forms.TextBox()
        Me.txtNetDutyTax = New System.Windows.Forms.TextBox()
        Me.txtroundoff = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.btn8ePrint = New System.Windows.Forms.Button()
        Me.txtcust = New System.Windows.Forms.TextBox()
        Me.lblorderfor = New System.Windows.Forms.Label()
        Me.txtfyear = New System.Windows.Forms.TextBox()
        Me.txttin = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.txtcheque = New System.Windows.Forms.TextBox()
        Me.txtoeid = New System.Windows.Forms.TextBox()
        Me.txtmodchamt = New System.Windows.Forms.TextBox()
        Me.txtmodacno = New System.Windows.Forms.TextBox()
        Me.txtmodpamt = New System.Windows.Forms.TextBox()
        Me.txtbarcode = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.txtfright = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.cbobranch = New System.Windows.Forms.ComboBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.cboaccno = New System.Windows.Forms.ComboBox()
        Me.cbobank = New System.Windows.Forms.ComboBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.txtbankcash = New System.Windows.Forms.TextBox()
        Me.txtbillamt = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txtdis = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.btnmodify = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.dtpcdate = New System.Windows.Forms.DateTimePicker()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.btnrefresh = New System.Windows.Forms.Button()
        Me.txtoldbalance = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.cb1 = New System.Windows.Forms.CheckBox()
        Me.txtPAmt = New System.Windows.Forms.TextBox()
        Me.txtBAmt = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtnetvalue = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.cmbadv = New System.Windows.Forms.ComboBox()
        Me.txtst_code = New System.Windows.Forms.TextBox()
        Me.cmbstate = New System.Windows.Forms.ComboBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.txtgst = New System.Windows.Forms.TextBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.txtsgstt = New System.Windows.Forms.TextBox()
        Me.txtcgstt = New System.Windows.Forms.TextBox()
        Me.btn8EPrint1 = New DevComponents.DotNetBar.ButtonX()
        Me.btnNormalPrint = New DevComponents.DotNetBar.ButtonItem()
        Me.lblRefNo = New System.Windows.Forms.Label()
        Me.ExpandablePanel3 = New DevComponents.DotNetBar.ExpandablePanel()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.txtEcess = New System.Windows.Forms.TextBox()
        Me.txtHcess = New System.Windows.Forms.TextBox()
        Me.txtHcessPer = New System.Windows.Forms.TextBox()
        Me.lblHcess = New System.Windows.Forms.Label()
        Me.lblEcess = New System.Windows.Forms.Label()
        Me.txtECessPer = New System.Windows.Forms.TextBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.SuperTooltip1 = New DevComponents.DotNetBar.SuperTooltip()
        Me.cboitem = New System.Windows.Forms.ComboBox()
        Me.txttax = New System.Windows.Forms.TextBox()
        Me.txtcgst = New System.Windows.Forms.TextBox()
        Me.txtsgst = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.ComboBoxEx1 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.btnNew = New DevComponents.DotNetBar.ButtonX()
        Me.lblRate = New System.Windows.Forms.Label()
        Me.txtRate = New System.Windows.Forms.TextBox()
        Me.txtDutyTaxPer = New System.Windows.Forms.TextBox()
        Me.lbldutytax = New System.Windows.Forms.Label()
        Me.dtexpiry = New System.Windows.Forms.DateTimePicker()
        Me.lblexp = New System.Windows.Forms.Label()
        Me.lblWsper = New System.Windows.Forms.Label()
        Me.lblRsper = New System.Windows.Forms.Label()
        Me.txtRsper = New System.Windows.Forms.TextBox()
        Me.txtwsper = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.cboType = New System.Windows.Forms.ComboBox()
        Me.lblQty1 = New System.Windows.Forms.Label()
        Me.cbosubcat = New System.Windows.Forms.ComboBox()
        Me.Subcategory = New System.Windows.Forms.Label()
        Me.lblsqty = New System.Windows.Forms.Label()
        Me.lblQty = New System.Windows.Forms.Label()
        Me.lblwcomm = New System.Windows.Forms.Label()
        Me.lblcomm = New System.Windows.Forms.Label()
        Me.txtmrp = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.txtdisper = New System.Windows.Forms.TextBox()
        Me.txtwsp = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.txtsp = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.txtbcode = New System.Windows.Forms.TextBox()
        Me.lblbcode = New System.Windows.Forms.Label()
        Me.txtrack = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtcno = New System.Windows.Forms.TextBox()
        Me.txtfree = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtup = New System.Windows.Forms.TextBox()
        Me.txttaxvalue = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.txtlanding = New System.Windows.Forms.TextBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.chkneedbatch = New System.Windows.Forms.CheckBox()
        Me.chkdis = New System.Windows.Forms.CheckBox()
        Me.chkgross = New System.Windows.Forms.CheckBox()
        Me.txtgross = New System.Windows.Forms.TextBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.chkslno = New System.Windows.Forms.CheckBox()
        Me.txtSlNo = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtQty = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cbocompany = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lbldiscount = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.txtPlace = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtRemarks = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.dtppDate = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtInvoiceNo = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblPNo = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnPurchase = New System.Windows.Forms.Button()
        Me.txtTAmt = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ExpandablePanel1 = New DevComponents.DotNetBar.ExpandablePanel()
        Me.rb6 = New System.Windows.Forms.RadioButton()
        Me.rb5 = New System.Windows.Forms.RadioButton()
        Me.rb4 = New System.Windows.Forms.RadioButton()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.rb3 = New System.Windows.Forms.RadioButton()
        Me.rb2 = New System.Windows.Forms.RadioButton()
        Me.rb1 = New System.Windows.Forms.RadioButton()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtcess = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtcamt = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.dgv = New System.Windows.Forms.DataGridView()
        Me.colbtnRemove = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.colslno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colcompany = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colitem = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colQuantity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colup = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.coltax = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.coltaxamt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colcess = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.coltotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colrack = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.coltype = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colcategory = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colnv = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colfree = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colsp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colbcode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colventor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colwsp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.coldisper = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.coldisamt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colmrp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colcomm = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colwcomm = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colbarcode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colSubcategory = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colexpdate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.coldutyper = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.coldutytax = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colnetdutytax = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCGST = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CGSTamt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colSGST = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SGSTamt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colcomputer_slno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colitemcode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.collanding = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.coltotal1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.txtDistributer = New System.Windows.Forms.TextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.txtitemcode = New System.Windows.Forms.TextBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.chkautosell = New System.Windows.Forms.CheckBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn30 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn31 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn32 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn33 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn34 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn35 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn36 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lbldissta = New System.Windows.Forms.Label()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.ExpandablePanel3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.ExpandablePanel1.SuspendLayout()
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnsearch
        '
        Me.btnsearch.BackColor = System.Drawing.Color.Transparent
        Me.btnsearch.Location = New System.Drawing.Point(143, 20)
        Me.btnsearch.Name = "btnsearch"
        Me.btnsearch.Size = New System.Drawing.Size(58, 25)
        Me.btnsearch.TabIndex = 1
        Me.btnsearch.Text = "Search"
        Me.btnsearch.UseVisualStyleBackColor = False
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.BackColor = System.Drawing.Color.Transparent
        Me.Label52.Location = New System.Drawing.Point(680, 86)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(92, 17)
        Me.Label52.TabIndex = 408
        Me.Label52.Text = "Adv Settings :"
        '
        'txtsearchpno
        '
        Me.txtsearchpno.Location = New System.Drawing.Point(59, 20)
        Me.txtsearchpno.Name = "txtsearchpno"
        Me.txtsearchpno.Size = New System.Drawing.Size(78, 23)
        Me.txtsearchpno.TabIndex = 0
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Location = New System.Drawing.Point(13, 23)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(40, 15)
        Me.Label25.TabIndex = 224
        Me.Label25.Text = "PNO :"
        '
        'lbldis
        '
        Me.lbldis.AutoSize = True
        Me.lbldis.BackColor = System.Drawing.Color.Transparent
        Me.lbldis.Location = New System.Drawing.Point(180, 1)
        Me.lbldis.Name = "lbldis"
        Me.lbldis.Size = New System.Drawing.Size(80, 17)
        Me.lbldis.TabIndex = 364
        Me.lbldis.Text = "Discount %"
        Me.lbldis.Visible = False
        '
        'lblEquation
        '
        Me.lblEquation.AutoSize = True
        Me.lblEquation.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEquation.ForeColor = System.Drawing.Color.Purple
        Me.lblEquation.Location = New System.Drawing.Point(367, 4)
        Me.lblEquation.Name = "lblEquation"
        Me.lblEquation.Size = New System.Drawing.Size(15, 18)
        Me.lblEquation.TabIndex = 379
        Me.lblEquation.Text = "0"
        Me.lblEquation.Visible = False
        '
        'txtOrderNo
        '
        Me.txtOrderNo.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtOrderNo.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtOrderNo.Location = New System.Drawing.Point(573, 25)
        Me.txtOrderNo.Name = "txtOrderNo"
        Me.txtOrderNo.Size = New System.Drawing.Size(103, 25)
        Me.txtOrderNo.TabIndex = 388
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.BackColor = System.Drawing.Color.Transparent
        Me.Label43.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label43.Location = New System.Drawing.Point(504, 28)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(66, 15)
        Me.Label43.TabIndex = 389
        Me.Label43.Text = "OrderNo :"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label37)
        Me.GroupBox3.Controls.Add(Me.txtcbal)
        Me.GroupBox3.Controls.Add(Me.txtcashbal)
        Me.GroupBox3.Controls.Add(Me.Label33)
        Me.GroupBox3.Location = New System.Drawing.Point(-5, 530)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(195, 73)
        Me.GroupBox3.TabIndex = 390
        Me.GroupBox3.TabStop = False
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.Red
        Me.Label37.Location = New System.Drawing.Point(5, 48)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(70, 15)
        Me.Label37.TabIndex = 263
        Me.Label37.Text = "Cash Balc :"
        '
        'txtcbal
        '
        Me.txtcbal.ForeColor = System.Drawing.Color.Red
        Me.txtcbal.Location = New System.Drawing.Point(80, 15)
        Me.txtcbal.Name = "txtcbal"
        Me.txtcbal.ReadOnly = True
        Me.txtcbal.Size = New System.Drawing.Size(110, 25)
        Me.txtcbal.TabIndex = 260
        '
        'txtcashbal
        '
        Me.txtcashbal.ForeColor = System.Drawing.Color.Red
        Me.txtcashbal.Location = New System.Drawing.Point(80, 43)
        Me.txtcashbal.Name = "txtcashbal"
        Me.txtcashbal.ReadOnly = True
        Me.txtcashbal.Size = New System.Drawing.Size(110, 25)
        Me.txtcashbal.TabIndex = 261
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Red
        Me.Label33.Location = New System.Drawing.Point(2, 20)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(73, 15)
        Me.Label33.TabIndex = 262
        Me.Label33.Text = "Bank Balc :"
        '
        'cmbDecimals
        '
        Me.cmbDecimals.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDecimals.FormattingEnabled = True
        Me.cmbDecimals.Items.AddRange(New Object() {"1", "2", "3", "4", "5"})
        Me.cmbDecimals.Location = New System.Drawing.Point(366, -2)
        Me.cmbDecimals.Name = "cmbDecimals"
        Me.cmbDecimals.Size = New System.Drawing.Size(41, 25)
        Me.cmbDecimals.TabIndex = 387
        Me.cmbDecimals.Visible = False
        '
        'lblDecimal
        '
        Me.lblDecimal.AutoSize = True
        Me.lblDecimal.BackColor = System.Drawing.Color.Transparent
        Me.lblDecimal.Location = New System.Drawing.Point(266, 0)
        Me.lblDecimal.Name = "lblDecimal"
        Me.lblDecimal.Size = New System.Drawing.Size(94, 17)
        Me.lblDecimal.TabIndex = 386
        Me.lblDecimal.Text = "Set Decimals :"
        Me.lblDecimal.Visible = False
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.BackColor = System.Drawing.Color.Transparent
        Me.Label42.Location = New System.Drawing.Point(444, 460)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(113, 17)
        Me.Label42.TabIndex = 385
        Me.Label42.Text = "Duty&&Tax (Inc.):"
        '
        'txtdutytax
        '
        Me.txtdutytax.Location = New System.Drawing.Point(-1, 176)
        Me.txtdutytax.Name = "txtdutytax"
        Me.txtdutytax.Size = New System.Drawing.Size(58, 25)
        Me.txtdutytax.TabIndex = 380
        Me.txtdutytax.Visible = False
        '
        'txtNetDutyTax
        '
        Me.txtNetDutyTax.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtNetDutyTax.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtNetDutyTax.Location = New System.Drawing.Point(561, 457)
        Me.txtNetDutyTax.Name = "txtNetDutyTax"
        Me.txtNetDutyTax.ReadOnly = True
        Me.txtNetDutyTax.Size = New System.Drawing.Size(134, 25)
        Me.txtNetDutyTax.TabIndex = 384
        '
        'txtroundoff
        '
        Me.txtroundoff.Location = New System.Drawing.Point(824, 543)
        Me.txtroundoff.Name = "txtroundoff"
        Me.txtroundoff.Size = New System.Drawing.Size(148, 25)
        Me.txtroundoff.TabIndex = 382
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.BackColor = System.Drawing.Color.Transparent
        Me.Label40.Location = New System.Drawing.Point(741, 545)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(79, 17)
        Me.Label40.TabIndex = 383
        Me.Label40.Text = "Round Off :"
        '
        'btn8ePrint
        '
        Me.btn8ePrint.Location = New System.Drawing.Point(773, 576)
        Me.btn8ePrint.Name = "btn8ePrint"
        Me.btn8ePrint.Size = New System.Drawing.Size(73, 27)
        Me.btn8ePrint.TabIndex = 381
        Me.btn8ePrint.Text = "&8E Print"
        Me.btn8ePrint.UseVisualStyleBackColor = True
        Me.btn8ePrint.Visible = False
        '
        'txtcust
        '
        Me.txtcust.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtcust.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtcust.Location = New System.Drawing.Point(366, 25)
        Me.txtcust.Name = "txtcust"
        Me.txtcust.Size = New System.Drawing.Size(138, 25)
        Me.txtcust.TabIndex = 311
        Me.txtcust.Visible = False
        '
        'lblorderfor
        '
        Me.lblorderfor.AutoSize = True
        Me.lblorderfor.BackColor = System.Drawing.Color.Transparent
        Me.lblorderfor.Location = New System.Drawing.Point(286, 28)
        Me.lblorderfor.Name = "lblorderfor"
        Me.lblorderfor.Size = New System.Drawing.Size(76, 17)
        Me.lblorderfor.TabIndex = 378
        Me.lblorderfor.Text = "Order For :"
        Me.lblorderfor.Visible = False
        '
        'txtfyear
        '
        Me.txtfyear.Enabled = False
        Me.txtfyear.Location = New System.Drawing.Point(249, 2)
        Me.txtfyear.Name = "txtfyear"
        Me.txtfyear.Size = New System.Drawing.Size(28, 25)
        Me.txtfyear.TabIndex = 376
        Me.txtfyear.Visible = False
        '
        'txttin
        '
        Me.txttin.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txttin.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txttin.Location = New System.Drawing.Point(573, 82)
        Me.txttin.Name = "txttin"
        Me.txttin.Size = New System.Drawing.Size(105, 25)
        Me.txttin.TabIndex = 317
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Location = New System.Drawing.Point(511, 85)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(60, 17)
        Me.Label26.TabIndex = 375
        Me.Label26.Text = "Tin No. :"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(7, 375)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(58, 17)
        Me.Label38.TabIndex = 374
        Me.Label38.Text = "Label38"
        Me.Label38.Visible = False
        '
        'txtcheque
        '
        Me.txtcheque.Location = New System.Drawing.Point(89, 377)
        Me.txtcheque.Name = "txtcheque"
        Me.txtcheque.Size = New System.Drawing.Size(49, 25)
        Me.txtcheque.TabIndex = 373
        Me.txtcheque.Visible = False
        '
        'txtoeid
        '
        Me.txtoeid.Location = New System.Drawing.Point(65, 371)
        Me.txtoeid.Name = "txtoeid"
        Me.txtoeid.Size = New System.Drawing.Size(64, 25)
        Me.txtoeid.TabIndex = 372
        Me.txtoeid.Visible = False
        '
        'txtmodchamt
        '
        Me.txtmodchamt.Location = New System.Drawing.Point(33, 341)
        Me.txtmodchamt.Name = "txtmodchamt"
        Me.txtmodchamt.Size = New System.Drawing.Size(40, 25)
        Me.txtmodchamt.TabIndex = 371
        Me.txtmodchamt.Visible = False
        '
        'txtmodacno
        '
        Me.txtmodacno.Location = New System.Drawing.Point(93, 341)
        Me.txtmodacno.Name = "txtmodacno"
        Me.txtmodacno.Size = New System.Drawing.Size(61, 25)
        Me.txtmodacno.TabIndex = 370
        Me.txtmodacno.Visible = False
        '
        'txtmodpamt
        '
        Me.txtmodpamt.Location = New System.Drawing.Point(153, 345)
        Me.txtmodpamt.Name = "txtmodpamt"
        Me.txtmodpamt.Size = New System.Drawing.Size(46, 25)
        Me.txtmodpamt.TabIndex = 369
        Me.txtmodpamt.Visible = False
        '
        'txtbarcode
        '
        Me.txtbarcode.Enabled = False
        Me.txtbarcode.Location = New System.Drawing.Point(235, 1)
        Me.txtbarcode.Name = "txtbarcode"
        Me.txtbarcode.Size = New System.Drawing.Size(75, 25)
        Me.txtbarcode.TabIndex = 377
        Me.txtbarcode.Visible = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(412, -1)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(47, 26)
        Me.Button1.TabIndex = 362
        Me.Button1.Text = "Add"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'txtfright
        '
        Me.txtfright.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtfright.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtfright.Location = New System.Drawing.Point(824, 431)
        Me.txtfright.Name = "txtfright"
        Me.txtfright.Size = New System.Drawing.Size(148, 25)
        Me.txtfright.TabIndex = 339
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Location = New System.Drawing.Point(760, 435)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(60, 17)
        Me.Label36.TabIndex = 368
        Me.Label36.Text = "Freight :"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Location = New System.Drawing.Point(232, 403)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(47, 17)
        Me.Label32.TabIndex = 367
        Me.Label32.Text = "Bank :"
        '
        'cbobranch
        '
        Me.cbobranch.FormattingEnabled = True
        Me.cbobranch.Location = New System.Drawing.Point(281, 430)
        Me.cbobranch.Name = "cbobranch"
        Me.cbobranch.Size = New System.Drawing.Size(153, 25)
        Me.cbobranch.TabIndex = 325
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Location = New System.Drawing.Point(219, 433)
        Me.Label30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(60, 17)
        Me.Label30.TabIndex = 366
        Me.Label30.Text = "Branch :"
        '
        'cboaccno
        '
        Me.cboaccno.FormattingEnabled = True
        Me.cboaccno.Location = New System.Drawing.Point(281, 459)
        Me.cboaccno.Name = "cboaccno"
        Me.cboaccno.Size = New System.Drawing.Size(153, 25)
        Me.cboaccno.TabIndex = 327
        '
        'cbobank
        '
        Me.cbobank.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbobank.FormattingEnabled = True
        Me.cbobank.Location = New System.Drawing.Point(281, 400)
        Me.cbobank.Name = "cbobank"
        Me.cbobank.Size = New System.Drawing.Size(153, 25)
        Me.cbobank.TabIndex = 323
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Location = New System.Drawing.Point(191, 463)
        Me.Label31.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(88, 17)
        Me.Label31.TabIndex = 365
        Me.Label31.Text = "Account No :"
        '
        'txtbankcash
        '
        Me.txtbankcash.Location = New System.Drawing.Point(429, 309)
        Me.txtbankcash.Name = "txtbankcash"
        Me.txtbankcash.ReadOnly = True
        Me.txtbankcash.Size = New System.Drawing.Size(170, 25)
        Me.txtbankcash.TabIndex = 363
        Me.txtbankcash.Visible = False
        '
        'txtbillamt
        '
        Me.txtbillamt.Location = New System.Drawing.Point(256, 309)
        Me.txtbillamt.Name = "txtbillamt"
        Me.txtbillamt.ReadOnly = True
        Me.txtbillamt.Size = New System.Drawing.Size(170, 25)
        Me.txtbillamt.TabIndex = 361
        Me.txtbillamt.Visible = False
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Location = New System.Drawing.Point(165, 313)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(95, 17)
        Me.Label29.TabIndex = 360
        Me.Label29.Text = "Paid bill Amt :"
        Me.Label29.Visible = False
        '
        'txtdis
        '
        Me.txtdis.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtdis.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtdis.Location = New System.Drawing.Point(824, 403)
        Me.txtdis.Name = "txtdis"
        Me.txtdis.ReadOnly = True
        Me.txtdis.Size = New System.Drawing.Size(148, 25)
        Me.txtdis.TabIndex = 338
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Location = New System.Drawing.Point(749, 407)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(71, 17)
        Me.Label28.TabIndex = 359
        Me.Label28.Text = "Discount :"
        '
        'btnmodify
        '
        Me.btnmodify.Location = New System.Drawing.Point(939, 576)
        Me.btnmodify.Name = "btnmodify"
        Me.btnmodify.Size = New System.Drawing.Size(61, 27)
        Me.btnmodify.TabIndex = 346
        Me.btnmodify.Text = "&Modify"
        Me.btnmodify.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.btnsearch)
        Me.GroupBox2.Controls.Add(Me.txtsearchpno)
        Me.GroupBox2.Controls.Add(Me.Label25)
        Me.GroupBox2.Font = New System.Drawing.Font("Cambria", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.ForestGreen
        Me.GroupBox2.Location = New System.Drawing.Point(790, 4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(205, 48)
        Me.GroupBox2.TabIndex = 347
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Search to Modify"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label24.Font = New System.Drawing.Font("Cambria", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Red
        Me.Label24.Location = New System.Drawing.Point(-3, 1)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(145, 24)
        Me.Label24.TabIndex = 358
        Me.Label24.Text = "Purchase Entry"
        '
        'dtpcdate
        '
        Me.dtpcdate.Location = New System.Drawing.Point(281, 548)
        Me.dtpcdate.Name = "dtpcdate"
        Me.dtpcdate.Size = New System.Drawing.Size(114, 25)
        Me.dtpcdate.TabIndex = 331
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Location = New System.Drawing.Point(186, 551)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(93, 17)
        Me.Label23.TabIndex = 357
        Me.Label23.Text = "Cheque Date :"
        '
        'btnrefresh
        '
        Me.btnrefresh.Location = New System.Drawing.Point(891, 576)
        Me.btnrefresh.Name = "btnrefresh"
        Me.btnrefresh.Size = New System.Drawing.Size(49, 27)
        Me.btnrefresh.TabIndex = 345
        Me.btnrefresh.Text = "&Clear"
        Me.btnrefresh.UseVisualStyleBackColor = True
        '
        'txtoldbalance
        '
        Me.txtoldbalance.Location = New System.Drawing.Point(561, 399)
        Me.txtoldbalance.Name = "txtoldbalance"
        Me.txtoldbalance.ReadOnly = True
        Me.txtoldbalance.Size = New System.Drawing.Size(134, 25)
        Me.txtoldbalance.TabIndex = 333
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label22.Location = New System.Drawing.Point(471, 403)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(85, 15)
        Me.Label22.TabIndex = 356
        Me.Label22.Text = "Old Balance :"
        '
        'cb1
        '
        Me.cb1.AutoSize = True
        Me.cb1.Location = New System.Drawing.Point(975, 80)
        Me.cb1.Name = "cb1"
        Me.cb1.Size = New System.Drawing.Size(15, 14)
        Me.cb1.TabIndex = 355
        Me.cb1.UseVisualStyleBackColor = True
        Me.cb1.Visible = False
        '
        'txtPAmt
        '
        Me.txtPAmt.Location = New System.Drawing.Point(824, 487)
        Me.txtPAmt.Name = "txtPAmt"
        Me.txtPAmt.Size = New System.Drawing.Size(148, 25)
        Me.txtPAmt.TabIndex = 342
        '
        'txtBAmt
        '
        Me.txtBAmt.Location = New System.Drawing.Point(824, 515)
        Me.txtBAmt.Name = "txtBAmt"
        Me.txtBAmt.ReadOnly = True
        Me.txtBAmt.Size = New System.Drawing.Size(148, 25)
        Me.txtBAmt.TabIndex = 343
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Location = New System.Drawing.Point(703, 518)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(117, 17)
        Me.Label12.TabIndex = 353
        Me.Label12.Text = "Balance Amount :"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(726, 490)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(94, 17)
        Me.Label11.TabIndex = 354
        Me.Label11.Text = "Paid amount :"
        '
        'txtnetvalue
        '
        Me.txtnetvalue.Location = New System.Drawing.Point(561, 427)
        Me.txtnetvalue.Name = "txtnetvalue"
        Me.txtnetvalue.ReadOnly = True
        Me.txtnetvalue.Size = New System.Drawing.Size(134, 25)
        Me.txtnetvalue.TabIndex = 335
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Location = New System.Drawing.Point(484, 431)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(74, 17)
        Me.Label15.TabIndex = 352
        Me.Label15.Text = "Net Value :"
        '
        'cmbadv
        '
        Me.cmbadv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbadv.FormattingEnabled = True
        Me.cmbadv.Items.AddRange(New Object() {"None", "Reverse Charges"})
        Me.cmbadv.Location = New System.Drawing.Point(773, 83)
        Me.cmbadv.Name = "cmbadv"
        Me.cmbadv.Size = New System.Drawing.Size(136, 25)
        Me.cmbadv.TabIndex = 407
        '
        'txtst_code
        '
        Me.txtst_code.Location = New System.Drawing.Point(332, -3)
        Me.txtst_code.Name = "txtst_code"
        Me.txtst_code.Size = New System.Drawing.Size(23, 25)
        Me.txtst_code.TabIndex = 406
        Me.txtst_code.Visible = False
        '
        'cmbstate
        '
        Me.cmbstate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbstate.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbstate.FormattingEnabled = True
        Me.cmbstate.Location = New System.Drawing.Point(886, 55)
        Me.cmbstate.Name = "cmbstate"
        Me.cmbstate.Size = New System.Drawing.Size(110, 25)
        Me.cmbstate.TabIndex = 405
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.BackColor = System.Drawing.Color.Transparent
        Me.Label48.Location = New System.Drawing.Point(839, 61)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(46, 17)
        Me.Label48.TabIndex = 404
        Me.Label48.Text = "State :"
        '
        'txtgst
        '
        Me.txtgst.Location = New System.Drawing.Point(713, 57)
        Me.txtgst.Name = "txtgst"
        Me.txtgst.Size = New System.Drawing.Size(127, 25)
        Me.txtgst.TabIndex = 402
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.BackColor = System.Drawing.Color.Transparent
        Me.Label47.Location = New System.Drawing.Point(680, 59)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(40, 17)
        Me.Label47.TabIndex = 403
        Me.Label47.Text = "GST :"
        '
        'txtsgstt
        '
        Me.txtsgstt.Location = New System.Drawing.Point(609, 487)
        Me.txtsgstt.Name = "txtsgstt"
        Me.txtsgstt.ReadOnly = True
        Me.txtsgstt.Size = New System.Drawing.Size(37, 25)
        Me.txtsgstt.TabIndex = 401
        '
        'txtcgstt
        '
        Me.txtcgstt.Location = New System.Drawing.Point(561, 487)
        Me.txtcgstt.Name = "txtcgstt"
        Me.txtcgstt.ReadOnly = True
        Me.txtcgstt.Size = New System.Drawing.Size(44, 25)
        Me.txtcgstt.TabIndex = 400
        '
        'btn8EPrint1
        '
        Me.btn8EPrint1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn8EPrint1.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btn8EPrint1.Location = New System.Drawing.Point(695, 580)
        Me.btn8EPrint1.Name = "btn8EPrint1"
        Me.btn8EPrint1.Size = New System.Drawing.Size(75, 23)
        Me.btn8EPrint1.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnNormalPrint})
        Me.btn8EPrint1.TabIndex = 399
        Me.btn8EPrint1.Text = "&8E Print"
        '
        'btnNormalPrint
        '
        Me.btnNormalPrint.GlobalItem = False
        Me.btnNormalPrint.Name = "btnNormalPrint"
        Me.btnNormalPrint.Text = "&Normal Print"
        '
        'lblRefNo
        '
        Me.lblRefNo.AutoSize = True
        Me.lblRefNo.BackColor = System.Drawing.Color.Transparent
        Me.lblRefNo.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRefNo.ForeColor = System.Drawing.SystemColors.ButtonShadow
        Me.lblRefNo.Location = New System.Drawing.Point(152, 6)
        Me.lblRefNo.Name = "lblRefNo"
        Me.lblRefNo.Size = New System.Drawing.Size(35, 17)
        Me.lblRefNo.TabIndex = 398
        Me.lblRefNo.Text = "pno"
        '
        'ExpandablePanel3
        '
        Me.ExpandablePanel3.CanvasColor = System.Drawing.SystemColors.Control
        Me.ExpandablePanel3.CollapseDirection = DevComponents.DotNetBar.eCollapseDirection.TopToBottom
        Me.ExpandablePanel3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.ExpandablePanel3.Controls.Add(Me.TextBox2)
        Me.ExpandablePanel3.Expanded = False
        Me.ExpandablePanel3.ExpandedBounds = New System.Drawing.Rectangle(207, 427, 238, 176)
        Me.ExpandablePanel3.Location = New System.Drawing.Point(200, 578)
        Me.ExpandablePanel3.Name = "ExpandablePanel3"
        Me.ExpandablePanel3.Size = New System.Drawing.Size(238, 26)
        Me.ExpandablePanel3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel3.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandablePanel3.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ExpandablePanel3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.ExpandablePanel3.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.ExpandablePanel3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.ExpandablePanel3.Style.GradientAngle = 90
        Me.ExpandablePanel3.TabIndex = 397
        Me.ExpandablePanel3.TitleStyle.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel3.TitleStyle.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandablePanel3.TitleStyle.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ExpandablePanel3.TitleStyle.Border = DevComponents.DotNetBar.eBorderType.RaisedInner
        Me.ExpandablePanel3.TitleStyle.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandablePanel3.TitleStyle.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.ExpandablePanel3.TitleStyle.GradientAngle = 90
        Me.ExpandablePanel3.TitleText = "Shortcuts"
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(6, 25)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(226, 145)
        Me.TextBox2.TabIndex = 2
        Me.TextBox2.Text = "Alt+A - For add products" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Alt+S - For Save" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Alt+P - For Print" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Alt+R - For Reprint" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Alt+E - For Eprint" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Alt+8- For Tprint" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Alt+C - For Clear all" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Ctrl+D - Add Paid Amt"
        '
        'txtEcess
        '
        Me.txtEcess.Location = New System.Drawing.Point(608, 545)
        Me.txtEcess.Name = "txtEcess"
        Me.txtEcess.ReadOnly = True
        Me.txtEcess.Size = New System.Drawing.Size(87, 25)
        Me.txtEcess.TabIndex = 396
        '
        'txtHcess
        '
        Me.txtHcess.Location = New System.Drawing.Point(608, 574)
        Me.txtHcess.Name = "txtHcess"
        Me.txtHcess.ReadOnly = True
        Me.txtHcess.Size = New System.Drawing.Size(87, 25)
        Me.txtHcess.TabIndex = 395
        '
        'txtHcessPer
        '
        Me.txtHcessPer.Location = New System.Drawing.Point(561, 575)
        Me.txtHcessPer.Name = "txtHcessPer"
        Me.txtHcessPer.Size = New System.Drawing.Size(45, 25)
        Me.txtHcessPer.TabIndex = 391
        '
        'lblHcess
        '
        Me.lblHcess.AutoSize = True
        Me.lblHcess.BackColor = System.Drawing.Color.Transparent
        Me.lblHcess.Location = New System.Drawing.Point(482, 579)
        Me.lblHcess.Name = "lblHcess"
        Me.lblHcess.Size = New System.Drawing.Size(75, 17)
        Me.lblHcess.TabIndex = 394
        Me.lblHcess.Text = "H.Ed.Cess :"
        '
        'lblEcess
        '
        Me.lblEcess.AutoSize = True
        Me.lblEcess.BackColor = System.Drawing.Color.Transparent
        Me.lblEcess.Location = New System.Drawing.Point(495, 551)
        Me.lblEcess.Name = "lblEcess"
        Me.lblEcess.Size = New System.Drawing.Size(62, 17)
        Me.lblEcess.TabIndex = 393
        Me.lblEcess.Text = "Ed.Cess :"
        '
        'txtECessPer
        '
        Me.txtECessPer.Location = New System.Drawing.Point(561, 545)
        Me.txtECessPer.Name = "txtECessPer"
        Me.txtECessPer.Size = New System.Drawing.Size(45, 25)
        Me.txtECessPer.TabIndex = 392
        '
        'ToolTip1
        '
        Me.ToolTip1.ToolTipTitle = "Item Name"
        '
        'btnAdd
        '
        Me.btnAdd.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAdd.Location = New System.Drawing.Point(944, 61)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(53, 26)
        Me.SuperTooltip1.SetSuperTooltip(Me.btnAdd, New DevComponents.DotNetBar.SuperTooltipInfo("Add", "", "Add Items", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray, True, True, New System.Drawing.Size(100, 21)))
        Me.btnAdd.TabIndex = 13
        Me.btnAdd.Text = "&Add"
        Me.ToolTip1.SetToolTip(Me.btnAdd, "Add")
        Me.btnAdd.UseVisualStyleBackColor = True
        '
        'SuperTooltip1
        '
        Me.SuperTooltip1.DelayTooltipHideDuration = 500
        Me.SuperTooltip1.MaximumWidth = 500
        Me.SuperTooltip1.ShowTooltipImmediately = True
        '
        'cboitem
        '
        Me.cboitem.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cboitem.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboitem.FormattingEnabled = True
        Me.cboitem.Location = New System.Drawing.Point(133, 18)
        Me.cboitem.Name = "cboitem"
        Me.cboitem.Size = New System.Drawing.Size(168, 25)
        Me.SuperTooltip1.SetSuperTooltip(Me.cboitem, New DevComponents.DotNetBar.SuperTooltipInfo("Item Name", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray))
        Me.cboitem.TabIndex = 1
        '
        'txttax
        '
        Me.txttax.Location = New System.Drawing.Point(650, 487)
        Me.txttax.Name = "txttax"
        Me.txttax.ReadOnly = True
        Me.txttax.Size = New System.Drawing.Size(44, 25)
        Me.txttax.TabIndex = 336
        '
        'txtcgst
        '
        Me.txtcgst.Location = New System.Drawing.Point(783, 18)
        Me.txtcgst.Name = "txtcgst"
        Me.txtcgst.Size = New System.Drawing.Size(55, 25)
        Me.txtcgst.TabIndex = 242
        '
        'txtsgst
        '
        Me.txtsgst.Location = New System.Drawing.Point(840, 17)
        Me.txtsgst.Name = "txtsgst"
        Me.txtsgst.Size = New System.Drawing.Size(57, 25)
        Me.txtsgst.TabIndex = 240
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.BackColor = System.Drawing.Color.Transparent
        Me.Label45.Location = New System.Drawing.Point(844, -2)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(47, 17)
        Me.Label45.TabIndex = 241
        Me.Label45.Text = "SGST :"
        '
        'ComboBoxEx1
        '
        Me.ComboBoxEx1.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.ComboBoxEx1.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxEx1.DisplayMember = "Text"
        Me.ComboBoxEx1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboBoxEx1.FormattingEnabled = True
        Me.ComboBoxEx1.ItemHeight = 19
        Me.ComboBoxEx1.Location = New System.Drawing.Point(10, 18)
        Me.ComboBoxEx1.Name = "ComboBoxEx1"
        Me.ComboBoxEx1.Size = New System.Drawing.Size(413, 25)
        Me.ComboBoxEx1.TabIndex = 238
        '
        'btnNew
        '
        Me.btnNew.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnNew.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnNew.ForeColor = System.Drawing.Color.Red
        Me.btnNew.Location = New System.Drawing.Point(871, 62)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(72, 26)
        Me.btnNew.TabIndex = 237
        Me.btnNew.Text = "&New Item"
        '
        'lblRate
        '
        Me.lblRate.AutoSize = True
        Me.lblRate.BackColor = System.Drawing.Color.Transparent
        Me.lblRate.Location = New System.Drawing.Point(75, 44)
        Me.lblRate.Name = "lblRate"
        Me.lblRate.Size = New System.Drawing.Size(57, 17)
        Me.lblRate.TabIndex = 235
        Me.lblRate.Text = "UP/Qty"
        Me.lblRate.Visible = False
        '
        'txtRate
        '
        Me.txtRate.Location = New System.Drawing.Point(67, 65)
        Me.txtRate.Name = "txtRate"
        Me.txtRate.ReadOnly = True
        Me.txtRate.Size = New System.Drawing.Size(74, 25)
        Me.txtRate.TabIndex = 234
        Me.txtRate.Visible = False
        '
        'txtDutyTaxPer
        '
        Me.txtDutyTaxPer.Location = New System.Drawing.Point(9, 65)
        Me.txtDutyTaxPer.Name = "txtDutyTaxPer"
        Me.txtDutyTaxPer.Size = New System.Drawing.Size(53, 25)
        Me.txtDutyTaxPer.TabIndex = 236
        Me.txtDutyTaxPer.Visible = False
        '
        'lbldutytax
        '
        Me.lbldutytax.AutoSize = True
        Me.lbldutytax.BackColor = System.Drawing.Color.Transparent
        Me.lbldutytax.Location = New System.Drawing.Point(2, 44)
        Me.lbldutytax.Name = "lbldutytax"
        Me.lbldutytax.Size = New System.Drawing.Size(61, 17)
        Me.lbldutytax.TabIndex = 233
        Me.lbldutytax.Text = "DutyTax"
        Me.lbldutytax.Visible = False
        '
        'dtexpiry
        '
        Me.dtexpiry.Location = New System.Drawing.Point(767, 64)
        Me.dtexpiry.Name = "dtexpiry"
        Me.dtexpiry.Size = New System.Drawing.Size(99, 25)
        Me.dtexpiry.TabIndex = 229
        '
        'lblexp
        '
        Me.lblexp.AutoSize = True
        Me.lblexp.BackColor = System.Drawing.Color.Transparent
        Me.lblexp.Location = New System.Drawing.Point(770, 45)
        Me.lblexp.Name = "lblexp"
        Me.lblexp.Size = New System.Drawing.Size(79, 17)
        Me.lblexp.TabIndex = 228
        Me.lblexp.Text = "ExpiryDate"
        '
        'lblWsper
        '
        Me.lblWsper.AutoSize = True
        Me.lblWsper.BackColor = System.Drawing.Color.Transparent
        Me.lblWsper.Location = New System.Drawing.Point(165, 45)
        Me.lblWsper.Name = "lblWsper"
        Me.lblWsper.Size = New System.Drawing.Size(48, 17)
        Me.lblWsper.TabIndex = 227
        Me.lblWsper.Text = "WS % "
        '
        'lblRsper
        '
        Me.lblRsper.AutoSize = True
        Me.lblRsper.BackColor = System.Drawing.Color.Transparent
        Me.lblRsper.Location = New System.Drawing.Point(217, 45)
        Me.lblRsper.Name = "lblRsper"
        Me.lblRsper.Size = New System.Drawing.Size(43, 17)
        Me.lblRsper.TabIndex = 226
        Me.lblRsper.Text = "R S %"
        '
        'txtRsper
        '
        Me.txtRsper.Location = New System.Drawing.Point(218, 65)
        Me.txtRsper.Name = "txtRsper"
        Me.txtRsper.Size = New System.Drawing.Size(47, 25)
        Me.txtRsper.TabIndex = 225
        '
        'txtwsper
        '
        Me.txtwsper.Location = New System.Drawing.Point(164, 65)
        Me.txtwsper.Name = "txtwsper"
        Me.txtwsper.Size = New System.Drawing.Size(53, 25)
        Me.txtwsper.TabIndex = 224
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(895, -1)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(105, 17)
        Me.Label35.TabIndex = 223
        Me.Label35.Text = "Selling Price In:"
        '
        'cboType
        '
        Me.cboType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboType.FormattingEnabled = True
        Me.cboType.Items.AddRange(New Object() {"Direct", "Percentage"})
        Me.cboType.Location = New System.Drawing.Point(904, 18)
        Me.cboType.Name = "cboType"
        Me.cboType.Size = New System.Drawing.Size(93, 25)
        Me.cboType.TabIndex = 222
        '
        'lblQty1
        '
        Me.lblQty1.AutoSize = True
        Me.lblQty1.Location = New System.Drawing.Point(670, -3)
        Me.lblQty1.Name = "lblQty1"
        Me.lblQty1.Size = New System.Drawing.Size(31, 17)
        Me.lblQty1.TabIndex = 221
        Me.lblQty1.Text = "Qty"
        '
        'cbosubcat
        '
        Me.cbosubcat.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbosubcat.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbosubcat.FormattingEnabled = True
        Me.cbosubcat.Location = New System.Drawing.Point(302, 19)
        Me.cbosubcat.Name = "cbosubcat"
        Me.cbosubcat.Size = New System.Drawing.Size(121, 25)
        Me.cbosubcat.TabIndex = 2
        '
        'Subcategory
        '
        Me.Subcategory.AutoSize = True
        Me.Subcategory.BackColor = System.Drawing.Color.Transparent
        Me.Subcategory.Location = New System.Drawing.Point(299, -2)
        Me.Subcategory.Name = "Subcategory"
        Me.Subcategory.Size = New System.Drawing.Size(86, 17)
        Me.Subcategory.TabIndex = 220
        Me.Subcategory.Text = "Subcategory"
        Me.Subcategory.Visible = False
        '
        'lblsqty
        '
        Me.lblsqty.AutoSize = True
        Me.lblsqty.Location = New System.Drawing.Point(359, 43)
        Me.lblsqty.Name = "lblsqty"
        Me.lblsqty.Size = New System.Drawing.Size(31, 17)
        Me.lblsqty.TabIndex = 218
        Me.lblsqty.Text = "Qty"
        '
        'lblQty
        '
        Me.lblQty.AutoSize = True
        Me.lblQty.Location = New System.Drawing.Point(589, -2)
        Me.lblQty.Name = "lblQty"
        Me.lblQty.Size = New System.Drawing.Size(43, 17)
        Me.lblQty.TabIndex = 217
        Me.lblQty.Text = "(Qty)"
        '
        'lblwcomm
        '
        Me.lblwcomm.AutoSize = True
        Me.lblwcomm.BackColor = System.Drawing.Color.Transparent
        Me.lblwcomm.Location = New System.Drawing.Point(147, 66)
        Me.lblwcomm.Name = "lblwcomm"
        Me.lblwcomm.Size = New System.Drawing.Size(16, 17)
        Me.lblwcomm.TabIndex = 135
        Me.lblwcomm.Text = "0"
        Me.lblwcomm.Visible = False
        '
        'lblcomm
        '
        Me.lblcomm.AutoSize = True
        Me.lblcomm.BackColor = System.Drawing.Color.Transparent
        Me.lblcomm.Location = New System.Drawing.Point(130, 70)
        Me.lblcomm.Name = "lblcomm"
        Me.lblcomm.Size = New System.Drawing.Size(16, 17)
        Me.lblcomm.TabIndex = 134
        Me.lblcomm.Text = "0"
        Me.lblcomm.Visible = False
        '
        'txtmrp
        '
        Me.txtmrp.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtmrp.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtmrp.Location = New System.Drawing.Point(400, 65)
        Me.txtmrp.Name = "txtmrp"
        Me.txtmrp.Size = New System.Drawing.Size(65, 25)
        Me.txtmrp.TabIndex = 10
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.BackColor = System.Drawing.Color.Transparent
        Me.Label41.Location = New System.Drawing.Point(409, 46)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(38, 17)
        Me.Label41.TabIndex = 133
        Me.Label41.Text = "MRP"
        '
        'txtdisper
        '
        Me.txtdisper.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtdisper.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtdisper.Location = New System.Drawing.Point(712, 18)
        Me.txtdisper.Name = "txtdisper"
        Me.txtdisper.Size = New System.Drawing.Size(65, 25)
        Me.txtdisper.TabIndex = 6
        '
        'txtwsp
        '
        Me.txtwsp.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtwsp.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtwsp.Location = New System.Drawing.Point(267, 65)
        Me.txtwsp.Name = "txtwsp"
        Me.txtwsp.Size = New System.Drawing.Size(65, 25)
        Me.txtwsp.TabIndex = 9
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.Location = New System.Drawing.Point(277, 45)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(40, 17)
        Me.Label39.TabIndex = 129
        Me.Label39.Text = "W Sp"
        '
        'txtsp
        '
        Me.txtsp.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtsp.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtsp.Location = New System.Drawing.Point(334, 65)
        Me.txtsp.Name = "txtsp"
        Me.txtsp.Size = New System.Drawing.Size(65, 25)
        Me.txtsp.TabIndex = 8
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Location = New System.Drawing.Point(336, 44)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(30, 17)
        Me.Label34.TabIndex = 125
        Me.Label34.Text = "Sp/"
        '
        'txtbcode
        '
        Me.txtbcode.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtbcode.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtbcode.Location = New System.Drawing.Point(452, 17)
        Me.txtbcode.Name = "txtbcode"
        Me.txtbcode.Size = New System.Drawing.Size(99, 25)
        Me.txtbcode.TabIndex = 3
        '
        'lblbcode
        '
        Me.lblbcode.AutoSize = True
        Me.lblbcode.BackColor = System.Drawing.Color.Transparent
        Me.lblbcode.Location = New System.Drawing.Point(477, -1)
        Me.lblbcode.Name = "lblbcode"
        Me.lblbcode.Size = New System.Drawing.Size(81, 17)
        Me.lblbcode.TabIndex = 127
        Me.lblbcode.Text = "Batch/MRP"
        '
        'txtrack
        '
        Me.txtrack.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtrack.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtrack.Location = New System.Drawing.Point(467, 65)
        Me.txtrack.Name = "txtrack"
        Me.txtrack.Size = New System.Drawing.Size(38, 25)
        Me.txtrack.TabIndex = 11
        Me.txtrack.Text = "0"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Location = New System.Drawing.Point(463, 45)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(39, 17)
        Me.Label21.TabIndex = 27
        Me.Label21.Text = "Rack"
        '
        'txtcno
        '
        Me.txtcno.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtcno.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtcno.Location = New System.Drawing.Point(281, 489)
        Me.txtcno.Name = "txtcno"
        Me.txtcno.Size = New System.Drawing.Size(153, 25)
        Me.txtcno.TabIndex = 328
        '
        'txtfree
        '
        Me.txtfree.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtfree.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtfree.Location = New System.Drawing.Point(507, 64)
        Me.txtfree.Name = "txtfree"
        Me.txtfree.Size = New System.Drawing.Size(77, 25)
        Me.txtfree.TabIndex = 12
        Me.txtfree.Text = "0"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Location = New System.Drawing.Point(513, 44)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(65, 17)
        Me.Label27.TabIndex = 123
        Me.Label27.Text = "Free  Qty"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Location = New System.Drawing.Point(132, -1)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(77, 17)
        Me.Label20.TabIndex = 25
        Me.Label20.Text = "Select Item"
        '
        'txtup
        '
        Me.txtup.Location = New System.Drawing.Point(636, 18)
        Me.txtup.Name = "txtup"
        Me.txtup.Size = New System.Drawing.Size(74, 25)
        Me.txtup.TabIndex = 5
        '
        'txttaxvalue
        '
        Me.txttaxvalue.Location = New System.Drawing.Point(783, 18)
        Me.txttaxvalue.Name = "txttaxvalue"
        Me.txttaxvalue.Size = New System.Drawing.Size(115, 25)
        Me.txttaxvalue.TabIndex = 7
        Me.txttaxvalue.Visible = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Location = New System.Drawing.Point(649, -2)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(33, 17)
        Me.Label18.TabIndex = 23
        Me.Label18.Text = "Up/"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Location = New System.Drawing.Point(783, -2)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(45, 17)
        Me.Label16.TabIndex = 21
        Me.Label16.Text = "CGST:"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.txtlanding)
        Me.Panel1.Controls.Add(Me.Label51)
        Me.Panel1.Controls.Add(Me.chkneedbatch)
        Me.Panel1.Controls.Add(Me.lblQty1)
        Me.Panel1.Controls.Add(Me.Label18)
        Me.Panel1.Controls.Add(Me.chkdis)
        Me.Panel1.Controls.Add(Me.chkgross)
        Me.Panel1.Controls.Add(Me.Label16)
        Me.Panel1.Controls.Add(Me.txtgross)
        Me.Panel1.Controls.Add(Me.lblbcode)
        Me.Panel1.Controls.Add(Me.Label49)
        Me.Panel1.Controls.Add(Me.chkslno)
        Me.Panel1.Controls.Add(Me.lblexp)
        Me.Panel1.Controls.Add(Me.txtSlNo)
        Me.Panel1.Controls.Add(Me.txtcgst)
        Me.Panel1.Controls.Add(Me.txtsgst)
        Me.Panel1.Controls.Add(Me.Label45)
        Me.Panel1.Controls.Add(Me.ComboBoxEx1)
        Me.Panel1.Controls.Add(Me.btnNew)
        Me.Panel1.Controls.Add(Me.lblRate)
        Me.Panel1.Controls.Add(Me.txtRate)
        Me.Panel1.Controls.Add(Me.txtDutyTaxPer)
        Me.Panel1.Controls.Add(Me.lbldutytax)
        Me.Panel1.Controls.Add(Me.dtexpiry)
        Me.Panel1.Controls.Add(Me.lblWsper)
        Me.Panel1.Controls.Add(Me.lblRsper)
        Me.Panel1.Controls.Add(Me.txtRsper)
        Me.Panel1.Controls.Add(Me.txtwsper)
        Me.Panel1.Controls.Add(Me.Label35)
        Me.Panel1.Controls.Add(Me.cboType)
        Me.Panel1.Controls.Add(Me.cbosubcat)
        Me.Panel1.Controls.Add(Me.Subcategory)
        Me.Panel1.Controls.Add(Me.lblsqty)
        Me.Panel1.Controls.Add(Me.lblQty)
        Me.Panel1.Controls.Add(Me.lblwcomm)
        Me.Panel1.Controls.Add(Me.lblcomm)
        Me.Panel1.Controls.Add(Me.txtmrp)
        Me.Panel1.Controls.Add(Me.Label41)
        Me.Panel1.Controls.Add(Me.txtdisper)
        Me.Panel1.Controls.Add(Me.txtwsp)
        Me.Panel1.Controls.Add(Me.Label39)
        Me.Panel1.Controls.Add(Me.txtsp)
        Me.Panel1.Controls.Add(Me.Label34)
        Me.Panel1.Controls.Add(Me.txtbcode)
        Me.Panel1.Controls.Add(Me.txtrack)
        Me.Panel1.Controls.Add(Me.Label21)
        Me.Panel1.Controls.Add(Me.txtfree)
        Me.Panel1.Controls.Add(Me.Label27)
        Me.Panel1.Controls.Add(Me.cboitem)
        Me.Panel1.Controls.Add(Me.Label20)
        Me.Panel1.Controls.Add(Me.txtup)
        Me.Panel1.Controls.Add(Me.txttaxvalue)
        Me.Panel1.Controls.Add(Me.btnAdd)
        Me.Panel1.Controls.Add(Me.txtQty)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.cbocompany)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.lbldiscount)
        Me.Panel1.Controls.Add(Me.Label46)
        Me.Panel1.Location = New System.Drawing.Point(-4, 109)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1004, 97)
        Me.Panel1.TabIndex = 318
        '
        'txtlanding
        '
        Me.txtlanding.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtlanding.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtlanding.Location = New System.Drawing.Point(691, 64)
        Me.txtlanding.Name = "txtlanding"
        Me.txtlanding.Size = New System.Drawing.Size(74, 25)
        Me.txtlanding.TabIndex = 423
        Me.txtlanding.Text = "0"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.BackColor = System.Drawing.Color.Transparent
        Me.Label51.Location = New System.Drawing.Point(686, 47)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(88, 17)
        Me.Label51.TabIndex = 424
        Me.Label51.Text = "Landing Cost"
        '
        'chkneedbatch
        '
        Me.chkneedbatch.AutoSize = True
        Me.chkneedbatch.Location = New System.Drawing.Point(467, 3)
        Me.chkneedbatch.Name = "chkneedbatch"
        Me.chkneedbatch.Size = New System.Drawing.Size(15, 14)
        Me.chkneedbatch.TabIndex = 422
        Me.chkneedbatch.UseVisualStyleBackColor = True
        '
        'chkdis
        '
        Me.chkdis.AutoSize = True
        Me.chkdis.Location = New System.Drawing.Point(712, 1)
        Me.chkdis.Name = "chkdis"
        Me.chkdis.Size = New System.Drawing.Size(15, 14)
        Me.chkdis.TabIndex = 419
        Me.chkdis.UseVisualStyleBackColor = True
        '
        'chkgross
        '
        Me.chkgross.AutoSize = True
        Me.chkgross.Location = New System.Drawing.Point(633, 1)
        Me.chkgross.Name = "chkgross"
        Me.chkgross.Size = New System.Drawing.Size(15, 14)
        Me.chkgross.TabIndex = 417
        Me.chkgross.UseVisualStyleBackColor = True
        '
        'txtgross
        '
        Me.txtgross.Location = New System.Drawing.Point(635, 19)
        Me.txtgross.Name = "txtgross"
        Me.txtgross.Size = New System.Drawing.Size(74, 25)
        Me.txtgross.TabIndex = 421
        Me.txtgross.Visible = False
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.BackColor = System.Drawing.Color.Transparent
        Me.Label49.Location = New System.Drawing.Point(394, 0)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(71, 17)
        Me.Label49.TabIndex = 410
        Me.Label49.Text = "Same Slno"
        Me.Label49.Visible = False
        '
        'chkslno
        '
        Me.chkslno.AutoSize = True
        Me.chkslno.Location = New System.Drawing.Point(426, 23)
        Me.chkslno.Name = "chkslno"
        Me.chkslno.Size = New System.Drawing.Size(15, 14)
        Me.chkslno.TabIndex = 409
        Me.chkslno.UseVisualStyleBackColor = True
        Me.chkslno.Visible = False
        '
        'txtSlNo
        '
        '
        '
        '
        Me.txtSlNo.Border.Class = "TextBoxBorder"
        Me.txtSlNo.Location = New System.Drawing.Point(585, 65)
        Me.txtSlNo.Name = "txtSlNo"
        Me.txtSlNo.Size = New System.Drawing.Size(104, 25)
        Me.txtSlNo.TabIndex = 279
        '
        'txtQty
        '
        Me.txtQty.Location = New System.Drawing.Point(553, 18)
        Me.txtQty.Name = "txtQty"
        Me.txtQty.Size = New System.Drawing.Size(76, 25)
        Me.txtQty.TabIndex = 4
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(553, -2)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(37, 17)
        Me.Label8.TabIndex = 19
        Me.Label8.Text = "Qty  "
        '
        'cbocompany
        '
        Me.cbocompany.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbocompany.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbocompany.FormattingEnabled = True
        Me.cbocompany.Location = New System.Drawing.Point(25, 18)
        Me.cbocompany.Name = "cbocompany"
        Me.cbocompany.Size = New System.Drawing.Size(127, 25)
        Me.cbocompany.TabIndex = 0
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(3, -1)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(70, 17)
        Me.Label7.TabIndex = 17
        Me.Label7.Text = "Company "
        Me.Label7.Visible = False
        '
        'lbldiscount
        '
        Me.lbldiscount.AutoSize = True
        Me.lbldiscount.BackColor = System.Drawing.Color.Transparent
        Me.lbldiscount.Location = New System.Drawing.Point(728, -2)
        Me.lbldiscount.Name = "lbldiscount"
        Me.lbldiscount.Size = New System.Drawing.Size(41, 17)
        Me.lbldiscount.TabIndex = 131
        Me.lbldiscount.Text = "Dis%"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.BackColor = System.Drawing.Color.Transparent
        Me.Label46.Location = New System.Drawing.Point(580, 48)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(127, 17)
        Me.Label46.TabIndex = 280
        Me.Label46.Text = "Serial No( eg-1,2,) :"
        '
        'txtPlace
        '
        Me.txtPlace.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtPlace.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtPlace.Location = New System.Drawing.Point(366, 54)
        Me.txtPlace.Name = "txtPlace"
        Me.txtPlace.Size = New System.Drawing.Size(138, 25)
        Me.txtPlace.TabIndex = 314
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(313, 59)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(49, 17)
        Me.Label5.TabIndex = 334
        Me.Label5.Text = "Place :"
        '
        'txtRemarks
        '
        Me.txtRemarks.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtRemarks.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtRemarks.Location = New System.Drawing.Point(366, 82)
        Me.txtRemarks.Name = "txtRemarks"
        Me.txtRemarks.Size = New System.Drawing.Size(138, 25)
        Me.txtRemarks.TabIndex = 315
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(293, 86)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(70, 17)
        Me.Label6.TabIndex = 332
        Me.Label6.Text = "Remarks :"
        '
        'dtppDate
        '
        Me.dtppDate.Location = New System.Drawing.Point(573, 54)
        Me.dtppDate.Name = "dtppDate"
        Me.dtppDate.Size = New System.Drawing.Size(105, 25)
        Me.dtppDate.TabIndex = 316
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Red
        Me.Label3.Location = New System.Drawing.Point(521, 57)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(49, 15)
        Me.Label3.TabIndex = 330
        Me.Label3.Text = "Pdate :"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(1, 83)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(85, 17)
        Me.Label4.TabIndex = 326
        Me.Label4.Text = "Distributor :"
        '
        'txtInvoiceNo
        '
        Me.txtInvoiceNo.Location = New System.Drawing.Point(88, 52)
        Me.txtInvoiceNo.Name = "txtInvoiceNo"
        Me.txtInvoiceNo.Size = New System.Drawing.Size(114, 25)
        Me.txtInvoiceNo.TabIndex = 312
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(1, 55)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(86, 17)
        Me.Label2.TabIndex = 324
        Me.Label2.Text = "Invoice No  :"
        '
        'lblPNo
        '
        Me.lblPNo.AutoSize = True
        Me.lblPNo.BackColor = System.Drawing.Color.Transparent
        Me.lblPNo.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPNo.Location = New System.Drawing.Point(91, 28)
        Me.lblPNo.Name = "lblPNo"
        Me.lblPNo.Size = New System.Drawing.Size(35, 17)
        Me.lblPNo.TabIndex = 321
        Me.lblPNo.Text = "pno"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Green
        Me.Label1.Location = New System.Drawing.Point(41, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(44, 17)
        Me.Label1.TabIndex = 319
        Me.Label1.Text = " PNO:"
        '
        'btnPurchase
        '
        Me.btnPurchase.Location = New System.Drawing.Point(845, 576)
        Me.btnPurchase.Name = "btnPurchase"
        Me.btnPurchase.Size = New System.Drawing.Size(46, 27)
        Me.btnPurchase.TabIndex = 344
        Me.btnPurchase.Text = "&Save"
        Me.btnPurchase.UseVisualStyleBackColor = True
        '
        'txtTAmt
        '
        Me.txtTAmt.Location = New System.Drawing.Point(824, 459)
        Me.txtTAmt.Name = "txtTAmt"
        Me.txtTAmt.ReadOnly = True
        Me.txtTAmt.Size = New System.Drawing.Size(148, 25)
        Me.txtTAmt.TabIndex = 340
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Red
        Me.Label10.Location = New System.Drawing.Point(711, 463)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(109, 17)
        Me.Label10.TabIndex = 341
        Me.Label10.Text = "Total Amount :"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.ExpandablePanel1)
        Me.GroupBox1.Controls.Add(Me.rb4)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.rb3)
        Me.GroupBox1.Controls.Add(Me.rb2)
        Me.GroupBox1.Controls.Add(Me.rb1)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(-4, 405)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(194, 128)
        Me.GroupBox1.TabIndex = 322
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Mode of Payment"
        '
        'ExpandablePanel1
        '
        Me.ExpandablePanel1.AnimationTime = 500
        Me.ExpandablePanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.ExpandablePanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.ExpandablePanel1.Controls.Add(Me.rb6)
        Me.ExpandablePanel1.Controls.Add(Me.rb5)
        Me.ExpandablePanel1.Expanded = False
        Me.ExpandablePanel1.ExpandedBounds = New System.Drawing.Rectangle(54, 65, 137, 63)
        Me.ExpandablePanel1.Location = New System.Drawing.Point(54, 65)
        Me.ExpandablePanel1.Name = "ExpandablePanel1"
        Me.ExpandablePanel1.Size = New System.Drawing.Size(137, 26)
        Me.ExpandablePanel1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandablePanel1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ExpandablePanel1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.ExpandablePanel1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.ExpandablePanel1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.ExpandablePanel1.Style.GradientAngle = 90
        Me.ExpandablePanel1.TabIndex = 216
        Me.ExpandablePanel1.TitleStyle.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel1.TitleStyle.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandablePanel1.TitleStyle.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ExpandablePanel1.TitleStyle.Border = DevComponents.DotNetBar.eBorderType.RaisedInner
        Me.ExpandablePanel1.TitleStyle.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandablePanel1.TitleStyle.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.ExpandablePanel1.TitleStyle.GradientAngle = 90
        Me.ExpandablePanel1.TitleText = "Select Anyone"
        '
        'rb6
        '
        Me.rb6.AutoSize = True
        Me.rb6.Location = New System.Drawing.Point(74, 29)
        Me.rb6.Name = "rb6"
        Me.rb6.Size = New System.Drawing.Size(55, 21)
        Me.rb6.TabIndex = 4
        Me.rb6.TabStop = True
        Me.rb6.Text = "Cash"
        Me.rb6.UseVisualStyleBackColor = True
        '
        'rb5
        '
        Me.rb5.AutoSize = True
        Me.rb5.Location = New System.Drawing.Point(3, 30)
        Me.rb5.Name = "rb5"
        Me.rb5.Size = New System.Drawing.Size(72, 21)
        Me.rb5.TabIndex = 3
        Me.rb5.TabStop = True
        Me.rb5.Text = "Cheque"
        Me.rb5.UseVisualStyleBackColor = True
        '
        'rb4
        '
        Me.rb4.AutoSize = True
        Me.rb4.Location = New System.Drawing.Point(4, 67)
        Me.rb4.Name = "rb4"
        Me.rb4.Size = New System.Drawing.Size(56, 21)
        Me.rb4.TabIndex = 215
        Me.rb4.TabStop = True
        Me.rb4.Text = "Both"
        Me.rb4.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(74, 14)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(97, 17)
        Me.Label9.TabIndex = 78
        Me.Label9.Text = "Through Bank"
        '
        'rb3
        '
        Me.rb3.AutoSize = True
        Me.rb3.Location = New System.Drawing.Point(142, 30)
        Me.rb3.Name = "rb3"
        Me.rb3.Size = New System.Drawing.Size(55, 21)
        Me.rb3.TabIndex = 2
        Me.rb3.TabStop = True
        Me.rb3.Text = "Cash"
        Me.rb3.UseVisualStyleBackColor = True
        '
        'rb2
        '
        Me.rb2.AutoSize = True
        Me.rb2.Location = New System.Drawing.Point(71, 30)
        Me.rb2.Name = "rb2"
        Me.rb2.Size = New System.Drawing.Size(72, 21)
        Me.rb2.TabIndex = 1
        Me.rb2.TabStop = True
        Me.rb2.Text = "Cheque"
        Me.rb2.UseVisualStyleBackColor = True
        '
        'rb1
        '
        Me.rb1.AutoSize = True
        Me.rb1.Location = New System.Drawing.Point(5, 29)
        Me.rb1.Name = "rb1"
        Me.rb1.Size = New System.Drawing.Size(55, 21)
        Me.rb1.TabIndex = 0
        Me.rb1.TabStop = True
        Me.rb1.Text = "Cash"
        Me.rb1.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Location = New System.Drawing.Point(515, 520)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(42, 17)
        Me.Label14.TabIndex = 350
        Me.Label14.Text = "Cess :"
        '
        'txtcess
        '
        Me.txtcess.Location = New System.Drawing.Point(561, 517)
        Me.txtcess.Name = "txtcess"
        Me.txtcess.ReadOnly = True
        Me.txtcess.Size = New System.Drawing.Size(134, 25)
        Me.txtcess.TabIndex = 337
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Location = New System.Drawing.Point(435, 490)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(120, 17)
        Me.Label13.TabIndex = 351
        Me.Label13.Text = "CGST|SGST|IGST :"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Location = New System.Drawing.Point(197, 492)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(82, 17)
        Me.Label17.TabIndex = 348
        Me.Label17.Text = "Cheque No :"
        '
        'txtcamt
        '
        Me.txtcamt.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtcamt.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtcamt.Location = New System.Drawing.Point(281, 518)
        Me.txtcamt.Name = "txtcamt"
        Me.txtcamt.Size = New System.Drawing.Size(153, 25)
        Me.txtcamt.TabIndex = 329
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Location = New System.Drawing.Point(214, 522)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(65, 17)
        Me.Label19.TabIndex = 349
        Me.Label19.Text = "Amount :"
        '
        'dgv
        '
        Me.dgv.BackgroundColor = System.Drawing.Color.White
        Me.dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colbtnRemove, Me.colslno, Me.colcompany, Me.colitem, Me.colQuantity, Me.colRate, Me.colup, Me.coltax, Me.coltaxamt, Me.colcess, Me.coltotal, Me.colrack, Me.coltype, Me.colcategory, Me.colnv, Me.colfree, Me.colsp, Me.colbcode, Me.colventor, Me.colwsp, Me.coldisper, Me.coldisamt, Me.colmrp, Me.colcomm, Me.colwcomm, Me.colbarcode, Me.colSubcategory, Me.colexpdate, Me.coldutyper, Me.coldutytax, Me.colnetdutytax, Me.colCGST, Me.CGSTamt, Me.colSGST, Me.SGSTamt, Me.colcomputer_slno, Me.colitemcode, Me.collanding, Me.coltotal1})
        Me.dgv.Location = New System.Drawing.Point(-6, 198)
        Me.dgv.Name = "dgv"
        Me.dgv.ReadOnly = True
        Me.dgv.RowHeadersVisible = False
        Me.dgv.Size = New System.Drawing.Size(1007, 188)
        Me.dgv.TabIndex = 320
        '
        'colbtnRemove
        '
        Me.colbtnRemove.HeaderText = ""
        Me.colbtnRemove.Name = "colbtnRemove"
        Me.colbtnRemove.ReadOnly = True
        Me.colbtnRemove.Text = "Remove"
        Me.colbtnRemove.UseColumnTextForButtonValue = True
        Me.colbtnRemove.Width = 50
        '
        'colslno
        '
        Me.colslno.HeaderText = "Slno"
        Me.colslno.Name = "colslno"
        Me.colslno.ReadOnly = True
        Me.colslno.Width = 50
        '
        'colcompany
        '
        Me.colcompany.HeaderText = "Company"
        Me.colcompany.Name = "colcompany"
        Me.colcompany.ReadOnly = True
        Me.colcompany.Width = 200
        '
        'colitem
        '
        Me.colitem.HeaderText = "Item"
        Me.colitem.Name = "colitem"
        Me.colitem.ReadOnly = True
        Me.colitem.Width = 200
        '
        'colQuantity
        '
        Me.colQuantity.HeaderText = "Qty"
        Me.colQuantity.Name = "colQuantity"
        Me.colQuantity.ReadOnly = True
        '
        'colRate
        '
        Me.colRate.HeaderText = "Rate"
        Me.colRate.Name = "colRate"
        Me.colRate.ReadOnly = True
        '
        'colup
        '
        Me.colup.HeaderText = "Unit Price"
        Me.colup.Name = "colup"
        Me.colup.ReadOnly = True
        '
        'coltax
        '
        Me.coltax.HeaderText = "Tax%"
        Me.coltax.Name = "coltax"
        Me.coltax.ReadOnly = True
        '
        'coltaxamt
        '
        Me.coltaxamt.HeaderText = "TaxAmt"
        Me.coltaxamt.Name = "coltaxamt"
        Me.coltaxamt.ReadOnly = True
        '
        'colcess
        '
        Me.colcess.HeaderText = "Cess"
        Me.colcess.Name = "colcess"
        Me.colcess.ReadOnly = True
        '
        'coltotal
        '
        DataGridViewCellStyle1.Format = "N2"
        DataGridViewCellStyle1.NullValue = Nothing
        Me.coltotal.DefaultCellStyle = DataGridViewCellStyle1
        Me.coltotal.HeaderText = "Total"
        Me.coltotal.Name = "coltotal"
        Me.coltotal.ReadOnly = True
        '
        'colrack
        '
        Me.colrack.HeaderText = "Rack"
        Me.colrack.Name = "colrack"
        Me.colrack.ReadOnly = True
        '
        'coltype
        '
        Me.coltype.HeaderText = "Type"
        Me.coltype.Name = "coltype"
        Me.coltype.ReadOnly = True
        '
        'colcategory
        '
        Me.colcategory.HeaderText = "Category"
        Me.colcategory.Name = "colcategory"
        Me.colcategory.ReadOnly = True
        '
        'colnv
        '
        Me.colnv.HeaderText = "nv"
        Me.colnv.Name = "colnv"
        Me.colnv.ReadOnly = True
        Me.colnv.Visible = False
        '
        'colfree
        '
        Me.colfree.HeaderText = "Free Qty"
        Me.colfree.Name = "colfree"
        Me.colfree.ReadOnly = True
        '
        'colsp
        '
        DataGridViewCellStyle2.Format = "N2"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.colsp.DefaultCellStyle = DataGridViewCellStyle2
        Me.colsp.HeaderText = "SellingPrice"
        Me.colsp.Name = "colsp"
        Me.colsp.ReadOnly = True
        Me.colsp.Width = 120
        '
        'colbcode
        '
        Me.colbcode.HeaderText = "Batch Code"
        Me.colbcode.Name = "colbcode"
        Me.colbcode.ReadOnly = True
        Me.colbcode.Width = 150
        '
        'colventor
        '
        Me.colventor.HeaderText = "Dealer"
        Me.colventor.Name = "colventor"
        Me.colventor.ReadOnly = True
        '
        'colwsp
        '
        DataGridViewCellStyle3.Format = "N2"
        DataGridViewCellStyle3.NullValue = Nothing
        Me.colwsp.DefaultCellStyle = DataGridViewCellStyle3
        Me.colwsp.HeaderText = "W_S_price"
        Me.colwsp.Name = "colwsp"
        Me.colwsp.ReadOnly = True
        Me.colwsp.Width = 150
        '
        'coldisper
        '
        Me.coldisper.HeaderText = "Disc %"
        Me.coldisper.Name = "coldisper"
        Me.coldisper.ReadOnly = True
        '
        'coldisamt
        '
        Me.coldisamt.HeaderText = "DisAmt"
        Me.coldisamt.Name = "coldisamt"
        Me.coldisamt.ReadOnly = True
        '
        'colmrp
        '
        Me.colmrp.HeaderText = "MRP"
        Me.colmrp.Name = "colmrp"
        Me.colmrp.ReadOnly = True
        '
        'colcomm
        '
        Me.colcomm.HeaderText = "commssion"
        Me.colcomm.Name = "colcomm"
        Me.colcomm.ReadOnly = True
        '
        'colwcomm
        '
        Me.colwcomm.HeaderText = "wcommission"
        Me.colwcomm.Name = "colwcomm"
        Me.colwcomm.ReadOnly = True
        Me.colwcomm.Width = 120
        '
        'colbarcode
        '
        Me.colbarcode.HeaderText = "Barcode"
        Me.colbarcode.Name = "colbarcode"
        Me.colbarcode.ReadOnly = True
        '
        'colSubcategory
        '
        Me.colSubcategory.HeaderText = "Subcategory"
        Me.colSubcategory.Name = "colSubcategory"
        Me.colSubcategory.ReadOnly = True
        '
        'colexpdate
        '
        Me.colexpdate.HeaderText = "ExpiryDate"
        Me.colexpdate.Name = "colexpdate"
        Me.colexpdate.ReadOnly = True
        '
        'coldutyper
        '
        Me.coldutyper.HeaderText = "DutyTax%"
        Me.coldutyper.Name = "coldutyper"
        Me.coldutyper.ReadOnly = True
        '
        'coldutytax
        '
        Me.coldutytax.HeaderText = "DutyTaxAmt"
        Me.coldutytax.Name = "coldutytax"
        Me.coldutytax.ReadOnly = True
        '
        'colnetdutytax
        '
        Me.colnetdutytax.HeaderText = "NetDutyTax"
        Me.colnetdutytax.Name = "colnetdutytax"
        Me.colnetdutytax.ReadOnly = True
        '
        'colCGST
        '
        Me.colCGST.HeaderText = "CGST %"
        Me.colCGST.Name = "colCGST"
        Me.colCGST.ReadOnly = True
        '
        'CGSTamt
        '
        Me.CGSTamt.HeaderText = "CGST Amt"
        Me.CGSTamt.Name = "CGSTamt"
        Me.CGSTamt.ReadOnly = True
        '
        'colSGST
        '
        Me.colSGST.HeaderText = "SGST %"
        Me.colSGST.Name = "colSGST"
        Me.colSGST.ReadOnly = True
        '
        'SGSTamt
        '
        Me.SGSTamt.HeaderText = "SGST Amt"
        Me.SGSTamt.Name = "SGSTamt"
        Me.SGSTamt.ReadOnly = True
        '
        'colcomputer_slno
        '
        Me.colcomputer_slno.HeaderText = "Serial No"
        Me.colcomputer_slno.Name = "colcomputer_slno"
        Me.colcomputer_slno.ReadOnly = True
        '
        'colitemcode
        '
        Me.colitemcode.HeaderText = "Item Code"
        Me.colitemcode.Name = "colitemcode"
        Me.colitemcode.ReadOnly = True
        '
        'collanding
        '
        Me.collanding.HeaderText = "Landing Cost"
        Me.collanding.Name = "collanding"
        Me.collanding.ReadOnly = True
        '
        'coltotal1
        '
        Me.coltotal1.HeaderText = "Gnd Total"
        Me.coltotal1.Name = "coltotal1"
        Me.coltotal1.ReadOnly = True
        '
        'txtDistributer
        '
        Me.txtDistributer.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtDistributer.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtDistributer.Location = New System.Drawing.Point(88, 80)
        Me.txtDistributer.Name = "txtDistributer"
        Me.txtDistributer.Size = New System.Drawing.Size(202, 25)
        Me.txtDistributer.TabIndex = 313
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.BackColor = System.Drawing.Color.Transparent
        Me.Label50.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label50.Location = New System.Drawing.Point(180, 23)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(0, 17)
        Me.Label50.TabIndex = 409
        '
        'txtitemcode
        '
        Me.txtitemcode.Location = New System.Drawing.Point(222, 33)
        Me.txtitemcode.Name = "txtitemcode"
        Me.txtitemcode.Size = New System.Drawing.Size(23, 25)
        Me.txtitemcode.TabIndex = 410
        Me.txtitemcode.Visible = False
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.BackColor = System.Drawing.Color.Transparent
        Me.Label53.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.Color.Red
        Me.Label53.Location = New System.Drawing.Point(689, 8)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(92, 16)
        Me.Label53.TabIndex = 420
        Me.Label53.Text = "* GV-Gross Value"
        '
        'chkautosell
        '
        Me.chkautosell.AutoSize = True
        Me.chkautosell.Location = New System.Drawing.Point(526, 8)
        Me.chkautosell.Name = "chkautosell"
        Me.chkautosell.Size = New System.Drawing.Size(15, 14)
        Me.chkautosell.TabIndex = 422
        Me.chkautosell.UseVisualStyleBackColor = True
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.BackColor = System.Drawing.Color.Transparent
        Me.Label44.Font = New System.Drawing.Font("Calibri", 11.25!)
        Me.Label44.ForeColor = System.Drawing.Color.Black
        Me.Label44.Location = New System.Drawing.Point(543, 5)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(140, 18)
        Me.Label44.TabIndex = 423
        Me.Label44.Text = "Auto Fix-Selling Price"
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Sl no"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 80
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Item "
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 215
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Quantity"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 90
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle4.Format = "C1"
        DataGridViewCellStyle4.NullValue = Nothing
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn4.HeaderText = "Price"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 75
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "Tax%"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 75
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "Unit Price"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 50
        '
        'DataGridViewTextBoxColumn7
        '
        DataGridViewCellStyle5.Format = "N2"
        DataGridViewCellStyle5.NullValue = Nothing
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn7.HeaderText = "Total"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Width = 200
        '
        'DataGridViewTextBoxColumn8
        '
        DataGridViewCellStyle6.Format = "N2"
        DataGridViewCellStyle6.NullValue = Nothing
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn8.HeaderText = "TaxAmt"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Width = 200
        '
        'DataGridViewTextBoxColumn9
        '
        DataGridViewCellStyle7.Format = "N2"
        DataGridViewCellStyle7.NullValue = Nothing
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn9.HeaderText = "txtCess"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Width = 200
        '
        'DataGridViewTextBoxColumn10
        '
        DataGridViewCellStyle8.Format = "N2"
        DataGridViewCellStyle8.NullValue = Nothing
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn10.HeaderText = "txtCess"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Width = 70
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.HeaderText = "Type"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.HeaderText = "Category"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.HeaderText = "nv"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.HeaderText = "Free Qty"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Visible = False
        '
        'DataGridViewTextBoxColumn15
        '
        DataGridViewCellStyle9.Format = "N2"
        DataGridViewCellStyle9.NullValue = Nothing
        Me.DataGridViewTextBoxColumn15.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewTextBoxColumn15.HeaderText = "Selling Price"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        '
        'DataGridViewTextBoxColumn16
        '
        DataGridViewCellStyle10.Format = "N2"
        DataGridViewCellStyle10.NullValue = Nothing
        Me.DataGridViewTextBoxColumn16.DefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridViewTextBoxColumn16.HeaderText = "Batch Code"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.Width = 120
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.HeaderText = "Dealer"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.Width = 150
        '
        'DataGridViewTextBoxColumn18
        '
        DataGridViewCellStyle11.Format = "N2"
        DataGridViewCellStyle11.NullValue = Nothing
        Me.DataGridViewTextBoxColumn18.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewTextBoxColumn18.HeaderText = "W_S_price"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.Width = 150
        '
        'DataGridViewTextBoxColumn19
        '
        DataGridViewCellStyle12.Format = "N2"
        DataGridViewCellStyle12.NullValue = Nothing
        Me.DataGridViewTextBoxColumn19.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewTextBoxColumn19.HeaderText = "Discount %"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        Me.DataGridViewTextBoxColumn19.Width = 150
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.HeaderText = "Discount Amount"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.HeaderText = "MRP"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.HeaderText = "commssion"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.HeaderText = "wcommission"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.HeaderText = "Barcode"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.ReadOnly = True
        Me.DataGridViewTextBoxColumn24.Width = 120
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.HeaderText = "Subcategory"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.ReadOnly = True
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.HeaderText = "ExpiryDate"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.ReadOnly = True
        '
        'DataGridViewTextBoxColumn27
        '
        Me.DataGridViewTextBoxColumn27.HeaderText = "DutyTax%"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.ReadOnly = True
        '
        'DataGridViewTextBoxColumn28
        '
        Me.DataGridViewTextBoxColumn28.HeaderText = "DutyTaxAmt"
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.ReadOnly = True
        '
        'DataGridViewTextBoxColumn29
        '
        Me.DataGridViewTextBoxColumn29.HeaderText = "NetDutyTax"
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        Me.DataGridViewTextBoxColumn29.ReadOnly = True
        '
        'DataGridViewTextBoxColumn30
        '
        Me.DataGridViewTextBoxColumn30.HeaderText = "NetDutyTax"
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        Me.DataGridViewTextBoxColumn30.ReadOnly = True
        Me.DataGridViewTextBoxColumn30.Visible = False
        '
        'DataGridViewTextBoxColumn31
        '
        Me.DataGridViewTextBoxColumn31.HeaderText = "CGST %"
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        Me.DataGridViewTextBoxColumn31.ReadOnly = True
        '
        'DataGridViewTextBoxColumn32
        '
        Me.DataGridViewTextBoxColumn32.HeaderText = "CGST Amt"
        Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        Me.DataGridViewTextBoxColumn32.ReadOnly = True
        '
        'DataGridViewTextBoxColumn33
        '
        Me.DataGridViewTextBoxColumn33.HeaderText = "SGST %"
        Me.DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        Me.DataGridViewTextBoxColumn33.ReadOnly = True
        '
        'DataGridViewTextBoxColumn34
        '
        Me.DataGridViewTextBoxColumn34.HeaderText = "SGST Amt"
        Me.DataGridViewTextBoxColumn34.Name = "DataGridViewTextBoxColumn34"
        Me.DataGridViewTextBoxColumn34.ReadOnly = True
        '
        'DataGridViewTextBoxColumn35
        '
        Me.DataGridViewTextBoxColumn35.HeaderText = "Serial No"
        Me.DataGridViewTextBoxColumn35.Name = "DataGridViewTextBoxColumn35"
        Me.DataGridViewTextBoxColumn35.ReadOnly = True
        '
        'DataGridViewTextBoxColumn36
        '
        Me.DataGridViewTextBoxColumn36.HeaderText = "Item Code"
        Me.DataGridViewTextBoxColumn36.Name = "DataGridViewTextBoxColumn36"
        Me.DataGridViewTextBoxColumn36.ReadOnly = True
        '
        'lbldissta
        '
        Me.lbldissta.AutoSize = True
        Me.lbldissta.BackColor = System.Drawing.Color.Transparent
        Me.lbldissta.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbldissta.ForeColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.lbldissta.Location = New System.Drawing.Point(463, 439)
        Me.lbldissta.Name = "lbldissta"
        Me.lbldissta.Size = New System.Drawing.Size(92, 15)
        Me.lbldissta.TabIndex = 424
        Me.lbldissta.Text = "(Inc Discount)"
        Me.lbldissta.Visible = False
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(702, 407)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(45, 21)
        Me.CheckBox1.TabIndex = 425
        Me.CheckBox1.Text = "dis"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'PurchaseEntry_computer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.ClientSize = New System.Drawing.Size(1006, 608)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.chkautosell)
        Me.Controls.Add(Me.Label44)
        Me.Controls.Add(Me.Label53)
        Me.Controls.Add(Me.txtitemcode)
        Me.Controls.Add(Me.Label50)
        Me.Controls.Add(Me.Label52)
        Me.Controls.Add(Me.lbldis)
        Me.Controls.Add(Me.lblEquation)
        Me.Controls.Add(Me.txtOrderNo)
        Me.Controls.Add(Me.Label43)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.cmbDecimals)
        Me.Controls.Add(Me.lblDecimal)
        Me.Controls.Add(Me.Label42)
        Me.Controls.Add(Me.txtdutytax)
        Me.Controls.Add(Me.txtNetDutyTax)
        Me.Controls.Add(Me.txtroundoff)
        Me.Controls.Add(Me.Label40)
        Me.Controls.Add(Me.btn8ePrint)
        Me.Controls.Add(Me.txtcust)
        Me.Controls.Add(Me.lblorderfor)
        Me.Controls.Add(Me.txtfyear)
        Me.Controls.Add(Me.txttin)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.txtcheque)
        Me.Controls.Add(Me.txtoeid)
        Me.Controls.Add(Me.txtmodchamt)
        Me.Controls.Add(Me.txtmodacno)
        Me.Controls.Add(Me.txtmodpamt)
        Me.Controls.Add(Me.txtbarcode)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.txtfright)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.cbobranch)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.cboaccno)
        Me.Controls.Add(Me.cbobank)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.txtbankcash)
        Me.Controls.Add(Me.txtbillamt)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.txtdis)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.btnmodify)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.dtpcdate)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.btnrefresh)
        Me.Controls.Add(Me.txtoldbalance)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.cb1)
        Me.Controls.Add(Me.txtPAmt)
        Me.Controls.Add(Me.txtBAmt)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.txtnetvalue)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.cmbadv)
        Me.Controls.Add(Me.txtst_code)
        Me.Controls.Add(Me.cmbstate)
        Me.Controls.Add(Me.Label48)
        Me.Controls.Add(Me.txtgst)
        Me.Controls.Add(Me.Label47)
        Me.Controls.Add(Me.txtsgstt)
        Me.Controls.Add(Me.txtcgstt)
        Me.Controls.Add(Me.btn8EPrint1)
        Me.Controls.Add(Me.lblRefNo)
        Me.Controls.Add(Me.ExpandablePanel3)
        Me.Controls.Add(Me.txtEcess)
        Me.Controls.Add(Me.txtHcess)
        Me.Controls.Add(Me.txtHcessPer)
        Me.Controls.Add(Me.lblHcess)
        Me.Controls.Add(Me.lblEcess)
        Me.Controls.Add(Me.txtECessPer)
        Me.Controls.Add(Me.txttax)
        Me.Controls.Add(Me.txtcno)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.txtPlace)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtRemarks)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.dtppDate)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtInvoiceNo)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblPNo)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnPurchase)
        Me.Controls.Add(Me.txtTAmt)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.txtcess)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.txtcamt)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.dgv)
        Me.Controls.Add(Me.txtDistributer)
        Me.Controls.Add(Me.lbldissta)
        Me.Font = New System.Drawing.Font("Cambria", 11.25!)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "PurchaseEntry_computer"
        Me.Text = "PurchaseEntry_computer"
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ExpandablePanel3.ResumeLayout(False)
        Me.ExpandablePanel3.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ExpandablePanel1.ResumeLayout(False)
        Me.ExpandablePanel1.PerformLayout()
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
