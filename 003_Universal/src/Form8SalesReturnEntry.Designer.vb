Partial Class Form8SalesReturnEntry
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle 
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form8SalesReturnEntry))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.Label1 = New System.Windows.Forms.Label
        Me.dtpdate = New System.Windows.Forms.DateTimePicker
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtitemcode = New System.Windows.Forms.TextBox
        Me.txtCST = New System.Windows.Forms.TextBox
        Me.txtst_code = New System.Windows.Forms.TextBox
        Me.txtgst = New System.Windows.Forms.TextBox
        Me.cmbstate = New System.Windows.Forms.ComboBox
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.rbopt3 = New System.Windows.Forms.RadioButton
        Me.rbopt1 = New System.Windows.Forms.RadioButton
        Me.rbopt2 = New System.Windows.Forms.RadioButton
        Me.rbopt4 = New System.Windows.Forms.RadioButton
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtInvoiceNo = New System.Windows.Forms.TextBox
        Me.lblCustID = New System.Windows.Forms.Label
        Me.txtventor = New System.Windows.Forms.TextBox
        Me.txtphone = New System.Windows.Forms.TextBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.txtManOrdNo = New System.Windows.Forms.TextBox
        Me.txtaddress = New System.Windows.Forms.TextBox
        Me.lblManOrdNo = New System.Windows.Forms.Label
        Me.txtTin = New System.Windows.Forms.TextBox
        Me.txtOrderNo = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtTo = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtUid = New System.Windows.Forms.TextBox
        Me.txtCompanyName = New System.Windows.Forms.TextBox
        Me.txtfyear = New System.Windows.Forms.TextBox
        Me.txtcompany = New System.Windows.Forms.TextBox
        Me.lblno = New System.Windows.Forms.Label
        Me.txtcomm = New System.Windows.Forms.TextBox
        Me.lblItemExDuty = New System.Windows.Forms.Label
        Me.txtItemDutyTax = New System.Windows.Forms.TextBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.cboFreeQty = New System.Windows.Forms.ComboBox
        Me.lblFreeQty = New System.Windows.Forms.Label
        Me.lblpcs = New System.Windows.Forms.Label
        Me.txtPcs = New System.Windows.Forms.TextBox
        Me.cbosubcat = New System.Windows.Forms.ComboBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.lblDisc = New System.Windows.Forms.Label
        Me.txtItemdis = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtUP = New System.Windows.Forms.TextBox
        Me.cboinex = New System.Windows.Forms.ComboBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.txtTax = New System.Windows.Forms.TextBox
        Me.cboitem = New System.Windows.Forms.ComboBox
        Me.cbocompany = New System.Windows.Forms.ComboBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtcode = New System.Windows.Forms.TextBox
        Me.lblcode = New System.Windows.Forms.Label
        Me.cbobcode = New System.Windows.Forms.ComboBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtrack = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.btnAdd = New System.Windows.Forms.Button
        Me.txtQty = New System.Windows.Forms.TextBox
        Me.labelqty = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtitem = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtTotaltax = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtCess = New System.Windows.Forms.TextBox
        Me.txtSubTotal = New System.Windows.Forms.TextBox
        Me.txtGrandTotal = New System.Windows.Forms.TextBox
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnClear = New System.Windows.Forms.Button
        Me.txtdis = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.txtPAmt = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.txtBAmt = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.cb1 = New System.Windows.Forms.CheckBox
        Me.dtpcdate = New System.Windows.Forms.DateTimePicker
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.txtcamt = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.txtcno = New System.Windows.Forms.TextBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.ExpandablePanel1 = New DevComponents.DotNetBar.ExpandablePanel
        Me.rb6 = New System.Windows.Forms.RadioButton
        Me.rb5 = New System.Windows.Forms.RadioButton
        Me.rb4 = New System.Windows.Forms.RadioButton
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.rb3 = New System.Windows.Forms.RadioButton
        Me.rb2 = New System.Windows.Forms.RadioButton
        Me.rb1 = New System.Windows.Forms.RadioButton
        Me.btn8ePrint = New System.Windows.Forms.Button
        Me.Label32 = New System.Windows.Forms.Label
        Me.cbobank = New System.Windows.Forms.ComboBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.cbobranch = New System.Windows.Forms.ComboBox
        Me.cboaccno = New System.Windows.Forms.ComboBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.btneprint = New System.Windows.Forms.Button
        Me.btndprint = New System.Windows.Forms.Button
        Me.txtoldbalance = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.btnsearch = New System.Windows.Forms.Button
        Me.dgviewitem = New System.Windows.Forms.DataGridView
        Me.bntremove = New System.Windows.Forms.DataGridViewButtonColumn
        Me.Label33 = New System.Windows.Forms.Label
        Me.txtcbal = New System.Windows.Forms.TextBox
        Me.txtfright = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.txtcashbal = New System.Windows.Forms.TextBox
        Me.txtmrp = New System.Windows.Forms.TextBox
        Me.txtCashreceived = New System.Windows.Forms.TextBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.txtChange = New System.Windows.Forms.TextBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.txtDbname = New System.Windows.Forms.TextBox
        Me.txtMacid = New System.Windows.Forms.TextBox
        Me.txtDisPer = New System.Windows.Forms.TextBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.lblestinno = New System.Windows.Forms.Label
        Me.txtroundoff = New System.Windows.Forms.TextBox
        Me.Label40 = New System.Windows.Forms.Label
        Me.btnPrintNew = New DevComponents.DotNetBar.ButtonX
        Me.ButtonItem1 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem2 = New DevComponents.DotNetBar.ButtonItem
        Me.BtnPrint = New System.Windows.Forms.Button
        Me.txtTotExDuty = New System.Windows.Forms.TextBox
        Me.lblExduty = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.ExpandablePanel2 = New DevComponents.DotNetBar.ExpandablePanel
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.BtnModify = New System.Windows.Forms.Button
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.cmbSearch = New System.Windows.Forms.ComboBox
        Me.Label45 = New System.Windows.Forms.Label
        Me.txtSearch = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.txtCrnNo = New System.Windows.Forms.TextBox
        Me.dtCrn = New System.Windows.Forms.DateTimePicker
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.ComboBoxEx1 = New System.Windows.Forms.ComboBox
        Me.txtsgst = New System.Windows.Forms.TextBox
        Me.txtcgst = New System.Windows.Forms.TextBox
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.txtBatterySlNo = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.coolslno = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colcompany = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colItem = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colQuantity = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colrack = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colUP = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colTaxP = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colNetVal = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colTaxAmt = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colTotal = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colbcode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colventor = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.coltax_type = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colmrp = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.coldis = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colTaxable = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colbarcode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colsubcategory = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colPcs = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colQty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colfreeqty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colExper = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colEx = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colBatterySlNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colCGST = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colcgstamt = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colSGST = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colsgstamt = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colitemcode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.ExpandablePanel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.dgviewitem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ExpandablePanel2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(14, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(44, 17)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "Date :"
        '
        'dtpdate
        '
        Me.dtpdate.Enabled = False
        Me.dtpdate.Location = New System.Drawing.Point(62, 19)
        Me.dtpdate.Name = "dtpdate"
        Me.dtpdate.Size = New System.Drawing.Size(105, 25)
        Me.dtpdate.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.GroupBox1.Controls.Add(Me.txtitemcode)
        Me.GroupBox1.Controls.Add(Me.txtCST)
        Me.GroupBox1.Controls.Add(Me.txtst_code)
        Me.GroupBox1.Controls.Add(Me.txtgst)
        Me.GroupBox1.Controls.Add(Me.cmbstate)
        Me.GroupBox1.Controls.Add(Me.Label46)
        Me.GroupBox1.Controls.Add(Me.Label49)
        Me.GroupBox1.Controls.Add(Me.GroupBox6)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txtInvoiceNo)
        Me.GroupBox1.Controls.Add(Me.lblCustID)
        Me.GroupBox1.Controls.Add(Me.txtventor)
        Me.GroupBox1.Controls.Add(Me.txtphone)
        Me.GroupBox1.Controls.Add(Me.Label38)
        Me.GroupBox1.Controls.Add(Me.txtManOrdNo)
        Me.GroupBox1.Controls.Add(Me.txtaddress)
        Me.GroupBox1.Controls.Add(Me.lblManOrdNo)
        Me.GroupBox1.Controls.Add(Me.txtTin)
        Me.GroupBox1.Controls.Add(Me.txtOrderNo)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label43)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.txtTo)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.dtpdate)
        Me.GroupBox1.Controls.Add(Me.txtUid)
        Me.GroupBox1.Controls.Add(Me.txtCompanyName)
        Me.GroupBox1.Controls.Add(Me.txtfyear)
        Me.GroupBox1.Controls.Add(Me.txtcompany)
        Me.GroupBox1.Location = New System.Drawing.Point(191, 21)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(803, 104)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'txtitemcode
        '
        Me.txtitemcode.Location = New System.Drawing.Point(514, 0)
        Me.txtitemcode.Name = "txtitemcode"
        Me.txtitemcode.Size = New System.Drawing.Size(23, 25)
        Me.txtitemcode.TabIndex = 411
        Me.txtitemcode.Visible = False
        '
        'txtCST
        '
        Me.txtCST.Location = New System.Drawing.Point(348, 44)
        Me.txtCST.Name = "txtCST"
        Me.txtCST.ReadOnly = True
        Me.txtCST.Size = New System.Drawing.Size(98, 25)
        Me.txtCST.TabIndex = 4
        '
        'txtst_code
        '
        Me.txtst_code.Location = New System.Drawing.Point(490, 1)
        Me.txtst_code.Name = "txtst_code"
        Me.txtst_code.Size = New System.Drawing.Size(23, 25)
        Me.txtst_code.TabIndex = 295
        Me.txtst_code.Visible = False
        '
        'txtgst
        '
        Me.txtgst.Location = New System.Drawing.Point(479, 46)
        Me.txtgst.Name = "txtgst"
        Me.txtgst.Size = New System.Drawing.Size(84, 25)
        Me.txtgst.TabIndex = 291
        '
        'cmbstate
        '
        Me.cmbstate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbstate.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbstate.FormattingEnabled = True
        Me.cmbstate.Location = New System.Drawing.Point(601, 47)
        Me.cmbstate.Name = "cmbstate"
        Me.cmbstate.Size = New System.Drawing.Size(92, 25)
        Me.cmbstate.TabIndex = 294
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.BackColor = System.Drawing.Color.Transparent
        Me.Label46.Location = New System.Drawing.Point(559, 50)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(46, 17)
        Me.Label46.TabIndex = 293
        Me.Label46.Text = "State :"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.BackColor = System.Drawing.Color.Transparent
        Me.Label49.Location = New System.Drawing.Point(451, 50)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(40, 17)
        Me.Label49.TabIndex = 292
        Me.Label49.Text = "GST :"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.rbopt3)
        Me.GroupBox6.Controls.Add(Me.rbopt1)
        Me.GroupBox6.Controls.Add(Me.rbopt2)
        Me.GroupBox6.Controls.Add(Me.rbopt4)
        Me.GroupBox6.Enabled = False
        Me.GroupBox6.Location = New System.Drawing.Point(694, 2)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(108, 101)
        Me.GroupBox6.TabIndex = 280
        Me.GroupBox6.TabStop = False
        '
        'rbopt3
        '
        Me.rbopt3.AutoSize = True
        Me.rbopt3.BackColor = System.Drawing.Color.Transparent
        Me.rbopt3.Enabled = False
        Me.rbopt3.Font = New System.Drawing.Font("Cambria", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbopt3.ForeColor = System.Drawing.Color.Blue
        Me.rbopt3.Location = New System.Drawing.Point(9, 8)
        Me.rbopt3.Name = "rbopt3"
        Me.rbopt3.Size = New System.Drawing.Size(87, 26)
        Me.rbopt3.TabIndex = 274
        Me.rbopt3.TabStop = True
        Me.rbopt3.Text = "Form &8"
        Me.rbopt3.UseVisualStyleBackColor = False
        '
        'rbopt1
        '
        Me.rbopt1.AutoSize = True
        Me.rbopt1.BackColor = System.Drawing.Color.Transparent
        Me.rbopt1.Enabled = False
        Me.rbopt1.Font = New System.Drawing.Font("Cambria", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbopt1.ForeColor = System.Drawing.Color.Red
        Me.rbopt1.Location = New System.Drawing.Point(9, 54)
        Me.rbopt1.Name = "rbopt1"
        Me.rbopt1.Size = New System.Drawing.Size(100, 26)
        Me.rbopt1.TabIndex = 276
        Me.rbopt1.TabStop = True
        Me.rbopt1.Text = "Form 8&D"
        Me.rbopt1.UseVisualStyleBackColor = False
        '
        'rbopt2
        '
        Me.rbopt2.AutoSize = True
        Me.rbopt2.BackColor = System.Drawing.Color.Transparent
        Me.rbopt2.Enabled = False
        Me.rbopt2.Font = New System.Drawing.Font("Cambria", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbopt2.ForeColor = System.Drawing.Color.Lime
        Me.rbopt2.Location = New System.Drawing.Point(9, 31)
        Me.rbopt2.Name = "rbopt2"
        Me.rbopt2.Size = New System.Drawing.Size(103, 26)
        Me.rbopt2.TabIndex = 275
        Me.rbopt2.TabStop = True
        Me.rbopt2.Text = "Form 8 &B"
        Me.rbopt2.UseVisualStyleBackColor = False
        '
        'rbopt4
        '
        Me.rbopt4.AutoSize = True
        Me.rbopt4.BackColor = System.Drawing.Color.Transparent
        Me.rbopt4.Enabled = False
        Me.rbopt4.Font = New System.Drawing.Font("Cambria", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbopt4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.rbopt4.Location = New System.Drawing.Point(9, 77)
        Me.rbopt4.Name = "rbopt4"
        Me.rbopt4.Size = New System.Drawing.Size(100, 26)
        Me.rbopt4.TabIndex = 277
        Me.rbopt4.TabStop = True
        Me.rbopt4.Text = "Form 8&H"
        Me.rbopt4.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(4, 49)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(54, 17)
        Me.Label2.TabIndex = 272
        Me.Label2.Text = "BillNo :"
        '
        'txtInvoiceNo
        '
        Me.txtInvoiceNo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtInvoiceNo.Enabled = False
        Me.txtInvoiceNo.Location = New System.Drawing.Point(62, 45)
        Me.txtInvoiceNo.Name = "txtInvoiceNo"
        Me.txtInvoiceNo.ReadOnly = True
        Me.txtInvoiceNo.Size = New System.Drawing.Size(105, 25)
        Me.txtInvoiceNo.TabIndex = 278
        '
        'lblCustID
        '
        Me.lblCustID.AutoSize = True
        Me.lblCustID.BackColor = System.Drawing.Color.Transparent
        Me.lblCustID.Location = New System.Drawing.Point(452, 79)
        Me.lblCustID.Name = "lblCustID"
        Me.lblCustID.Size = New System.Drawing.Size(50, 17)
        Me.lblCustID.TabIndex = 241
        Me.lblCustID.Text = "CustID"
        Me.lblCustID.Visible = False
        '
        'txtventor
        '
        Me.txtventor.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtventor.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtventor.Location = New System.Drawing.Point(551, 1)
        Me.txtventor.Name = "txtventor"
        Me.txtventor.Size = New System.Drawing.Size(26, 25)
        Me.txtventor.TabIndex = 279
        Me.txtventor.Visible = False
        '
        'txtphone
        '
        Me.txtphone.Location = New System.Drawing.Point(348, 72)
        Me.txtphone.Name = "txtphone"
        Me.txtphone.ReadOnly = True
        Me.txtphone.Size = New System.Drawing.Size(98, 25)
        Me.txtphone.TabIndex = 5
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.Location = New System.Drawing.Point(313, 75)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(37, 17)
        Me.Label38.TabIndex = 240
        Me.Label38.Text = "Phn:"
        '
        'txtManOrdNo
        '
        Me.txtManOrdNo.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtManOrdNo.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtManOrdNo.Location = New System.Drawing.Point(601, 75)
        Me.txtManOrdNo.Name = "txtManOrdNo"
        Me.txtManOrdNo.ReadOnly = True
        Me.txtManOrdNo.Size = New System.Drawing.Size(90, 25)
        Me.txtManOrdNo.TabIndex = 270
        Me.txtManOrdNo.Visible = False
        '
        'txtaddress
        '
        Me.txtaddress.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txtaddress.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtaddress.Location = New System.Drawing.Point(244, 17)
        Me.txtaddress.Name = "txtaddress"
        Me.txtaddress.ReadOnly = True
        Me.txtaddress.Size = New System.Drawing.Size(234, 25)
        Me.txtaddress.TabIndex = 3
        '
        'lblManOrdNo
        '
        Me.lblManOrdNo.AutoSize = True
        Me.lblManOrdNo.BackColor = System.Drawing.Color.Transparent
        Me.lblManOrdNo.Location = New System.Drawing.Point(504, 79)
        Me.lblManOrdNo.Name = "lblManOrdNo"
        Me.lblManOrdNo.Size = New System.Drawing.Size(105, 17)
        Me.lblManOrdNo.TabIndex = 271
        Me.lblManOrdNo.Text = "Manf.OrderNo :"
        Me.lblManOrdNo.Visible = False
        '
        'txtTin
        '
        Me.txtTin.Location = New System.Drawing.Point(217, 47)
        Me.txtTin.Name = "txtTin"
        Me.txtTin.ReadOnly = True
        Me.txtTin.Size = New System.Drawing.Size(90, 25)
        Me.txtTin.TabIndex = 2
        '
        'txtOrderNo
        '
        Me.txtOrderNo.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtOrderNo.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtOrderNo.Location = New System.Drawing.Point(601, 20)
        Me.txtOrderNo.Name = "txtOrderNo"
        Me.txtOrderNo.ReadOnly = True
        Me.txtOrderNo.Size = New System.Drawing.Size(92, 25)
        Me.txtOrderNo.TabIndex = 260
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(313, 50)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(36, 17)
        Me.Label6.TabIndex = 20
        Me.Label6.Text = "CST:"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.BackColor = System.Drawing.Color.Transparent
        Me.Label43.Location = New System.Drawing.Point(531, 23)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(70, 17)
        Me.Label43.TabIndex = 261
        Me.Label43.Text = "OrderNo :"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(173, 49)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(39, 17)
        Me.Label5.TabIndex = 19
        Me.Label5.Text = "TIN :"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(172, 23)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(65, 17)
        Me.Label4.TabIndex = 17
        Me.Label4.Text = "Address :"
        '
        'txtTo
        '
        Me.txtTo.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txtTo.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtTo.Location = New System.Drawing.Point(62, 73)
        Me.txtTo.Name = "txtTo"
        Me.txtTo.ReadOnly = True
        Me.txtTo.Size = New System.Drawing.Size(245, 25)
        Me.txtTo.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(27, 76)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(31, 17)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "To :"
        '
        'txtUid
        '
        Me.txtUid.Location = New System.Drawing.Point(387, -11)
        Me.txtUid.Name = "txtUid"
        Me.txtUid.Size = New System.Drawing.Size(31, 25)
        Me.txtUid.TabIndex = 247
        Me.txtUid.Visible = False
        '
        'txtCompanyName
        '
        Me.txtCompanyName.Location = New System.Drawing.Point(207, -15)
        Me.txtCompanyName.Name = "txtCompanyName"
        Me.txtCompanyName.Size = New System.Drawing.Size(42, 25)
        Me.txtCompanyName.TabIndex = 245
        Me.txtCompanyName.Visible = False
        '
        'txtfyear
        '
        Me.txtfyear.Enabled = False
        Me.txtfyear.Location = New System.Drawing.Point(592, 1)
        Me.txtfyear.Name = "txtfyear"
        Me.txtfyear.Size = New System.Drawing.Size(17, 25)
        Me.txtfyear.TabIndex = 236
        Me.txtfyear.Visible = False
        '
        'txtcompany
        '
        Me.txtcompany.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtcompany.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtcompany.Location = New System.Drawing.Point(627, -9)
        Me.txtcompany.Name = "txtcompany"
        Me.txtcompany.Size = New System.Drawing.Size(33, 25)
        Me.txtcompany.TabIndex = 27
        Me.txtcompany.Visible = False
        '
        'lblno
        '
        Me.lblno.AutoSize = True
        Me.lblno.BackColor = System.Drawing.Color.Transparent
        Me.lblno.Location = New System.Drawing.Point(157, 6)
        Me.lblno.Name = "lblno"
        Me.lblno.Size = New System.Drawing.Size(28, 17)
        Me.lblno.TabIndex = 273
        Me.lblno.Text = "To:"
        Me.lblno.Visible = False
        '
        'txtcomm
        '
        Me.txtcomm.Location = New System.Drawing.Point(140, 3)
        Me.txtcomm.Name = "txtcomm"
        Me.txtcomm.Size = New System.Drawing.Size(48, 25)
        Me.txtcomm.TabIndex = 238
        Me.txtcomm.Visible = False
        '
        'lblItemExDuty
        '
        Me.lblItemExDuty.AutoSize = True
        Me.lblItemExDuty.BackColor = System.Drawing.Color.Transparent
        Me.lblItemExDuty.Location = New System.Drawing.Point(872, 41)
        Me.lblItemExDuty.Name = "lblItemExDuty"
        Me.lblItemExDuty.Size = New System.Drawing.Size(71, 17)
        Me.lblItemExDuty.TabIndex = 250
        Me.lblItemExDuty.Text = "Ex.Duty%"
        '
        'txtItemDutyTax
        '
        Me.txtItemDutyTax.Enabled = False
        Me.txtItemDutyTax.Location = New System.Drawing.Point(886, 58)
        Me.txtItemDutyTax.Name = "txtItemDutyTax"
        Me.txtItemDutyTax.Size = New System.Drawing.Size(55, 25)
        Me.txtItemDutyTax.TabIndex = 10
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(110, 16)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(77, 17)
        Me.Label34.TabIndex = 248
        Me.Label34.Text = "Free/Cost :"
        '
        'cboFreeQty
        '
        Me.cboFreeQty.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFreeQty.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboFreeQty.FormattingEnabled = True
        Me.cboFreeQty.Items.AddRange(New Object() {"With Cost", "Free"})
        Me.cboFreeQty.Location = New System.Drawing.Point(189, 14)
        Me.cboFreeQty.Name = "cboFreeQty"
        Me.cboFreeQty.Size = New System.Drawing.Size(99, 25)
        Me.cboFreeQty.TabIndex = 13
        '
        'lblFreeQty
        '
        Me.lblFreeQty.AutoSize = True
        Me.lblFreeQty.Location = New System.Drawing.Point(720, 14)
        Me.lblFreeQty.Name = "lblFreeQty"
        Me.lblFreeQty.Size = New System.Drawing.Size(16, 17)
        Me.lblFreeQty.TabIndex = 245
        Me.lblFreeQty.Text = "0"
        Me.lblFreeQty.Visible = False
        '
        'lblpcs
        '
        Me.lblpcs.AutoSize = True
        Me.lblpcs.BackColor = System.Drawing.Color.Transparent
        Me.lblpcs.Location = New System.Drawing.Point(506, 41)
        Me.lblpcs.Name = "lblpcs"
        Me.lblpcs.Size = New System.Drawing.Size(30, 17)
        Me.lblpcs.TabIndex = 244
        Me.lblpcs.Text = "Pcs"
        '
        'txtPcs
        '
        Me.txtPcs.Location = New System.Drawing.Point(509, 59)
        Me.txtPcs.Name = "txtPcs"
        Me.txtPcs.Size = New System.Drawing.Size(38, 25)
        Me.txtPcs.TabIndex = 4
        Me.txtPcs.Text = "1"
        '
        'cbosubcat
        '
        Me.cbosubcat.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbosubcat.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbosubcat.FormattingEnabled = True
        Me.cbosubcat.Location = New System.Drawing.Point(290, 61)
        Me.cbosubcat.Name = "cbosubcat"
        Me.cbosubcat.Size = New System.Drawing.Size(123, 25)
        Me.cbosubcat.TabIndex = 2
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Location = New System.Drawing.Point(290, 41)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(86, 17)
        Me.Label21.TabIndex = 241
        Me.Label21.Text = "Subcategory"
        '
        'lblDisc
        '
        Me.lblDisc.AutoSize = True
        Me.lblDisc.BackColor = System.Drawing.Color.Transparent
        Me.lblDisc.Location = New System.Drawing.Point(838, 39)
        Me.lblDisc.Name = "lblDisc"
        Me.lblDisc.Size = New System.Drawing.Size(28, 17)
        Me.lblDisc.TabIndex = 240
        Me.lblDisc.Text = "Dis"
        '
        'txtItemdis
        '
        Me.txtItemdis.Enabled = False
        Me.txtItemdis.Location = New System.Drawing.Point(838, 58)
        Me.txtItemdis.Name = "txtItemdis"
        Me.txtItemdis.Size = New System.Drawing.Size(42, 25)
        Me.txtItemdis.TabIndex = 11
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(602, 41)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(27, 17)
        Me.Label9.TabIndex = 22
        Me.Label9.Text = "UP"
        '
        'txtUP
        '
        Me.txtUP.Location = New System.Drawing.Point(605, 59)
        Me.txtUP.Name = "txtUP"
        Me.txtUP.Size = New System.Drawing.Size(75, 25)
        Me.txtUP.TabIndex = 6
        '
        'cboinex
        '
        Me.cboinex.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cboinex.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboinex.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboinex.FormattingEnabled = True
        Me.cboinex.Items.AddRange(New Object() {"In", "Ex"})
        Me.cboinex.Location = New System.Drawing.Point(55, 12)
        Me.cboinex.Name = "cboinex"
        Me.cboinex.Size = New System.Drawing.Size(51, 25)
        Me.cboinex.TabIndex = 12
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Location = New System.Drawing.Point(5, 15)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(48, 17)
        Me.Label27.TabIndex = 230
        Me.Label27.Text = "In/Ex:"
        '
        'txtTax
        '
        Me.txtTax.Location = New System.Drawing.Point(688, 60)
        Me.txtTax.Name = "txtTax"
        Me.txtTax.Size = New System.Drawing.Size(90, 25)
        Me.txtTax.TabIndex = 7
        Me.txtTax.Visible = False
        '
        'cboitem
        '
        Me.cboitem.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cboitem.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboitem.FormattingEnabled = True
        Me.cboitem.Location = New System.Drawing.Point(148, 61)
        Me.cboitem.Name = "cboitem"
        Me.cboitem.Size = New System.Drawing.Size(140, 25)
        Me.cboitem.TabIndex = 1
        '
        'cbocompany
        '
        Me.cbocompany.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbocompany.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbocompany.FormattingEnabled = True
        Me.cbocompany.Location = New System.Drawing.Point(8, 61)
        Me.cbocompany.Name = "cbocompany"
        Me.cbocompany.Size = New System.Drawing.Size(138, 25)
        Me.cbocompany.TabIndex = 0
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(720, 41)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(46, 17)
        Me.Label10.TabIndex = 24
        Me.Label10.Text = "Tax %"
        Me.Label10.Visible = False
        '
        'txtcode
        '
        Me.txtcode.Location = New System.Drawing.Point(361, 13)
        Me.txtcode.Name = "txtcode"
        Me.txtcode.Size = New System.Drawing.Size(142, 25)
        Me.txtcode.TabIndex = 0
        Me.txtcode.Visible = False
        '
        'lblcode
        '
        Me.lblcode.AutoSize = True
        Me.lblcode.BackColor = System.Drawing.Color.Transparent
        Me.lblcode.Location = New System.Drawing.Point(290, 17)
        Me.lblcode.Name = "lblcode"
        Me.lblcode.Size = New System.Drawing.Size(71, 17)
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
        Me.cbobcode.Location = New System.Drawing.Point(417, 61)
        Me.cbobcode.Name = "cbobcode"
        Me.cbobcode.Size = New System.Drawing.Size(84, 25)
        Me.cbobcode.TabIndex = 3
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(150, 41)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(37, 17)
        Me.Label11.TabIndex = 28
        Me.Label11.Text = "Item"
        '
        'txtrack
        '
        Me.txtrack.Location = New System.Drawing.Point(797, 59)
        Me.txtrack.Name = "txtrack"
        Me.txtrack.Size = New System.Drawing.Size(34, 25)
        Me.txtrack.TabIndex = 8
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(794, 41)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(39, 17)
        Me.Label8.TabIndex = 26
        Me.Label8.Text = "Rack"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Location = New System.Drawing.Point(418, 41)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(78, 17)
        Me.Label28.TabIndex = 228
        Me.Label28.Text = "Batch Code"
        '
        'btnAdd
        '
        Me.btnAdd.Enabled = False
        Me.btnAdd.Location = New System.Drawing.Point(944, 60)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(41, 26)
        Me.btnAdd.TabIndex = 11
        Me.btnAdd.Text = "&Add "
        Me.btnAdd.UseVisualStyleBackColor = True
        '
        'txtQty
        '
        Me.txtQty.Enabled = False
        Me.txtQty.Location = New System.Drawing.Point(550, 59)
        Me.txtQty.Name = "txtQty"
        Me.txtQty.Size = New System.Drawing.Size(49, 25)
        Me.txtQty.TabIndex = 5
        '
        'labelqty
        '
        Me.labelqty.AutoSize = True
        Me.labelqty.BackColor = System.Drawing.Color.Transparent
        Me.labelqty.Location = New System.Drawing.Point(547, 38)
        Me.labelqty.Name = "labelqty"
        Me.labelqty.Size = New System.Drawing.Size(31, 17)
        Me.labelqty.TabIndex = 20
        Me.labelqty.Text = "Qty"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(6, 41)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(67, 17)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Company"
        '
        'txtitem
        '
        Me.txtitem.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtitem.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtitem.Location = New System.Drawing.Point(309, 3)
        Me.txtitem.Name = "txtitem"
        Me.txtitem.Size = New System.Drawing.Size(28, 25)
        Me.txtitem.TabIndex = 29
        Me.txtitem.Visible = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Location = New System.Drawing.Point(349, 442)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(69, 17)
        Me.Label12.TabIndex = 21
        Me.Label12.Text = "Total Tax:"
        '
        'txtTotaltax
        '
        Me.txtTotaltax.Location = New System.Drawing.Point(419, 440)
        Me.txtTotaltax.Name = "txtTotaltax"
        Me.txtTotaltax.ReadOnly = True
        Me.txtTotaltax.Size = New System.Drawing.Size(106, 25)
        Me.txtTotaltax.TabIndex = 8
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Location = New System.Drawing.Point(374, 472)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(42, 17)
        Me.Label13.TabIndex = 23
        Me.Label13.Text = "Cess :"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Location = New System.Drawing.Point(348, 497)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(70, 17)
        Me.Label14.TabIndex = 24
        Me.Label14.Text = "Sub Total:"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Cambria", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(748, 408)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(120, 22)
        Me.Label15.TabIndex = 25
        Me.Label15.Text = "Grand Total :"
        '
        'txtCess
        '
        Me.txtCess.Location = New System.Drawing.Point(419, 468)
        Me.txtCess.Name = "txtCess"
        Me.txtCess.ReadOnly = True
        Me.txtCess.Size = New System.Drawing.Size(106, 25)
        Me.txtCess.TabIndex = 9
        '
        'txtSubTotal
        '
        Me.txtSubTotal.Location = New System.Drawing.Point(419, 496)
        Me.txtSubTotal.Name = "txtSubTotal"
        Me.txtSubTotal.ReadOnly = True
        Me.txtSubTotal.Size = New System.Drawing.Size(106, 25)
        Me.txtSubTotal.TabIndex = 10
        '
        'txtGrandTotal
        '
        Me.txtGrandTotal.BackColor = System.Drawing.Color.Black
        Me.txtGrandTotal.Font = New System.Drawing.Font("Cambria", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGrandTotal.ForeColor = System.Drawing.Color.White
        Me.txtGrandTotal.Location = New System.Drawing.Point(873, 404)
        Me.txtGrandTotal.Name = "txtGrandTotal"
        Me.txtGrandTotal.ReadOnly = True
        Me.txtGrandTotal.Size = New System.Drawing.Size(119, 30)
        Me.txtGrandTotal.TabIndex = 15
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(466, 538)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(68, 28)
        Me.btnSave.TabIndex = 22
        Me.btnSave.Text = "&Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnClear
        '
        Me.btnClear.Location = New System.Drawing.Point(670, 538)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(68, 28)
        Me.btnClear.TabIndex = 27
        Me.btnClear.Text = "&Clear"
        Me.btnClear.UseVisualStyleBackColor = True
        '
        'txtdis
        '
        Me.txtdis.Enabled = False
        Me.txtdis.Location = New System.Drawing.Point(622, 412)
        Me.txtdis.Name = "txtdis"
        Me.txtdis.Size = New System.Drawing.Size(106, 25)
        Me.txtdis.TabIndex = 11
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Location = New System.Drawing.Point(536, 439)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(84, 17)
        Me.Label16.TabIndex = 35
        Me.Label16.Text = "Discount% :"
        '
        'txtPAmt
        '
        Me.txtPAmt.Location = New System.Drawing.Point(873, 437)
        Me.txtPAmt.Name = "txtPAmt"
        Me.txtPAmt.Size = New System.Drawing.Size(119, 25)
        Me.txtPAmt.TabIndex = 16
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Location = New System.Drawing.Point(774, 440)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(94, 17)
        Me.Label17.TabIndex = 91
        Me.Label17.Text = "Paid amount :"
        '
        'txtBAmt
        '
        Me.txtBAmt.Location = New System.Drawing.Point(873, 520)
        Me.txtBAmt.Name = "txtBAmt"
        Me.txtBAmt.ReadOnly = True
        Me.txtBAmt.Size = New System.Drawing.Size(119, 25)
        Me.txtBAmt.TabIndex = 19
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.ForeColor = System.Drawing.Color.Blue
        Me.Label18.Location = New System.Drawing.Point(773, 523)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(95, 17)
        Me.Label18.TabIndex = 90
        Me.Label18.Text = "Balc Amount :"
        '
        'cb1
        '
        Me.cb1.AutoSize = True
        Me.cb1.Location = New System.Drawing.Point(980, 42)
        Me.cb1.Name = "cb1"
        Me.cb1.Size = New System.Drawing.Size(15, 14)
        Me.cb1.TabIndex = 91
        Me.cb1.UseVisualStyleBackColor = True
        Me.cb1.Visible = False
        '
        'dtpcdate
        '
        Me.dtpcdate.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpcdate.Location = New System.Drawing.Point(11, -5)
        Me.dtpcdate.Name = "dtpcdate"
        Me.dtpcdate.Size = New System.Drawing.Size(106, 23)
        Me.dtpcdate.TabIndex = 7
        Me.dtpcdate.Visible = False
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Location = New System.Drawing.Point(159, 65)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(58, 17)
        Me.Label20.TabIndex = 106
        Me.Label20.Text = "C_Date :"
        Me.Label20.Visible = False
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Location = New System.Drawing.Point(17, 129)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(65, 17)
        Me.Label22.TabIndex = 104
        Me.Label22.Text = "Amount :"
        Me.Label22.Visible = False
        '
        'txtcamt
        '
        Me.txtcamt.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtcamt.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtcamt.Location = New System.Drawing.Point(162, 134)
        Me.txtcamt.Name = "txtcamt"
        Me.txtcamt.Size = New System.Drawing.Size(149, 25)
        Me.txtcamt.TabIndex = 6
        Me.txtcamt.Visible = False
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Location = New System.Drawing.Point(28, 157)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(82, 17)
        Me.Label23.TabIndex = 102
        Me.Label23.Text = "Cheque No :"
        Me.Label23.Visible = False
        '
        'txtcno
        '
        Me.txtcno.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtcno.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtcno.Location = New System.Drawing.Point(181, 60)
        Me.txtcno.Name = "txtcno"
        Me.txtcno.Size = New System.Drawing.Size(149, 25)
        Me.txtcno.TabIndex = 5
        Me.txtcno.Visible = False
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
        Me.GroupBox3.Controls.Add(Me.dtpcdate)
        Me.GroupBox3.Controls.Add(Me.Label32)
        Me.GroupBox3.Controls.Add(Me.cbobank)
        Me.GroupBox3.Controls.Add(Me.Label31)
        Me.GroupBox3.Controls.Add(Me.cbobranch)
        Me.GroupBox3.Controls.Add(Me.cboaccno)
        Me.GroupBox3.Controls.Add(Me.Label30)
        Me.GroupBox3.Controls.Add(Me.Label20)
        Me.GroupBox3.Controls.Add(Me.txtcno)
        Me.GroupBox3.Controls.Add(Me.btneprint)
        Me.GroupBox3.Controls.Add(Me.Label23)
        Me.GroupBox3.Controls.Add(Me.txtcamt)
        Me.GroupBox3.Controls.Add(Me.Label22)
        Me.GroupBox3.Controls.Add(Me.btndprint)
        Me.GroupBox3.Location = New System.Drawing.Point(10, 470)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(355, 96)
        Me.GroupBox3.TabIndex = 8
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Mode of Payment"
        Me.GroupBox3.Visible = False
        '
        'ExpandablePanel1
        '
        Me.ExpandablePanel1.AnimationTime = 500
        Me.ExpandablePanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.ExpandablePanel1.Controls.Add(Me.rb6)
        Me.ExpandablePanel1.Controls.Add(Me.rb5)
        Me.ExpandablePanel1.Expanded = False
        Me.ExpandablePanel1.ExpandedBounds = New System.Drawing.Rectangle(125, 115, 137, 55)
        Me.ExpandablePanel1.Location = New System.Drawing.Point(13, 32)
        Me.ExpandablePanel1.Name = "ExpandablePanel1"
        Me.ExpandablePanel1.Size = New System.Drawing.Size(137, 26)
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
        Me.rb6.Location = New System.Drawing.Point(74, 31)
        Me.rb6.Name = "rb6"
        Me.rb6.Size = New System.Drawing.Size(55, 21)
        Me.rb6.TabIndex = 1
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
        Me.rb5.TabIndex = 0
        Me.rb5.TabStop = True
        Me.rb5.Text = "Cheque"
        Me.rb5.UseVisualStyleBackColor = True
        '
        'rb4
        '
        Me.rb4.AutoSize = True
        Me.rb4.Location = New System.Drawing.Point(2, 66)
        Me.rb4.Name = "rb4"
        Me.rb4.Size = New System.Drawing.Size(56, 21)
        Me.rb4.TabIndex = 3
        Me.rb4.TabStop = True
        Me.rb4.Text = "Both"
        Me.rb4.UseVisualStyleBackColor = True
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Location = New System.Drawing.Point(53, 29)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(23, 24)
        Me.Label26.TabIndex = 212
        Me.Label26.Text = "/"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Location = New System.Drawing.Point(75, 16)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(97, 17)
        Me.Label24.TabIndex = 78
        Me.Label24.Text = "Through Bank"
        '
        'rb3
        '
        Me.rb3.AutoSize = True
        Me.rb3.Location = New System.Drawing.Point(151, 33)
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
        Me.rb2.Location = New System.Drawing.Point(79, 32)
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
        Me.rb1.Location = New System.Drawing.Point(0, 31)
        Me.rb1.Name = "rb1"
        Me.rb1.Size = New System.Drawing.Size(55, 21)
        Me.rb1.TabIndex = 0
        Me.rb1.TabStop = True
        Me.rb1.Text = "Cash"
        Me.rb1.UseVisualStyleBackColor = True
        '
        'btn8ePrint
        '
        Me.btn8ePrint.Location = New System.Drawing.Point(69, 55)
        Me.btn8ePrint.Name = "btn8ePrint"
        Me.btn8ePrint.Size = New System.Drawing.Size(68, 28)
        Me.btn8ePrint.TabIndex = 21
        Me.btn8ePrint.Text = "&8E Print"
        Me.btn8ePrint.UseVisualStyleBackColor = True
        Me.btn8ePrint.Visible = False
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Location = New System.Drawing.Point(10, 178)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(47, 17)
        Me.Label32.TabIndex = 227
        Me.Label32.Text = "Bank :"
        Me.Label32.Visible = False
        '
        'cbobank
        '
        Me.cbobank.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbobank.FormattingEnabled = True
        Me.cbobank.Location = New System.Drawing.Point(13, 25)
        Me.cbobank.Name = "cbobank"
        Me.cbobank.Size = New System.Drawing.Size(102, 25)
        Me.cbobank.TabIndex = 2
        Me.cbobank.Visible = False
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Location = New System.Drawing.Point(205, 101)
        Me.Label31.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(85, 17)
        Me.Label31.TabIndex = 222
        Me.Label31.Text = "Account No:"
        Me.Label31.Visible = False
        '
        'cbobranch
        '
        Me.cbobranch.FormattingEnabled = True
        Me.cbobranch.Location = New System.Drawing.Point(178, 16)
        Me.cbobranch.Name = "cbobranch"
        Me.cbobranch.Size = New System.Drawing.Size(149, 25)
        Me.cbobranch.TabIndex = 3
        Me.cbobranch.Visible = False
        '
        'cboaccno
        '
        Me.cboaccno.FormattingEnabled = True
        Me.cboaccno.Location = New System.Drawing.Point(181, 28)
        Me.cboaccno.Name = "cboaccno"
        Me.cboaccno.Size = New System.Drawing.Size(149, 25)
        Me.cboaccno.TabIndex = 4
        Me.cboaccno.Visible = False
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Location = New System.Drawing.Point(60, 140)
        Me.Label30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(57, 17)
        Me.Label30.TabIndex = 225
        Me.Label30.Text = "Branch:"
        Me.Label30.Visible = False
        '
        'btneprint
        '
        Me.btneprint.Location = New System.Drawing.Point(36, 94)
        Me.btneprint.Name = "btneprint"
        Me.btneprint.Size = New System.Drawing.Size(68, 28)
        Me.btneprint.TabIndex = 25
        Me.btneprint.Text = "&E Print"
        Me.btneprint.UseVisualStyleBackColor = True
        Me.btneprint.Visible = False
        '
        'btndprint
        '
        Me.btndprint.Location = New System.Drawing.Point(63, 178)
        Me.btndprint.Name = "btndprint"
        Me.btndprint.Size = New System.Drawing.Size(68, 28)
        Me.btndprint.TabIndex = 26
        Me.btndprint.Text = "&TPrint"
        Me.btndprint.UseVisualStyleBackColor = True
        Me.btndprint.Visible = False
        '
        'txtoldbalance
        '
        Me.txtoldbalance.Location = New System.Drawing.Point(419, 412)
        Me.txtoldbalance.Name = "txtoldbalance"
        Me.txtoldbalance.ReadOnly = True
        Me.txtoldbalance.Size = New System.Drawing.Size(106, 25)
        Me.txtoldbalance.TabIndex = 19
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Red
        Me.Label25.Location = New System.Drawing.Point(323, 415)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(97, 17)
        Me.Label25.TabIndex = 212
        Me.Label25.Text = "Old Balance :"
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label19.Font = New System.Drawing.Font("Cambria", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Blue
        Me.Label19.Location = New System.Drawing.Point(6, 4)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(122, 25)
        Me.Label19.TabIndex = 214
        Me.Label19.Text = "Credit Note"
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.btnsearch)
        Me.GroupBox2.Location = New System.Drawing.Point(1026, 33)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(200, 71)
        Me.GroupBox2.TabIndex = 215
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Search"
        '
        'btnsearch
        '
        Me.btnsearch.Location = New System.Drawing.Point(119, 50)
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
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.Silver
        Me.dgviewitem.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle19
        Me.dgviewitem.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.dgviewitem.BackgroundColor = System.Drawing.Color.White
        Me.dgviewitem.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.bntremove, Me.coolslno, Me.colcompany, Me.colItem, Me.colQuantity, Me.colrack, Me.colUP, Me.colTaxP, Me.colNetVal, Me.colTaxAmt, Me.colTotal, Me.colbcode, Me.colventor, Me.coltax_type, Me.colmrp, Me.coldis, Me.colTaxable, Me.colbarcode, Me.colsubcategory, Me.colPcs, Me.colQty, Me.colfreeqty, Me.colExper, Me.colEx, Me.colBatterySlNo, Me.colCGST, Me.colcgstamt, Me.colSGST, Me.colsgstamt, Me.colitemcode})
        Me.dgviewitem.Location = New System.Drawing.Point(3, 212)
        Me.dgviewitem.Name = "dgviewitem"
        Me.dgviewitem.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.dgviewitem.RowHeadersVisible = False
        Me.dgviewitem.Size = New System.Drawing.Size(991, 185)
        Me.dgviewitem.TabIndex = 7
        '
        'bntremove
        '
        Me.bntremove.HeaderText = ""
        Me.bntremove.Name = "bntremove"
        Me.bntremove.ReadOnly = True
        Me.bntremove.Text = "Remove"
        Me.bntremove.ToolTipText = "Use to remove item from list"
        Me.bntremove.UseColumnTextForButtonValue = True
        Me.bntremove.Width = 70
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Blue
        Me.Label33.Location = New System.Drawing.Point(108, 402)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(81, 17)
        Me.Label33.TabIndex = 229
        Me.Label33.Text = "Bank Balc:"
        '
        'txtcbal
        '
        Me.txtcbal.Location = New System.Drawing.Point(109, 426)
        Me.txtcbal.Name = "txtcbal"
        Me.txtcbal.Size = New System.Drawing.Size(108, 25)
        Me.txtcbal.TabIndex = 14
        '
        'txtfright
        '
        Me.txtfright.Location = New System.Drawing.Point(622, 468)
        Me.txtfright.Name = "txtfright"
        Me.txtfright.Size = New System.Drawing.Size(106, 25)
        Me.txtfright.TabIndex = 13
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Location = New System.Drawing.Point(560, 470)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(60, 17)
        Me.Label29.TabIndex = 230
        Me.Label29.Text = "Freight :"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.Blue
        Me.Label37.Location = New System.Drawing.Point(3, 404)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(81, 17)
        Me.Label37.TabIndex = 234
        Me.Label37.Text = "Cash Balc :"
        '
        'txtcashbal
        '
        Me.txtcashbal.Location = New System.Drawing.Point(6, 427)
        Me.txtcashbal.Name = "txtcashbal"
        Me.txtcashbal.ReadOnly = True
        Me.txtcashbal.Size = New System.Drawing.Size(100, 25)
        Me.txtcashbal.TabIndex = 9
        '
        'txtmrp
        '
        Me.txtmrp.Enabled = False
        Me.txtmrp.Location = New System.Drawing.Point(530, 1)
        Me.txtmrp.Name = "txtmrp"
        Me.txtmrp.Size = New System.Drawing.Size(42, 25)
        Me.txtmrp.TabIndex = 240
        Me.txtmrp.Visible = False
        '
        'txtCashreceived
        '
        Me.txtCashreceived.Location = New System.Drawing.Point(873, 465)
        Me.txtCashreceived.Name = "txtCashreceived"
        Me.txtCashreceived.Size = New System.Drawing.Size(119, 25)
        Me.txtCashreceived.TabIndex = 17
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Location = New System.Drawing.Point(764, 469)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(104, 17)
        Me.Label35.TabIndex = 242
        Me.Label35.Text = "Cash Received :"
        '
        'txtChange
        '
        Me.txtChange.Location = New System.Drawing.Point(873, 492)
        Me.txtChange.Name = "txtChange"
        Me.txtChange.ReadOnly = True
        Me.txtChange.Size = New System.Drawing.Size(119, 25)
        Me.txtChange.TabIndex = 18
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Location = New System.Drawing.Point(812, 496)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(57, 17)
        Me.Label36.TabIndex = 244
        Me.Label36.Text = "Change:"
        '
        'txtDbname
        '
        Me.txtDbname.Location = New System.Drawing.Point(343, 3)
        Me.txtDbname.Name = "txtDbname"
        Me.txtDbname.Size = New System.Drawing.Size(49, 25)
        Me.txtDbname.TabIndex = 248
        Me.txtDbname.Visible = False
        '
        'txtMacid
        '
        Me.txtMacid.Location = New System.Drawing.Point(494, -2)
        Me.txtMacid.Name = "txtMacid"
        Me.txtMacid.Size = New System.Drawing.Size(31, 25)
        Me.txtMacid.TabIndex = 246
        Me.txtMacid.Visible = False
        '
        'txtDisPer
        '
        Me.txtDisPer.Enabled = False
        Me.txtDisPer.Location = New System.Drawing.Point(622, 440)
        Me.txtDisPer.Name = "txtDisPer"
        Me.txtDisPer.Size = New System.Drawing.Size(106, 25)
        Me.txtDisPer.TabIndex = 12
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.Location = New System.Drawing.Point(549, 412)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(71, 17)
        Me.Label39.TabIndex = 251
        Me.Label39.Text = "Discount :"
        '
        'lblestinno
        '
        Me.lblestinno.AutoSize = True
        Me.lblestinno.Location = New System.Drawing.Point(191, 10)
        Me.lblestinno.Name = "lblestinno"
        Me.lblestinno.Size = New System.Drawing.Size(16, 17)
        Me.lblestinno.TabIndex = 252
        Me.lblestinno.Text = "0"
        Me.lblestinno.Visible = False
        '
        'txtroundoff
        '
        Me.txtroundoff.Location = New System.Drawing.Point(873, 548)
        Me.txtroundoff.Name = "txtroundoff"
        Me.txtroundoff.Size = New System.Drawing.Size(119, 25)
        Me.txtroundoff.TabIndex = 20
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.BackColor = System.Drawing.Color.Transparent
        Me.Label40.Location = New System.Drawing.Point(789, 550)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(79, 17)
        Me.Label40.TabIndex = 254
        Me.Label40.Text = "Round Off :"
        '
        'btnPrintNew
        '
        Me.btnPrintNew.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnPrintNew.AllowDrop = True
        Me.btnPrintNew.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnPrintNew.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnPrintNew.Enabled = False
        Me.btnPrintNew.Location = New System.Drawing.Point(602, 538)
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
        'BtnPrint
        '
        Me.BtnPrint.Enabled = False
        Me.BtnPrint.Location = New System.Drawing.Point(602, 538)
        Me.BtnPrint.Name = "BtnPrint"
        Me.BtnPrint.Size = New System.Drawing.Size(68, 28)
        Me.BtnPrint.TabIndex = 23
        Me.BtnPrint.Text = "&Print"
        Me.BtnPrint.UseVisualStyleBackColor = True
        '
        'txtTotExDuty
        '
        Me.txtTotExDuty.Location = New System.Drawing.Point(622, 496)
        Me.txtTotExDuty.Name = "txtTotExDuty"
        Me.txtTotExDuty.ReadOnly = True
        Me.txtTotExDuty.Size = New System.Drawing.Size(106, 25)
        Me.txtTotExDuty.TabIndex = 14
        Me.txtTotExDuty.Visible = False
        '
        'lblExduty
        '
        Me.lblExduty.AutoSize = True
        Me.lblExduty.BackColor = System.Drawing.Color.Transparent
        Me.lblExduty.Location = New System.Drawing.Point(555, 499)
        Me.lblExduty.Name = "lblExduty"
        Me.lblExduty.Size = New System.Drawing.Size(65, 17)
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
        Me.Label41.Location = New System.Drawing.Point(575, 3)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(390, 15)
        Me.Label41.TabIndex = 272
        Me.Label41.Text = "Press Reprint Button and Enter the Invoice No to reprint sales bill"
        '
        'ExpandablePanel2
        '
        Me.ExpandablePanel2.CanvasColor = System.Drawing.SystemColors.Control
        Me.ExpandablePanel2.CollapseDirection = DevComponents.DotNetBar.eCollapseDirection.TopToBottom
        Me.ExpandablePanel2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.ExpandablePanel2.Controls.Add(Me.TextBox1)
        Me.ExpandablePanel2.Expanded = False
        Me.ExpandablePanel2.ExpandedBounds = New System.Drawing.Rectangle(172, 349, 173, 264)
        Me.ExpandablePanel2.Location = New System.Drawing.Point(155, 515)
        Me.ExpandablePanel2.Name = "ExpandablePanel2"
        Me.ExpandablePanel2.Size = New System.Drawing.Size(173, 26)
        Me.ExpandablePanel2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandablePanel2.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ExpandablePanel2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.ExpandablePanel2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.ExpandablePanel2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.ExpandablePanel2.Style.GradientAngle = 90
        Me.ExpandablePanel2.TabIndex = 273
        Me.ExpandablePanel2.TitleStyle.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel2.TitleStyle.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandablePanel2.TitleStyle.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ExpandablePanel2.TitleStyle.Border = DevComponents.DotNetBar.eBorderType.RaisedInner
        Me.ExpandablePanel2.TitleStyle.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandablePanel2.TitleStyle.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.ExpandablePanel2.TitleStyle.GradientAngle = 90
        Me.ExpandablePanel2.TitleStyleMouseDown.Alignment = System.Drawing.StringAlignment.Far
        Me.ExpandablePanel2.TitleText = "Shortcut Tips"
        Me.ExpandablePanel2.Visible = False
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(4, 31)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(166, 222)
        Me.TextBox1.TabIndex = 1
        Me.TextBox1.Text = resources.GetString("TextBox1.Text")
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Lavender
        Me.Panel2.Controls.Add(Me.Label19)
        Me.Panel2.Controls.Add(Me.GroupBox3)
        Me.Panel2.Controls.Add(Me.BtnModify)
        Me.Panel2.Controls.Add(Me.GroupBox4)
        Me.Panel2.Controls.Add(Me.ExpandablePanel2)
        Me.Panel2.Controls.Add(Me.Label41)
        Me.Panel2.Controls.Add(Me.txtTotExDuty)
        Me.Panel2.Controls.Add(Me.lblExduty)
        Me.Panel2.Controls.Add(Me.lblno)
        Me.Panel2.Controls.Add(Me.dgviewitem)
        Me.Panel2.Controls.Add(Me.btnPrintNew)
        Me.Panel2.Controls.Add(Me.Label12)
        Me.Panel2.Controls.Add(Me.txtroundoff)
        Me.Panel2.Controls.Add(Me.txtTotaltax)
        Me.Panel2.Controls.Add(Me.txtcomm)
        Me.Panel2.Controls.Add(Me.Label40)
        Me.Panel2.Controls.Add(Me.Label13)
        Me.Panel2.Controls.Add(Me.lblestinno)
        Me.Panel2.Controls.Add(Me.Label14)
        Me.Panel2.Controls.Add(Me.Label39)
        Me.Panel2.Controls.Add(Me.Label15)
        Me.Panel2.Controls.Add(Me.txtDisPer)
        Me.Panel2.Controls.Add(Me.txtCess)
        Me.Panel2.Controls.Add(Me.txtSubTotal)
        Me.Panel2.Controls.Add(Me.txtDbname)
        Me.Panel2.Controls.Add(Me.txtGrandTotal)
        Me.Panel2.Controls.Add(Me.btnSave)
        Me.Panel2.Controls.Add(Me.txtMacid)
        Me.Panel2.Controls.Add(Me.btnClear)
        Me.Panel2.Controls.Add(Me.txtChange)
        Me.Panel2.Controls.Add(Me.Label16)
        Me.Panel2.Controls.Add(Me.Label36)
        Me.Panel2.Controls.Add(Me.txtdis)
        Me.Panel2.Controls.Add(Me.txtCashreceived)
        Me.Panel2.Controls.Add(Me.Label18)
        Me.Panel2.Controls.Add(Me.Label35)
        Me.Panel2.Controls.Add(Me.txtBAmt)
        Me.Panel2.Controls.Add(Me.GroupBox1)
        Me.Panel2.Controls.Add(Me.Label17)
        Me.Panel2.Controls.Add(Me.txtPAmt)
        Me.Panel2.Controls.Add(Me.txtmrp)
        Me.Panel2.Controls.Add(Me.cb1)
        Me.Panel2.Controls.Add(Me.Label37)
        Me.Panel2.Controls.Add(Me.txtcashbal)
        Me.Panel2.Controls.Add(Me.txtfright)
        Me.Panel2.Controls.Add(Me.Label29)
        Me.Panel2.Controls.Add(Me.Label33)
        Me.Panel2.Controls.Add(Me.Label25)
        Me.Panel2.Controls.Add(Me.txtcbal)
        Me.Panel2.Controls.Add(Me.txtoldbalance)
        Me.Panel2.Controls.Add(Me.txtitem)
        Me.Panel2.Controls.Add(Me.GroupBox2)
        Me.Panel2.Controls.Add(Me.GroupBox5)
        Me.Panel2.Controls.Add(Me.BtnPrint)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.ForeColor = System.Drawing.Color.Black
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1004, 602)
        Me.Panel2.TabIndex = 274
        '
        'BtnModify
        '
        Me.BtnModify.Location = New System.Drawing.Point(534, 538)
        Me.BtnModify.Name = "BtnModify"
        Me.BtnModify.Size = New System.Drawing.Size(68, 28)
        Me.BtnModify.TabIndex = 276
        Me.BtnModify.Text = "&Modify"
        Me.BtnModify.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.cmbSearch)
        Me.GroupBox4.Controls.Add(Me.Label45)
        Me.GroupBox4.Controls.Add(Me.txtSearch)
        Me.GroupBox4.Controls.Add(Me.Label42)
        Me.GroupBox4.Controls.Add(Me.Label44)
        Me.GroupBox4.Controls.Add(Me.txtCrnNo)
        Me.GroupBox4.Controls.Add(Me.dtCrn)
        Me.GroupBox4.Location = New System.Drawing.Point(3, 21)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(182, 103)
        Me.GroupBox4.TabIndex = 274
        Me.GroupBox4.TabStop = False
        '
        'cmbSearch
        '
        Me.cmbSearch.FormattingEnabled = True
        Me.cmbSearch.Location = New System.Drawing.Point(64, 72)
        Me.cmbSearch.Name = "cmbSearch"
        Me.cmbSearch.Size = New System.Drawing.Size(104, 25)
        Me.cmbSearch.TabIndex = 285
        Me.ToolTip1.SetToolTip(Me.cmbSearch, "Select Credit Note Numbers")
        Me.cmbSearch.Visible = False
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.BackColor = System.Drawing.Color.Transparent
        Me.Label45.Location = New System.Drawing.Point(3, 21)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(80, 17)
        Me.Label45.TabIndex = 284
        Me.Label45.Text = "InvoiceNo :"
        '
        'txtSearch
        '
        '
        '
        '
        Me.txtSearch.Border.Class = "TextBoxBorder"
        Me.txtSearch.ForeColor = System.Drawing.Color.Red
        Me.txtSearch.Location = New System.Drawing.Point(83, 18)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(85, 25)
        Me.txtSearch.TabIndex = 280
        Me.txtSearch.WatermarkText = "InvoiceNo"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.BackColor = System.Drawing.Color.Transparent
        Me.Label42.Location = New System.Drawing.Point(2, 75)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(60, 17)
        Me.Label42.TabIndex = 282
        Me.Label42.Text = "CRNNo :"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.BackColor = System.Drawing.Color.Transparent
        Me.Label44.Location = New System.Drawing.Point(18, 47)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(44, 17)
        Me.Label44.TabIndex = 281
        Me.Label44.Text = "Date :"
        '
        'txtCrnNo
        '
        Me.txtCrnNo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCrnNo.Location = New System.Drawing.Point(64, 72)
        Me.txtCrnNo.Name = "txtCrnNo"
        Me.txtCrnNo.ReadOnly = True
        Me.txtCrnNo.Size = New System.Drawing.Size(104, 25)
        Me.txtCrnNo.TabIndex = 283
        '
        'dtCrn
        '
        Me.dtCrn.Enabled = False
        Me.dtCrn.Location = New System.Drawing.Point(64, 44)
        Me.dtCrn.Name = "dtCrn"
        Me.dtCrn.Size = New System.Drawing.Size(104, 25)
        Me.dtCrn.TabIndex = 280
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.ComboBoxEx1)
        Me.GroupBox5.Controls.Add(Me.txtsgst)
        Me.GroupBox5.Controls.Add(Me.txtcgst)
        Me.GroupBox5.Controls.Add(Me.Label47)
        Me.GroupBox5.Controls.Add(Me.Label48)
        Me.GroupBox5.Controls.Add(Me.txtBatterySlNo)
        Me.GroupBox5.Controls.Add(Me.lblItemExDuty)
        Me.GroupBox5.Controls.Add(Me.Label34)
        Me.GroupBox5.Controls.Add(Me.txtItemDutyTax)
        Me.GroupBox5.Controls.Add(Me.cboFreeQty)
        Me.GroupBox5.Controls.Add(Me.lblFreeQty)
        Me.GroupBox5.Controls.Add(Me.lblpcs)
        Me.GroupBox5.Controls.Add(Me.txtPcs)
        Me.GroupBox5.Controls.Add(Me.cbosubcat)
        Me.GroupBox5.Controls.Add(Me.Label21)
        Me.GroupBox5.Controls.Add(Me.Label9)
        Me.GroupBox5.Controls.Add(Me.txtUP)
        Me.GroupBox5.Controls.Add(Me.cboinex)
        Me.GroupBox5.Controls.Add(Me.cboitem)
        Me.GroupBox5.Controls.Add(Me.lblDisc)
        Me.GroupBox5.Controls.Add(Me.Label10)
        Me.GroupBox5.Controls.Add(Me.txtcode)
        Me.GroupBox5.Controls.Add(Me.txtItemdis)
        Me.GroupBox5.Controls.Add(Me.lblcode)
        Me.GroupBox5.Controls.Add(Me.cbobcode)
        Me.GroupBox5.Controls.Add(Me.Label11)
        Me.GroupBox5.Controls.Add(Me.Label28)
        Me.GroupBox5.Controls.Add(Me.txtQty)
        Me.GroupBox5.Controls.Add(Me.labelqty)
        Me.GroupBox5.Controls.Add(Me.txtTax)
        Me.GroupBox5.Controls.Add(Me.Label27)
        Me.GroupBox5.Controls.Add(Me.cbocompany)
        Me.GroupBox5.Controls.Add(Me.Label7)
        Me.GroupBox5.Controls.Add(Me.btnAdd)
        Me.GroupBox5.Controls.Add(Me.Label8)
        Me.GroupBox5.Controls.Add(Me.txtrack)
        Me.GroupBox5.Location = New System.Drawing.Point(2, 119)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(992, 93)
        Me.GroupBox5.TabIndex = 275
        Me.GroupBox5.TabStop = False
        '
        'ComboBoxEx1
        '
        Me.ComboBoxEx1.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.ComboBoxEx1.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxEx1.FormattingEnabled = True
        Me.ComboBoxEx1.Location = New System.Drawing.Point(8, 60)
        Me.ComboBoxEx1.Name = "ComboBoxEx1"
        Me.ComboBoxEx1.Size = New System.Drawing.Size(404, 25)
        Me.ComboBoxEx1.TabIndex = 280
        '
        'txtsgst
        '
        Me.txtsgst.Location = New System.Drawing.Point(744, 59)
        Me.txtsgst.Name = "txtsgst"
        Me.txtsgst.Size = New System.Drawing.Size(50, 25)
        Me.txtsgst.TabIndex = 294
        '
        'txtcgst
        '
        Me.txtcgst.Location = New System.Drawing.Point(684, 60)
        Me.txtcgst.Name = "txtcgst"
        Me.txtcgst.Size = New System.Drawing.Size(52, 25)
        Me.txtcgst.TabIndex = 293
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.BackColor = System.Drawing.Color.Transparent
        Me.Label47.Location = New System.Drawing.Point(681, 44)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(57, 17)
        Me.Label47.TabIndex = 292
        Me.Label47.Text = "CGST %"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.BackColor = System.Drawing.Color.Transparent
        Me.Label48.Location = New System.Drawing.Point(738, 43)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(56, 17)
        Me.Label48.TabIndex = 291
        Me.Label48.Text = "SGST %"
        '
        'txtBatterySlNo
        '
        '
        '
        '
        Me.txtBatterySlNo.Border.Class = "TextBoxBorder"
        Me.txtBatterySlNo.Location = New System.Drawing.Point(837, 58)
        Me.txtBatterySlNo.Name = "txtBatterySlNo"
        Me.txtBatterySlNo.Size = New System.Drawing.Size(100, 25)
        Me.txtBatterySlNo.TabIndex = 278
        Me.txtBatterySlNo.WatermarkText = "Enter the Serial Number Here..."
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
        DataGridViewCellStyle1.Format = "N2"
        DataGridViewCellStyle1.NullValue = Nothing
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewTextBoxColumn4.FillWeight = 81.91323!
        Me.DataGridViewTextBoxColumn4.HeaderText = "Tax %"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 82
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle2.Format = "N2"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn5.HeaderText = "Net Value"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 83
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle17.Format = "N2"
        DataGridViewCellStyle17.NullValue = Nothing
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle17
        Me.DataGridViewTextBoxColumn6.FillWeight = 81.91323!
        Me.DataGridViewTextBoxColumn6.HeaderText = "Discount"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 82
        '
        'DataGridViewTextBoxColumn7
        '
        DataGridViewCellStyle3.Format = "N2"
        DataGridViewCellStyle3.NullValue = Nothing
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn7.FillWeight = 81.91323!
        Me.DataGridViewTextBoxColumn7.HeaderText = "Taxable Value"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Width = 82
        '
        'DataGridViewTextBoxColumn8
        '
        DataGridViewCellStyle4.Format = "N2"
        DataGridViewCellStyle4.NullValue = Nothing
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn8.FillWeight = 81.91323!
        Me.DataGridViewTextBoxColumn8.HeaderText = "Tax Value"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Width = 82
        '
        'DataGridViewTextBoxColumn9
        '
        DataGridViewCellStyle5.Format = "N2"
        DataGridViewCellStyle5.NullValue = Nothing
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn9.FillWeight = 81.91323!
        Me.DataGridViewTextBoxColumn9.HeaderText = "Tax Amt"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Width = 82
        '
        'DataGridViewTextBoxColumn10
        '
        DataGridViewCellStyle6.Format = "N2"
        DataGridViewCellStyle6.NullValue = Nothing
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn10.FillWeight = 81.91323!
        Me.DataGridViewTextBoxColumn10.HeaderText = "Total"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Width = 82
        '
        'DataGridViewTextBoxColumn11
        '
        DataGridViewCellStyle7.Format = "N2"
        DataGridViewCellStyle7.NullValue = Nothing
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn11.HeaderText = "Tax Amt"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Width = 82
        '
        'DataGridViewTextBoxColumn12
        '
        DataGridViewCellStyle8.Format = "N2"
        DataGridViewCellStyle8.NullValue = Nothing
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle8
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
        DataGridViewCellStyle9.Format = "N2"
        DataGridViewCellStyle9.NullValue = Nothing
        Me.DataGridViewTextBoxColumn14.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewTextBoxColumn14.HeaderText = "Total"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Width = 55
        '
        'DataGridViewTextBoxColumn15
        '
        DataGridViewCellStyle10.Format = "N2"
        DataGridViewCellStyle10.NullValue = Nothing
        Me.DataGridViewTextBoxColumn15.DefaultCellStyle = DataGridViewCellStyle10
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
        DataGridViewCellStyle11.Format = "N2"
        DataGridViewCellStyle11.NullValue = Nothing
        Me.DataGridViewTextBoxColumn22.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewTextBoxColumn22.HeaderText = "Ex%"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        '
        'DataGridViewTextBoxColumn23
        '
        DataGridViewCellStyle12.Format = "N2"
        DataGridViewCellStyle12.NullValue = Nothing
        Me.DataGridViewTextBoxColumn23.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewTextBoxColumn23.HeaderText = "Ex.Duty"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.HeaderText = "Battery SlNo."
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.ReadOnly = True
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.HeaderText = "CGST %"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.HeaderText = "CGST Amt"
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
        Me.colcompany.Width = 200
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
        Me.colQuantity.HeaderText = "Quantity"
        Me.colQuantity.Name = "colQuantity"
        '
        'colrack
        '
        Me.colrack.HeaderText = "Rack"
        Me.colrack.Name = "colrack"
        Me.colrack.ReadOnly = True
        Me.colrack.Width = 90
        '
        'colUP
        '
        DataGridViewCellStyle18.Format = "N2"
        DataGridViewCellStyle18.NullValue = Nothing
        Me.colUP.DefaultCellStyle = DataGridViewCellStyle18
        Me.colUP.HeaderText = "Unit Price"
        Me.colUP.Name = "colUP"
        Me.colUP.Width = 110
        '
        'colTaxP
        '
        DataGridViewCellStyle13.Format = "N2"
        DataGridViewCellStyle13.NullValue = Nothing
        Me.colTaxP.DefaultCellStyle = DataGridViewCellStyle13
        Me.colTaxP.HeaderText = "Tax %"
        Me.colTaxP.Name = "colTaxP"
        '
        'colNetVal
        '
        DataGridViewCellStyle14.Format = "N2"
        DataGridViewCellStyle14.NullValue = Nothing
        Me.colNetVal.DefaultCellStyle = DataGridViewCellStyle14
        Me.colNetVal.HeaderText = "Net Value"
        Me.colNetVal.Name = "colNetVal"
        Me.colNetVal.ReadOnly = True
        Me.colNetVal.Width = 110
        '
        'colTaxAmt
        '
        DataGridViewCellStyle15.Format = "N2"
        DataGridViewCellStyle15.NullValue = Nothing
        Me.colTaxAmt.DefaultCellStyle = DataGridViewCellStyle15
        Me.colTaxAmt.HeaderText = "Tax Amt"
        Me.colTaxAmt.Name = "colTaxAmt"
        Me.colTaxAmt.ReadOnly = True
        Me.colTaxAmt.Width = 110
        '
        'colTotal
        '
        DataGridViewCellStyle16.Format = "N2"
        DataGridViewCellStyle16.NullValue = Nothing
        Me.colTotal.DefaultCellStyle = DataGridViewCellStyle16
        Me.colTotal.HeaderText = "Total"
        Me.colTotal.Name = "colTotal"
        Me.colTotal.ReadOnly = True
        Me.colTotal.Width = 110
        '
        'colbcode
        '
        DataGridViewCellStyle21.Format = "N2"
        DataGridViewCellStyle21.NullValue = Nothing
        Me.colbcode.DefaultCellStyle = DataGridViewCellStyle21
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
        DataGridViewCellStyle22.Format = "N2"
        DataGridViewCellStyle22.NullValue = Nothing
        Me.colmrp.DefaultCellStyle = DataGridViewCellStyle22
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
        DataGridViewCellStyle23.Format = "N2"
        DataGridViewCellStyle23.NullValue = Nothing
        Me.colExper.DefaultCellStyle = DataGridViewCellStyle23
        Me.colExper.HeaderText = "Ex%"
        Me.colExper.Name = "colExper"
        Me.colExper.ReadOnly = True
        '
        'colEx
        '
        DataGridViewCellStyle20.Format = "N2"
        DataGridViewCellStyle20.NullValue = Nothing
        Me.colEx.DefaultCellStyle = DataGridViewCellStyle20
        Me.colEx.HeaderText = "Ex.Duty"
        Me.colEx.Name = "colEx"
        Me.colEx.ReadOnly = True
        '
        'colBatterySlNo
        '
        Me.colBatterySlNo.HeaderText = "Battery SlNo."
        Me.colBatterySlNo.Name = "colBatterySlNo"
        Me.colBatterySlNo.ReadOnly = True
        '
        'colCGST
        '
        Me.colCGST.HeaderText = "CGST %"
        Me.colCGST.Name = "colCGST"
        '
        'colcgstamt
        '
        Me.colcgstamt.HeaderText = "CGST Amt"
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
        'Form8SalesReturnEntry
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1004, 602)
        Me.Controls.Add(Me.Panel2)
        Me.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.Name = "Form8SalesReturnEntry"
        Me.Text = "   "
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ExpandablePanel1.ResumeLayout(False)
        Me.ExpandablePanel1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.dgviewitem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ExpandablePanel2.ResumeLayout(False)
        Me.ExpandablePanel2.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
