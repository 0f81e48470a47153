Partial Class Form8SalesEntryMango
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle42 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle43 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle44 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle45 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle46 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle47 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle48 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle51 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle49 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle50 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle52 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle53 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle54 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle55 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle61 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle62 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle63 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle39 = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form8SalesEntryMango))
        DataGridViewCellStyle40 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle41 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle42 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle43 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle44 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle45 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle46 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle47 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle48 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle49 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle50 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle2 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle3 = New System.Windows.Forms.DataGridViewCellStyle()
        Me.txtInvoiceNo = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dtpdate = New System.Windows.Forms.DateTimePicker()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.chkshowbarcode = New System.Windows.Forms.CheckBox()
        Me.cmbordno = New System.Windows.Forms.ComboBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.cmbstate = New System.Windows.Forms.ComboBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.txtgst = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtTin = New System.Windows.Forms.TextBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.txtphone = New System.Windows.Forms.TextBox()
        Me.txtaddress = New System.Windows.Forms.TextBox()
        Me.txtOrderNo = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtTo = New System.Windows.Forms.TextBox()
        Me.txtCST = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.lblCustID = New System.Windows.Forms.Label()
        Me.txtst_code = New System.Windows.Forms.TextBox()
        Me.txttds = New System.Windows.Forms.TextBox()
        Me.cmbadv = New System.Windows.Forms.ComboBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.txtManOrdNo = New System.Windows.Forms.TextBox()
        Me.lblManOrdNo = New System.Windows.Forms.Label()
        Me.txtcomm = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.chkbonus = New System.Windows.Forms.CheckBox()
        Me.chkslno = New System.Windows.Forms.CheckBox()
        Me.chkfast = New System.Windows.Forms.CheckBox()
        Me.txtincentive = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtbox = New System.Windows.Forms.TextBox()
        Me.chkuom = New System.Windows.Forms.CheckBox()
        Me.chkdis = New System.Windows.Forms.CheckBox()
        Me.txtsgst = New System.Windows.Forms.TextBox()
        Me.txtcgst = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.ComboBoxEx1 = New System.Windows.Forms.ComboBox()
        Me.txtBatterySlNo = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.cmbEngg = New System.Windows.Forms.ComboBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.txtRemarks = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.lblItemExDuty = New System.Windows.Forms.Label()
        Me.txtItemDutyTax = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.cboFreeQty = New System.Windows.Forms.ComboBox()
        Me.lblFreeQty = New System.Windows.Forms.Label()
        Me.lblpcs = New System.Windows.Forms.Label()
        Me.txtPcs = New System.Windows.Forms.TextBox()
        Me.cbosubcat = New System.Windows.Forms.ComboBox()
        Me.lblStock = New System.Windows.Forms.Label()
        Me.lblDisc = New System.Windows.Forms.Label()
        Me.txtItemdis = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtUP = New System.Windows.Forms.TextBox()
        Me.cboinex = New System.Windows.Forms.ComboBox()
        Me.txtTax = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.cboitem = New System.Windows.Forms.ComboBox()
        Me.cbocompany = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtcode = New System.Windows.Forms.TextBox()
        Me.lblcode = New System.Windows.Forms.Label()
        Me.cbobcode = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtrack = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.bntmodify = New System.Windows.Forms.Button()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.txtQty = New System.Windows.Forms.TextBox()
        Me.labelqty = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.chkinc = New System.Windows.Forms.CheckBox()
        Me.txtitem = New System.Windows.Forms.TextBox()
        Me.txtcompany = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtTotaltax = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtCess = New System.Windows.Forms.TextBox()
        Me.txtSubTotal = New System.Windows.Forms.TextBox()
        Me.txtGrandTotal = New System.Windows.Forms.TextBox()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnClear = New System.Windows.Forms.Button()
        Me.btnReprint = New System.Windows.Forms.Button()
        Me.txtdis = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtPAmt = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtBAmt = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.cb1 = New System.Windows.Forms.CheckBox()
        Me.dtpcdate = New System.Windows.Forms.DateTimePicker()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtcamt = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtcno = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.ExpandablePanel1 = New DevComponents.DotNetBar.ExpandablePanel()
        Me.rb6 = New System.Windows.Forms.RadioButton()
        Me.rb5 = New System.Windows.Forms.RadioButton()
        Me.rb4 = New System.Windows.Forms.RadioButton()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.rb3 = New System.Windows.Forms.RadioButton()
        Me.rb2 = New System.Windows.Forms.RadioButton()
        Me.rb1 = New System.Windows.Forms.RadioButton()
        Me.btn8ePrint = New System.Windows.Forms.Button()
        Me.btndprint1 = New System.Windows.Forms.Button()
        Me.txtoldbalance = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.btnsearch = New System.Windows.Forms.Button()
        Me.dgviewitem = New System.Windows.Forms.DataGridView()
        Me.bntremove = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.coolslno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colcompany = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colItem = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colQuantity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colrack = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colUP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTaxP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colNetVal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTaxAmt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colbcode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colventor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.coltax_type = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colmrp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.coldis = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTaxable = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colbarcode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colsubcategory = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPcs = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colQty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colfreeqty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colExper = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colEx = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colBatterySlNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCGST = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colcgstamt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colSGST = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colsgstamt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colitemcode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.coltotal1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colbox = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.coluom = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colcess = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colbonus = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.rbopt3 = New System.Windows.Forms.RadioButton()
        Me.rbopt1 = New System.Windows.Forms.RadioButton()
        Me.rbopt2 = New System.Windows.Forms.RadioButton()
        Me.lblno = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.cbobranch = New System.Windows.Forms.ComboBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.cboaccno = New System.Windows.Forms.ComboBox()
        Me.cbobank = New System.Windows.Forms.ComboBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.txtcbal = New System.Windows.Forms.TextBox()
        Me.txtfright = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txtventor = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.txtcashbal = New System.Windows.Forms.TextBox()
        Me.txtfyear = New System.Windows.Forms.TextBox()
        Me.txtmrp = New System.Windows.Forms.TextBox()
        Me.rbopt4 = New System.Windows.Forms.RadioButton()
        Me.txtCashreceived = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.txtChange = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.txtDbname = New System.Windows.Forms.TextBox()
        Me.txtUid = New System.Windows.Forms.TextBox()
        Me.txtMacid = New System.Windows.Forms.TextBox()
        Me.txtCompanyName = New System.Windows.Forms.TextBox()
        Me.txtDisPer = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.lblestinno = New System.Windows.Forms.Label()
        Me.txtroundoff = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.btnPrintNew = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonItem1 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem2 = New DevComponents.DotNetBar.ButtonItem()
        Me.BtnPrint1 = New System.Windows.Forms.Button()
        Me.txtTotExDuty = New System.Windows.Forms.TextBox()
        Me.lblExduty = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.lblest = New System.Windows.Forms.Label()
        Me.ExpandablePanel2 = New DevComponents.DotNetBar.ExpandablePanel()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.btnPrice = New DevComponents.DotNetBar.ButtonX()
        Me.lblRefNo = New System.Windows.Forms.Label()
        Me.btndPrint = New DevComponents.DotNetBar.ButtonX()
        Me.btnThEstPrint = New DevComponents.DotNetBar.ButtonItem()
        Me.btnTPrintSuper = New DevComponents.DotNetBar.ButtonItem()
        Me.txtrf = New System.Windows.Forms.TextBox()
        Me.txtqty1 = New System.Windows.Forms.TextBox()
        Me.btneprint = New DevComponents.DotNetBar.ButtonX()
        Me.btnEstdupPrint = New DevComponents.DotNetBar.ButtonItem()
        Me.txtitemcode = New System.Windows.Forms.TextBox()
        Me.txtcgstt = New System.Windows.Forms.TextBox()
        Me.txtsgstt = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.BtnPrint = New DevComponents.DotNetBar.ButtonX()
        Me.btnwholepri = New DevComponents.DotNetBar.ButtonItem()
        Me.btnFBill = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem3 = New DevComponents.DotNetBar.ButtonItem()
        Me.btesttotal = New System.Windows.Forms.Button()
        Me.txtgtotw = New System.Windows.Forms.TextBox()
        Me.btnservice = New System.Windows.Forms.Button()
        Me.cbxestmate = New System.Windows.Forms.CheckBox()
        Me.txtprint_round = New System.Windows.Forms.TextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.txtmodify = New System.Windows.Forms.TextBox()
        Me.ButtonItem4 = New DevComponents.DotNetBar.ButtonItem()
        Me.Chkb_dis = New System.Windows.Forms.CheckBox()
        Me.lblSTPRQty = New System.Windows.Forms.Label()
        Me.chkprice = New System.Windows.Forms.CheckBox()
        Me.chkkfc = New System.Windows.Forms.CheckBox()
        Me.Chksup = New System.Windows.Forms.CheckBox()
        Me.cbexchange = New System.Windows.Forms.CheckBox()
        Me.txtroute = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.btnpaybonus = New System.Windows.Forms.Button()
        Me.lblbonus = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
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
        Me.CHKBCESS = New System.Windows.Forms.CheckBox()
        Me.GroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.ExpandablePanel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.dgviewitem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ExpandablePanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtInvoiceNo
        '
        Me.txtInvoiceNo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtInvoiceNo.Location = New System.Drawing.Point(92, 37)
        Me.txtInvoiceNo.Name = "txtInvoiceNo"
        Me.txtInvoiceNo.ReadOnly = True
        Me.txtInvoiceNo.Size = New System.Drawing.Size(141, 26)
        Me.txtInvoiceNo.TabIndex = 32
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(6, 37)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(81, 18)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "Invoice No :"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(22, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(44, 18)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "Date :"
        '
        'dtpdate
        '
        Me.dtpdate.Location = New System.Drawing.Point(61, 15)
        Me.dtpdate.Name = "dtpdate"
        Me.dtpdate.Size = New System.Drawing.Size(105, 26)
        Me.dtpdate.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.GroupBox1.Controls.Add(Me.chkshowbarcode)
        Me.GroupBox1.Controls.Add(Me.dtpdate)
        Me.GroupBox1.Controls.Add(Me.cmbordno)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.cmbstate)
        Me.GroupBox1.Controls.Add(Me.Label48)
        Me.GroupBox1.Controls.Add(Me.txtgst)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.txtTin)
        Me.GroupBox1.Controls.Add(Me.Label47)
        Me.GroupBox1.Controls.Add(Me.txtphone)
        Me.GroupBox1.Controls.Add(Me.txtaddress)
        Me.GroupBox1.Controls.Add(Me.txtOrderNo)
        Me.GroupBox1.Controls.Add(Me.Label43)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.txtTo)
        Me.GroupBox1.Controls.Add(Me.txtCST)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label38)
        Me.GroupBox1.Location = New System.Drawing.Point(387, 16)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(610, 126)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'chkshowbarcode
        '
        Me.chkshowbarcode.AutoSize = True
        Me.chkshowbarcode.Location = New System.Drawing.Point(454, 106)
        Me.chkshowbarcode.Name = "chkshowbarcode"
        Me.chkshowbarcode.Size = New System.Drawing.Size(114, 22)
        Me.chkshowbarcode.TabIndex = 425
        Me.chkshowbarcode.Text = "Show Barcode"
        Me.chkshowbarcode.UseVisualStyleBackColor = True
        '
        'cmbordno
        '
        Me.cmbordno.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbordno.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbordno.FormattingEnabled = True
        Me.cmbordno.Location = New System.Drawing.Point(514, 14)
        Me.cmbordno.Name = "cmbordno"
        Me.cmbordno.Size = New System.Drawing.Size(91, 25)
        Me.cmbordno.TabIndex = 285
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(302, 12)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(106, 28)
        Me.Button1.TabIndex = 286
        Me.Button1.Text = "Get Order No"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Location = New System.Drawing.Point(429, 21)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(79, 18)
        Me.Label21.TabIndex = 284
        Me.Label21.Text = "NetOrdNo :"
        '
        'cmbstate
        '
        Me.cmbstate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbstate.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbstate.FormattingEnabled = True
        Me.cmbstate.Location = New System.Drawing.Point(276, 70)
        Me.cmbstate.Name = "cmbstate"
        Me.cmbstate.Size = New System.Drawing.Size(145, 25)
        Me.cmbstate.TabIndex = 290
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.BackColor = System.Drawing.Color.Transparent
        Me.Label48.Location = New System.Drawing.Point(229, 77)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(47, 18)
        Me.Label48.TabIndex = 289
        Me.Label48.Text = "State :"
        '
        'txtgst
        '
        Me.txtgst.Location = New System.Drawing.Point(60, 98)
        Me.txtgst.Name = "txtgst"
        Me.txtgst.Size = New System.Drawing.Size(155, 26)
        Me.txtgst.TabIndex = 287
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(429, 45)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(133, 18)
        Me.Label6.TabIndex = 20
        Me.Label6.Text = "SHIPPING ADDRESS :"
        '
        'txtTin
        '
        Me.txtTin.Location = New System.Drawing.Point(428, 63)
        Me.txtTin.Multiline = True
        Me.txtTin.Name = "txtTin"
        Me.txtTin.Size = New System.Drawing.Size(177, 43)
        Me.txtTin.TabIndex = 2
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.BackColor = System.Drawing.Color.Transparent
        Me.Label47.Location = New System.Drawing.Point(22, 101)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(38, 18)
        Me.Label47.TabIndex = 288
        Me.Label47.Text = "GST :"
        '
        'txtphone
        '
        Me.txtphone.Location = New System.Drawing.Point(277, 98)
        Me.txtphone.Name = "txtphone"
        Me.txtphone.Size = New System.Drawing.Size(144, 26)
        Me.txtphone.TabIndex = 280
        '
        'txtaddress
        '
        Me.txtaddress.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txtaddress.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtaddress.Location = New System.Drawing.Point(61, 70)
        Me.txtaddress.Name = "txtaddress"
        Me.txtaddress.Size = New System.Drawing.Size(155, 26)
        Me.txtaddress.TabIndex = 3
        '
        'txtOrderNo
        '
        Me.txtOrderNo.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtOrderNo.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtOrderNo.Location = New System.Drawing.Point(230, 12)
        Me.txtOrderNo.Name = "txtOrderNo"
        Me.txtOrderNo.Size = New System.Drawing.Size(66, 26)
        Me.txtOrderNo.TabIndex = 260
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.BackColor = System.Drawing.Color.Transparent
        Me.Label43.Location = New System.Drawing.Point(166, 18)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(69, 18)
        Me.Label43.TabIndex = 261
        Me.Label43.Text = "OrderNo :"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(1, 77)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(65, 18)
        Me.Label4.TabIndex = 17
        Me.Label4.Text = "Address :"
        '
        'txtTo
        '
        Me.txtTo.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txtTo.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtTo.Location = New System.Drawing.Point(61, 42)
        Me.txtTo.Name = "txtTo"
        Me.txtTo.Size = New System.Drawing.Size(155, 26)
        Me.txtTo.TabIndex = 1
        '
        'txtCST
        '
        Me.txtCST.Location = New System.Drawing.Point(276, 41)
        Me.txtCST.Name = "txtCST"
        Me.txtCST.Size = New System.Drawing.Size(143, 26)
        Me.txtCST.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(37, 45)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(29, 18)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "To :"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(240, 47)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(36, 18)
        Me.Label5.TabIndex = 19
        Me.Label5.Text = "TIN :"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.Location = New System.Drawing.Point(211, 101)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(65, 18)
        Me.Label38.TabIndex = 281
        Me.Label38.Text = "Remarks:"
        '
        'lblCustID
        '
        Me.lblCustID.AutoSize = True
        Me.lblCustID.BackColor = System.Drawing.Color.Transparent
        Me.lblCustID.Location = New System.Drawing.Point(1003, 250)
        Me.lblCustID.Name = "lblCustID"
        Me.lblCustID.Size = New System.Drawing.Size(48, 18)
        Me.lblCustID.TabIndex = 241
        Me.lblCustID.Text = "CustID"
        Me.lblCustID.Visible = False
        '
        'txtst_code
        '
        Me.txtst_code.Location = New System.Drawing.Point(1061, 189)
        Me.txtst_code.Name = "txtst_code"
        Me.txtst_code.Size = New System.Drawing.Size(23, 26)
        Me.txtst_code.TabIndex = 293
        Me.txtst_code.Visible = False
        '
        'txttds
        '
        Me.txttds.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txttds.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txttds.Location = New System.Drawing.Point(133, 116)
        Me.txttds.Name = "txttds"
        Me.txttds.Size = New System.Drawing.Size(104, 26)
        Me.txttds.TabIndex = 297
        Me.txttds.Visible = False
        '
        'cmbadv
        '
        Me.cmbadv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbadv.FormattingEnabled = True
        Me.cmbadv.Items.AddRange(New Object() {"NONE", "REVERSE CHARGE", "TCS", "TDS"})
        Me.cmbadv.Location = New System.Drawing.Point(4, 117)
        Me.cmbadv.Name = "cmbadv"
        Me.cmbadv.Size = New System.Drawing.Size(123, 26)
        Me.cmbadv.TabIndex = 294
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.BackColor = System.Drawing.Color.Transparent
        Me.Label49.Location = New System.Drawing.Point(6, 98)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(84, 18)
        Me.Label49.TabIndex = 295
        Me.Label49.Text = "Adv Settings"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.BackColor = System.Drawing.Color.Transparent
        Me.Label64.Location = New System.Drawing.Point(148, 98)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(37, 18)
        Me.Label64.TabIndex = 296
        Me.Label64.Text = "TCS :"
        Me.Label64.Visible = False
        '
        'txtManOrdNo
        '
        Me.txtManOrdNo.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtManOrdNo.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtManOrdNo.Location = New System.Drawing.Point(1002, 220)
        Me.txtManOrdNo.Name = "txtManOrdNo"
        Me.txtManOrdNo.Size = New System.Drawing.Size(25, 26)
        Me.txtManOrdNo.TabIndex = 282
        Me.txtManOrdNo.Visible = False
        '
        'lblManOrdNo
        '
        Me.lblManOrdNo.AutoSize = True
        Me.lblManOrdNo.BackColor = System.Drawing.Color.Transparent
        Me.lblManOrdNo.Location = New System.Drawing.Point(1006, 168)
        Me.lblManOrdNo.Name = "lblManOrdNo"
        Me.lblManOrdNo.Size = New System.Drawing.Size(68, 18)
        Me.lblManOrdNo.TabIndex = 283
        Me.lblManOrdNo.Text = "Mf.OrNo :"
        Me.lblManOrdNo.Visible = False
        '
        'txtcomm
        '
        Me.txtcomm.Location = New System.Drawing.Point(1002, 188)
        Me.txtcomm.Name = "txtcomm"
        Me.txtcomm.Size = New System.Drawing.Size(25, 26)
        Me.txtcomm.TabIndex = 238
        Me.txtcomm.Visible = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel1.Controls.Add(Me.chkbonus)
        Me.Panel1.Controls.Add(Me.chkslno)
        Me.Panel1.Controls.Add(Me.chkfast)
        Me.Panel1.Controls.Add(Me.txtincentive)
        Me.Panel1.Controls.Add(Me.txtbox)
        Me.Panel1.Controls.Add(Me.chkuom)
        Me.Panel1.Controls.Add(Me.chkdis)
        Me.Panel1.Controls.Add(Me.txtsgst)
        Me.Panel1.Controls.Add(Me.txtcgst)
        Me.Panel1.Controls.Add(Me.Label45)
        Me.Panel1.Controls.Add(Me.ComboBoxEx1)
        Me.Panel1.Controls.Add(Me.txtBatterySlNo)
        Me.Panel1.Controls.Add(Me.cmbEngg)
        Me.Panel1.Controls.Add(Me.Label44)
        Me.Panel1.Controls.Add(Me.txtRemarks)
        Me.Panel1.Controls.Add(Me.Label42)
        Me.Panel1.Controls.Add(Me.lblItemExDuty)
        Me.Panel1.Controls.Add(Me.txtItemDutyTax)
        Me.Panel1.Controls.Add(Me.Label34)
        Me.Panel1.Controls.Add(Me.cboFreeQty)
        Me.Panel1.Controls.Add(Me.lblFreeQty)
        Me.Panel1.Controls.Add(Me.lblpcs)
        Me.Panel1.Controls.Add(Me.txtPcs)
        Me.Panel1.Controls.Add(Me.cbosubcat)
        Me.Panel1.Controls.Add(Me.lblStock)
        Me.Panel1.Controls.Add(Me.lblDisc)
        Me.Panel1.Controls.Add(Me.txtItemdis)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.txtUP)
        Me.Panel1.Controls.Add(Me.cboinex)
        Me.Panel1.Controls.Add(Me.txtTax)
        Me.Panel1.Controls.Add(Me.Label27)
        Me.Panel1.Controls.Add(Me.cboitem)
        Me.Panel1.Controls.Add(Me.cbocompany)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.txtcode)
        Me.Panel1.Controls.Add(Me.lblcode)
        Me.Panel1.Controls.Add(Me.cbobcode)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.txtrack)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.bntmodify)
        Me.Panel1.Controls.Add(Me.Label28)
        Me.Panel1.Controls.Add(Me.btnAdd)
        Me.Panel1.Controls.Add(Me.txtQty)
        Me.Panel1.Controls.Add(Me.labelqty)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.chkinc)
        Me.Panel1.Location = New System.Drawing.Point(1, 148)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(996, 83)
        Me.Panel1.TabIndex = 1
        '
        'chkbonus
        '
        Me.chkbonus.AutoSize = True
        Me.chkbonus.Font = New System.Drawing.Font("Calibri", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkbonus.Location = New System.Drawing.Point(103, 1)
        Me.chkbonus.Name = "chkbonus"
        Me.chkbonus.Size = New System.Drawing.Size(48, 15)
        Me.chkbonus.TabIndex = 425
        Me.chkbonus.Text = "Bonus"
        Me.chkbonus.UseVisualStyleBackColor = True
        '
        'chkslno
        '
        Me.chkslno.AutoSize = True
        Me.chkslno.Location = New System.Drawing.Point(903, 30)
        Me.chkslno.Name = "chkslno"
        Me.chkslno.Size = New System.Drawing.Size(88, 22)
        Me.chkslno.TabIndex = 424
        Me.chkslno.Text = "Scan_slno"
        Me.chkslno.UseVisualStyleBackColor = True
        '
        'chkfast
        '
        Me.chkfast.AutoSize = True
        Me.chkfast.Location = New System.Drawing.Point(274, 31)
        Me.chkfast.Name = "chkfast"
        Me.chkfast.Size = New System.Drawing.Size(15, 14)
        Me.chkfast.TabIndex = 423
        Me.chkfast.UseVisualStyleBackColor = True
        '
        'txtincentive
        '
        Me.txtincentive.Border.Class = "TextBoxBorder"
        Me.txtincentive.Location = New System.Drawing.Point(743, 7)
        Me.txtincentive.Name = "txtincentive"
        Me.txtincentive.Size = New System.Drawing.Size(68, 26)
        Me.txtincentive.TabIndex = 421
        Me.txtincentive.WatermarkText = "Incentive"
        '
        'txtbox
        '
        Me.txtbox.Location = New System.Drawing.Point(548, 53)
        Me.txtbox.Name = "txtbox"
        Me.txtbox.Size = New System.Drawing.Size(61, 26)
        Me.txtbox.TabIndex = 420
        '
        'chkuom
        '
        Me.chkuom.AutoSize = True
        Me.chkuom.Location = New System.Drawing.Point(548, 35)
        Me.chkuom.Name = "chkuom"
        Me.chkuom.Size = New System.Drawing.Size(15, 14)
        Me.chkuom.TabIndex = 419
        Me.chkuom.UseVisualStyleBackColor = True
        '
        'chkdis
        '
        Me.chkdis.AutoSize = True
        Me.chkdis.Location = New System.Drawing.Point(823, 39)
        Me.chkdis.Name = "chkdis"
        Me.chkdis.Size = New System.Drawing.Size(15, 14)
        Me.chkdis.TabIndex = 417
        Me.chkdis.UseVisualStyleBackColor = True
        '
        'txtsgst
        '
        Me.txtsgst.Location = New System.Drawing.Point(734, 52)
        Me.txtsgst.Name = "txtsgst"
        Me.txtsgst.Size = New System.Drawing.Size(50, 26)
        Me.txtsgst.TabIndex = 282
        '
        'txtcgst
        '
        Me.txtcgst.Location = New System.Drawing.Point(681, 52)
        Me.txtcgst.Name = "txtcgst"
        Me.txtcgst.Size = New System.Drawing.Size(52, 26)
        Me.txtcgst.TabIndex = 280
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.BackColor = System.Drawing.Color.Transparent
        Me.Label45.Location = New System.Drawing.Point(676, 35)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(53, 18)
        Me.Label45.TabIndex = 281
        Me.Label45.Text = "CGST %"
        '
        'ComboBoxEx1
        '
        Me.ComboBoxEx1.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.ComboBoxEx1.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxEx1.FormattingEnabled = True
        Me.ComboBoxEx1.Location = New System.Drawing.Point(3, 52)
        Me.ComboBoxEx1.Name = "ComboBoxEx1"
        Me.ComboBoxEx1.Size = New System.Drawing.Size(420, 26)
        Me.ComboBoxEx1.TabIndex = 279
        '
        'txtBatterySlNo
        '
        Me.txtBatterySlNo.Border.Class = "TextBoxBorder"
        Me.txtBatterySlNo.Location = New System.Drawing.Point(823, 52)
        Me.txtBatterySlNo.Name = "txtBatterySlNo"
        Me.txtBatterySlNo.Size = New System.Drawing.Size(116, 26)
        Me.txtBatterySlNo.TabIndex = 277
        Me.txtBatterySlNo.WatermarkText = "Enter the Serial Number Here..."
        '
        'cmbEngg
        '
        Me.cmbEngg.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cmbEngg.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbEngg.FormattingEnabled = True
        Me.cmbEngg.Location = New System.Drawing.Point(544, 5)
        Me.cmbEngg.Name = "cmbEngg"
        Me.cmbEngg.Size = New System.Drawing.Size(144, 26)
        Me.cmbEngg.TabIndex = 277
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(473, 9)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(74, 18)
        Me.Label44.TabIndex = 278
        Me.Label44.Text = "Executive :"
        '
        'txtRemarks
        '
        Me.txtRemarks.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txtRemarks.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtRemarks.Location = New System.Drawing.Point(872, 6)
        Me.txtRemarks.Name = "txtRemarks"
        Me.txtRemarks.Size = New System.Drawing.Size(119, 26)
        Me.txtRemarks.TabIndex = 272
        Me.txtRemarks.Visible = False
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.BackColor = System.Drawing.Color.Transparent
        Me.Label42.Location = New System.Drawing.Point(812, 10)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(68, 18)
        Me.Label42.TabIndex = 273
        Me.Label42.Text = "Remarks :"
        Me.Label42.Visible = False
        '
        'lblItemExDuty
        '
        Me.lblItemExDuty.AutoSize = True
        Me.lblItemExDuty.BackColor = System.Drawing.Color.Transparent
        Me.lblItemExDuty.Location = New System.Drawing.Point(881, 35)
        Me.lblItemExDuty.Name = "lblItemExDuty"
        Me.lblItemExDuty.Size = New System.Drawing.Size(66, 18)
        Me.lblItemExDuty.TabIndex = 250
        Me.lblItemExDuty.Text = "Ex.Duty%"
        '
        'txtItemDutyTax
        '
        Me.txtItemDutyTax.Enabled = False
        Me.txtItemDutyTax.Location = New System.Drawing.Point(884, 52)
        Me.txtItemDutyTax.Name = "txtItemDutyTax"
        Me.txtItemDutyTax.Size = New System.Drawing.Size(58, 26)
        Me.txtItemDutyTax.TabIndex = 10
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(103, 11)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(76, 18)
        Me.Label34.TabIndex = 248
        Me.Label34.Text = "Free/Cost :"
        '
        'cboFreeQty
        '
        Me.cboFreeQty.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFreeQty.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboFreeQty.FormattingEnabled = True
        Me.cboFreeQty.Items.AddRange(New Object() {"With Cost", "Free"})
        Me.cboFreeQty.Location = New System.Drawing.Point(181, 7)
        Me.cboFreeQty.Name = "cboFreeQty"
        Me.cboFreeQty.Size = New System.Drawing.Size(73, 25)
        Me.cboFreeQty.TabIndex = 13
        '
        'lblFreeQty
        '
        Me.lblFreeQty.AutoSize = True
        Me.lblFreeQty.Location = New System.Drawing.Point(711, -6)
        Me.lblFreeQty.Name = "lblFreeQty"
        Me.lblFreeQty.Size = New System.Drawing.Size(15, 18)
        Me.lblFreeQty.TabIndex = 245
        Me.lblFreeQty.Text = "0"
        Me.lblFreeQty.Visible = False
        '
        'lblpcs
        '
        Me.lblpcs.AutoSize = True
        Me.lblpcs.BackColor = System.Drawing.Color.Transparent
        Me.lblpcs.Location = New System.Drawing.Point(510, 34)
        Me.lblpcs.Name = "lblpcs"
        Me.lblpcs.Size = New System.Drawing.Size(28, 18)
        Me.lblpcs.TabIndex = 244
        Me.lblpcs.Text = "Pcs"
        '
        'txtPcs
        '
        Me.txtPcs.Location = New System.Drawing.Point(508, 52)
        Me.txtPcs.Name = "txtPcs"
        Me.txtPcs.Size = New System.Drawing.Size(36, 26)
        Me.txtPcs.TabIndex = 4
        Me.txtPcs.Text = "1"
        '
        'cbosubcat
        '
        Me.cbosubcat.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbosubcat.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbosubcat.FormattingEnabled = True
        Me.cbosubcat.Location = New System.Drawing.Point(316, 53)
        Me.cbosubcat.Name = "cbosubcat"
        Me.cbosubcat.Size = New System.Drawing.Size(107, 26)
        Me.cbosubcat.TabIndex = 2
        '
        'lblStock
        '
        Me.lblStock.AutoSize = True
        Me.lblStock.BackColor = System.Drawing.Color.Transparent
        Me.lblStock.Location = New System.Drawing.Point(320, 35)
        Me.lblStock.Name = "lblStock"
        Me.lblStock.Size = New System.Drawing.Size(84, 18)
        Me.lblStock.TabIndex = 241
        Me.lblStock.Text = "Subcategory"
        Me.lblStock.Visible = False
        '
        'lblDisc
        '
        Me.lblDisc.AutoSize = True
        Me.lblDisc.BackColor = System.Drawing.Color.Transparent
        Me.lblDisc.Location = New System.Drawing.Point(837, 36)
        Me.lblDisc.Name = "lblDisc"
        Me.lblDisc.Size = New System.Drawing.Size(30, 18)
        Me.lblDisc.TabIndex = 240
        Me.lblDisc.Text = "Dis "
        '
        'txtItemdis
        '
        Me.txtItemdis.Enabled = False
        Me.txtItemdis.Location = New System.Drawing.Point(823, 53)
        Me.txtItemdis.Name = "txtItemdis"
        Me.txtItemdis.Size = New System.Drawing.Size(57, 26)
        Me.txtItemdis.TabIndex = 11
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(610, 34)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(68, 18)
        Me.Label9.TabIndex = 22
        Me.Label9.Text = "Unit Price"
        '
        'txtUP
        '
        Me.txtUP.Location = New System.Drawing.Point(613, 52)
        Me.txtUP.Name = "txtUP"
        Me.txtUP.Size = New System.Drawing.Size(66, 26)
        Me.txtUP.TabIndex = 6
        '
        'cboinex
        '
        Me.cboinex.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cboinex.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboinex.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboinex.FormattingEnabled = True
        Me.cboinex.Items.AddRange(New Object() {"In", "Ex"})
        Me.cboinex.Location = New System.Drawing.Point(49, 6)
        Me.cboinex.Name = "cboinex"
        Me.cboinex.Size = New System.Drawing.Size(51, 26)
        Me.cboinex.TabIndex = 12
        '
        'txtTax
        '
        Me.txtTax.Location = New System.Drawing.Point(681, 52)
        Me.txtTax.Name = "txtTax"
        Me.txtTax.Size = New System.Drawing.Size(104, 26)
        Me.txtTax.TabIndex = 7
        Me.txtTax.Visible = False
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Location = New System.Drawing.Point(4, 9)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(44, 18)
        Me.Label27.TabIndex = 230
        Me.Label27.Text = "In/Ex:"
        '
        'cboitem
        '
        Me.cboitem.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cboitem.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboitem.FormattingEnabled = True
        Me.cboitem.Location = New System.Drawing.Point(143, 53)
        Me.cboitem.Name = "cboitem"
        Me.cboitem.Size = New System.Drawing.Size(174, 26)
        Me.cboitem.TabIndex = 1
        '
        'cbocompany
        '
        Me.cbocompany.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbocompany.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbocompany.FormattingEnabled = True
        Me.cbocompany.Location = New System.Drawing.Point(3, 53)
        Me.cbocompany.Name = "cbocompany"
        Me.cbocompany.Size = New System.Drawing.Size(145, 26)
        Me.cbocompany.TabIndex = 0
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(733, 35)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(52, 18)
        Me.Label10.TabIndex = 24
        Me.Label10.Text = "SGST %"
        '
        'txtcode
        '
        Me.txtcode.Location = New System.Drawing.Point(324, 6)
        Me.txtcode.Name = "txtcode"
        Me.txtcode.Size = New System.Drawing.Size(149, 26)
        Me.txtcode.TabIndex = 0
        Me.txtcode.Visible = False
        '
        'lblcode
        '
        Me.lblcode.AutoSize = True
        Me.lblcode.BackColor = System.Drawing.Color.Transparent
        Me.lblcode.Location = New System.Drawing.Point(257, 11)
        Me.lblcode.Name = "lblcode"
        Me.lblcode.Size = New System.Drawing.Size(70, 18)
        Me.lblcode.TabIndex = 0
        Me.lblcode.Text = "Bar Code :"
        Me.lblcode.Visible = False
        '
        'cbobcode
        '
        Me.cbobcode.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbobcode.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbobcode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbobcode.FormattingEnabled = True
        Me.cbobcode.Location = New System.Drawing.Point(427, 53)
        Me.cbobcode.Name = "cbobcode"
        Me.cbobcode.Size = New System.Drawing.Size(77, 26)
        Me.cbobcode.TabIndex = 3
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(158, 35)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(37, 18)
        Me.Label11.TabIndex = 28
        Me.Label11.Text = "Item"
        '
        'txtrack
        '
        Me.txtrack.Location = New System.Drawing.Point(787, 52)
        Me.txtrack.Name = "txtrack"
        Me.txtrack.Size = New System.Drawing.Size(29, 26)
        Me.txtrack.TabIndex = 8
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(786, 35)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(36, 18)
        Me.Label8.TabIndex = 26
        Me.Label8.Text = "Rack"
        '
        'bntmodify
        '
        Me.bntmodify.Enabled = False
        Me.bntmodify.Location = New System.Drawing.Point(1175, 30)
        Me.bntmodify.Name = "bntmodify"
        Me.bntmodify.Size = New System.Drawing.Size(64, 23)
        Me.bntmodify.TabIndex = 5
        Me.bntmodify.Text = "Modify"
        Me.bntmodify.UseVisualStyleBackColor = True
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Location = New System.Drawing.Point(424, 33)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(77, 18)
        Me.Label28.TabIndex = 228
        Me.Label28.Text = "Batch Code"
        '
        'btnAdd
        '
        Me.btnAdd.Enabled = False
        Me.btnAdd.Location = New System.Drawing.Point(944, 52)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(44, 26)
        Me.btnAdd.TabIndex = 11
        Me.btnAdd.Text = "&Add "
        Me.btnAdd.UseVisualStyleBackColor = True
        '
        'txtQty
        '
        Me.txtQty.Enabled = False
        Me.txtQty.Location = New System.Drawing.Point(545, 52)
        Me.txtQty.Name = "txtQty"
        Me.txtQty.Size = New System.Drawing.Size(66, 26)
        Me.txtQty.TabIndex = 5
        '
        'labelqty
        '
        Me.labelqty.AutoSize = True
        Me.labelqty.BackColor = System.Drawing.Color.Transparent
        Me.labelqty.Location = New System.Drawing.Point(564, 34)
        Me.labelqty.Name = "labelqty"
        Me.labelqty.Size = New System.Drawing.Size(30, 18)
        Me.labelqty.TabIndex = 20
        Me.labelqty.Text = "Qty"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(-1, 35)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(66, 18)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Company"
        Me.Label7.Visible = False
        '
        'chkinc
        '
        Me.chkinc.AutoSize = True
        Me.chkinc.Location = New System.Drawing.Point(692, 10)
        Me.chkinc.Name = "chkinc"
        Me.chkinc.Size = New System.Drawing.Size(53, 22)
        Me.chkinc.TabIndex = 422
        Me.chkinc.Text = "Amt"
        Me.chkinc.UseVisualStyleBackColor = True
        '
        'txtitem
        '
        Me.txtitem.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtitem.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtitem.Location = New System.Drawing.Point(1079, 133)
        Me.txtitem.Name = "txtitem"
        Me.txtitem.Size = New System.Drawing.Size(18, 26)
        Me.txtitem.TabIndex = 29
        Me.txtitem.Visible = False
        '
        'txtcompany
        '
        Me.txtcompany.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtcompany.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtcompany.Location = New System.Drawing.Point(1027, 132)
        Me.txtcompany.Name = "txtcompany"
        Me.txtcompany.Size = New System.Drawing.Size(11, 26)
        Me.txtcompany.TabIndex = 27
        Me.txtcompany.Visible = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Location = New System.Drawing.Point(412, 491)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(65, 18)
        Me.Label12.TabIndex = 21
        Me.Label12.Text = "Total Tax:"
        '
        'txtTotaltax
        '
        Me.txtTotaltax.Location = New System.Drawing.Point(480, 488)
        Me.txtTotaltax.Name = "txtTotaltax"
        Me.txtTotaltax.ReadOnly = True
        Me.txtTotaltax.Size = New System.Drawing.Size(106, 26)
        Me.txtTotaltax.TabIndex = 8
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Location = New System.Drawing.Point(434, 523)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(38, 18)
        Me.Label13.TabIndex = 23
        Me.Label13.Text = "KFC :"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Location = New System.Drawing.Point(409, 554)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(68, 18)
        Me.Label14.TabIndex = 24
        Me.Label14.Text = "Sub Total:"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Cambria", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(777, 419)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(120, 22)
        Me.Label15.TabIndex = 25
        Me.Label15.Text = "Grand Total :"
        '
        'txtCess
        '
        Me.txtCess.Location = New System.Drawing.Point(480, 520)
        Me.txtCess.Name = "txtCess"
        Me.txtCess.ReadOnly = True
        Me.txtCess.Size = New System.Drawing.Size(106, 26)
        Me.txtCess.TabIndex = 9
        '
        'txtSubTotal
        '
        Me.txtSubTotal.Location = New System.Drawing.Point(480, 551)
        Me.txtSubTotal.Name = "txtSubTotal"
        Me.txtSubTotal.ReadOnly = True
        Me.txtSubTotal.Size = New System.Drawing.Size(106, 26)
        Me.txtSubTotal.TabIndex = 10
        '
        'txtGrandTotal
        '
        Me.txtGrandTotal.BackColor = System.Drawing.Color.Black
        Me.txtGrandTotal.Font = New System.Drawing.Font("Cambria", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGrandTotal.ForeColor = System.Drawing.Color.White
        Me.txtGrandTotal.Location = New System.Drawing.Point(899, 414)
        Me.txtGrandTotal.Name = "txtGrandTotal"
        Me.txtGrandTotal.ReadOnly = True
        Me.txtGrandTotal.Size = New System.Drawing.Size(98, 30)
        Me.txtGrandTotal.TabIndex = 15
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(547, 587)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(68, 28)
        Me.btnSave.TabIndex = 22
        Me.btnSave.Text = "&Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnClear
        '
        Me.btnClear.Location = New System.Drawing.Point(887, 587)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(59, 28)
        Me.btnClear.TabIndex = 27
        Me.btnClear.Text = "&Clear"
        Me.btnClear.UseVisualStyleBackColor = True
        '
        'btnReprint
        '
        Me.btnReprint.Location = New System.Drawing.Point(685, 587)
        Me.btnReprint.Name = "btnReprint"
        Me.btnReprint.Size = New System.Drawing.Size(68, 28)
        Me.btnReprint.TabIndex = 24
        Me.btnReprint.Text = "&Re Print"
        Me.btnReprint.UseVisualStyleBackColor = True
        '
        'txtdis
        '
        Me.txtdis.Enabled = False
        Me.txtdis.Location = New System.Drawing.Point(676, 446)
        Me.txtdis.Name = "txtdis"
        Me.txtdis.Size = New System.Drawing.Size(100, 26)
        Me.txtdis.TabIndex = 11
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Location = New System.Drawing.Point(590, 477)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(80, 18)
        Me.Label16.TabIndex = 35
        Me.Label16.Text = "Discount% :"
        '
        'txtPAmt
        '
        Me.txtPAmt.Location = New System.Drawing.Point(899, 446)
        Me.txtPAmt.Name = "txtPAmt"
        Me.txtPAmt.Size = New System.Drawing.Size(98, 26)
        Me.txtPAmt.TabIndex = 16
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Location = New System.Drawing.Point(804, 450)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(93, 18)
        Me.Label17.TabIndex = 91
        Me.Label17.Text = "Paid amount :"
        '
        'txtBAmt
        '
        Me.txtBAmt.Location = New System.Drawing.Point(899, 530)
        Me.txtBAmt.Name = "txtBAmt"
        Me.txtBAmt.ReadOnly = True
        Me.txtBAmt.Size = New System.Drawing.Size(98, 26)
        Me.txtBAmt.TabIndex = 19
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.ForeColor = System.Drawing.Color.Blue
        Me.Label18.Location = New System.Drawing.Point(804, 535)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(93, 18)
        Me.Label18.TabIndex = 90
        Me.Label18.Text = "Balc Amount :"
        '
        'cb1
        '
        Me.cb1.AutoSize = True
        Me.cb1.Location = New System.Drawing.Point(982, 43)
        Me.cb1.Name = "cb1"
        Me.cb1.Size = New System.Drawing.Size(15, 14)
        Me.cb1.TabIndex = 91
        Me.cb1.UseVisualStyleBackColor = True
        '
        'dtpcdate
        '
        Me.dtpcdate.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpcdate.Location = New System.Drawing.Point(480, 426)
        Me.dtpcdate.Name = "dtpcdate"
        Me.dtpcdate.Size = New System.Drawing.Size(100, 23)
        Me.dtpcdate.TabIndex = 7
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Location = New System.Drawing.Point(418, 429)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(59, 18)
        Me.Label20.TabIndex = 106
        Me.Label20.Text = "C_Date :"
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Location = New System.Drawing.Point(227, 555)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(65, 27)
        Me.Label22.TabIndex = 104
        Me.Label22.Text = "Amount :"
        '
        'txtcamt
        '
        Me.txtcamt.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtcamt.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtcamt.Location = New System.Drawing.Point(297, 553)
        Me.txtcamt.Name = "txtcamt"
        Me.txtcamt.Size = New System.Drawing.Size(104, 26)
        Me.txtcamt.TabIndex = 6
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Location = New System.Drawing.Point(208, 527)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(84, 18)
        Me.Label23.TabIndex = 102
        Me.Label23.Text = "Cheque No :"
        '
        'txtcno
        '
        Me.txtcno.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtcno.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtcno.Location = New System.Drawing.Point(297, 524)
        Me.txtcno.Name = "txtcno"
        Me.txtcno.Size = New System.Drawing.Size(104, 26)
        Me.txtcno.TabIndex = 5
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.ExpandablePanel1)
        Me.GroupBox3.Controls.Add(Me.rb4)
        Me.GroupBox3.Controls.Add(Me.Label26)
        Me.GroupBox3.Controls.Add(Me.Label24)
        Me.GroupBox3.Controls.Add(Me.rb3)
        Me.GroupBox3.Controls.Add(Me.rb2)
        Me.GroupBox3.Controls.Add(Me.rb1)
        Me.GroupBox3.Controls.Add(Me.btn8ePrint)
        Me.GroupBox3.Controls.Add(Me.btndprint1)
        Me.GroupBox3.Location = New System.Drawing.Point(5, 439)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(204, 118)
        Me.GroupBox3.TabIndex = 8
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Mode of Payment"
        '
        'ExpandablePanel1
        '
        Me.ExpandablePanel1.AnimationTime = 500
        Me.ExpandablePanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.ExpandablePanel1.Controls.Add(Me.rb6)
        Me.ExpandablePanel1.Controls.Add(Me.rb5)
        Me.ExpandablePanel1.Location = New System.Drawing.Point(57, 62)
        Me.ExpandablePanel1.Name = "ExpandablePanel1"
        Me.ExpandablePanel1.Size = New System.Drawing.Size(137, 55)
        Me.ExpandablePanel1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandablePanel1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ExpandablePanel1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.ExpandablePanel1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.ExpandablePanel1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.ExpandablePanel1.Style.GradientAngle = 90
        Me.ExpandablePanel1.TabIndex = 4
        Me.ExpandablePanel1.TitleStyle.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel1.TitleStyle.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandablePanel1.TitleStyle.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ExpandablePanel1.TitleStyle.Border = DevComponents.DotNetBar.eBorderType.SingleLine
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
        Me.rb6.Size = New System.Drawing.Size(55, 22)
        Me.rb6.TabIndex = 1
        Me.rb6.TabStop = True
        Me.rb6.Text = "Cash"
        Me.rb6.UseVisualStyleBackColor = True
        '
        'rb5
        '
        Me.rb5.AutoSize = True
        Me.rb5.Location = New System.Drawing.Point(3, 28)
        Me.rb5.Name = "rb5"
        Me.rb5.Size = New System.Drawing.Size(74, 22)
        Me.rb5.TabIndex = 0
        Me.rb5.TabStop = True
        Me.rb5.Text = "Cheque"
        Me.rb5.UseVisualStyleBackColor = True
        '
        'rb4
        '
        Me.rb4.AutoSize = True
        Me.rb4.Location = New System.Drawing.Point(2, 64)
        Me.rb4.Name = "rb4"
        Me.rb4.Size = New System.Drawing.Size(55, 22)
        Me.rb4.TabIndex = 3
        Me.rb4.TabStop = True
        Me.rb4.Text = "Both"
        Me.rb4.UseVisualStyleBackColor = True
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Location = New System.Drawing.Point(53, 27)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(23, 24)
        Me.Label26.TabIndex = 212
        Me.Label26.Text = "/"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Location = New System.Drawing.Point(75, 14)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(92, 18)
        Me.Label24.TabIndex = 78
        Me.Label24.Text = "Through Bank"
        '
        'rb3
        '
        Me.rb3.AutoSize = True
        Me.rb3.Location = New System.Drawing.Point(151, 31)
        Me.rb3.Name = "rb3"
        Me.rb3.Size = New System.Drawing.Size(55, 22)
        Me.rb3.TabIndex = 2
        Me.rb3.TabStop = True
        Me.rb3.Text = "Cash"
        Me.rb3.UseVisualStyleBackColor = True
        '
        'rb2
        '
        Me.rb2.AutoSize = True
        Me.rb2.Location = New System.Drawing.Point(79, 30)
        Me.rb2.Name = "rb2"
        Me.rb2.Size = New System.Drawing.Size(74, 22)
        Me.rb2.TabIndex = 1
        Me.rb2.TabStop = True
        Me.rb2.Text = "Cheque"
        Me.rb2.UseVisualStyleBackColor = True
        '
        'rb1
        '
        Me.rb1.AutoSize = True
        Me.rb1.Location = New System.Drawing.Point(3, 29)
        Me.rb1.Name = "rb1"
        Me.rb1.Size = New System.Drawing.Size(55, 22)
        Me.rb1.TabIndex = 0
        Me.rb1.TabStop = True
        Me.rb1.Text = "Cash"
        Me.rb1.UseVisualStyleBackColor = True
        '
        'btn8ePrint
        '
        Me.btn8ePrint.Location = New System.Drawing.Point(42, 97)
        Me.btn8ePrint.Name = "btn8ePrint"
        Me.btn8ePrint.Size = New System.Drawing.Size(68, 28)
        Me.btn8ePrint.TabIndex = 21
        Me.btn8ePrint.Text = "&8E Print"
        Me.btn8ePrint.UseVisualStyleBackColor = True
        Me.btn8ePrint.Visible = False
        '
        'btndprint1
        '
        Me.btndprint1.Location = New System.Drawing.Point(123, 94)
        Me.btndprint1.Name = "btndprint1"
        Me.btndprint1.Size = New System.Drawing.Size(68, 28)
        Me.btndprint1.TabIndex = 26
        Me.btndprint1.Text = "&TPrint"
        Me.btndprint1.UseVisualStyleBackColor = True
        Me.btndprint1.Visible = False
        '
        'txtoldbalance
        '
        Me.txtoldbalance.Location = New System.Drawing.Point(676, 417)
        Me.txtoldbalance.Name = "txtoldbalance"
        Me.txtoldbalance.ReadOnly = True
        Me.txtoldbalance.Size = New System.Drawing.Size(100, 26)
        Me.txtoldbalance.TabIndex = 19
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Red
        Me.Label25.Location = New System.Drawing.Point(582, 421)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(97, 17)
        Me.Label25.TabIndex = 212
        Me.Label25.Text = "Old Balance :"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label19.Font = New System.Drawing.Font("Cambria", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Red
        Me.Label19.Location = New System.Drawing.Point(2, 3)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(113, 24)
        Me.Label19.TabIndex = 214
        Me.Label19.Text = "Sales Entry "
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.btnsearch)
        Me.GroupBox2.Location = New System.Drawing.Point(1003, 25)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(94, 71)
        Me.GroupBox2.TabIndex = 215
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Search"
        '
        'btnsearch
        '
        Me.btnsearch.Location = New System.Drawing.Point(6, 45)
        Me.btnsearch.Name = "btnsearch"
        Me.btnsearch.Size = New System.Drawing.Size(81, 23)
        Me.btnsearch.TabIndex = 28
        Me.btnsearch.Text = "Search"
        Me.btnsearch.UseVisualStyleBackColor = True
        '
        'dgviewitem
        '
        Me.dgviewitem.AllowUserToAddRows = False
        Me.dgviewitem.AllowUserToDeleteRows = False
        DataGridViewCellStyle38.BackColor = System.Drawing.Color.Silver
        Me.dgviewitem.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle38
        Me.dgviewitem.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.dgviewitem.BackgroundColor = System.Drawing.Color.White
        Me.dgviewitem.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.bntremove, Me.coolslno, Me.colcompany, Me.colItem, Me.colQuantity, Me.colrack, Me.colUP, Me.colTaxP, Me.colNetVal, Me.colTaxAmt, Me.colTotal, Me.colbcode, Me.colventor, Me.coltax_type, Me.colmrp, Me.coldis, Me.colTaxable, Me.colbarcode, Me.colsubcategory, Me.colPcs, Me.colQty, Me.colfreeqty, Me.colExper, Me.colEx, Me.colBatterySlNo, Me.colCGST, Me.colcgstamt, Me.colSGST, Me.colsgstamt, Me.colitemcode, Me.coltotal1, Me.colbox, Me.coluom, Me.colcess, Me.colbonus})
        Me.dgviewitem.Location = New System.Drawing.Point(3, 232)
        Me.dgviewitem.Name = "dgviewitem"
        Me.dgviewitem.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.dgviewitem.RowHeadersVisible = False
        Me.dgviewitem.Size = New System.Drawing.Size(994, 167)
        Me.dgviewitem.TabIndex = 7
        '
        'bntremove
        '
        Me.bntremove.HeaderText = ""
        Me.bntremove.Name = "bntremove"
        Me.bntremove.Text = "Remove"
        Me.bntremove.ToolTipText = "Use to remove item from list"
        Me.bntremove.UseColumnTextForButtonValue = True
        Me.bntremove.Width = 70
        '
        'coolslno
        '
        Me.coolslno.HeaderText = "Slno"
        Me.coolslno.Name = "coolslno"
        Me.coolslno.ReadOnly = True
        Me.coolslno.Width = 70
        '
        'colcompany
        '
        Me.colcompany.HeaderText = "Company"
        Me.colcompany.Name = "colcompany"
        Me.colcompany.ReadOnly = True
        Me.colcompany.Width = 125
        '
        'colItem
        '
        Me.colItem.HeaderText = "Item"
        Me.colItem.Name = "colItem"
        Me.colItem.ReadOnly = True
        Me.colItem.Width = 170
        '
        'colQuantity
        '
        Me.colQuantity.HeaderText = "Qty"
        Me.colQuantity.Name = "colQuantity"
        Me.colQuantity.ReadOnly = True
        Me.colQuantity.Width = 90
        '
        'colrack
        '
        Me.colrack.HeaderText = "Rack"
        Me.colrack.Name = "colrack"
        Me.colrack.ReadOnly = True
        Me.colrack.Width = 5
        '
        'colUP
        '
        DataGridViewCellStyle51.Format = "N4"
        DataGridViewCellStyle51.NullValue = Nothing
        Me.colUP.DefaultCellStyle = DataGridViewCellStyle51
        Me.colUP.HeaderText = "Unit Price"
        Me.colUP.Name = "colUP"
        Me.colUP.ReadOnly = True
        Me.colUP.Width = 110
        '
        'colTaxP
        '
        DataGridViewCellStyle52.Format = "N2"
        DataGridViewCellStyle52.NullValue = Nothing
        Me.colTaxP.DefaultCellStyle = DataGridViewCellStyle52
        Me.colTaxP.HeaderText = "Tax %"
        Me.colTaxP.Name = "colTaxP"
        Me.colTaxP.ReadOnly = True
        Me.colTaxP.Width = 70
        '
        'colNetVal
        '
        DataGridViewCellStyle53.Format = "N3"
        DataGridViewCellStyle53.NullValue = Nothing
        Me.colNetVal.DefaultCellStyle = DataGridViewCellStyle53
        Me.colNetVal.HeaderText = "Net Value"
        Me.colNetVal.Name = "colNetVal"
        Me.colNetVal.ReadOnly = True
        Me.colNetVal.Width = 110
        '
        'colTaxAmt
        '
        DataGridViewCellStyle54.Format = "N4"
        DataGridViewCellStyle54.NullValue = Nothing
        Me.colTaxAmt.DefaultCellStyle = DataGridViewCellStyle54
        Me.colTaxAmt.HeaderText = "Tax Amt"
        Me.colTaxAmt.Name = "colTaxAmt"
        Me.colTaxAmt.ReadOnly = True
        Me.colTaxAmt.Width = 90
        '
        'colTotal
        '
        DataGridViewCellStyle55.Format = "N2"
        DataGridViewCellStyle55.NullValue = Nothing
        Me.colTotal.DefaultCellStyle = DataGridViewCellStyle55
        Me.colTotal.HeaderText = "Total"
        Me.colTotal.Name = "colTotal"
        Me.colTotal.ReadOnly = True
        Me.colTotal.Width = 110
        '
        'colbcode
        '
        DataGridViewCellStyle61.Format = "N2"
        DataGridViewCellStyle61.NullValue = Nothing
        Me.colbcode.DefaultCellStyle = DataGridViewCellStyle61
        Me.colbcode.HeaderText = "Batch Code"
        Me.colbcode.Name = "colbcode"
        Me.colbcode.ReadOnly = True
        Me.colbcode.Width = 120
        '
        'colventor
        '
        Me.colventor.HeaderText = "Ventor"
        Me.colventor.Name = "colventor"
        Me.colventor.ReadOnly = True
        Me.colventor.Width = 120
        '
        'coltax_type
        '
        Me.coltax_type.HeaderText = "Tax Type"
        Me.coltax_type.Name = "coltax_type"
        Me.coltax_type.ReadOnly = True
        '
        'colmrp
        '
        DataGridViewCellStyle62.Format = "N2"
        DataGridViewCellStyle62.NullValue = Nothing
        Me.colmrp.DefaultCellStyle = DataGridViewCellStyle62
        Me.colmrp.HeaderText = "MRP"
        Me.colmrp.Name = "colmrp"
        Me.colmrp.ReadOnly = True
        '
        'coldis
        '
        Me.coldis.HeaderText = "dis"
        Me.coldis.Name = "coldis"
        Me.coldis.ReadOnly = True
        '
        'colTaxable
        '
        Me.colTaxable.HeaderText = "Taxable"
        Me.colTaxable.Name = "colTaxable"
        Me.colTaxable.ReadOnly = True
        '
        'colbarcode
        '
        Me.colbarcode.HeaderText = "barcode"
        Me.colbarcode.Name = "colbarcode"
        Me.colbarcode.ReadOnly = True
        Me.colbarcode.Visible = False
        '
        'colsubcategory
        '
        Me.colsubcategory.HeaderText = "Subcategory"
        Me.colsubcategory.Name = "colsubcategory"
        Me.colsubcategory.ReadOnly = True
        '
        'colPcs
        '
        Me.colPcs.HeaderText = "Pcs"
        Me.colPcs.Name = "colPcs"
        Me.colPcs.ReadOnly = True
        '
        'colQty
        '
        Me.colQty.HeaderText = "Qty"
        Me.colQty.Name = "colQty"
        Me.colQty.ReadOnly = True
        '
        'colfreeqty
        '
        Me.colfreeqty.HeaderText = "free Qty"
        Me.colfreeqty.Name = "colfreeqty"
        Me.colfreeqty.ReadOnly = True
        '
        'colExper
        '
        DataGridViewCellStyle63.Format = "N2"
        DataGridViewCellStyle63.NullValue = Nothing
        Me.colExper.DefaultCellStyle = DataGridViewCellStyle63
        Me.colExper.HeaderText = "Ex%"
        Me.colExper.Name = "colExper"
        Me.colExper.ReadOnly = True
        '
        'colEx
        '
        DataGridViewCellStyle39.Format = "N2"
        DataGridViewCellStyle39.NullValue = Nothing
        Me.colEx.DefaultCellStyle = DataGridViewCellStyle39
        Me.colEx.HeaderText = "Ex.Duty"
        Me.colEx.Name = "colEx"
        Me.colEx.ReadOnly = True
        '
        'colBatterySlNo
        '
        Me.colBatterySlNo.HeaderText = "Serial No."
        Me.colBatterySlNo.Name = "colBatterySlNo"
        Me.colBatterySlNo.ReadOnly = True
        Me.colBatterySlNo.Visible = False
        '
        'colCGST
        '
        Me.colCGST.HeaderText = "CGST %"
        Me.colCGST.Name = "colCGST"
        '
        'colcgstamt
        '
        Me.colcgstamt.HeaderText = "CGST AMt"
        Me.colcgstamt.Name = "colcgstamt"
        '
        'colSGST
        '
        Me.colSGST.HeaderText = "SGST %"
        Me.colSGST.Name = "colSGST"
        '
        'colsgstamt
        '
        Me.colsgstamt.HeaderText = "SGST Amt"
        Me.colsgstamt.Name = "colsgstamt"
        '
        'colitemcode
        '
        Me.colitemcode.HeaderText = "Item Code"
        Me.colitemcode.Name = "colitemcode"
        '
        'coltotal1
        '
        Me.coltotal1.HeaderText = "Gnd Total"
        Me.coltotal1.Name = "coltotal1"
        '
        'colbox
        '
        Me.colbox.HeaderText = "Sold_Qty"
        Me.colbox.Name = "colbox"
        '
        'coluom
        '
        Me.coluom.HeaderText = "UOM"
        Me.coluom.Name = "coluom"
        '
        'colcess
        '
        Me.colcess.HeaderText = "KFC"
        Me.colcess.Name = "colcess"
        '
        'colbonus
        '
        Me.colbonus.HeaderText = "bonus"
        Me.colbonus.Name = "colbonus"
        '
        'rbopt3
        '
        Me.rbopt3.AutoSize = True
        Me.rbopt3.BackColor = System.Drawing.Color.Transparent
        Me.rbopt3.Enabled = False
        Me.rbopt3.Font = New System.Drawing.Font("Cambria", 13.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.rbopt3.ForeColor = System.Drawing.Color.Blue
        Me.rbopt3.Location = New System.Drawing.Point(2, 71)
        Me.rbopt3.Name = "rbopt3"
        Me.rbopt3.Size = New System.Drawing.Size(85, 25)
        Me.rbopt3.TabIndex = 28
        Me.rbopt3.TabStop = True
        Me.rbopt3.Text = "Form &8"
        Me.rbopt3.UseVisualStyleBackColor = False
        '
        'rbopt1
        '
        Me.rbopt1.AutoSize = True
        Me.rbopt1.BackColor = System.Drawing.Color.Transparent
        Me.rbopt1.Enabled = False
        Me.rbopt1.Font = New System.Drawing.Font("Cambria", 13.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.rbopt1.ForeColor = System.Drawing.Color.Red
        Me.rbopt1.Location = New System.Drawing.Point(182, 72)
        Me.rbopt1.Name = "rbopt1"
        Me.rbopt1.Size = New System.Drawing.Size(97, 25)
        Me.rbopt1.TabIndex = 30
        Me.rbopt1.TabStop = True
        Me.rbopt1.Text = "Form 8&D"
        Me.rbopt1.UseVisualStyleBackColor = False
        '
        'rbopt2
        '
        Me.rbopt2.AutoSize = True
        Me.rbopt2.BackColor = System.Drawing.Color.Transparent
        Me.rbopt2.Font = New System.Drawing.Font("Cambria", 13.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.rbopt2.ForeColor = System.Drawing.Color.Lime
        Me.rbopt2.Location = New System.Drawing.Point(85, 73)
        Me.rbopt2.Name = "rbopt2"
        Me.rbopt2.Size = New System.Drawing.Size(100, 25)
        Me.rbopt2.TabIndex = 29
        Me.rbopt2.TabStop = True
        Me.rbopt2.Text = "Form 8 &B"
        Me.rbopt2.UseVisualStyleBackColor = False
        '
        'lblno
        '
        Me.lblno.AutoSize = True
        Me.lblno.BackColor = System.Drawing.Color.Transparent
        Me.lblno.Location = New System.Drawing.Point(1047, 136)
        Me.lblno.Name = "lblno"
        Me.lblno.Size = New System.Drawing.Size(26, 18)
        Me.lblno.TabIndex = 22
        Me.lblno.Text = "To:"
        Me.lblno.Visible = False
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Location = New System.Drawing.Point(247, 441)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(45, 18)
        Me.Label32.TabIndex = 227
        Me.Label32.Text = "Bank :"
        '
        'cbobranch
        '
        Me.cbobranch.FormattingEnabled = True
        Me.cbobranch.Location = New System.Drawing.Point(297, 466)
        Me.cbobranch.Name = "cbobranch"
        Me.cbobranch.Size = New System.Drawing.Size(104, 26)
        Me.cbobranch.TabIndex = 3
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Location = New System.Drawing.Point(238, 472)
        Me.Label30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(54, 18)
        Me.Label30.TabIndex = 225
        Me.Label30.Text = "Branch:"
        '
        'cboaccno
        '
        Me.cboaccno.FormattingEnabled = True
        Me.cboaccno.Location = New System.Drawing.Point(297, 496)
        Me.cboaccno.Name = "cboaccno"
        Me.cboaccno.Size = New System.Drawing.Size(104, 26)
        Me.cboaccno.TabIndex = 4
        '
        'cbobank
        '
        Me.cbobank.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbobank.FormattingEnabled = True
        Me.cbobank.Location = New System.Drawing.Point(297, 435)
        Me.cbobank.Name = "cbobank"
        Me.cbobank.Size = New System.Drawing.Size(104, 26)
        Me.cbobank.TabIndex = 2
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Location = New System.Drawing.Point(209, 500)
        Me.Label31.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(83, 18)
        Me.Label31.TabIndex = 222
        Me.Label31.Text = "Account No:"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Blue
        Me.Label33.Location = New System.Drawing.Point(109, 568)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(81, 17)
        Me.Label33.TabIndex = 229
        Me.Label33.Text = "Bank Balc:"
        '
        'txtcbal
        '
        Me.txtcbal.Location = New System.Drawing.Point(109, 587)
        Me.txtcbal.Name = "txtcbal"
        Me.txtcbal.Size = New System.Drawing.Size(108, 26)
        Me.txtcbal.TabIndex = 14
        '
        'txtfright
        '
        Me.txtfright.Location = New System.Drawing.Point(676, 504)
        Me.txtfright.Name = "txtfright"
        Me.txtfright.Size = New System.Drawing.Size(100, 26)
        Me.txtfright.TabIndex = 13
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Location = New System.Drawing.Point(611, 503)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(59, 18)
        Me.Label29.TabIndex = 230
        Me.Label29.Text = "Freight :"
        '
        'txtventor
        '
        Me.txtventor.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtventor.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtventor.Location = New System.Drawing.Point(1027, 101)
        Me.txtventor.Name = "txtventor"
        Me.txtventor.Size = New System.Drawing.Size(28, 26)
        Me.txtventor.TabIndex = 232
        Me.txtventor.Visible = False
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.Blue
        Me.Label37.Location = New System.Drawing.Point(0, 567)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(81, 17)
        Me.Label37.TabIndex = 234
        Me.Label37.Text = "Cash Balc :"
        '
        'txtcashbal
        '
        Me.txtcashbal.Location = New System.Drawing.Point(3, 586)
        Me.txtcashbal.Name = "txtcashbal"
        Me.txtcashbal.ReadOnly = True
        Me.txtcashbal.Size = New System.Drawing.Size(100, 26)
        Me.txtcashbal.TabIndex = 9
        '
        'txtfyear
        '
        Me.txtfyear.Enabled = False
        Me.txtfyear.Location = New System.Drawing.Point(1056, 101)
        Me.txtfyear.Name = "txtfyear"
        Me.txtfyear.Size = New System.Drawing.Size(34, 26)
        Me.txtfyear.TabIndex = 236
        Me.txtfyear.Visible = False
        '
        'txtmrp
        '
        Me.txtmrp.Enabled = False
        Me.txtmrp.Location = New System.Drawing.Point(532, 2)
        Me.txtmrp.Name = "txtmrp"
        Me.txtmrp.Size = New System.Drawing.Size(42, 26)
        Me.txtmrp.TabIndex = 240
        Me.txtmrp.Visible = False
        '
        'rbopt4
        '
        Me.rbopt4.AutoSize = True
        Me.rbopt4.BackColor = System.Drawing.Color.Transparent
        Me.rbopt4.Font = New System.Drawing.Font("Cambria", 13.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.rbopt4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.rbopt4.Location = New System.Drawing.Point(275, 71)
        Me.rbopt4.Name = "rbopt4"
        Me.rbopt4.Size = New System.Drawing.Size(97, 25)
        Me.rbopt4.TabIndex = 31
        Me.rbopt4.TabStop = True
        Me.rbopt4.Text = "Form 8&H"
        Me.rbopt4.UseVisualStyleBackColor = False
        '
        'txtCashreceived
        '
        Me.txtCashreceived.Location = New System.Drawing.Point(899, 474)
        Me.txtCashreceived.Name = "txtCashreceived"
        Me.txtCashreceived.Size = New System.Drawing.Size(98, 26)
        Me.txtCashreceived.TabIndex = 17
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Location = New System.Drawing.Point(793, 479)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(104, 18)
        Me.Label35.TabIndex = 242
        Me.Label35.Text = "Cash Received :"
        '
        'txtChange
        '
        Me.txtChange.Location = New System.Drawing.Point(899, 502)
        Me.txtChange.Name = "txtChange"
        Me.txtChange.ReadOnly = True
        Me.txtChange.Size = New System.Drawing.Size(98, 26)
        Me.txtChange.TabIndex = 18
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Location = New System.Drawing.Point(839, 507)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(58, 18)
        Me.Label36.TabIndex = 244
        Me.Label36.Text = "Change:"
        '
        'txtDbname
        '
        Me.txtDbname.Location = New System.Drawing.Point(1033, 189)
        Me.txtDbname.Name = "txtDbname"
        Me.txtDbname.Size = New System.Drawing.Size(22, 26)
        Me.txtDbname.TabIndex = 248
        Me.txtDbname.Visible = False
        '
        'txtUid
        '
        Me.txtUid.Location = New System.Drawing.Point(1090, 189)
        Me.txtUid.Name = "txtUid"
        Me.txtUid.Size = New System.Drawing.Size(23, 26)
        Me.txtUid.TabIndex = 247
        Me.txtUid.Visible = False
        '
        'txtMacid
        '
        Me.txtMacid.Location = New System.Drawing.Point(1061, 220)
        Me.txtMacid.Name = "txtMacid"
        Me.txtMacid.Size = New System.Drawing.Size(24, 26)
        Me.txtMacid.TabIndex = 246
        Me.txtMacid.Visible = False
        '
        'txtCompanyName
        '
        Me.txtCompanyName.Location = New System.Drawing.Point(1033, 221)
        Me.txtCompanyName.Name = "txtCompanyName"
        Me.txtCompanyName.Size = New System.Drawing.Size(18, 26)
        Me.txtCompanyName.TabIndex = 245
        Me.txtCompanyName.Visible = False
        '
        'txtDisPer
        '
        Me.txtDisPer.Enabled = False
        Me.txtDisPer.Location = New System.Drawing.Point(676, 476)
        Me.txtDisPer.Name = "txtDisPer"
        Me.txtDisPer.Size = New System.Drawing.Size(100, 26)
        Me.txtDisPer.TabIndex = 12
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.Location = New System.Drawing.Point(601, 449)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(69, 18)
        Me.Label39.TabIndex = 251
        Me.Label39.Text = "Discount :"
        '
        'lblestinno
        '
        Me.lblestinno.AutoSize = True
        Me.lblestinno.Location = New System.Drawing.Point(1006, 104)
        Me.lblestinno.Name = "lblestinno"
        Me.lblestinno.Size = New System.Drawing.Size(15, 18)
        Me.lblestinno.TabIndex = 252
        Me.lblestinno.Text = "0"
        Me.lblestinno.Visible = False
        '
        'txtroundoff
        '
        Me.txtroundoff.Location = New System.Drawing.Point(899, 558)
        Me.txtroundoff.Name = "txtroundoff"
        Me.txtroundoff.Size = New System.Drawing.Size(98, 26)
        Me.txtroundoff.TabIndex = 20
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.BackColor = System.Drawing.Color.Transparent
        Me.Label40.Location = New System.Drawing.Point(820, 564)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(77, 18)
        Me.Label40.TabIndex = 254
        Me.Label40.Text = "Round Off :"
        '
        'btnPrintNew
        '
        Me.btnPrintNew.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnPrintNew.AllowDrop = True
        Me.btnPrintNew.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.btnPrintNew.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnPrintNew.Enabled = False
        Me.btnPrintNew.Location = New System.Drawing.Point(615, 587)
        Me.btnPrintNew.Name = "btnPrintNew"
        Me.btnPrintNew.PopupSide = DevComponents.DotNetBar.ePopupSide.Right
        Me.btnPrintNew.Size = New System.Drawing.Size(68, 28)
        Me.btnPrintNew.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem1, Me.ButtonItem2})
        Me.btnPrintNew.TabIndex = 255
        Me.btnPrintNew.Text = "&Print"
        '
        'ButtonItem1
        '
        Me.ButtonItem1.GlobalItem = False
        Me.ButtonItem1.Name = "ButtonItem1"
        Me.ButtonItem1.Text = "Original"
        '
        'ButtonItem2
        '
        Me.ButtonItem2.GlobalItem = False
        Me.ButtonItem2.Name = "ButtonItem2"
        Me.ButtonItem2.Text = "Duplicate"
        '
        'BtnPrint1
        '
        Me.BtnPrint1.Enabled = False
        Me.BtnPrint1.Location = New System.Drawing.Point(616, 587)
        Me.BtnPrint1.Name = "BtnPrint1"
        Me.BtnPrint1.Size = New System.Drawing.Size(68, 28)
        Me.BtnPrint1.TabIndex = 23
        Me.BtnPrint1.Text = "&Print"
        Me.BtnPrint1.UseVisualStyleBackColor = True
        '
        'txtTotExDuty
        '
        Me.txtTotExDuty.Location = New System.Drawing.Point(676, 560)
        Me.txtTotExDuty.Name = "txtTotExDuty"
        Me.txtTotExDuty.ReadOnly = True
        Me.txtTotExDuty.Size = New System.Drawing.Size(100, 26)
        Me.txtTotExDuty.TabIndex = 14
        Me.txtTotExDuty.Visible = False
        '
        'lblExduty
        '
        Me.lblExduty.AutoSize = True
        Me.lblExduty.BackColor = System.Drawing.Color.Transparent
        Me.lblExduty.Location = New System.Drawing.Point(608, 562)
        Me.lblExduty.Name = "lblExduty"
        Me.lblExduty.Size = New System.Drawing.Size(62, 18)
        Me.lblExduty.TabIndex = 268
        Me.lblExduty.Text = "Ex.Duty :"
        Me.lblExduty.Visible = False
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.BackColor = System.Drawing.Color.Transparent
        Me.Label41.Font = New System.Drawing.Font("Cambria", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.Red
        Me.Label41.Location = New System.Drawing.Point(473, 4)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(513, 15)
        Me.Label41.TabIndex = 272
        Me.Label41.Text = "Press Reprint Button and Enter the Invoice No  and Press Enter Key to reprint sal" & _
    "es bill"
        '
        'lblest
        '
        Me.lblest.AutoSize = True
        Me.lblest.Location = New System.Drawing.Point(1006, 132)
        Me.lblest.Name = "lblest"
        Me.lblest.Size = New System.Drawing.Size(15, 18)
        Me.lblest.TabIndex = 274
        Me.lblest.Text = "0"
        Me.lblest.Visible = False
        '
        'ExpandablePanel2
        '
        Me.ExpandablePanel2.CanvasColor = System.Drawing.SystemColors.Control
        Me.ExpandablePanel2.CollapseDirection = DevComponents.DotNetBar.eCollapseDirection.TopToBottom
        Me.ExpandablePanel2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.ExpandablePanel2.Controls.Add(Me.TextBox1)
        Me.ExpandablePanel2.Expanded = False
        Me.ExpandablePanel2.ExpandedBounds = New System.Drawing.Rectangle(218, 320, 173, 292)
        Me.ExpandablePanel2.Location = New System.Drawing.Point(218, 586)
        Me.ExpandablePanel2.Name = "ExpandablePanel2"
        Me.ExpandablePanel2.Size = New System.Drawing.Size(173, 26)
        Me.ExpandablePanel2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandablePanel2.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ExpandablePanel2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.ExpandablePanel2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.ExpandablePanel2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.ExpandablePanel2.Style.GradientAngle = 90
        Me.ExpandablePanel2.TabIndex = 275
        Me.ExpandablePanel2.TitleStyle.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel2.TitleStyle.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandablePanel2.TitleStyle.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ExpandablePanel2.TitleStyle.Border = DevComponents.DotNetBar.eBorderType.RoundedWithBottomLine
        Me.ExpandablePanel2.TitleStyle.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandablePanel2.TitleStyle.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.ExpandablePanel2.TitleStyle.GradientAngle = 90
        Me.ExpandablePanel2.TitleText = "Shortcut Tips"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(4, 29)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(166, 249)
        Me.TextBox1.TabIndex = 1
        Me.TextBox1.Text = resources.GetString("TextBox1.Text")
        '
        'btnPrice
        '
        Me.btnPrice.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnPrice.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnPrice.Location = New System.Drawing.Point(480, 587)
        Me.btnPrice.Name = "btnPrice"
        Me.btnPrice.Size = New System.Drawing.Size(66, 27)
        Me.btnPrice.TabIndex = 276
        Me.btnPrice.Text = "Price&List"
        '
        'lblRefNo
        '
        Me.lblRefNo.AutoSize = True
        Me.lblRefNo.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.lblRefNo.Location = New System.Drawing.Point(238, 43)
        Me.lblRefNo.Name = "lblRefNo"
        Me.lblRefNo.Size = New System.Drawing.Size(15, 18)
        Me.lblRefNo.TabIndex = 278
        Me.lblRefNo.Text = "0"
        '
        'btndPrint
        '
        Me.btndPrint.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btndPrint.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btndPrint.Location = New System.Drawing.Point(823, 586)
        Me.btndPrint.Name = "btndPrint"
        Me.btndPrint.Size = New System.Drawing.Size(63, 27)
        Me.btndPrint.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnThEstPrint, Me.btnTPrintSuper})
        Me.btndPrint.TabIndex = 279
        Me.btndPrint.Text = "&TPrint"
        '
        'btnThEstPrint
        '
        Me.btnThEstPrint.GlobalItem = False
        Me.btnThEstPrint.Name = "btnThEstPrint"
        Me.btnThEstPrint.PopupSide = DevComponents.DotNetBar.ePopupSide.Left
        Me.btnThEstPrint.Text = "TEstPri&nt"
        '
        'btnTPrintSuper
        '
        Me.btnTPrintSuper.Name = "btnTPrintSuper"
        Me.btnTPrintSuper.Text = "S&up Print"
        '
        'txtrf
        '
        Me.txtrf.Location = New System.Drawing.Point(1093, 102)
        Me.txtrf.Name = "txtrf"
        Me.txtrf.Size = New System.Drawing.Size(23, 26)
        Me.txtrf.TabIndex = 280
        Me.txtrf.Visible = False
        '
        'txtqty1
        '
        Me.txtqty1.Location = New System.Drawing.Point(1090, 221)
        Me.txtqty1.Name = "txtqty1"
        Me.txtqty1.Size = New System.Drawing.Size(23, 26)
        Me.txtqty1.TabIndex = 281
        Me.txtqty1.Visible = False
        '
        'btneprint
        '
        Me.btneprint.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btneprint.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btneprint.Location = New System.Drawing.Point(754, 587)
        Me.btneprint.Name = "btneprint"
        Me.btneprint.Size = New System.Drawing.Size(66, 27)
        Me.btneprint.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnEstdupPrint})
        Me.btneprint.TabIndex = 282
        Me.btneprint.Text = "&EPrint"
        '
        'btnEstdupPrint
        '
        Me.btnEstdupPrint.GlobalItem = False
        Me.btnEstdupPrint.Name = "btnEstdupPrint"
        Me.btnEstdupPrint.Text = "EstDPri&nt"
        '
        'txtitemcode
        '
        Me.txtitemcode.Location = New System.Drawing.Point(1066, 271)
        Me.txtitemcode.Name = "txtitemcode"
        Me.txtitemcode.Size = New System.Drawing.Size(47, 26)
        Me.txtitemcode.TabIndex = 283
        Me.txtitemcode.Visible = False
        '
        'txtcgstt
        '
        Me.txtcgstt.Location = New System.Drawing.Point(480, 456)
        Me.txtcgstt.Name = "txtcgstt"
        Me.txtcgstt.ReadOnly = True
        Me.txtcgstt.Size = New System.Drawing.Size(49, 26)
        Me.txtcgstt.TabIndex = 284
        '
        'txtsgstt
        '
        Me.txtsgstt.Location = New System.Drawing.Point(532, 456)
        Me.txtsgstt.Name = "txtsgstt"
        Me.txtsgstt.ReadOnly = True
        Me.txtsgstt.Size = New System.Drawing.Size(54, 26)
        Me.txtsgstt.TabIndex = 285
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.BackColor = System.Drawing.Color.Transparent
        Me.Label46.Location = New System.Drawing.Point(401, 459)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(76, 18)
        Me.Label46.TabIndex = 291
        Me.Label46.Text = "CGST|SGST"
        '
        'BtnPrint
        '
        Me.BtnPrint.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnPrint.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.BtnPrint.Location = New System.Drawing.Point(615, 587)
        Me.BtnPrint.Name = "BtnPrint"
        Me.BtnPrint.PopupSide = DevComponents.DotNetBar.ePopupSide.Top
        Me.BtnPrint.Size = New System.Drawing.Size(68, 27)
        Me.BtnPrint.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnwholepri, Me.btnFBill, Me.ButtonItem3})
        Me.BtnPrint.TabIndex = 292
        Me.BtnPrint.Text = "Print"
        '
        'btnwholepri
        '
        Me.btnwholepri.GlobalItem = False
        Me.btnwholepri.Name = "btnwholepri"
        Me.btnwholepri.Text = "PrintRe"
        '
        'btnFBill
        '
        Me.btnFBill.GlobalItem = False
        Me.btnFBill.Name = "btnFBill"
        Me.btnFBill.Text = "Fast Bill"
        '
        'ButtonItem3
        '
        Me.ButtonItem3.GlobalItem = False
        Me.ButtonItem3.Name = "ButtonItem3"
        Me.ButtonItem3.Text = "Print Part No."
        '
        'btesttotal
        '
        Me.btesttotal.Location = New System.Drawing.Point(946, 587)
        Me.btesttotal.Name = "btesttotal"
        Me.btesttotal.Size = New System.Drawing.Size(47, 28)
        Me.btesttotal.TabIndex = 293
        Me.btesttotal.Text = "Total"
        Me.btesttotal.UseVisualStyleBackColor = True
        '
        'txtgtotw
        '
        Me.txtgtotw.BackColor = System.Drawing.Color.LightGray
        Me.txtgtotw.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtgtotw.ForeColor = System.Drawing.Color.White
        Me.txtgtotw.Location = New System.Drawing.Point(1036, 271)
        Me.txtgtotw.Name = "txtgtotw"
        Me.txtgtotw.ReadOnly = True
        Me.txtgtotw.Size = New System.Drawing.Size(24, 25)
        Me.txtgtotw.TabIndex = 298
        Me.txtgtotw.Visible = False
        '
        'btnservice
        '
        Me.btnservice.Location = New System.Drawing.Point(407, 587)
        Me.btnservice.Name = "btnservice"
        Me.btnservice.Size = New System.Drawing.Size(69, 28)
        Me.btnservice.TabIndex = 299
        Me.btnservice.Text = "Service"
        Me.btnservice.UseVisualStyleBackColor = True
        Me.btnservice.Visible = False
        '
        'cbxestmate
        '
        Me.cbxestmate.AutoSize = True
        Me.cbxestmate.Location = New System.Drawing.Point(240, 39)
        Me.cbxestmate.Name = "cbxestmate"
        Me.cbxestmate.Size = New System.Drawing.Size(80, 22)
        Me.cbxestmate.TabIndex = 300
        Me.cbxestmate.Text = "Estimate"
        Me.cbxestmate.UseVisualStyleBackColor = True
        '
        'txtprint_round
        '
        Me.txtprint_round.Location = New System.Drawing.Point(676, 532)
        Me.txtprint_round.Name = "txtprint_round"
        Me.txtprint_round.Size = New System.Drawing.Size(100, 26)
        Me.txtprint_round.TabIndex = 301
        Me.txtprint_round.Text = "0"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.BackColor = System.Drawing.Color.Transparent
        Me.Label50.Location = New System.Drawing.Point(582, 536)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(90, 18)
        Me.Label50.TabIndex = 302
        Me.Label50.Text = "Print-Round :"
        '
        'txtmodify
        '
        Me.txtmodify.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtmodify.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtmodify.Location = New System.Drawing.Point(1006, 271)
        Me.txtmodify.Name = "txtmodify"
        Me.txtmodify.Size = New System.Drawing.Size(24, 26)
        Me.txtmodify.TabIndex = 303
        Me.txtmodify.Visible = False
        '
        'ButtonItem4
        '
        Me.ButtonItem4.GlobalItem = False
        Me.ButtonItem4.Name = "ButtonItem4"
        Me.ButtonItem4.Text = "ButtonItem4"
        '
        'Chkb_dis
        '
        Me.Chkb_dis.AutoSize = True
        Me.Chkb_dis.Location = New System.Drawing.Point(780, 449)
        Me.Chkb_dis.Name = "Chkb_dis"
        Me.Chkb_dis.Size = New System.Drawing.Size(15, 14)
        Me.Chkb_dis.TabIndex = 304
        Me.Chkb_dis.UseVisualStyleBackColor = True
        Me.Chkb_dis.Visible = False
        '
        'lblSTPRQty
        '
        Me.lblSTPRQty.AutoSize = True
        Me.lblSTPRQty.Font = New System.Drawing.Font("Calibri", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSTPRQty.ForeColor = System.Drawing.Color.Green
        Me.lblSTPRQty.Location = New System.Drawing.Point(5, 407)
        Me.lblSTPRQty.Name = "lblSTPRQty"
        Me.lblSTPRQty.Size = New System.Drawing.Size(15, 18)
        Me.lblSTPRQty.TabIndex = 305
        Me.lblSTPRQty.Text = "0"
        '
        'chkprice
        '
        Me.chkprice.AutoSize = True
        Me.chkprice.Location = New System.Drawing.Point(317, 34)
        Me.chkprice.Name = "chkprice"
        Me.chkprice.Size = New System.Drawing.Size(65, 22)
        Me.chkprice.TabIndex = 306
        Me.chkprice.Text = "SPrice"
        Me.chkprice.UseVisualStyleBackColor = True
        '
        'chkkfc
        '
        Me.chkkfc.AutoSize = True
        Me.chkkfc.Location = New System.Drawing.Point(319, 58)
        Me.chkkfc.Name = "chkkfc"
        Me.chkkfc.Size = New System.Drawing.Size(73, 22)
        Me.chkkfc.TabIndex = 307
        Me.chkkfc.Text = "Add kfc"
        Me.chkkfc.UseVisualStyleBackColor = True
        '
        'Chksup
        '
        Me.Chksup.AutoSize = True
        Me.Chksup.Checked = True
        Me.Chksup.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Chksup.Location = New System.Drawing.Point(327, 407)
        Me.Chksup.Name = "Chksup"
        Me.Chksup.Size = New System.Drawing.Size(253, 22)
        Me.Chksup.TabIndex = 308
        Me.Chksup.Text = "Need You have Saved opt in supprint"
        Me.Chksup.UseVisualStyleBackColor = True
        '
        'cbexchange
        '
        Me.cbexchange.AutoSize = True
        Me.cbexchange.Location = New System.Drawing.Point(211, 406)
        Me.cbexchange.Name = "cbexchange"
        Me.cbexchange.Size = New System.Drawing.Size(108, 22)
        Me.cbexchange.TabIndex = 309
        Me.cbexchange.Text = "Exchange Bill"
        Me.cbexchange.UseVisualStyleBackColor = True
        '
        'txtroute
        '
        Me.txtroute.Border.Class = "TextBoxBorder"
        Me.txtroute.Location = New System.Drawing.Point(250, 115)
        Me.txtroute.Name = "txtroute"
        Me.txtroute.Size = New System.Drawing.Size(138, 26)
        Me.txtroute.TabIndex = 425
        Me.txtroute.WatermarkText = "Route"
        '
        'btnpaybonus
        '
        Me.btnpaybonus.Location = New System.Drawing.Point(391, 587)
        Me.btnpaybonus.Name = "btnpaybonus"
        Me.btnpaybonus.Size = New System.Drawing.Size(85, 28)
        Me.btnpaybonus.TabIndex = 426
        Me.btnpaybonus.Text = "Pay Bonus"
        Me.btnpaybonus.UseVisualStyleBackColor = True
        '
        'lblbonus
        '
        Me.lblbonus.AutoSize = True
        Me.lblbonus.BackColor = System.Drawing.Color.Transparent
        Me.lblbonus.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblbonus.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblbonus.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblbonus.Location = New System.Drawing.Point(394, 3)
        Me.lblbonus.Name = "lblbonus"
        Me.lblbonus.Size = New System.Drawing.Size(2, 20)
        Me.lblbonus.TabIndex = 426
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(1006, 303)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(63, 28)
        Me.Button2.TabIndex = 427
        Me.Button2.Text = "Dprint"
        Me.Button2.UseVisualStyleBackColor = True
        Me.Button2.Visible = False
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "coolslno"
        Me.DataGridViewTextBoxColumn1.FillWeight = 61.7115!
        Me.DataGridViewTextBoxColumn1.HeaderText = "Item"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 82
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Quantity"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 82
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "colItem"
        Me.DataGridViewTextBoxColumn3.FillWeight = 355.3298!
        Me.DataGridViewTextBoxColumn3.HeaderText = "Unit Price"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 82
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "colQuantity"
        DataGridViewCellStyle40.Format = "N2"
        DataGridViewCellStyle40.NullValue = Nothing
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle40
        Me.DataGridViewTextBoxColumn4.FillWeight = 81.91323!
        Me.DataGridViewTextBoxColumn4.HeaderText = "Tax %"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 82
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle41.Format = "N2"
        DataGridViewCellStyle41.NullValue = Nothing
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle41
        Me.DataGridViewTextBoxColumn5.HeaderText = "Net Value"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 83
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle42.Format = "N2"
        DataGridViewCellStyle42.NullValue = Nothing
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle42
        Me.DataGridViewTextBoxColumn6.FillWeight = 81.91323!
        Me.DataGridViewTextBoxColumn6.HeaderText = "Discount"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 82
        '
        'DataGridViewTextBoxColumn7
        '
        DataGridViewCellStyle43.Format = "N2"
        DataGridViewCellStyle43.NullValue = Nothing
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle43
        Me.DataGridViewTextBoxColumn7.FillWeight = 81.91323!
        Me.DataGridViewTextBoxColumn7.HeaderText = "Taxable Value"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Width = 82
        '
        'DataGridViewTextBoxColumn8
        '
        DataGridViewCellStyle44.Format = "N2"
        DataGridViewCellStyle44.NullValue = Nothing
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle44
        Me.DataGridViewTextBoxColumn8.FillWeight = 81.91323!
        Me.DataGridViewTextBoxColumn8.HeaderText = "Tax Value"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Width = 82
        '
        'DataGridViewTextBoxColumn9
        '
        DataGridViewCellStyle45.Format = "N2"
        DataGridViewCellStyle45.NullValue = Nothing
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle45
        Me.DataGridViewTextBoxColumn9.FillWeight = 81.91323!
        Me.DataGridViewTextBoxColumn9.HeaderText = "Tax Amt"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Width = 82
        '
        'DataGridViewTextBoxColumn10
        '
        DataGridViewCellStyle46.Format = "N2"
        DataGridViewCellStyle46.NullValue = Nothing
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle46
        Me.DataGridViewTextBoxColumn10.FillWeight = 81.91323!
        Me.DataGridViewTextBoxColumn10.HeaderText = "Total"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Width = 82
        '
        'DataGridViewTextBoxColumn11
        '
        DataGridViewCellStyle47.Format = "N2"
        DataGridViewCellStyle47.NullValue = Nothing
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle47
        Me.DataGridViewTextBoxColumn11.HeaderText = "Tax Amt"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Width = 82
        '
        'DataGridViewTextBoxColumn12
        '
        DataGridViewCellStyle48.Format = "N2"
        DataGridViewCellStyle48.NullValue = Nothing
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle48
        Me.DataGridViewTextBoxColumn12.HeaderText = "Total"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Width = 82
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.HeaderText = "Rate"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Width = 56
        '
        'DataGridViewTextBoxColumn14
        '
        DataGridViewCellStyle49.Format = "N2"
        DataGridViewCellStyle49.NullValue = Nothing
        Me.DataGridViewTextBoxColumn14.DefaultCellStyle = DataGridViewCellStyle49
        Me.DataGridViewTextBoxColumn14.HeaderText = "Total"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Width = 55
        '
        'DataGridViewTextBoxColumn15
        '
        DataGridViewCellStyle50.Format = "N2"
        DataGridViewCellStyle50.NullValue = Nothing
        Me.DataGridViewTextBoxColumn15.DefaultCellStyle = DataGridViewCellStyle50
        Me.DataGridViewTextBoxColumn15.HeaderText = "MRP"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.Width = 56
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.HeaderText = "Taxable"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.HeaderText = "barcode"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.Visible = False
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.HeaderText = "Subcategory"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.HeaderText = "Pcs"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.HeaderText = "Qty"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.HeaderText = "Free Qty"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        '
        'DataGridViewTextBoxColumn22
        '
        DataGridViewCellStyle2.Format = "N2"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.DataGridViewTextBoxColumn22.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn22.HeaderText = "Ex%"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        '
        'DataGridViewTextBoxColumn23
        '
        DataGridViewCellStyle3.Format = "N2"
        DataGridViewCellStyle3.NullValue = Nothing
        Me.DataGridViewTextBoxColumn23.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn23.HeaderText = "Ex.Duty"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.HeaderText = "BatterySlNo"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.ReadOnly = True
        Me.DataGridViewTextBoxColumn24.Visible = False
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.HeaderText = "CGST %"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.HeaderText = "CGST AMt"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        '
        'DataGridViewTextBoxColumn27
        '
        Me.DataGridViewTextBoxColumn27.HeaderText = "SGST %"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        '
        'DataGridViewTextBoxColumn28
        '
        Me.DataGridViewTextBoxColumn28.HeaderText = "SGST Amt"
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        '
        'DataGridViewTextBoxColumn29
        '
        Me.DataGridViewTextBoxColumn29.HeaderText = "Item Code"
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        '
        'DataGridViewTextBoxColumn30
        '
        Me.DataGridViewTextBoxColumn30.HeaderText = "Gnd Total"
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        '
        'DataGridViewTextBoxColumn31
        '
        Me.DataGridViewTextBoxColumn31.HeaderText = "Sold_Qty"
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        '
        'DataGridViewTextBoxColumn32
        '
        Me.DataGridViewTextBoxColumn32.HeaderText = "UOM"
        Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        '
        'DataGridViewTextBoxColumn33
        '
        Me.DataGridViewTextBoxColumn33.HeaderText = "Cess"
        Me.DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        '
        'DataGridViewTextBoxColumn34
        '
        Me.DataGridViewTextBoxColumn34.HeaderText = "bonus"
        Me.DataGridViewTextBoxColumn34.Name = "DataGridViewTextBoxColumn34"
        '
        'CHKBCESS
        '
        Me.CHKBCESS.AutoSize = True
        Me.CHKBCESS.Location = New System.Drawing.Point(241, 57)
        Me.CHKBCESS.Name = "CHKBCESS"
        Me.CHKBCESS.Size = New System.Drawing.Size(61, 22)
        Me.CHKBCESS.TabIndex = 428
        Me.CHKBCESS.Text = "Bcess"
        Me.CHKBCESS.UseVisualStyleBackColor = True
        '
        'Form8SalesEntryMango
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1119, 628)
        Me.Controls.Add(Me.CHKBCESS)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.lblbonus)
        Me.Controls.Add(Me.btnpaybonus)
        Me.Controls.Add(Me.txtroute)
        Me.Controls.Add(Me.chkkfc)
        Me.Controls.Add(Me.txtst_code)
        Me.Controls.Add(Me.chkprice)
        Me.Controls.Add(Me.lblSTPRQty)
        Me.Controls.Add(Me.Chkb_dis)
        Me.Controls.Add(Me.txtmodify)
        Me.Controls.Add(Me.txtprint_round)
        Me.Controls.Add(Me.cbxestmate)
        Me.Controls.Add(Me.btnservice)
        Me.Controls.Add(Me.txtgtotw)
        Me.Controls.Add(Me.Label41)
        Me.Controls.Add(Me.txttds)
        Me.Controls.Add(Me.cmbadv)
        Me.Controls.Add(Me.btesttotal)
        Me.Controls.Add(Me.Label64)
        Me.Controls.Add(Me.BtnPrint)
        Me.Controls.Add(Me.Label49)
        Me.Controls.Add(Me.lblCustID)
        Me.Controls.Add(Me.Label46)
        Me.Controls.Add(Me.dtpcdate)
        Me.Controls.Add(Me.txtsgstt)
        Me.Controls.Add(Me.txtcgstt)
        Me.Controls.Add(Me.txtitemcode)
        Me.Controls.Add(Me.btneprint)
        Me.Controls.Add(Me.txtqty1)
        Me.Controls.Add(Me.txtManOrdNo)
        Me.Controls.Add(Me.lblManOrdNo)
        Me.Controls.Add(Me.txtrf)
        Me.Controls.Add(Me.btndPrint)
        Me.Controls.Add(Me.txtcomm)
        Me.Controls.Add(Me.lblRefNo)
        Me.Controls.Add(Me.btnPrice)
        Me.Controls.Add(Me.ExpandablePanel2)
        Me.Controls.Add(Me.lblest)
        Me.Controls.Add(Me.txtTotExDuty)
        Me.Controls.Add(Me.lblExduty)
        Me.Controls.Add(Me.BtnPrint1)
        Me.Controls.Add(Me.btnPrintNew)
        Me.Controls.Add(Me.txtroundoff)
        Me.Controls.Add(Me.Label40)
        Me.Controls.Add(Me.lblestinno)
        Me.Controls.Add(Me.Label39)
        Me.Controls.Add(Me.txtDisPer)
        Me.Controls.Add(Me.txtDbname)
        Me.Controls.Add(Me.txtUid)
        Me.Controls.Add(Me.txtMacid)
        Me.Controls.Add(Me.txtCompanyName)
        Me.Controls.Add(Me.txtChange)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.txtCashreceived)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.rbopt4)
        Me.Controls.Add(Me.txtmrp)
        Me.Controls.Add(Me.txtfyear)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.txtcashbal)
        Me.Controls.Add(Me.txtventor)
        Me.Controls.Add(Me.txtfright)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.txtcbal)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.cboaccno)
        Me.Controls.Add(Me.cbobank)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.lblno)
        Me.Controls.Add(Me.rbopt3)
        Me.Controls.Add(Me.rbopt1)
        Me.Controls.Add(Me.rbopt2)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.txtitem)
        Me.Controls.Add(Me.txtoldbalance)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.txtcompany)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.txtcamt)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.txtcno)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.cb1)
        Me.Controls.Add(Me.txtPAmt)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.txtBAmt)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.txtdis)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.btnReprint)
        Me.Controls.Add(Me.btnClear)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.txtGrandTotal)
        Me.Controls.Add(Me.txtSubTotal)
        Me.Controls.Add(Me.txtCess)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.txtTotaltax)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.dgviewitem)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.txtInvoiceNo)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.cbobranch)
        Me.Controls.Add(Me.Label50)
        Me.Controls.Add(Me.cbexchange)
        Me.Controls.Add(Me.Chksup)
        Me.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.Name = "Form8SalesEntryMango"
        Me.Text = "   "
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ExpandablePanel1.ResumeLayout(False)
        Me.ExpandablePanel1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.dgviewitem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ExpandablePanel2.ResumeLayout(False)
        Me.ExpandablePanel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
