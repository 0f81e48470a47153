Partial Class PurchaseEntry
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PurchaseEntry))
        Me.txtDistributer = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtInvoiceNo = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblPNo = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dtppDate = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtRemarks = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtPlace = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.chkuom = New System.Windows.Forms.CheckBox()
        Me.txtcessnew = New System.Windows.Forms.TextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.txtcprice = New System.Windows.Forms.TextBox()
        Me.txtlanding = New System.Windows.Forms.TextBox()
        Me.chkneedbatch = New System.Windows.Forms.CheckBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.chkgross = New System.Windows.Forms.CheckBox()
        Me.chkdis = New System.Windows.Forms.CheckBox()
        Me.lbldiscount = New System.Windows.Forms.Label()
        Me.txtgross = New System.Windows.Forms.TextBox()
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
        Me.txtbcode = New System.Windows.Forms.TextBox()
        Me.lblbcode = New System.Windows.Forms.Label()
        Me.txtsp = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.txtrack = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtfree = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.cboitem = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtup = New System.Windows.Forms.TextBox()
        Me.txttaxvalue = New System.Windows.Forms.TextBox()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.txtQty = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cbocompany = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.lblexp = New System.Windows.Forms.Label()
        Me.chkmargin = New System.Windows.Forms.CheckBox()
        Me.txtdutytax = New System.Windows.Forms.TextBox()
        Me.txtbarcode = New System.Windows.Forms.TextBox()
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
        Me.colitemcode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.collanding = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.coltotal1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colcprice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colBcess = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.txtTAmt = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.btnPurchase = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ExpandablePanel1 = New DevComponents.DotNetBar.ExpandablePanel()
        Me.rb6 = New System.Windows.Forms.RadioButton()
        Me.rb5 = New System.Windows.Forms.RadioButton()
        Me.rb4 = New System.Windows.Forms.RadioButton()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.rb3 = New System.Windows.Forms.RadioButton()
        Me.rb2 = New System.Windows.Forms.RadioButton()
        Me.rb1 = New System.Windows.Forms.RadioButton()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtcamt = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtcno = New System.Windows.Forms.TextBox()
        Me.txttax = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtcess = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtnetvalue = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtPAmt = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtBAmt = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cb1 = New System.Windows.Forms.CheckBox()
        Me.txtoldbalance = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.btnrefresh = New System.Windows.Forms.Button()
        Me.dtpcdate = New System.Windows.Forms.DateTimePicker()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.btnsearch = New System.Windows.Forms.Button()
        Me.txtsearchpno = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.lblEquation = New System.Windows.Forms.Label()
        Me.lbldis = New System.Windows.Forms.Label()
        Me.btnmodify = New System.Windows.Forms.Button()
        Me.txtdis = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txtbillamt = New System.Windows.Forms.TextBox()
        Me.txtbankcash = New System.Windows.Forms.TextBox()
        Me.cbobranch = New System.Windows.Forms.ComboBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.cboaccno = New System.Windows.Forms.ComboBox()
        Me.cbobank = New System.Windows.Forms.ComboBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.txtfright = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.txtcheque = New System.Windows.Forms.TextBox()
        Me.txtoeid = New System.Windows.Forms.TextBox()
        Me.txtmodchamt = New System.Windows.Forms.TextBox()
        Me.txtmodacno = New System.Windows.Forms.TextBox()
        Me.txtmodpamt = New System.Windows.Forms.TextBox()
        Me.txttin = New System.Windows.Forms.TextBox()
        Me.lblNewup = New System.Windows.Forms.Label()
        Me.txtfyear = New System.Windows.Forms.TextBox()
        Me.txtcust = New System.Windows.Forms.TextBox()
        Me.lblorderfor = New System.Windows.Forms.Label()
        Me.btn8ePrint = New System.Windows.Forms.Button()
        Me.txtroundoff = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.txtNetDutyTax = New System.Windows.Forms.TextBox()
        Me.lblDecimal = New System.Windows.Forms.Label()
        Me.cmbDecimals = New System.Windows.Forms.ComboBox()
        Me.txtOrderNo = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.txtcbal = New System.Windows.Forms.TextBox()
        Me.txtcashbal = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.txtHcessPer = New System.Windows.Forms.TextBox()
        Me.lblHcess = New System.Windows.Forms.Label()
        Me.txtECessPer = New System.Windows.Forms.TextBox()
        Me.lblEcess = New System.Windows.Forms.Label()
        Me.txtHcess = New System.Windows.Forms.TextBox()
        Me.txtEcess = New System.Windows.Forms.TextBox()
        Me.ExpandablePanel3 = New DevComponents.DotNetBar.ExpandablePanel()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.lblRefNo = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnLease = New System.Windows.Forms.Button()
        Me.SuperTooltip1 = New DevComponents.DotNetBar.SuperTooltip()
        Me.btn8EPrint1 = New DevComponents.DotNetBar.ButtonX()
        Me.btnNormalPrint = New DevComponents.DotNetBar.ButtonItem()
        Me.txtsgstt = New System.Windows.Forms.TextBox()
        Me.txtcgstt = New System.Windows.Forms.TextBox()
        Me.cmbstate = New System.Windows.Forms.ComboBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.txtgst = New System.Windows.Forms.TextBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.txtst_code = New System.Windows.Forms.TextBox()
        Me.cmbadv = New System.Windows.Forms.ComboBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.txtitemcode = New System.Windows.Forms.TextBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.chkautosell = New System.Windows.Forms.CheckBox()
        Me.lbldissta = New System.Windows.Forms.Label()
        Me.chkFastBarcode = New System.Windows.Forms.CheckBox()
        Me.chkInclude = New System.Windows.Forms.CheckBox()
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
        Me.DataGridViewTextBoxColumn37 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn38 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn39 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel1.SuspendLayout()
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.ExpandablePanel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.ExpandablePanel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtDistributer
        '
        Me.txtDistributer.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtDistributer.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtDistributer.Location = New System.Drawing.Point(95, 79)
        Me.txtDistributer.Name = "txtDistributer"
        Me.txtDistributer.Size = New System.Drawing.Size(202, 25)
        Me.txtDistributer.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(8, 82)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(85, 17)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "Distributor :"
        '
        'txtInvoiceNo
        '
        Me.txtInvoiceNo.Location = New System.Drawing.Point(95, 51)
        Me.txtInvoiceNo.Name = "txtInvoiceNo"
        Me.txtInvoiceNo.Size = New System.Drawing.Size(114, 25)
        Me.txtInvoiceNo.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(8, 54)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(86, 17)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Invoice No  :"
        '
        'lblPNo
        '
        Me.lblPNo.AutoSize = True
        Me.lblPNo.BackColor = System.Drawing.Color.Transparent
        Me.lblPNo.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPNo.Location = New System.Drawing.Point(98, 27)
        Me.lblPNo.Name = "lblPNo"
        Me.lblPNo.Size = New System.Drawing.Size(35, 17)
        Me.lblPNo.TabIndex = 9
        Me.lblPNo.Text = "pno"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Green
        Me.Label1.Location = New System.Drawing.Point(48, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(44, 17)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = " PNO:"
        '
        'dtppDate
        '
        Me.dtppDate.Location = New System.Drawing.Point(580, 53)
        Me.dtppDate.Name = "dtppDate"
        Me.dtppDate.Size = New System.Drawing.Size(105, 25)
        Me.dtppDate.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Red
        Me.Label3.Location = New System.Drawing.Point(528, 56)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(49, 15)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "Pdate :"
        '
        'txtRemarks
        '
        Me.txtRemarks.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtRemarks.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtRemarks.Location = New System.Drawing.Point(373, 81)
        Me.txtRemarks.Name = "txtRemarks"
        Me.txtRemarks.Size = New System.Drawing.Size(138, 25)
        Me.txtRemarks.TabIndex = 4
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(300, 85)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(70, 17)
        Me.Label6.TabIndex = 16
        Me.Label6.Text = "Remarks :"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(320, 58)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(49, 17)
        Me.Label5.TabIndex = 18
        Me.Label5.Text = "Place :"
        '
        'txtPlace
        '
        Me.txtPlace.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtPlace.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtPlace.Location = New System.Drawing.Point(373, 53)
        Me.txtPlace.Name = "txtPlace"
        Me.txtPlace.Size = New System.Drawing.Size(138, 25)
        Me.txtPlace.TabIndex = 3
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.chkuom)
        Me.Panel1.Controls.Add(Me.txtcessnew)
        Me.Panel1.Controls.Add(Me.Label50)
        Me.Panel1.Controls.Add(Me.Label49)
        Me.Panel1.Controls.Add(Me.txtcprice)
        Me.Panel1.Controls.Add(Me.txtlanding)
        Me.Panel1.Controls.Add(Me.chkneedbatch)
        Me.Panel1.Controls.Add(Me.Label16)
        Me.Panel1.Controls.Add(Me.chkgross)
        Me.Panel1.Controls.Add(Me.chkdis)
        Me.Panel1.Controls.Add(Me.lbldiscount)
        Me.Panel1.Controls.Add(Me.txtgross)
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
        Me.Panel1.Controls.Add(Me.lblQty1)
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
        Me.Panel1.Controls.Add(Me.txtbcode)
        Me.Panel1.Controls.Add(Me.lblbcode)
        Me.Panel1.Controls.Add(Me.txtsp)
        Me.Panel1.Controls.Add(Me.Label34)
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
        Me.Panel1.Controls.Add(Me.Label18)
        Me.Panel1.Controls.Add(Me.Label46)
        Me.Panel1.Controls.Add(Me.lblexp)
        Me.Panel1.Location = New System.Drawing.Point(3, 108)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1004, 97)
        Me.Panel1.TabIndex = 7
        '
        'chkuom
        '
        Me.chkuom.AutoSize = True
        Me.chkuom.Location = New System.Drawing.Point(271, -1)
        Me.chkuom.Name = "chkuom"
        Me.chkuom.Size = New System.Drawing.Size(56, 21)
        Me.chkuom.TabIndex = 423
        Me.chkuom.Text = "UOP"
        Me.chkuom.UseVisualStyleBackColor = True
        '
        'txtcessnew
        '
        Me.txtcessnew.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtcessnew.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtcessnew.Location = New System.Drawing.Point(119, 66)
        Me.txtcessnew.Name = "txtcessnew"
        Me.txtcessnew.Size = New System.Drawing.Size(38, 25)
        Me.txtcessnew.TabIndex = 421
        Me.txtcessnew.Text = "0"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.BackColor = System.Drawing.Color.Transparent
        Me.Label50.Location = New System.Drawing.Point(117, 46)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(48, 17)
        Me.Label50.TabIndex = 422
        Me.Label50.Text = "Cess%"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.BackColor = System.Drawing.Color.Transparent
        Me.Label49.Location = New System.Drawing.Point(468, 46)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(49, 17)
        Me.Label49.TabIndex = 420
        Me.Label49.Text = "CPrice"
        '
        'txtcprice
        '
        Me.txtcprice.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtcprice.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtcprice.Location = New System.Drawing.Point(468, 65)
        Me.txtcprice.Name = "txtcprice"
        Me.txtcprice.Size = New System.Drawing.Size(69, 25)
        Me.txtcprice.TabIndex = 419
        Me.txtcprice.Text = "0"
        '
        'txtlanding
        '
        Me.txtlanding.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtlanding.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtlanding.Location = New System.Drawing.Point(618, 63)
        Me.txtlanding.Name = "txtlanding"
        Me.txtlanding.Size = New System.Drawing.Size(70, 25)
        Me.txtlanding.TabIndex = 417
        Me.txtlanding.Text = "0"
        '
        'chkneedbatch
        '
        Me.chkneedbatch.AutoSize = True
        Me.chkneedbatch.Location = New System.Drawing.Point(458, 2)
        Me.chkneedbatch.Name = "chkneedbatch"
        Me.chkneedbatch.Size = New System.Drawing.Size(15, 14)
        Me.chkneedbatch.TabIndex = 416
        Me.chkneedbatch.UseVisualStyleBackColor = True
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
        'chkgross
        '
        Me.chkgross.AutoSize = True
        Me.chkgross.Location = New System.Drawing.Point(633, 1)
        Me.chkgross.Name = "chkgross"
        Me.chkgross.Size = New System.Drawing.Size(15, 14)
        Me.chkgross.TabIndex = 413
        Me.chkgross.UseVisualStyleBackColor = True
        '
        'chkdis
        '
        Me.chkdis.AutoSize = True
        Me.chkdis.Location = New System.Drawing.Point(712, 2)
        Me.chkdis.Name = "chkdis"
        Me.chkdis.Size = New System.Drawing.Size(15, 14)
        Me.chkdis.TabIndex = 415
        Me.chkdis.UseVisualStyleBackColor = True
        '
        'lbldiscount
        '
        Me.lbldiscount.AutoSize = True
        Me.lbldiscount.BackColor = System.Drawing.Color.Transparent
        Me.lbldiscount.Location = New System.Drawing.Point(728, 0)
        Me.lbldiscount.Name = "lbldiscount"
        Me.lbldiscount.Size = New System.Drawing.Size(41, 17)
        Me.lbldiscount.TabIndex = 131
        Me.lbldiscount.Text = "Dis%"
        '
        'txtgross
        '
        Me.txtgross.Location = New System.Drawing.Point(636, 19)
        Me.txtgross.Name = "txtgross"
        Me.txtgross.Size = New System.Drawing.Size(74, 25)
        Me.txtgross.TabIndex = 243
        Me.txtgross.Visible = False
        '
        'txtcgst
        '
        Me.txtcgst.Location = New System.Drawing.Point(783, 19)
        Me.txtcgst.Name = "txtcgst"
        Me.txtcgst.Size = New System.Drawing.Size(55, 25)
        Me.txtcgst.TabIndex = 242
        '
        'txtsgst
        '
        Me.txtsgst.Location = New System.Drawing.Point(842, 19)
        Me.txtsgst.Name = "txtsgst"
        Me.txtsgst.Size = New System.Drawing.Size(55, 25)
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
        Me.ComboBoxEx1.Location = New System.Drawing.Point(4, 18)
        Me.ComboBoxEx1.Name = "ComboBoxEx1"
        Me.ComboBoxEx1.Size = New System.Drawing.Size(452, 25)
        Me.ComboBoxEx1.TabIndex = 238
        '
        'btnNew
        '
        Me.btnNew.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnNew.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnNew.ForeColor = System.Drawing.Color.Red
        Me.btnNew.Location = New System.Drawing.Point(862, 60)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(78, 26)
        Me.btnNew.TabIndex = 237
        Me.btnNew.Text = "&New Item"
        '
        'lblRate
        '
        Me.lblRate.AutoSize = True
        Me.lblRate.BackColor = System.Drawing.Color.Transparent
        Me.lblRate.Location = New System.Drawing.Point(65, 44)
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
        Me.txtRate.Size = New System.Drawing.Size(33, 25)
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
        Me.dtexpiry.Location = New System.Drawing.Point(744, 60)
        Me.dtexpiry.Name = "dtexpiry"
        Me.dtexpiry.Size = New System.Drawing.Size(107, 25)
        Me.dtexpiry.TabIndex = 229
        '
        'lblWsper
        '
        Me.lblWsper.AutoSize = True
        Me.lblWsper.BackColor = System.Drawing.Color.Transparent
        Me.lblWsper.Location = New System.Drawing.Point(232, 45)
        Me.lblWsper.Name = "lblWsper"
        Me.lblWsper.Size = New System.Drawing.Size(48, 17)
        Me.lblWsper.TabIndex = 227
        Me.lblWsper.Text = "WS % "
        '
        'lblRsper
        '
        Me.lblRsper.AutoSize = True
        Me.lblRsper.BackColor = System.Drawing.Color.Transparent
        Me.lblRsper.Location = New System.Drawing.Point(284, 45)
        Me.lblRsper.Name = "lblRsper"
        Me.lblRsper.Size = New System.Drawing.Size(43, 17)
        Me.lblRsper.TabIndex = 226
        Me.lblRsper.Text = "R S %"
        '
        'txtRsper
        '
        Me.txtRsper.Location = New System.Drawing.Point(285, 65)
        Me.txtRsper.Name = "txtRsper"
        Me.txtRsper.Size = New System.Drawing.Size(47, 25)
        Me.txtRsper.TabIndex = 225
        '
        'txtwsper
        '
        Me.txtwsper.Location = New System.Drawing.Point(231, 65)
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
        Me.lblQty1.Location = New System.Drawing.Point(669, -3)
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
        Me.cbosubcat.Location = New System.Drawing.Point(332, 18)
        Me.cbosubcat.Name = "cbosubcat"
        Me.cbosubcat.Size = New System.Drawing.Size(125, 25)
        Me.cbosubcat.TabIndex = 2
        '
        'Subcategory
        '
        Me.Subcategory.AutoSize = True
        Me.Subcategory.BackColor = System.Drawing.Color.Transparent
        Me.Subcategory.Location = New System.Drawing.Point(344, -2)
        Me.Subcategory.Name = "Subcategory"
        Me.Subcategory.Size = New System.Drawing.Size(86, 17)
        Me.Subcategory.TabIndex = 220
        Me.Subcategory.Text = "Subcategory"
        Me.Subcategory.Visible = False
        '
        'lblsqty
        '
        Me.lblsqty.AutoSize = True
        Me.lblsqty.Location = New System.Drawing.Point(425, 42)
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
        Me.lblcomm.Location = New System.Drawing.Point(146, 1)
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
        Me.txtmrp.Location = New System.Drawing.Point(163, 65)
        Me.txtmrp.Name = "txtmrp"
        Me.txtmrp.Size = New System.Drawing.Size(65, 25)
        Me.txtmrp.TabIndex = 10
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.BackColor = System.Drawing.Color.Transparent
        Me.Label41.Location = New System.Drawing.Point(172, 46)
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
        Me.txtwsp.Location = New System.Drawing.Point(333, 65)
        Me.txtwsp.Name = "txtwsp"
        Me.txtwsp.Size = New System.Drawing.Size(65, 25)
        Me.txtwsp.TabIndex = 9
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.Location = New System.Drawing.Point(343, 45)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(40, 17)
        Me.Label39.TabIndex = 129
        Me.Label39.Text = "W Sp"
        '
        'txtbcode
        '
        Me.txtbcode.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtbcode.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtbcode.Location = New System.Drawing.Point(462, 17)
        Me.txtbcode.Name = "txtbcode"
        Me.txtbcode.Size = New System.Drawing.Size(77, 25)
        Me.txtbcode.TabIndex = 3
        '
        'lblbcode
        '
        Me.lblbcode.AutoSize = True
        Me.lblbcode.BackColor = System.Drawing.Color.Transparent
        Me.lblbcode.Location = New System.Drawing.Point(471, 0)
        Me.lblbcode.Name = "lblbcode"
        Me.lblbcode.Size = New System.Drawing.Size(81, 17)
        Me.lblbcode.TabIndex = 127
        Me.lblbcode.Text = "Batch/MRP"
        '
        'txtsp
        '
        Me.txtsp.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtsp.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtsp.Location = New System.Drawing.Point(400, 64)
        Me.txtsp.Name = "txtsp"
        Me.txtsp.Size = New System.Drawing.Size(65, 25)
        Me.txtsp.TabIndex = 8
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Location = New System.Drawing.Point(402, 43)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(30, 17)
        Me.Label34.TabIndex = 125
        Me.Label34.Text = "Sp/"
        '
        'txtrack
        '
        Me.txtrack.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtrack.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtrack.Location = New System.Drawing.Point(700, 61)
        Me.txtrack.Name = "txtrack"
        Me.txtrack.Size = New System.Drawing.Size(38, 25)
        Me.txtrack.TabIndex = 11
        Me.txtrack.Text = "0"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Location = New System.Drawing.Point(698, 41)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(39, 17)
        Me.Label21.TabIndex = 27
        Me.Label21.Text = "Rack"
        '
        'txtfree
        '
        Me.txtfree.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtfree.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtfree.Location = New System.Drawing.Point(537, 64)
        Me.txtfree.Name = "txtfree"
        Me.txtfree.Size = New System.Drawing.Size(77, 25)
        Me.txtfree.TabIndex = 12
        Me.txtfree.Text = "0"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Location = New System.Drawing.Point(539, 44)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(65, 17)
        Me.Label27.TabIndex = 123
        Me.Label27.Text = "Free  Qty"
        '
        'cboitem
        '
        Me.cboitem.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cboitem.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboitem.FormattingEnabled = True
        Me.cboitem.Location = New System.Drawing.Point(144, 18)
        Me.cboitem.Name = "cboitem"
        Me.cboitem.Size = New System.Drawing.Size(186, 25)
        Me.SuperTooltip1.SetSuperTooltip(Me.cboitem, New DevComponents.DotNetBar.SuperTooltipInfo("Item Name", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Lime))
        Me.cboitem.TabIndex = 1
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Location = New System.Drawing.Point(168, -1)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(77, 17)
        Me.Label20.TabIndex = 25
        Me.Label20.Text = "Select Item"
        '
        'txtup
        '
        Me.txtup.Location = New System.Drawing.Point(636, 19)
        Me.txtup.Name = "txtup"
        Me.txtup.Size = New System.Drawing.Size(74, 25)
        Me.txtup.TabIndex = 5
        '
        'txttaxvalue
        '
        Me.txttaxvalue.Location = New System.Drawing.Point(783, 19)
        Me.txttaxvalue.Name = "txttaxvalue"
        Me.txttaxvalue.Size = New System.Drawing.Size(115, 25)
        Me.txttaxvalue.TabIndex = 7
        Me.txttaxvalue.Visible = False
        '
        'btnAdd
        '
        Me.btnAdd.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAdd.Location = New System.Drawing.Point(943, 61)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(53, 26)
        Me.SuperTooltip1.SetSuperTooltip(Me.btnAdd, New DevComponents.DotNetBar.SuperTooltipInfo("Add", "", "Add Items", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Lime, True, True, New System.Drawing.Size(100, 21)))
        Me.btnAdd.TabIndex = 13
        Me.btnAdd.Text = "&Add"
        Me.ToolTip1.SetToolTip(Me.btnAdd, "Add")
        Me.btnAdd.UseVisualStyleBackColor = True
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
        Me.Label8.Location = New System.Drawing.Point(547, -2)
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
        Me.cbocompany.Location = New System.Drawing.Point(5, 18)
        Me.cbocompany.Name = "cbocompany"
        Me.cbocompany.Size = New System.Drawing.Size(136, 25)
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
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Location = New System.Drawing.Point(648, -2)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(26, 17)
        Me.Label18.TabIndex = 23
        Me.Label18.Text = "Up"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.BackColor = System.Drawing.Color.Transparent
        Me.Label46.Location = New System.Drawing.Point(608, 43)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(88, 17)
        Me.Label46.TabIndex = 418
        Me.Label46.Text = "Landing Cost"
        '
        'lblexp
        '
        Me.lblexp.AutoSize = True
        Me.lblexp.BackColor = System.Drawing.Color.Transparent
        Me.lblexp.Location = New System.Drawing.Point(742, 41)
        Me.lblexp.Name = "lblexp"
        Me.lblexp.Size = New System.Drawing.Size(79, 17)
        Me.lblexp.TabIndex = 228
        Me.lblexp.Text = "ExpiryDate"
        '
        'chkmargin
        '
        Me.chkmargin.AutoSize = True
        Me.chkmargin.Location = New System.Drawing.Point(543, 2)
        Me.chkmargin.Name = "chkmargin"
        Me.chkmargin.Size = New System.Drawing.Size(110, 21)
        Me.chkmargin.TabIndex = 423
        Me.chkmargin.Text = "Autofix(M-L)"
        Me.chkmargin.UseVisualStyleBackColor = True
        '
        'txtdutytax
        '
        Me.txtdutytax.Location = New System.Drawing.Point(6, 175)
        Me.txtdutytax.Name = "txtdutytax"
        Me.txtdutytax.Size = New System.Drawing.Size(57, 25)
        Me.txtdutytax.TabIndex = 232
        Me.txtdutytax.Visible = False
        '
        'txtbarcode
        '
        Me.txtbarcode.Enabled = False
        Me.txtbarcode.Location = New System.Drawing.Point(195, 24)
        Me.txtbarcode.Name = "txtbarcode"
        Me.txtbarcode.Size = New System.Drawing.Size(75, 25)
        Me.txtbarcode.TabIndex = 216
        Me.txtbarcode.Visible = False
        '
        'dgv
        '
        Me.dgv.BackgroundColor = System.Drawing.Color.White
        Me.dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colbtnRemove, Me.colslno, Me.colcompany, Me.colitem, Me.colQuantity, Me.colRate, Me.colup, Me.coltax, Me.coltaxamt, Me.colcess, Me.coltotal, Me.colrack, Me.coltype, Me.colcategory, Me.colnv, Me.colfree, Me.colsp, Me.colbcode, Me.colventor, Me.colwsp, Me.coldisper, Me.coldisamt, Me.colmrp, Me.colcomm, Me.colwcomm, Me.colbarcode, Me.colSubcategory, Me.colexpdate, Me.coldutyper, Me.coldutytax, Me.colnetdutytax, Me.colCGST, Me.CGSTamt, Me.colSGST, Me.SGSTamt, Me.colitemcode, Me.collanding, Me.coltotal1, Me.colcprice, Me.colBcess})
        Me.dgv.Columns.Add("colrsper", "RS%")
        Me.dgv.Columns.Add("colwsper", "WS%")
        Me.dgv.Columns("colrsper").Visible = False
        Me.dgv.Columns("colwsper").Visible = False
        Me.dgv.Location = New System.Drawing.Point(1, 197)
        Me.dgv.Name = "dgv"
        Me.dgv.ReadOnly = True
        Me.dgv.RowHeadersVisible = False
        Me.dgv.Size = New System.Drawing.Size(1007, 188)
        Me.dgv.TabIndex = 8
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
        Me.colnv.HeaderText = "Net Value"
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
        DataGridViewCellStyle31.Format = "N2"
        DataGridViewCellStyle31.NullValue = Nothing
        Me.colsp.DefaultCellStyle = DataGridViewCellStyle31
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
        DataGridViewCellStyle32.Format = "N2"
        DataGridViewCellStyle32.NullValue = Nothing
        Me.colwsp.DefaultCellStyle = DataGridViewCellStyle32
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
        'colcprice
        '
        Me.colcprice.HeaderText = "CPrice"
        Me.colcprice.Name = "colcprice"
        Me.colcprice.ReadOnly = True
        '
        'colBcess
        '
        Me.colBcess.HeaderText = "BCess"
        Me.colBcess.Name = "colBcess"
        Me.colBcess.ReadOnly = True
        '
        'txtTAmt
        '
        Me.txtTAmt.Location = New System.Drawing.Point(831, 458)
        Me.txtTAmt.Name = "txtTAmt"
        Me.txtTAmt.ReadOnly = True
        Me.txtTAmt.Size = New System.Drawing.Size(148, 25)
        Me.txtTAmt.TabIndex = 24
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Red
        Me.Label10.Location = New System.Drawing.Point(718, 462)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(109, 17)
        Me.Label10.TabIndex = 24
        Me.Label10.Text = "Total Amount :"
        '
        'btnPurchase
        '
        Me.btnPurchase.Location = New System.Drawing.Point(852, 575)
        Me.btnPurchase.Name = "btnPurchase"
        Me.btnPurchase.Size = New System.Drawing.Size(46, 27)
        Me.btnPurchase.TabIndex = 27
        Me.btnPurchase.Text = "&Save"
        Me.btnPurchase.UseVisualStyleBackColor = True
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
        Me.GroupBox1.Location = New System.Drawing.Point(3, 404)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(194, 128)
        Me.GroupBox1.TabIndex = 9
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
        Me.rb6.Location = New System.Drawing.Point(77, 29)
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
        Me.rb5.Location = New System.Drawing.Point(6, 30)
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
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Location = New System.Drawing.Point(221, 521)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(65, 17)
        Me.Label19.TabIndex = 76
        Me.Label19.Text = "Amount :"
        '
        'txtcamt
        '
        Me.txtcamt.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtcamt.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtcamt.Location = New System.Drawing.Point(288, 517)
        Me.txtcamt.Name = "txtcamt"
        Me.txtcamt.Size = New System.Drawing.Size(153, 25)
        Me.txtcamt.TabIndex = 14
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Location = New System.Drawing.Point(204, 491)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(82, 17)
        Me.Label17.TabIndex = 74
        Me.Label17.Text = "Cheque No :"
        '
        'txtcno
        '
        Me.txtcno.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtcno.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtcno.Location = New System.Drawing.Point(288, 488)
        Me.txtcno.Name = "txtcno"
        Me.txtcno.Size = New System.Drawing.Size(153, 25)
        Me.txtcno.TabIndex = 13
        '
        'txttax
        '
        Me.txttax.Location = New System.Drawing.Point(657, 486)
        Me.txttax.Name = "txttax"
        Me.txttax.ReadOnly = True
        Me.txttax.Size = New System.Drawing.Size(44, 25)
        Me.txttax.TabIndex = 19
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Location = New System.Drawing.Point(443, 489)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(120, 17)
        Me.Label13.TabIndex = 81
        Me.Label13.Text = "CGST|SGST|IGST :"
        '
        'txtcess
        '
        Me.txtcess.Location = New System.Drawing.Point(568, 516)
        Me.txtcess.Name = "txtcess"
        Me.txtcess.ReadOnly = True
        Me.txtcess.Size = New System.Drawing.Size(134, 25)
        Me.txtcess.TabIndex = 20
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Location = New System.Drawing.Point(522, 519)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(42, 17)
        Me.Label14.TabIndex = 80
        Me.Label14.Text = "Cess :"
        '
        'txtnetvalue
        '
        Me.txtnetvalue.Location = New System.Drawing.Point(568, 426)
        Me.txtnetvalue.Name = "txtnetvalue"
        Me.txtnetvalue.ReadOnly = True
        Me.txtnetvalue.Size = New System.Drawing.Size(134, 25)
        Me.txtnetvalue.TabIndex = 18
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Location = New System.Drawing.Point(488, 430)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(74, 17)
        Me.Label15.TabIndex = 83
        Me.Label15.Text = "Net Value :"
        '
        'txtPAmt
        '
        Me.txtPAmt.Location = New System.Drawing.Point(831, 486)
        Me.txtPAmt.Name = "txtPAmt"
        Me.txtPAmt.Size = New System.Drawing.Size(148, 25)
        Me.txtPAmt.TabIndex = 25
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(733, 489)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(94, 17)
        Me.Label11.TabIndex = 87
        Me.Label11.Text = "Paid amount :"
        '
        'txtBAmt
        '
        Me.txtBAmt.Location = New System.Drawing.Point(831, 514)
        Me.txtBAmt.Name = "txtBAmt"
        Me.txtBAmt.ReadOnly = True
        Me.txtBAmt.Size = New System.Drawing.Size(148, 25)
        Me.txtBAmt.TabIndex = 26
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Location = New System.Drawing.Point(710, 517)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(117, 17)
        Me.Label12.TabIndex = 86
        Me.Label12.Text = "Balance Amount :"
        '
        'cb1
        '
        Me.cb1.AutoSize = True
        Me.cb1.Location = New System.Drawing.Point(657, 4)
        Me.cb1.Name = "cb1"
        Me.cb1.Size = New System.Drawing.Size(15, 14)
        Me.cb1.TabIndex = 92
        Me.cb1.UseVisualStyleBackColor = True
        Me.cb1.Visible = False
        '
        'txtoldbalance
        '
        Me.txtoldbalance.Location = New System.Drawing.Point(568, 398)
        Me.txtoldbalance.Name = "txtoldbalance"
        Me.txtoldbalance.ReadOnly = True
        Me.txtoldbalance.Size = New System.Drawing.Size(134, 25)
        Me.txtoldbalance.TabIndex = 17
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label22.Location = New System.Drawing.Point(478, 402)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(85, 15)
        Me.Label22.TabIndex = 93
        Me.Label22.Text = "Old Balance :"
        '
        'btnrefresh
        '
        Me.btnrefresh.Location = New System.Drawing.Point(898, 575)
        Me.btnrefresh.Name = "btnrefresh"
        Me.btnrefresh.Size = New System.Drawing.Size(49, 27)
        Me.btnrefresh.TabIndex = 28
        Me.btnrefresh.Text = "&Clear"
        Me.btnrefresh.UseVisualStyleBackColor = True
        '
        'dtpcdate
        '
        Me.dtpcdate.Location = New System.Drawing.Point(288, 547)
        Me.dtpcdate.Name = "dtpcdate"
        Me.dtpcdate.Size = New System.Drawing.Size(114, 25)
        Me.dtpcdate.TabIndex = 16
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Location = New System.Drawing.Point(193, 550)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(93, 17)
        Me.Label23.TabIndex = 115
        Me.Label23.Text = "Cheque Date :"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label24.Font = New System.Drawing.Font("Cambria", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Red
        Me.Label24.Location = New System.Drawing.Point(4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(145, 24)
        Me.Label24.TabIndex = 117
        Me.Label24.Text = "Purchase Entry"
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.btnsearch)
        Me.GroupBox2.Controls.Add(Me.txtsearchpno)
        Me.GroupBox2.Controls.Add(Me.Label25)
        Me.GroupBox2.Font = New System.Drawing.Font("Cambria", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.ForestGreen
        Me.GroupBox2.Location = New System.Drawing.Point(803, 4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(205, 48)
        Me.GroupBox2.TabIndex = 30
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Search to Modify"
        '
        'btnsearch
        '
        Me.btnsearch.BackColor = System.Drawing.Color.Transparent
        Me.btnsearch.Location = New System.Drawing.Point(141, 20)
        Me.btnsearch.Name = "btnsearch"
        Me.btnsearch.Size = New System.Drawing.Size(58, 25)
        Me.btnsearch.TabIndex = 1
        Me.btnsearch.Text = "Search"
        Me.btnsearch.UseVisualStyleBackColor = False
        '
        'txtsearchpno
        '
        Me.txtsearchpno.Location = New System.Drawing.Point(57, 20)
        Me.txtsearchpno.Name = "txtsearchpno"
        Me.txtsearchpno.Size = New System.Drawing.Size(78, 23)
        Me.txtsearchpno.TabIndex = 0
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Location = New System.Drawing.Point(11, 23)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(40, 15)
        Me.Label25.TabIndex = 224
        Me.Label25.Text = "PNO :"
        '
        'lblEquation
        '
        Me.lblEquation.AutoSize = True
        Me.lblEquation.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEquation.ForeColor = System.Drawing.Color.Purple
        Me.lblEquation.Location = New System.Drawing.Point(269, 0)
        Me.lblEquation.Name = "lblEquation"
        Me.lblEquation.Size = New System.Drawing.Size(15, 18)
        Me.lblEquation.TabIndex = 222
        Me.lblEquation.Text = "0"
        Me.lblEquation.Visible = False
        '
        'lbldis
        '
        Me.lbldis.AutoSize = True
        Me.lbldis.BackColor = System.Drawing.Color.Transparent
        Me.lbldis.Location = New System.Drawing.Point(185, -2)
        Me.lbldis.Name = "lbldis"
        Me.lbldis.Size = New System.Drawing.Size(80, 17)
        Me.lbldis.TabIndex = 132
        Me.lbldis.Text = "Discount %"
        Me.lbldis.Visible = False
        '
        'btnmodify
        '
        Me.btnmodify.Location = New System.Drawing.Point(946, 575)
        Me.btnmodify.Name = "btnmodify"
        Me.btnmodify.Size = New System.Drawing.Size(61, 27)
        Me.btnmodify.TabIndex = 29
        Me.btnmodify.Text = "&Modify"
        Me.btnmodify.UseVisualStyleBackColor = True
        '
        'txtdis
        '
        Me.txtdis.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtdis.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtdis.Location = New System.Drawing.Point(831, 402)
        Me.txtdis.Name = "txtdis"
        Me.txtdis.Size = New System.Drawing.Size(148, 25)
        Me.txtdis.TabIndex = 22
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Location = New System.Drawing.Point(756, 406)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(71, 17)
        Me.Label28.TabIndex = 125
        Me.Label28.Text = "Discount :"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Location = New System.Drawing.Point(172, 312)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(95, 17)
        Me.Label29.TabIndex = 127
        Me.Label29.Text = "Paid bill Amt :"
        Me.Label29.Visible = False
        '
        'txtbillamt
        '
        Me.txtbillamt.Location = New System.Drawing.Point(263, 308)
        Me.txtbillamt.Name = "txtbillamt"
        Me.txtbillamt.ReadOnly = True
        Me.txtbillamt.Size = New System.Drawing.Size(170, 25)
        Me.txtbillamt.TabIndex = 128
        Me.txtbillamt.Visible = False
        '
        'txtbankcash
        '
        Me.txtbankcash.Location = New System.Drawing.Point(423, 309)
        Me.txtbankcash.Name = "txtbankcash"
        Me.txtbankcash.ReadOnly = True
        Me.txtbankcash.Size = New System.Drawing.Size(170, 25)
        Me.txtbankcash.TabIndex = 129
        Me.txtbankcash.Visible = False
        '
        'cbobranch
        '
        Me.cbobranch.FormattingEnabled = True
        Me.cbobranch.Location = New System.Drawing.Point(288, 429)
        Me.cbobranch.Name = "cbobranch"
        Me.cbobranch.Size = New System.Drawing.Size(153, 25)
        Me.cbobranch.TabIndex = 11
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Location = New System.Drawing.Point(226, 432)
        Me.Label30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(60, 17)
        Me.Label30.TabIndex = 192
        Me.Label30.Text = "Branch :"
        '
        'cboaccno
        '
        Me.cboaccno.FormattingEnabled = True
        Me.cboaccno.Location = New System.Drawing.Point(288, 458)
        Me.cboaccno.Name = "cboaccno"
        Me.cboaccno.Size = New System.Drawing.Size(153, 25)
        Me.cboaccno.TabIndex = 12
        '
        'cbobank
        '
        Me.cbobank.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbobank.FormattingEnabled = True
        Me.cbobank.Location = New System.Drawing.Point(288, 399)
        Me.cbobank.Name = "cbobank"
        Me.cbobank.Size = New System.Drawing.Size(153, 25)
        Me.cbobank.TabIndex = 10
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Location = New System.Drawing.Point(198, 462)
        Me.Label31.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(88, 17)
        Me.Label31.TabIndex = 189
        Me.Label31.Text = "Account No :"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Location = New System.Drawing.Point(239, 402)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(47, 17)
        Me.Label32.TabIndex = 194
        Me.Label32.Text = "Bank :"
        '
        'txtfright
        '
        Me.txtfright.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtfright.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtfright.Location = New System.Drawing.Point(831, 430)
        Me.txtfright.Name = "txtfright"
        Me.txtfright.Size = New System.Drawing.Size(95, 25)
        Me.txtfright.TabIndex = 23
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Location = New System.Drawing.Point(767, 434)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(60, 17)
        Me.Label36.TabIndex = 198
        Me.Label36.Text = "Freight :"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(14, 374)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(58, 17)
        Me.Label38.TabIndex = 211
        Me.Label38.Text = "Label38"
        Me.Label38.Visible = False
        '
        'txtcheque
        '
        Me.txtcheque.Location = New System.Drawing.Point(96, 376)
        Me.txtcheque.Name = "txtcheque"
        Me.txtcheque.Size = New System.Drawing.Size(49, 25)
        Me.txtcheque.TabIndex = 210
        Me.txtcheque.Visible = False
        '
        'txtoeid
        '
        Me.txtoeid.Location = New System.Drawing.Point(72, 370)
        Me.txtoeid.Name = "txtoeid"
        Me.txtoeid.Size = New System.Drawing.Size(64, 25)
        Me.txtoeid.TabIndex = 209
        Me.txtoeid.Visible = False
        '
        'txtmodchamt
        '
        Me.txtmodchamt.Location = New System.Drawing.Point(40, 340)
        Me.txtmodchamt.Name = "txtmodchamt"
        Me.txtmodchamt.Size = New System.Drawing.Size(40, 25)
        Me.txtmodchamt.TabIndex = 208
        Me.txtmodchamt.Visible = False
        '
        'txtmodacno
        '
        Me.txtmodacno.Location = New System.Drawing.Point(100, 340)
        Me.txtmodacno.Name = "txtmodacno"
        Me.txtmodacno.Size = New System.Drawing.Size(61, 25)
        Me.txtmodacno.TabIndex = 207
        Me.txtmodacno.Visible = False
        '
        'txtmodpamt
        '
        Me.txtmodpamt.Location = New System.Drawing.Point(160, 344)
        Me.txtmodpamt.Name = "txtmodpamt"
        Me.txtmodpamt.Size = New System.Drawing.Size(46, 25)
        Me.txtmodpamt.TabIndex = 206
        Me.txtmodpamt.Visible = False
        '
        'txttin
        '
        Me.txttin.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txttin.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txttin.Location = New System.Drawing.Point(580, 81)
        Me.txttin.Name = "txttin"
        Me.txttin.Size = New System.Drawing.Size(105, 25)
        Me.txttin.TabIndex = 6
        '
        'lblNewup
        '
        Me.lblNewup.AutoSize = True
        Me.lblNewup.BackColor = System.Drawing.Color.Transparent
        Me.lblNewup.Location = New System.Drawing.Point(518, 84)
        Me.lblNewup.Name = "lblNewup"
        Me.lblNewup.Size = New System.Drawing.Size(60, 17)
        Me.lblNewup.TabIndex = 213
        Me.lblNewup.Text = "Tin No. :"
        '
        'txtfyear
        '
        Me.txtfyear.Enabled = False
        Me.txtfyear.Location = New System.Drawing.Point(201, 1)
        Me.txtfyear.Name = "txtfyear"
        Me.txtfyear.Size = New System.Drawing.Size(28, 25)
        Me.txtfyear.TabIndex = 214
        Me.txtfyear.Visible = False
        '
        'txtcust
        '
        Me.txtcust.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtcust.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtcust.Location = New System.Drawing.Point(373, 24)
        Me.txtcust.Name = "txtcust"
        Me.txtcust.Size = New System.Drawing.Size(138, 25)
        Me.txtcust.TabIndex = 0
        Me.txtcust.Visible = False
        '
        'lblorderfor
        '
        Me.lblorderfor.AutoSize = True
        Me.lblorderfor.BackColor = System.Drawing.Color.Transparent
        Me.lblorderfor.Location = New System.Drawing.Point(293, 27)
        Me.lblorderfor.Name = "lblorderfor"
        Me.lblorderfor.Size = New System.Drawing.Size(76, 17)
        Me.lblorderfor.TabIndex = 218
        Me.lblorderfor.Text = "Order For :"
        Me.lblorderfor.Visible = False
        '
        'btn8ePrint
        '
        Me.btn8ePrint.Location = New System.Drawing.Point(704, 576)
        Me.btn8ePrint.Name = "btn8ePrint"
        Me.btn8ePrint.Size = New System.Drawing.Size(73, 28)
        Me.btn8ePrint.TabIndex = 250
        Me.btn8ePrint.Text = "&8E Print"
        Me.btn8ePrint.UseVisualStyleBackColor = True
        Me.btn8ePrint.Visible = False
        '
        'txtroundoff
        '
        Me.txtroundoff.Location = New System.Drawing.Point(831, 542)
        Me.txtroundoff.Name = "txtroundoff"
        Me.txtroundoff.Size = New System.Drawing.Size(148, 25)
        Me.txtroundoff.TabIndex = 251
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.BackColor = System.Drawing.Color.Transparent
        Me.Label40.Location = New System.Drawing.Point(748, 544)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(79, 17)
        Me.Label40.TabIndex = 252
        Me.Label40.Text = "Round Off :"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.BackColor = System.Drawing.Color.Transparent
        Me.Label42.Location = New System.Drawing.Point(451, 459)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(113, 17)
        Me.Label42.TabIndex = 254
        Me.Label42.Text = "Duty&&Tax (Inc.):"
        '
        'txtNetDutyTax
        '
        Me.txtNetDutyTax.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtNetDutyTax.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtNetDutyTax.Location = New System.Drawing.Point(568, 456)
        Me.txtNetDutyTax.Name = "txtNetDutyTax"
        Me.txtNetDutyTax.ReadOnly = True
        Me.txtNetDutyTax.Size = New System.Drawing.Size(134, 25)
        Me.txtNetDutyTax.TabIndex = 253
        '
        'lblDecimal
        '
        Me.lblDecimal.AutoSize = True
        Me.lblDecimal.BackColor = System.Drawing.Color.Transparent
        Me.lblDecimal.Location = New System.Drawing.Point(228, -2)
        Me.lblDecimal.Name = "lblDecimal"
        Me.lblDecimal.Size = New System.Drawing.Size(94, 17)
        Me.lblDecimal.TabIndex = 256
        Me.lblDecimal.Text = "Set Decimals :"
        Me.lblDecimal.Visible = False
        '
        'cmbDecimals
        '
        Me.cmbDecimals.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDecimals.FormattingEnabled = True
        Me.cmbDecimals.Items.AddRange(New Object() {"1", "2", "3", "4", "5"})
        Me.cmbDecimals.Location = New System.Drawing.Point(329, -3)
        Me.cmbDecimals.Name = "cmbDecimals"
        Me.cmbDecimals.Size = New System.Drawing.Size(41, 25)
        Me.cmbDecimals.TabIndex = 257
        Me.cmbDecimals.Visible = False
        '
        'txtOrderNo
        '
        Me.txtOrderNo.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtOrderNo.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtOrderNo.Location = New System.Drawing.Point(580, 24)
        Me.txtOrderNo.Name = "txtOrderNo"
        Me.txtOrderNo.Size = New System.Drawing.Size(103, 25)
        Me.txtOrderNo.TabIndex = 258
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.BackColor = System.Drawing.Color.Transparent
        Me.Label43.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label43.Location = New System.Drawing.Point(511, 27)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(66, 15)
        Me.Label43.TabIndex = 259
        Me.Label43.Text = "OrderNo :"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label37)
        Me.GroupBox3.Controls.Add(Me.txtcbal)
        Me.GroupBox3.Controls.Add(Me.txtcashbal)
        Me.GroupBox3.Controls.Add(Me.Label33)
        Me.GroupBox3.Location = New System.Drawing.Point(2, 529)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(195, 73)
        Me.GroupBox3.TabIndex = 260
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
        'txtHcessPer
        '
        Me.txtHcessPer.Location = New System.Drawing.Point(568, 574)
        Me.txtHcessPer.Name = "txtHcessPer"
        Me.txtHcessPer.Size = New System.Drawing.Size(45, 25)
        Me.txtHcessPer.TabIndex = 261
        '
        'lblHcess
        '
        Me.lblHcess.AutoSize = True
        Me.lblHcess.BackColor = System.Drawing.Color.Transparent
        Me.lblHcess.Location = New System.Drawing.Point(489, 578)
        Me.lblHcess.Name = "lblHcess"
        Me.lblHcess.Size = New System.Drawing.Size(75, 17)
        Me.lblHcess.TabIndex = 264
        Me.lblHcess.Text = "H.Ed.Cess :"
        '
        'txtECessPer
        '
        Me.txtECessPer.Location = New System.Drawing.Point(568, 544)
        Me.txtECessPer.Name = "txtECessPer"
        Me.txtECessPer.Size = New System.Drawing.Size(45, 25)
        Me.txtECessPer.TabIndex = 262
        '
        'lblEcess
        '
        Me.lblEcess.AutoSize = True
        Me.lblEcess.BackColor = System.Drawing.Color.Transparent
        Me.lblEcess.Location = New System.Drawing.Point(523, 555)
        Me.lblEcess.Name = "lblEcess"
        Me.lblEcess.Size = New System.Drawing.Size(39, 17)
        Me.lblEcess.TabIndex = 263
        Me.lblEcess.Text = "TCS :"
        '
        'txtHcess
        '
        Me.txtHcess.Location = New System.Drawing.Point(615, 573)
        Me.txtHcess.Name = "txtHcess"
        Me.txtHcess.ReadOnly = True
        Me.txtHcess.Size = New System.Drawing.Size(87, 25)
        Me.txtHcess.TabIndex = 265
        '
        'txtEcess
        '
        Me.txtEcess.Location = New System.Drawing.Point(615, 544)
        Me.txtEcess.Name = "txtEcess"
        Me.txtEcess.ReadOnly = True
        Me.txtEcess.Size = New System.Drawing.Size(87, 25)
        Me.txtEcess.TabIndex = 266
        '
        'ExpandablePanel3
        '
        Me.ExpandablePanel3.CanvasColor = System.Drawing.SystemColors.Control
        Me.ExpandablePanel3.CollapseDirection = DevComponents.DotNetBar.eCollapseDirection.BottomToTop
        Me.ExpandablePanel3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.ExpandablePanel3.Controls.Add(Me.TextBox2)
        Me.ExpandablePanel3.Expanded = False
        Me.ExpandablePanel3.ExpandedBounds = New System.Drawing.Rectangle(207, 427, 238, 176)
        Me.ExpandablePanel3.Location = New System.Drawing.Point(207, 577)
        Me.ExpandablePanel3.Name = "ExpandablePanel3"
        Me.ExpandablePanel3.Size = New System.Drawing.Size(238, 26)
        Me.ExpandablePanel3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel3.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandablePanel3.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ExpandablePanel3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.ExpandablePanel3.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.ExpandablePanel3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.ExpandablePanel3.Style.GradientAngle = 90
        Me.ExpandablePanel3.TabIndex = 277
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
        Me.TextBox2.Text = "Alt+A - For add products" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Alt+S - For Save" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Alt+P - For Print" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "" &
    "Alt+R - For Reprint" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Alt+E - For Eprint" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Alt+8- For Tprint" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Alt+C - F" &
    "or Clear all" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Ctrl+D - Add Paid Amt"
        '
        'lblRefNo
        '
        Me.lblRefNo.AutoSize = True
        Me.lblRefNo.BackColor = System.Drawing.Color.Transparent
        Me.lblRefNo.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRefNo.ForeColor = System.Drawing.SystemColors.ButtonShadow
        Me.lblRefNo.Location = New System.Drawing.Point(159, 5)
        Me.lblRefNo.Name = "lblRefNo"
        Me.lblRefNo.Size = New System.Drawing.Size(35, 17)
        Me.lblRefNo.TabIndex = 279
        Me.lblRefNo.Text = "pno"
        '
        'ToolTip1
        '
        Me.ToolTip1.ToolTipTitle = "Item Name"
        '
        'btnLease
        '
        Me.btnLease.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLease.Location = New System.Drawing.Point(214, 50)
        Me.btnLease.Name = "btnLease"
        Me.btnLease.Size = New System.Drawing.Size(36, 26)
        Me.SuperTooltip1.SetSuperTooltip(Me.btnLease, New DevComponents.DotNetBar.SuperTooltipInfo("Add", "", "Add Items", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Lime, True, True, New System.Drawing.Size(100, 21)))
        Me.btnLease.TabIndex = 424
        Me.btnLease.Text = "---"
        Me.ToolTip1.SetToolTip(Me.btnLease, "Lease Party")
        Me.btnLease.UseVisualStyleBackColor = True
        Me.btnLease.Visible = False
        '
        'SuperTooltip1
        '
        Me.SuperTooltip1.DelayTooltipHideDuration = 500
        Me.SuperTooltip1.MaximumWidth = 500
        Me.SuperTooltip1.ShowTooltipImmediately = True
        '
        'btn8EPrint1
        '
        Me.btn8EPrint1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn8EPrint1.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btn8EPrint1.Location = New System.Drawing.Point(780, 576)
        Me.btn8EPrint1.Name = "btn8EPrint1"
        Me.btn8EPrint1.Size = New System.Drawing.Size(70, 26)
        Me.btn8EPrint1.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnNormalPrint})
        Me.btn8EPrint1.TabIndex = 280
        Me.btn8EPrint1.Text = "&8E Print"
        '
        'btnNormalPrint
        '
        Me.btnNormalPrint.GlobalItem = False
        Me.btnNormalPrint.Name = "btnNormalPrint"
        Me.btnNormalPrint.Text = "&Normal Print"
        '
        'txtsgstt
        '
        Me.txtsgstt.Location = New System.Drawing.Point(616, 486)
        Me.txtsgstt.Name = "txtsgstt"
        Me.txtsgstt.ReadOnly = True
        Me.txtsgstt.Size = New System.Drawing.Size(37, 25)
        Me.txtsgstt.TabIndex = 287
        '
        'txtcgstt
        '
        Me.txtcgstt.Location = New System.Drawing.Point(568, 486)
        Me.txtcgstt.Name = "txtcgstt"
        Me.txtcgstt.ReadOnly = True
        Me.txtcgstt.Size = New System.Drawing.Size(44, 25)
        Me.txtcgstt.TabIndex = 286
        '
        'cmbstate
        '
        Me.cmbstate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbstate.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbstate.FormattingEnabled = True
        Me.cmbstate.Location = New System.Drawing.Point(897, 56)
        Me.cmbstate.Name = "cmbstate"
        Me.cmbstate.Size = New System.Drawing.Size(110, 25)
        Me.cmbstate.TabIndex = 294
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.BackColor = System.Drawing.Color.Transparent
        Me.Label48.Location = New System.Drawing.Point(850, 62)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(46, 17)
        Me.Label48.TabIndex = 293
        Me.Label48.Text = "State :"
        '
        'txtgst
        '
        Me.txtgst.Location = New System.Drawing.Point(720, 56)
        Me.txtgst.Name = "txtgst"
        Me.txtgst.Size = New System.Drawing.Size(130, 25)
        Me.txtgst.TabIndex = 291
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.BackColor = System.Drawing.Color.Transparent
        Me.Label47.Location = New System.Drawing.Point(687, 58)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(40, 17)
        Me.Label47.TabIndex = 292
        Me.Label47.Text = "GST :"
        '
        'txtst_code
        '
        Me.txtst_code.Location = New System.Drawing.Point(235, -1)
        Me.txtst_code.Name = "txtst_code"
        Me.txtst_code.Size = New System.Drawing.Size(23, 25)
        Me.txtst_code.TabIndex = 295
        Me.txtst_code.Visible = False
        '
        'cmbadv
        '
        Me.cmbadv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbadv.FormattingEnabled = True
        Me.cmbadv.Items.AddRange(New Object() {"None", "Reverse Charges", "TCS"})
        Me.cmbadv.Location = New System.Drawing.Point(780, 82)
        Me.cmbadv.Name = "cmbadv"
        Me.cmbadv.Size = New System.Drawing.Size(123, 25)
        Me.cmbadv.TabIndex = 309
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.BackColor = System.Drawing.Color.Transparent
        Me.Label52.Location = New System.Drawing.Point(687, 85)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(92, 17)
        Me.Label52.TabIndex = 310
        Me.Label52.Text = "Adv Settings :"
        '
        'txtitemcode
        '
        Me.txtitemcode.Location = New System.Drawing.Point(271, 39)
        Me.txtitemcode.Name = "txtitemcode"
        Me.txtitemcode.Size = New System.Drawing.Size(61, 25)
        Me.txtitemcode.TabIndex = 412
        Me.txtitemcode.Visible = False
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.BackColor = System.Drawing.Color.Transparent
        Me.Label53.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.Color.Red
        Me.Label53.Location = New System.Drawing.Point(706, 2)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(92, 16)
        Me.Label53.TabIndex = 419
        Me.Label53.Text = "* GV-Gross Value"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.BackColor = System.Drawing.Color.Transparent
        Me.Label44.Font = New System.Drawing.Font("Calibri", 11.25!)
        Me.Label44.ForeColor = System.Drawing.Color.Black
        Me.Label44.Location = New System.Drawing.Point(460, 1)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(78, 18)
        Me.Label44.TabIndex = 421
        Me.Label44.Text = "Auto Fix-sp"
        '
        'chkautosell
        '
        Me.chkautosell.AutoSize = True
        Me.chkautosell.Location = New System.Drawing.Point(443, 4)
        Me.chkautosell.Name = "chkautosell"
        Me.chkautosell.Size = New System.Drawing.Size(15, 14)
        Me.chkautosell.TabIndex = 420
        Me.chkautosell.UseVisualStyleBackColor = True
        '
        'lbldissta
        '
        Me.lbldissta.AutoSize = True
        Me.lbldissta.BackColor = System.Drawing.Color.Transparent
        Me.lbldissta.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbldissta.ForeColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.lbldissta.Location = New System.Drawing.Point(463, 437)
        Me.lbldissta.Name = "lbldissta"
        Me.lbldissta.Size = New System.Drawing.Size(92, 15)
        Me.lbldissta.TabIndex = 422
        Me.lbldissta.Text = "(Inc Discount)"
        Me.lbldissta.Visible = False
        '
        'chkFastBarcode
        '
        Me.chkFastBarcode.AutoSize = True
        Me.chkFastBarcode.Location = New System.Drawing.Point(905, 86)
        Me.chkFastBarcode.Name = "chkFastBarcode"
        Me.chkFastBarcode.Size = New System.Drawing.Size(107, 21)
        Me.chkFastBarcode.TabIndex = 424
        Me.chkFastBarcode.Text = "Fast Barcode"
        Me.chkFastBarcode.UseVisualStyleBackColor = True
        Me.chkFastBarcode.Visible = False
        '
        'chkInclude
        '
        Me.chkInclude.AutoSize = True
        Me.chkInclude.Location = New System.Drawing.Point(689, 19)
        Me.chkInclude.Name = "chkInclude"
        Me.chkInclude.Size = New System.Drawing.Size(111, 21)
        Me.chkInclude.TabIndex = 425
        Me.chkInclude.Text = "Including Tax"
        Me.chkInclude.UseVisualStyleBackColor = True
        Me.chkInclude.Visible = False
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
        DataGridViewCellStyle2.Format = "C1"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle2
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
        DataGridViewCellStyle3.Format = "N2"
        DataGridViewCellStyle3.NullValue = Nothing
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn7.HeaderText = "Total"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Width = 200
        '
        'DataGridViewTextBoxColumn8
        '
        DataGridViewCellStyle4.Format = "N2"
        DataGridViewCellStyle4.NullValue = Nothing
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn8.HeaderText = "TaxAmt"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Width = 200
        '
        'DataGridViewTextBoxColumn9
        '
        DataGridViewCellStyle5.Format = "N2"
        DataGridViewCellStyle5.NullValue = Nothing
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn9.HeaderText = "txtCess"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Width = 200
        '
        'DataGridViewTextBoxColumn10
        '
        DataGridViewCellStyle33.Format = "N2"
        DataGridViewCellStyle33.NullValue = Nothing
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle33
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
        DataGridViewCellStyle35.Format = "N2"
        DataGridViewCellStyle35.NullValue = Nothing
        Me.DataGridViewTextBoxColumn15.DefaultCellStyle = DataGridViewCellStyle35
        Me.DataGridViewTextBoxColumn15.HeaderText = "Selling Price"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        '
        'DataGridViewTextBoxColumn16
        '
        DataGridViewCellStyle36.Format = "N2"
        DataGridViewCellStyle36.NullValue = Nothing
        Me.DataGridViewTextBoxColumn16.DefaultCellStyle = DataGridViewCellStyle36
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
        DataGridViewCellStyle37.Format = "N2"
        DataGridViewCellStyle37.NullValue = Nothing
        Me.DataGridViewTextBoxColumn18.DefaultCellStyle = DataGridViewCellStyle37
        Me.DataGridViewTextBoxColumn18.HeaderText = "W_S_price"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.Width = 150
        '
        'DataGridViewTextBoxColumn19
        '
        DataGridViewCellStyle34.Format = "N2"
        DataGridViewCellStyle34.NullValue = Nothing
        Me.DataGridViewTextBoxColumn19.DefaultCellStyle = DataGridViewCellStyle34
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
        Me.DataGridViewTextBoxColumn35.HeaderText = "Item Code"
        Me.DataGridViewTextBoxColumn35.Name = "DataGridViewTextBoxColumn35"
        Me.DataGridViewTextBoxColumn35.ReadOnly = True
        '
        'DataGridViewTextBoxColumn36
        '
        Me.DataGridViewTextBoxColumn36.HeaderText = "Landing Cost"
        Me.DataGridViewTextBoxColumn36.Name = "DataGridViewTextBoxColumn36"
        Me.DataGridViewTextBoxColumn36.ReadOnly = True
        '
        'DataGridViewTextBoxColumn37
        '
        Me.DataGridViewTextBoxColumn37.HeaderText = "Total"
        Me.DataGridViewTextBoxColumn37.Name = "DataGridViewTextBoxColumn37"
        Me.DataGridViewTextBoxColumn37.ReadOnly = True
        '
        'DataGridViewTextBoxColumn38
        '
        Me.DataGridViewTextBoxColumn38.HeaderText = "CPrice"
        Me.DataGridViewTextBoxColumn38.Name = "DataGridViewTextBoxColumn38"
        '
        'DataGridViewTextBoxColumn39
        '
        Me.DataGridViewTextBoxColumn39.HeaderText = "BCess"
        Me.DataGridViewTextBoxColumn39.Name = "DataGridViewTextBoxColumn39"
        '
        'PurchaseEntry
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1017, 607)
        Me.Controls.Add(Me.btnLease)
        Me.Controls.Add(Me.chkInclude)
        Me.Controls.Add(Me.chkFastBarcode)
        Me.Controls.Add(Me.chkmargin)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.lbldissta)
        Me.Controls.Add(Me.chkautosell)
        Me.Controls.Add(Me.Label53)
        Me.Controls.Add(Me.txtitemcode)
        Me.Controls.Add(Me.cmbadv)
        Me.Controls.Add(Me.Label52)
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
        Me.Controls.Add(Me.lbldis)
        Me.Controls.Add(Me.txtEcess)
        Me.Controls.Add(Me.txtHcess)
        Me.Controls.Add(Me.lblEquation)
        Me.Controls.Add(Me.txtHcessPer)
        Me.Controls.Add(Me.lblHcess)
        Me.Controls.Add(Me.txtECessPer)
        Me.Controls.Add(Me.lblEcess)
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
        Me.Controls.Add(Me.lblNewup)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.txtcheque)
        Me.Controls.Add(Me.txtoeid)
        Me.Controls.Add(Me.txtmodchamt)
        Me.Controls.Add(Me.txtmodacno)
        Me.Controls.Add(Me.txtmodpamt)
        Me.Controls.Add(Me.txtbarcode)
        Me.Controls.Add(Me.txtfright)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.cbobranch)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.cboaccno)
        Me.Controls.Add(Me.cbobank)
        Me.Controls.Add(Me.Label44)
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
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.txtBAmt)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.txtnetvalue)
        Me.Controls.Add(Me.txttax)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.txtcess)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.txtcamt)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.txtcno)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnPurchase)
        Me.Controls.Add(Me.txtTAmt)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.txtPlace)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtRemarks)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.dtppDate)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtDistributer)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtInvoiceNo)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblPNo)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.dgv)
        Me.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.Name = "PurchaseEntry"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = " "
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ExpandablePanel1.ResumeLayout(False)
        Me.ExpandablePanel1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ExpandablePanel3.ResumeLayout(False)
        Me.ExpandablePanel3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
