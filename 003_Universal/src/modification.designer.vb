Partial Class modification
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
   Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(modification))
        DataGridViewCellStyle5 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle6 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle7 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle8 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle10 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle11 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle2 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle3 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle4 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle15 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle16 = New System.Windows.Forms.DataGridViewCellStyle
        Me.btnClear = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.txtSubTotal = New System.Windows.Forms.TextBox
        Me.txtCess = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtTotaltax = New System.Windows.Forms.TextBox
        Me.dgviewitem = New System.Windows.Forms.DataGridView
        Me.bntremove = New System.Windows.Forms.DataGridViewButtonColumn
        Me.btnselect = New System.Windows.Forms.DataGridViewButtonColumn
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
        Me.colventor = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colbcode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.coltax_type = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colmrp = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.coldis = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colbarcode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colSubcategory = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colPcs = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colnos = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colfreeqty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colTaxable = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colExper = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colEx = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colBatterySlNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colCGST = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colcgstamt = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colSGST = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colsgstamt = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colitemcode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colbox = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.coluom = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colcess = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colbonus = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.rbopt2 = New System.Windows.Forms.RadioButton
        Me.rbopt3 = New System.Windows.Forms.RadioButton
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.chkshowbarcode = New System.Windows.Forms.CheckBox
        Me.chkkfc = New System.Windows.Forms.CheckBox
        Me.chkprice = New System.Windows.Forms.CheckBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.txtst_code = New System.Windows.Forms.TextBox
        Me.txtgst = New System.Windows.Forms.TextBox
        Me.txtmodify = New System.Windows.Forms.TextBox
        Me.cmbstate = New System.Windows.Forms.ComboBox
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.txtphone = New System.Windows.Forms.TextBox
        Me.txtCST = New System.Windows.Forms.TextBox
        Me.txtTin = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtAddress = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtTo = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtitem = New System.Windows.Forms.TextBox
        Me.Label48 = New System.Windows.Forms.Label
        Me.dtpdate = New System.Windows.Forms.DateTimePicker
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.chkslno = New System.Windows.Forms.CheckBox
        Me.chkfast = New System.Windows.Forms.CheckBox
        Me.txtbox = New System.Windows.Forms.TextBox
        Me.chkuom = New System.Windows.Forms.CheckBox
        Me.chkpricemode = New System.Windows.Forms.CheckBox
        Me.chkdis = New System.Windows.Forms.CheckBox
        Me.txttds = New System.Windows.Forms.TextBox
        Me.cmbadv = New System.Windows.Forms.ComboBox
        Me.txtsgst = New System.Windows.Forms.TextBox
        Me.Label47 = New System.Windows.Forms.Label
        Me.txtcgst = New System.Windows.Forms.TextBox
        Me.Label64 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.ComboBoxEx1 = New System.Windows.Forms.ComboBox
        Me.txtBatterySlNo = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.lblItemDutyTax = New System.Windows.Forms.Label
        Me.txtItemDutyTax = New System.Windows.Forms.TextBox
        Me.cboFreeQty = New System.Windows.Forms.ComboBox
        Me.lblPcs = New System.Windows.Forms.Label
        Me.txtPcs = New System.Windows.Forms.TextBox
        Me.cbosubcat = New System.Windows.Forms.ComboBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.txtItemdis = New System.Windows.Forms.TextBox
        Me.cboinex = New System.Windows.Forms.ComboBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.lblcode = New System.Windows.Forms.Label
        Me.txtcode1 = New System.Windows.Forms.TextBox
        Me.cbobcode = New System.Windows.Forms.ComboBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.cboitem = New System.Windows.Forms.ComboBox
        Me.cbocompany = New System.Windows.Forms.ComboBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.txtrack = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.btnAdd = New System.Windows.Forms.Button
        Me.Label22 = New System.Windows.Forms.Label
        Me.txtUP = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtQty = New System.Windows.Forms.TextBox
        Me.labelqty = New System.Windows.Forms.Label
        Me.txtTax = New System.Windows.Forms.TextBox
        Me.txtDiscount = New System.Windows.Forms.TextBox
        Me.btnmodify1 = New System.Windows.Forms.Button
        Me.txtcompany = New System.Windows.Forms.TextBox
        Me.bntmodify = New System.Windows.Forms.Button
        Me.txtInvoiceNo = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.btnPrint = New System.Windows.Forms.Button
        Me.txtPAmt = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.txtBAmt = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.txtdis = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtGrandTotal = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.dtpcdate = New System.Windows.Forms.DateTimePicker
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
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
        Me.txtoldbalance = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.cb1 = New System.Windows.Forms.CheckBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.rbopt1 = New System.Windows.Forms.RadioButton
        Me.txtbillamt = New System.Windows.Forms.TextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.txtbankcash = New System.Windows.Forms.TextBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.cbobranch = New System.Windows.Forms.ComboBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.cboaccno = New System.Windows.Forms.ComboBox
        Me.cbobank = New System.Windows.Forms.ComboBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.txtfright = New System.Windows.Forms.TextBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.txtventor = New System.Windows.Forms.TextBox
        Me.txtcode = New System.Windows.Forms.TextBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.txtcheque = New System.Windows.Forms.TextBox
        Me.txtoeid = New System.Windows.Forms.TextBox
        Me.txtmodchamt = New System.Windows.Forms.TextBox
        Me.txtmodacno = New System.Windows.Forms.TextBox
        Me.txtmodpamt = New System.Windows.Forms.TextBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.txtcashbal = New System.Windows.Forms.TextBox
        Me.txtfyear = New System.Windows.Forms.TextBox
        Me.txtcomm = New System.Windows.Forms.TextBox
        Me.txtmrp = New System.Windows.Forms.TextBox
        Me.rbopt4 = New System.Windows.Forms.RadioButton
        Me.btnSaveRet = New System.Windows.Forms.Button
        Me.txtChange = New System.Windows.Forms.TextBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.txtCashreceived = New System.Windows.Forms.TextBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.txtDbname = New System.Windows.Forms.TextBox
        Me.txtUid = New System.Windows.Forms.TextBox
        Me.txtMacid = New System.Windows.Forms.TextBox
        Me.txtCompanyName = New System.Windows.Forms.TextBox
        Me.txtDisPer = New System.Windows.Forms.TextBox
        Me.Label40 = New System.Windows.Forms.Label
        Me.txtroundoff = New System.Windows.Forms.TextBox
        Me.Label41 = New System.Windows.Forms.Label
        Me.txtTotExDuty = New System.Windows.Forms.TextBox
        Me.lblExduty = New System.Windows.Forms.Label
        Me.txtOrderNo = New System.Windows.Forms.TextBox
        Me.txtMorderNo = New System.Windows.Forms.TextBox
        Me.Label42 = New System.Windows.Forms.Label
        Me.ExpandablePanel2 = New DevComponents.DotNetBar.ExpandablePanel
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.cmbEngg = New System.Windows.Forms.ComboBox
        Me.Label44 = New System.Windows.Forms.Label
        Me.lblRefNo = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.txtsgstt = New System.Windows.Forms.TextBox
        Me.txtcgstt = New System.Windows.Forms.TextBox
        Me.cbxestmate = New System.Windows.Forms.CheckBox
        Me.txtitemcode = New System.Windows.Forms.TextBox
        Me.chkgridfill = New System.Windows.Forms.CheckBox
        Me.Label50 = New System.Windows.Forms.Label
        Me.txtincentive = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.chkinc = New System.Windows.Forms.CheckBox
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
        Me.DataGridViewTextBoxColumn30 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn31 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn32 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CHKUPI = New System.Windows.Forms.CheckBox
        CType(Me.dgviewitem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.ExpandablePanel1.SuspendLayout()
        Me.ExpandablePanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnClear
        '
        Me.btnClear.Location = New System.Drawing.Point(695, 559)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(58, 28)
        Me.btnClear.TabIndex = 29
        Me.btnClear.Text = "&Clear"
        Me.btnClear.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(580, 559)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(58, 28)
        Me.btnSave.TabIndex = 27
        Me.btnSave.Text = "&Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'txtSubTotal
        '
        Me.txtSubTotal.Location = New System.Drawing.Point(467, 503)
        Me.txtSubTotal.Name = "txtSubTotal"
        Me.txtSubTotal.ReadOnly = True
        Me.txtSubTotal.Size = New System.Drawing.Size(109, 25)
        Me.txtSubTotal.TabIndex = 18
        '
        'txtCess
        '
        Me.txtCess.Location = New System.Drawing.Point(467, 475)
        Me.txtCess.Name = "txtCess"
        Me.txtCess.ReadOnly = True
        Me.txtCess.Size = New System.Drawing.Size(109, 25)
        Me.txtCess.TabIndex = 17
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Location = New System.Drawing.Point(394, 507)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(70, 17)
        Me.Label14.TabIndex = 49
        Me.Label14.Text = "Sub Total:"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Location = New System.Drawing.Point(422, 478)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(39, 17)
        Me.Label13.TabIndex = 48
        Me.Label13.Text = "Cess:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Location = New System.Drawing.Point(395, 449)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(69, 17)
        Me.Label12.TabIndex = 46
        Me.Label12.Text = "Total Tax:"
        '
        'txtTotaltax
        '
        Me.txtTotaltax.Location = New System.Drawing.Point(467, 446)
        Me.txtTotaltax.Name = "txtTotaltax"
        Me.txtTotaltax.ReadOnly = True
        Me.txtTotaltax.Size = New System.Drawing.Size(108, 25)
        Me.txtTotaltax.TabIndex = 16
        '
        'dgviewitem
        '
        Me.dgviewitem.AllowUserToAddRows = False
        Me.dgviewitem.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Silver
        Me.dgviewitem.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgviewitem.BackgroundColor = System.Drawing.Color.White
        Me.dgviewitem.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgviewitem.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.bntremove, Me.btnselect, Me.coolslno, Me.colcompany, Me.colItem, Me.colQuantity, Me.colrack, Me.colUP, Me.colTaxP, Me.colNetVal, Me.colTaxAmt, Me.colTotal, Me.colventor, Me.colbcode, Me.coltax_type, Me.colmrp, Me.coldis, Me.colbarcode, Me.colSubcategory, Me.colPcs, Me.colnos, Me.colfreeqty, Me.colTaxable, Me.colExper, Me.colEx, Me.colBatterySlNo, Me.colCGST, Me.colcgstamt, Me.colSGST, Me.colsgstamt, Me.colitemcode, Me.colbox, Me.coluom, Me.colcess, Me.colbonus})
        Me.dgviewitem.Location = New System.Drawing.Point(3, 242)
        Me.dgviewitem.Name = "dgviewitem"
        Me.dgviewitem.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.dgviewitem.RowHeadersVisible = False
        Me.dgviewitem.Size = New System.Drawing.Size(991, 169)
        Me.dgviewitem.TabIndex = 8
        '
        'bntremove
        '
        Me.bntremove.FillWeight = 81.91323!
        Me.bntremove.HeaderText = "Remove"
        Me.bntremove.Name = "bntremove"
        Me.bntremove.Text = "Remove"
        Me.bntremove.ToolTipText = "Use to remove item from list"
        Me.bntremove.UseColumnTextForButtonValue = True
        Me.bntremove.Width = 50
        '
        'btnselect
        '
        Me.btnselect.DataPropertyName = "btnselect"
        Me.btnselect.FillWeight = 81.91323!
        Me.btnselect.HeaderText = ""
        Me.btnselect.Name = "btnselect"
        Me.btnselect.Text = "Select"
        Me.btnselect.UseColumnTextForButtonValue = True
        Me.btnselect.Width = 80
        '
        'coolslno
        '
        Me.coolslno.DataPropertyName = "coolslno"
        Me.coolslno.FillWeight = 61.7115!
        Me.coolslno.HeaderText = "Slno"
        Me.coolslno.Name = "coolslno"
        Me.coolslno.Width = 70
        '
        'colcompany
        '
        Me.colcompany.HeaderText = "Company"
        Me.colcompany.Name = "colcompany"
        Me.colcompany.Width = 200
        '
        'colItem
        '
        Me.colItem.DataPropertyName = "colItem"
        Me.colItem.FillWeight = 355.3298!
        Me.colItem.HeaderText = "Item"
        Me.colItem.Name = "colItem"
        Me.colItem.Width = 200
        '
        'colQuantity
        '
        Me.colQuantity.DataPropertyName = "colQuantity"
        Me.colQuantity.FillWeight = 81.91323!
        Me.colQuantity.HeaderText = "Quantity"
        Me.colQuantity.Name = "colQuantity"
        '
        'colrack
        '
        Me.colrack.HeaderText = "Rack"
        Me.colrack.Name = "colrack"
        Me.colrack.Width = 80
        '
        'colUP
        '
        DataGridViewCellStyle9.Format = "N2"
        DataGridViewCellStyle9.NullValue = Nothing
        Me.colUP.DefaultCellStyle = DataGridViewCellStyle9
        Me.colUP.FillWeight = 81.91323!
        Me.colUP.HeaderText = "Unit Price"
        Me.colUP.Name = "colUP"
        '
        'colTaxP
        '
        DataGridViewCellStyle12.Format = "N2"
        DataGridViewCellStyle12.NullValue = Nothing
        Me.colTaxP.DefaultCellStyle = DataGridViewCellStyle12
        Me.colTaxP.FillWeight = 81.91323!
        Me.colTaxP.HeaderText = "Tax %"
        Me.colTaxP.Name = "colTaxP"
        Me.colTaxP.Width = 80
        '
        'colNetVal
        '
        DataGridViewCellStyle13.Format = "N2"
        DataGridViewCellStyle13.NullValue = Nothing
        Me.colNetVal.DefaultCellStyle = DataGridViewCellStyle13
        Me.colNetVal.FillWeight = 81.91323!
        Me.colNetVal.HeaderText = "Net Value"
        Me.colNetVal.Name = "colNetVal"
        '
        'colTaxAmt
        '
        DataGridViewCellStyle14.Format = "N2"
        DataGridViewCellStyle14.NullValue = Nothing
        Me.colTaxAmt.DefaultCellStyle = DataGridViewCellStyle14
        Me.colTaxAmt.FillWeight = 81.91323!
        Me.colTaxAmt.HeaderText = "Tax Amt"
        Me.colTaxAmt.Name = "colTaxAmt"
        '
        'colTotal
        '
        DataGridViewCellStyle40.Format = "N2"
        DataGridViewCellStyle40.NullValue = Nothing
        Me.colTotal.DefaultCellStyle = DataGridViewCellStyle40
        Me.colTotal.FillWeight = 81.91323!
        Me.colTotal.HeaderText = "Total"
        Me.colTotal.Name = "colTotal"
        '
        'colventor
        '
        Me.colventor.HeaderText = "Vendor"
        Me.colventor.Name = "colventor"
        '
        'colbcode
        '
        Me.colbcode.HeaderText = "Batch Code"
        Me.colbcode.Name = "colbcode"
        Me.colbcode.Width = 120
        '
        'coltax_type
        '
        Me.coltax_type.HeaderText = "Tax Type"
        Me.coltax_type.Name = "coltax_type"
        '
        'colmrp
        '
        DataGridViewCellStyle41.Format = "N2"
        DataGridViewCellStyle41.NullValue = Nothing
        Me.colmrp.DefaultCellStyle = DataGridViewCellStyle41
        Me.colmrp.HeaderText = "MRP"
        Me.colmrp.Name = "colmrp"
        '
        'coldis
        '
        Me.coldis.HeaderText = "Dis"
        Me.coldis.Name = "coldis"
        '
        'colbarcode
        '
        Me.colbarcode.HeaderText = "Barcode"
        Me.colbarcode.Name = "colbarcode"
        Me.colbarcode.Visible = False
        '
        'colSubcategory
        '
        Me.colSubcategory.HeaderText = "Subcategory"
        Me.colSubcategory.Name = "colSubcategory"
        '
        'colPcs
        '
        Me.colPcs.HeaderText = "Pcs"
        Me.colPcs.Name = "colPcs"
        '
        'colnos
        '
        Me.colnos.HeaderText = "Qty"
        Me.colnos.Name = "colnos"
        '
        'colfreeqty
        '
        Me.colfreeqty.HeaderText = "Free Qty"
        Me.colfreeqty.Name = "colfreeqty"
        '
        'colTaxable
        '
        Me.colTaxable.HeaderText = "Taxable"
        Me.colTaxable.Name = "colTaxable"
        '
        'colExper
        '
        Me.colExper.HeaderText = "Ex.Duty%"
        Me.colExper.Name = "colExper"
        '
        'colEx
        '
        Me.colEx.HeaderText = "Ex.Duty"
        Me.colEx.Name = "colEx"
        '
        'colBatterySlNo
        '
        Me.colBatterySlNo.HeaderText = "BatterySlNo"
        Me.colBatterySlNo.Name = "colBatterySlNo"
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
        'colbox
        '
        Me.colbox.HeaderText = "s_qty"
        Me.colbox.Name = "colbox"
        '
        'coluom
        '
        Me.coluom.HeaderText = "S_Unit"
        Me.coluom.Name = "coluom"
        '
        'colcess
        '
        Me.colcess.HeaderText = "Cess"
        Me.colcess.Name = "colcess"
        '
        'colbonus
        '
        Me.colbonus.HeaderText = "Bonus"
        Me.colbonus.Name = "colbonus"
        '
        'rbopt2
        '
        Me.rbopt2.AutoSize = True
        Me.rbopt2.BackColor = System.Drawing.Color.Transparent
        Me.rbopt2.Font = New System.Drawing.Font("Cambria", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbopt2.ForeColor = System.Drawing.Color.Lime
        Me.rbopt2.Location = New System.Drawing.Point(885, 95)
        Me.rbopt2.Name = "rbopt2"
        Me.rbopt2.Size = New System.Drawing.Size(103, 26)
        Me.rbopt2.TabIndex = 5
        Me.rbopt2.TabStop = True
        Me.rbopt2.Text = "Form 8 B"
        Me.rbopt2.UseVisualStyleBackColor = False
        '
        'rbopt3
        '
        Me.rbopt3.AutoSize = True
        Me.rbopt3.BackColor = System.Drawing.Color.Transparent
        Me.rbopt3.Font = New System.Drawing.Font("Cambria", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbopt3.ForeColor = System.Drawing.Color.Blue
        Me.rbopt3.Location = New System.Drawing.Point(885, 52)
        Me.rbopt3.Name = "rbopt3"
        Me.rbopt3.Size = New System.Drawing.Size(87, 26)
        Me.rbopt3.TabIndex = 3
        Me.rbopt3.TabStop = True
        Me.rbopt3.Text = "Form 8"
        Me.rbopt3.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.GroupBox1.Controls.Add(Me.chkshowbarcode)
        Me.GroupBox1.Controls.Add(Me.chkkfc)
        Me.GroupBox1.Controls.Add(Me.chkprice)
        Me.GroupBox1.Controls.Add(Me.Label39)
        Me.GroupBox1.Controls.Add(Me.txtst_code)
        Me.GroupBox1.Controls.Add(Me.txtgst)
        Me.GroupBox1.Controls.Add(Me.txtmodify)
        Me.GroupBox1.Controls.Add(Me.cmbstate)
        Me.GroupBox1.Controls.Add(Me.Label43)
        Me.GroupBox1.Controls.Add(Me.Label49)
        Me.GroupBox1.Controls.Add(Me.txtphone)
        Me.GroupBox1.Controls.Add(Me.txtCST)
        Me.GroupBox1.Controls.Add(Me.txtTin)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.txtAddress)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.txtTo)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtitem)
        Me.GroupBox1.Controls.Add(Me.Label48)
        Me.GroupBox1.Location = New System.Drawing.Point(5, 76)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(880, 78)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Customer Details"
        '
        'chkshowbarcode
        '
        Me.chkshowbarcode.AutoSize = True
        Me.chkshowbarcode.Location = New System.Drawing.Point(761, -4)
        Me.chkshowbarcode.Name = "chkshowbarcode"
        Me.chkshowbarcode.Size = New System.Drawing.Size(117, 21)
        Me.chkshowbarcode.TabIndex = 426
        Me.chkshowbarcode.Text = "Show Barcode"
        Me.chkshowbarcode.UseVisualStyleBackColor = True
        '
        'chkkfc
        '
        Me.chkkfc.AutoSize = True
        Me.chkkfc.Location = New System.Drawing.Point(332, -4)
        Me.chkkfc.Name = "chkkfc"
        Me.chkkfc.Size = New System.Drawing.Size(80, 21)
        Me.chkkfc.TabIndex = 426
        Me.chkkfc.Text = "Add KFC"
        Me.chkkfc.UseVisualStyleBackColor = True
        '
        'chkprice
        '
        Me.chkprice.AutoSize = True
        Me.chkprice.Location = New System.Drawing.Point(234, 0)
        Me.chkprice.Name = "chkprice"
        Me.chkprice.Size = New System.Drawing.Size(67, 21)
        Me.chkprice.TabIndex = 425
        Me.chkprice.Text = "SPrice"
        Me.chkprice.UseVisualStyleBackColor = True
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.Location = New System.Drawing.Point(582, 52)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(67, 17)
        Me.Label39.TabIndex = 302
        Me.Label39.Text = "Remarks:"
        '
        'txtst_code
        '
        Me.txtst_code.Location = New System.Drawing.Point(581, -32)
        Me.txtst_code.Name = "txtst_code"
        Me.txtst_code.Size = New System.Drawing.Size(23, 25)
        Me.txtst_code.TabIndex = 300
        Me.txtst_code.Visible = False
        '
        'txtgst
        '
        Me.txtgst.Location = New System.Drawing.Point(649, 19)
        Me.txtgst.Name = "txtgst"
        Me.txtgst.Size = New System.Drawing.Size(84, 25)
        Me.txtgst.TabIndex = 296
        '
        'txtmodify
        '
        Me.txtmodify.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtmodify.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtmodify.Location = New System.Drawing.Point(848, -21)
        Me.txtmodify.Name = "txtmodify"
        Me.txtmodify.Size = New System.Drawing.Size(24, 25)
        Me.txtmodify.TabIndex = 414
        Me.txtmodify.Visible = False
        '
        'cmbstate
        '
        Me.cmbstate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbstate.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbstate.FormattingEnabled = True
        Me.cmbstate.Location = New System.Drawing.Point(776, 19)
        Me.cmbstate.Name = "cmbstate"
        Me.cmbstate.Size = New System.Drawing.Size(99, 25)
        Me.cmbstate.TabIndex = 299
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.BackColor = System.Drawing.Color.Transparent
        Me.Label43.Location = New System.Drawing.Point(736, 22)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(46, 17)
        Me.Label43.TabIndex = 298
        Me.Label43.Text = "State :"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.BackColor = System.Drawing.Color.Transparent
        Me.Label49.Location = New System.Drawing.Point(608, 22)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(40, 17)
        Me.Label49.TabIndex = 297
        Me.Label49.Text = "GST :"
        '
        'txtphone
        '
        Me.txtphone.Location = New System.Drawing.Point(648, 46)
        Me.txtphone.Name = "txtphone"
        Me.txtphone.ReadOnly = True
        Me.txtphone.Size = New System.Drawing.Size(226, 25)
        Me.txtphone.TabIndex = 241
        '
        'txtCST
        '
        Me.txtCST.Location = New System.Drawing.Point(370, 47)
        Me.txtCST.Name = "txtCST"
        Me.txtCST.Size = New System.Drawing.Size(211, 25)
        Me.txtCST.TabIndex = 3
        '
        'txtTin
        '
        Me.txtTin.Location = New System.Drawing.Point(370, 19)
        Me.txtTin.Name = "txtTin"
        Me.txtTin.Size = New System.Drawing.Size(210, 25)
        Me.txtTin.TabIndex = 2
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(329, 52)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(39, 17)
        Me.Label6.TabIndex = 20
        Me.Label6.Text = "TIN :"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(301, 14)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(62, 17)
        Me.Label5.TabIndex = 19
        Me.Label5.Text = "Shipping"
        '
        'txtAddress
        '
        Me.txtAddress.Location = New System.Drawing.Point(70, 47)
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(227, 25)
        Me.txtAddress.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(7, 52)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(65, 17)
        Me.Label4.TabIndex = 17
        Me.Label4.Text = "Address :"
        '
        'txtTo
        '
        Me.txtTo.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txtTo.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtTo.Location = New System.Drawing.Point(70, 19)
        Me.txtTo.Name = "txtTo"
        Me.txtTo.Size = New System.Drawing.Size(227, 25)
        Me.txtTo.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(42, 22)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(28, 17)
        Me.Label3.TabIndex = 15
        Me.Label3.Text = "To:"
        '
        'txtitem
        '
        Me.txtitem.Enabled = False
        Me.txtitem.Location = New System.Drawing.Point(315, -72)
        Me.txtitem.Name = "txtitem"
        Me.txtitem.Size = New System.Drawing.Size(68, 25)
        Me.txtitem.TabIndex = 40
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.BackColor = System.Drawing.Color.Transparent
        Me.Label48.Location = New System.Drawing.Point(303, 32)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(65, 17)
        Me.Label48.TabIndex = 301
        Me.Label48.Text = "Address :"
        '
        'dtpdate
        '
        Me.dtpdate.Location = New System.Drawing.Point(733, 42)
        Me.dtpdate.Name = "dtpdate"
        Me.dtpdate.Size = New System.Drawing.Size(106, 25)
        Me.dtpdate.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(655, 47)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(78, 17)
        Me.Label1.TabIndex = 43
        Me.Label1.Text = "Sales Date :"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel1.Controls.Add(Me.chkslno)
        Me.Panel1.Controls.Add(Me.chkfast)
        Me.Panel1.Controls.Add(Me.txtbox)
        Me.Panel1.Controls.Add(Me.chkuom)
        Me.Panel1.Controls.Add(Me.chkpricemode)
        Me.Panel1.Controls.Add(Me.chkdis)
        Me.Panel1.Controls.Add(Me.txttds)
        Me.Panel1.Controls.Add(Me.cmbadv)
        Me.Panel1.Controls.Add(Me.txtsgst)
        Me.Panel1.Controls.Add(Me.Label47)
        Me.Panel1.Controls.Add(Me.txtcgst)
        Me.Panel1.Controls.Add(Me.Label64)
        Me.Panel1.Controls.Add(Me.Label45)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.ComboBoxEx1)
        Me.Panel1.Controls.Add(Me.txtBatterySlNo)
        Me.Panel1.Controls.Add(Me.lblItemDutyTax)
        Me.Panel1.Controls.Add(Me.txtItemDutyTax)
        Me.Panel1.Controls.Add(Me.cboFreeQty)
        Me.Panel1.Controls.Add(Me.lblPcs)
        Me.Panel1.Controls.Add(Me.txtPcs)
        Me.Panel1.Controls.Add(Me.cbosubcat)
        Me.Panel1.Controls.Add(Me.Label19)
        Me.Panel1.Controls.Add(Me.Label34)
        Me.Panel1.Controls.Add(Me.txtItemdis)
        Me.Panel1.Controls.Add(Me.cboinex)
        Me.Panel1.Controls.Add(Me.Label33)
        Me.Panel1.Controls.Add(Me.lblcode)
        Me.Panel1.Controls.Add(Me.txtcode1)
        Me.Panel1.Controls.Add(Me.cbobcode)
        Me.Panel1.Controls.Add(Me.Label29)
        Me.Panel1.Controls.Add(Me.cboitem)
        Me.Panel1.Controls.Add(Me.cbocompany)
        Me.Panel1.Controls.Add(Me.Label21)
        Me.Panel1.Controls.Add(Me.txtrack)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.btnAdd)
        Me.Panel1.Controls.Add(Me.Label22)
        Me.Panel1.Controls.Add(Me.txtUP)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.txtQty)
        Me.Panel1.Controls.Add(Me.labelqty)
        Me.Panel1.Controls.Add(Me.txtTax)
        Me.Panel1.Location = New System.Drawing.Point(3, 153)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(979, 81)
        Me.Panel1.TabIndex = 7
        '
        'chkslno
        '
        Me.chkslno.AutoSize = True
        Me.chkslno.Location = New System.Drawing.Point(889, 8)
        Me.chkslno.Name = "chkslno"
        Me.chkslno.Size = New System.Drawing.Size(87, 21)
        Me.chkslno.TabIndex = 426
        Me.chkslno.Tag = ""
        Me.chkslno.Text = "scan_slno"
        Me.chkslno.UseVisualStyleBackColor = True
        '
        'chkfast
        '
        Me.chkfast.AutoSize = True
        Me.chkfast.Location = New System.Drawing.Point(224, 25)
        Me.chkfast.Name = "chkfast"
        Me.chkfast.Size = New System.Drawing.Size(15, 14)
        Me.chkfast.TabIndex = 425
        Me.chkfast.UseVisualStyleBackColor = True
        '
        'txtbox
        '
        Me.txtbox.Location = New System.Drawing.Point(495, 52)
        Me.txtbox.Name = "txtbox"
        Me.txtbox.Size = New System.Drawing.Size(49, 25)
        Me.txtbox.TabIndex = 422
        '
        'chkuom
        '
        Me.chkuom.AutoSize = True
        Me.chkuom.Location = New System.Drawing.Point(484, 32)
        Me.chkuom.Name = "chkuom"
        Me.chkuom.Size = New System.Drawing.Size(15, 14)
        Me.chkuom.TabIndex = 421
        Me.chkuom.UseVisualStyleBackColor = True
        '
        'chkpricemode
        '
        Me.chkpricemode.AutoSize = True
        Me.chkpricemode.Location = New System.Drawing.Point(589, 35)
        Me.chkpricemode.Name = "chkpricemode"
        Me.chkpricemode.Size = New System.Drawing.Size(15, 14)
        Me.chkpricemode.TabIndex = 419
        Me.chkpricemode.UseVisualStyleBackColor = True
        Me.chkpricemode.Visible = False
        '
        'chkdis
        '
        Me.chkdis.AutoSize = True
        Me.chkdis.Location = New System.Drawing.Point(798, 33)
        Me.chkdis.Name = "chkdis"
        Me.chkdis.Size = New System.Drawing.Size(15, 14)
        Me.chkdis.TabIndex = 418
        Me.chkdis.UseVisualStyleBackColor = True
        '
        'txttds
        '
        Me.txttds.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txttds.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txttds.Location = New System.Drawing.Point(721, 2)
        Me.txttds.Name = "txttds"
        Me.txttds.Size = New System.Drawing.Size(156, 25)
        Me.txttds.TabIndex = 304
        Me.txttds.Visible = False
        '
        'cmbadv
        '
        Me.cmbadv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbadv.FormattingEnabled = True
        Me.cmbadv.Items.AddRange(New Object() {"NONE", "REVERSE CHARGE", "TCS", "TDS"})
        Me.cmbadv.Location = New System.Drawing.Point(555, 2)
        Me.cmbadv.Name = "cmbadv"
        Me.cmbadv.Size = New System.Drawing.Size(123, 25)
        Me.cmbadv.TabIndex = 301
        '
        'txtsgst
        '
        Me.txtsgst.Location = New System.Drawing.Point(671, 52)
        Me.txtsgst.Name = "txtsgst"
        Me.txtsgst.Size = New System.Drawing.Size(50, 25)
        Me.txtsgst.TabIndex = 286
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.BackColor = System.Drawing.Color.Transparent
        Me.Label47.Location = New System.Drawing.Point(466, 5)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(85, 17)
        Me.Label47.TabIndex = 302
        Me.Label47.Text = "Adv Settings"
        '
        'txtcgst
        '
        Me.txtcgst.Location = New System.Drawing.Point(615, 52)
        Me.txtcgst.Name = "txtcgst"
        Me.txtcgst.Size = New System.Drawing.Size(52, 25)
        Me.txtcgst.TabIndex = 285
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.BackColor = System.Drawing.Color.Transparent
        Me.Label64.Location = New System.Drawing.Point(685, 3)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(39, 17)
        Me.Label64.TabIndex = 303
        Me.Label64.Text = "TCS :"
        Me.Label64.Visible = False
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.BackColor = System.Drawing.Color.Transparent
        Me.Label45.Location = New System.Drawing.Point(608, 28)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(57, 17)
        Me.Label45.TabIndex = 284
        Me.Label45.Text = "CGST %"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(671, 28)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(56, 17)
        Me.Label10.TabIndex = 283
        Me.Label10.Text = "SGST %"
        '
        'ComboBoxEx1
        '
        Me.ComboBoxEx1.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.ComboBoxEx1.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxEx1.FormattingEnabled = True
        Me.ComboBoxEx1.Location = New System.Drawing.Point(6, 51)
        Me.ComboBoxEx1.Name = "ComboBoxEx1"
        Me.ComboBoxEx1.Size = New System.Drawing.Size(352, 25)
        Me.ComboBoxEx1.TabIndex = 282
        '
        'txtBatterySlNo
        '
        '
        '
        '
        Me.txtBatterySlNo.Border.Class = "TextBoxBorder"
        Me.txtBatterySlNo.Location = New System.Drawing.Point(798, 52)
        Me.txtBatterySlNo.Name = "txtBatterySlNo"
        Me.txtBatterySlNo.Size = New System.Drawing.Size(120, 25)
        Me.txtBatterySlNo.TabIndex = 281
        Me.txtBatterySlNo.WatermarkText = "Enter the Serial Number Here..."
        '
        'lblItemDutyTax
        '
        Me.lblItemDutyTax.AutoSize = True
        Me.lblItemDutyTax.BackColor = System.Drawing.Color.Transparent
        Me.lblItemDutyTax.Location = New System.Drawing.Point(853, 28)
        Me.lblItemDutyTax.Name = "lblItemDutyTax"
        Me.lblItemDutyTax.Size = New System.Drawing.Size(71, 17)
        Me.lblItemDutyTax.TabIndex = 250
        Me.lblItemDutyTax.Text = "Ex.Duty%"
        '
        'txtItemDutyTax
        '
        Me.txtItemDutyTax.Location = New System.Drawing.Point(857, 50)
        Me.txtItemDutyTax.Name = "txtItemDutyTax"
        Me.txtItemDutyTax.Size = New System.Drawing.Size(59, 25)
        Me.txtItemDutyTax.TabIndex = 249
        '
        'cboFreeQty
        '
        Me.cboFreeQty.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFreeQty.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboFreeQty.FormattingEnabled = True
        Me.cboFreeQty.Items.AddRange(New Object() {"With Cost", "Free"})
        Me.cboFreeQty.Location = New System.Drawing.Point(121, 4)
        Me.cboFreeQty.Name = "cboFreeQty"
        Me.cboFreeQty.Size = New System.Drawing.Size(86, 25)
        Me.cboFreeQty.TabIndex = 248
        '
        'lblPcs
        '
        Me.lblPcs.AutoSize = True
        Me.lblPcs.BackColor = System.Drawing.Color.Transparent
        Me.lblPcs.Location = New System.Drawing.Point(452, 28)
        Me.lblPcs.Name = "lblPcs"
        Me.lblPcs.Size = New System.Drawing.Size(30, 17)
        Me.lblPcs.TabIndex = 246
        Me.lblPcs.Text = "Pcs"
        '
        'txtPcs
        '
        Me.txtPcs.Location = New System.Drawing.Point(455, 52)
        Me.txtPcs.Name = "txtPcs"
        Me.txtPcs.Size = New System.Drawing.Size(38, 25)
        Me.txtPcs.TabIndex = 7
        Me.txtPcs.Text = "1"
        '
        'cbosubcat
        '
        Me.cbosubcat.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbosubcat.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbosubcat.FormattingEnabled = True
        Me.cbosubcat.Location = New System.Drawing.Point(255, 52)
        Me.cbosubcat.Name = "cbosubcat"
        Me.cbosubcat.Size = New System.Drawing.Size(103, 25)
        Me.cbosubcat.TabIndex = 5
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Location = New System.Drawing.Point(255, 33)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(86, 17)
        Me.Label19.TabIndex = 243
        Me.Label19.Text = "Subcategory"
        Me.Label19.Visible = False
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Location = New System.Drawing.Point(809, 30)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(26, 17)
        Me.Label34.TabIndex = 241
        Me.Label34.Text = "dis"
        '
        'txtItemdis
        '
        Me.txtItemdis.Location = New System.Drawing.Point(797, 50)
        Me.txtItemdis.Name = "txtItemdis"
        Me.txtItemdis.Size = New System.Drawing.Size(59, 25)
        Me.txtItemdis.TabIndex = 12
        '
        'cboinex
        '
        Me.cboinex.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cboinex.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboinex.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboinex.FormattingEnabled = True
        Me.cboinex.Items.AddRange(New Object() {"In", "Ex"})
        Me.cboinex.Location = New System.Drawing.Point(54, 5)
        Me.cboinex.Name = "cboinex"
        Me.cboinex.Size = New System.Drawing.Size(60, 25)
        Me.cboinex.TabIndex = 2
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Location = New System.Drawing.Point(3, 6)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(48, 17)
        Me.Label33.TabIndex = 238
        Me.Label33.Text = "In/Ex:"
        '
        'lblcode
        '
        Me.lblcode.AutoSize = True
        Me.lblcode.BackColor = System.Drawing.Color.Transparent
        Me.lblcode.Location = New System.Drawing.Point(216, 6)
        Me.lblcode.Name = "lblcode"
        Me.lblcode.Size = New System.Drawing.Size(64, 17)
        Me.lblcode.TabIndex = 1
        Me.lblcode.Text = "Bar Code"
        '
        'txtcode1
        '
        Me.txtcode1.Location = New System.Drawing.Point(284, 2)
        Me.txtcode1.Name = "txtcode1"
        Me.txtcode1.Size = New System.Drawing.Size(166, 25)
        Me.txtcode1.TabIndex = 0
        '
        'cbobcode
        '
        Me.cbobcode.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbobcode.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbobcode.FormattingEnabled = True
        Me.cbobcode.Location = New System.Drawing.Point(364, 52)
        Me.cbobcode.Name = "cbobcode"
        Me.cbobcode.Size = New System.Drawing.Size(86, 25)
        Me.cbobcode.TabIndex = 6
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Location = New System.Drawing.Point(361, 28)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(78, 17)
        Me.Label29.TabIndex = 230
        Me.Label29.Text = "Batch Code"
        '
        'cboitem
        '
        Me.cboitem.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cboitem.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboitem.FormattingEnabled = True
        Me.cboitem.Location = New System.Drawing.Point(139, 51)
        Me.cboitem.Name = "cboitem"
        Me.cboitem.Size = New System.Drawing.Size(110, 25)
        Me.cboitem.TabIndex = 4
        '
        'cbocompany
        '
        Me.cbocompany.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbocompany.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbocompany.FormattingEnabled = True
        Me.cbocompany.Location = New System.Drawing.Point(6, 51)
        Me.cbocompany.Name = "cbocompany"
        Me.cbocompany.Size = New System.Drawing.Size(131, 25)
        Me.cbocompany.TabIndex = 3
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Location = New System.Drawing.Point(143, 33)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(37, 17)
        Me.Label21.TabIndex = 39
        Me.Label21.Text = "Item"
        '
        'txtrack
        '
        Me.txtrack.Enabled = False
        Me.txtrack.Location = New System.Drawing.Point(727, 51)
        Me.txtrack.Name = "txtrack"
        Me.txtrack.Size = New System.Drawing.Size(69, 25)
        Me.txtrack.TabIndex = 11
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(742, 28)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(39, 17)
        Me.Label8.TabIndex = 27
        Me.Label8.Text = "Rack"
        '
        'btnAdd
        '
        Me.btnAdd.Enabled = False
        Me.btnAdd.Location = New System.Drawing.Point(923, 48)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(51, 28)
        Me.btnAdd.TabIndex = 13
        Me.btnAdd.Text = "&Add "
        Me.btnAdd.UseVisualStyleBackColor = True
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Location = New System.Drawing.Point(8, 28)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(67, 17)
        Me.Label22.TabIndex = 37
        Me.Label22.Text = "Company"
        Me.Label22.Visible = False
        '
        'txtUP
        '
        Me.txtUP.Location = New System.Drawing.Point(546, 52)
        Me.txtUP.Name = "txtUP"
        Me.txtUP.ReadOnly = True
        Me.txtUP.Size = New System.Drawing.Size(64, 25)
        Me.txtUP.TabIndex = 9
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(546, 31)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(27, 17)
        Me.Label9.TabIndex = 22
        Me.Label9.Text = "UP"
        '
        'txtQty
        '
        Me.txtQty.Enabled = False
        Me.txtQty.Location = New System.Drawing.Point(499, 52)
        Me.txtQty.Name = "txtQty"
        Me.txtQty.Size = New System.Drawing.Size(41, 25)
        Me.txtQty.TabIndex = 8
        '
        'labelqty
        '
        Me.labelqty.AutoSize = True
        Me.labelqty.BackColor = System.Drawing.Color.Transparent
        Me.labelqty.Location = New System.Drawing.Point(499, 28)
        Me.labelqty.Name = "labelqty"
        Me.labelqty.Size = New System.Drawing.Size(31, 17)
        Me.labelqty.TabIndex = 20
        Me.labelqty.Text = "Qty"
        '
        'txtTax
        '
        Me.txtTax.Location = New System.Drawing.Point(616, 52)
        Me.txtTax.Name = "txtTax"
        Me.txtTax.Size = New System.Drawing.Size(105, 25)
        Me.txtTax.TabIndex = 10
        Me.txtTax.Visible = False
        '
        'txtDiscount
        '
        Me.txtDiscount.Enabled = False
        Me.txtDiscount.Location = New System.Drawing.Point(745, 269)
        Me.txtDiscount.Name = "txtDiscount"
        Me.txtDiscount.Size = New System.Drawing.Size(57, 25)
        Me.txtDiscount.TabIndex = 2
        '
        'btnmodify1
        '
        Me.btnmodify1.Enabled = False
        Me.btnmodify1.Location = New System.Drawing.Point(818, 23)
        Me.btnmodify1.Name = "btnmodify1"
        Me.btnmodify1.Size = New System.Drawing.Size(67, 25)
        Me.btnmodify1.TabIndex = 28
        Me.btnmodify1.Text = "Modify"
        Me.btnmodify1.UseVisualStyleBackColor = True
        Me.btnmodify1.Visible = False
        '
        'txtcompany
        '
        Me.txtcompany.Enabled = False
        Me.txtcompany.Location = New System.Drawing.Point(155, 1)
        Me.txtcompany.Name = "txtcompany"
        Me.txtcompany.Size = New System.Drawing.Size(66, 25)
        Me.txtcompany.TabIndex = 38
        '
        'bntmodify
        '
        Me.bntmodify.Enabled = False
        Me.bntmodify.Location = New System.Drawing.Point(638, 559)
        Me.bntmodify.Name = "bntmodify"
        Me.bntmodify.Size = New System.Drawing.Size(58, 28)
        Me.bntmodify.TabIndex = 28
        Me.bntmodify.Text = "&Edit"
        Me.bntmodify.UseVisualStyleBackColor = True
        '
        'txtInvoiceNo
        '
        Me.txtInvoiceNo.Location = New System.Drawing.Point(94, 46)
        Me.txtInvoiceNo.Name = "txtInvoiceNo"
        Me.txtInvoiceNo.Size = New System.Drawing.Size(141, 25)
        Me.txtInvoiceNo.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.Green
        Me.Label2.Location = New System.Drawing.Point(6, 49)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(83, 17)
        Me.Label2.TabIndex = 42
        Me.Label2.Text = "Invoice No :"
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(891, 20)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(75, 30)
        Me.btnPrint.TabIndex = 39
        Me.btnPrint.Text = "Print"
        Me.btnPrint.UseVisualStyleBackColor = True
        Me.btnPrint.Visible = False
        '
        'txtPAmt
        '
        Me.txtPAmt.Location = New System.Drawing.Point(910, 447)
        Me.txtPAmt.Name = "txtPAmt"
        Me.txtPAmt.Size = New System.Drawing.Size(86, 25)
        Me.txtPAmt.TabIndex = 25
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Location = New System.Drawing.Point(813, 448)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(94, 17)
        Me.Label17.TabIndex = 99
        Me.Label17.Text = "Paid amount :"
        '
        'txtBAmt
        '
        Me.txtBAmt.Location = New System.Drawing.Point(910, 531)
        Me.txtBAmt.Name = "txtBAmt"
        Me.txtBAmt.ReadOnly = True
        Me.txtBAmt.Size = New System.Drawing.Size(86, 25)
        Me.txtBAmt.TabIndex = 26
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Location = New System.Drawing.Point(812, 534)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(95, 17)
        Me.Label18.TabIndex = 98
        Me.Label18.Text = "Balc Amount :"
        '
        'txtdis
        '
        Me.txtdis.Enabled = False
        Me.txtdis.Location = New System.Drawing.Point(668, 442)
        Me.txtdis.Name = "txtdis"
        Me.txtdis.Size = New System.Drawing.Size(116, 25)
        Me.txtdis.TabIndex = 22
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Location = New System.Drawing.Point(594, 445)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(71, 17)
        Me.Label15.TabIndex = 94
        Me.Label15.Text = "Discount :"
        '
        'txtGrandTotal
        '
        Me.txtGrandTotal.BackColor = System.Drawing.Color.Black
        Me.txtGrandTotal.Font = New System.Drawing.Font("Cambria", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGrandTotal.ForeColor = System.Drawing.Color.White
        Me.txtGrandTotal.Location = New System.Drawing.Point(910, 414)
        Me.txtGrandTotal.Name = "txtGrandTotal"
        Me.txtGrandTotal.ReadOnly = True
        Me.txtGrandTotal.Size = New System.Drawing.Size(86, 30)
        Me.txtGrandTotal.TabIndex = 24
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Cambria", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(789, 417)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(120, 22)
        Me.Label20.TabIndex = 92
        Me.Label20.Text = "Grand Total :"
        '
        'dtpcdate
        '
        Me.dtpcdate.Location = New System.Drawing.Point(291, 411)
        Me.dtpcdate.Name = "dtpcdate"
        Me.dtpcdate.Size = New System.Drawing.Size(97, 25)
        Me.dtpcdate.TabIndex = 15
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(233, 416)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(52, 17)
        Me.Label7.TabIndex = 106
        Me.Label7.Text = "CDate :"
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(219, 565)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(66, 21)
        Me.Label11.TabIndex = 104
        Me.Label11.Text = "Amount :"
        '
        'txtcamt
        '
        Me.txtcamt.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtcamt.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtcamt.Location = New System.Drawing.Point(291, 562)
        Me.txtcamt.Name = "txtcamt"
        Me.txtcamt.Size = New System.Drawing.Size(97, 25)
        Me.txtcamt.TabIndex = 14
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Location = New System.Drawing.Point(203, 538)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(82, 17)
        Me.Label23.TabIndex = 102
        Me.Label23.Text = "Cheque No :"
        '
        'txtcno
        '
        Me.txtcno.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtcno.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtcno.Location = New System.Drawing.Point(291, 533)
        Me.txtcno.Name = "txtcno"
        Me.txtcno.Size = New System.Drawing.Size(97, 25)
        Me.txtcno.TabIndex = 13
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
        Me.GroupBox3.Location = New System.Drawing.Point(1, 412)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(200, 128)
        Me.GroupBox3.TabIndex = 9
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Mode of Payment"
        '
        'ExpandablePanel1
        '
        Me.ExpandablePanel1.AnimationTime = 500
        Me.ExpandablePanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.ExpandablePanel1.Controls.Add(Me.rb6)
        Me.ExpandablePanel1.Controls.Add(Me.rb5)
        Me.ExpandablePanel1.Location = New System.Drawing.Point(58, 70)
        Me.ExpandablePanel1.Name = "ExpandablePanel1"
        Me.ExpandablePanel1.Size = New System.Drawing.Size(137, 55)
        Me.ExpandablePanel1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandablePanel1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ExpandablePanel1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.ExpandablePanel1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.ExpandablePanel1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.ExpandablePanel1.Style.GradientAngle = 90
        Me.ExpandablePanel1.TabIndex = 213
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
        Me.rb6.Size = New System.Drawing.Size(55, 21)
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
        Me.rb5.Size = New System.Drawing.Size(72, 21)
        Me.rb5.TabIndex = 0
        Me.rb5.TabStop = True
        Me.rb5.Text = "Cheque"
        Me.rb5.UseVisualStyleBackColor = True
        '
        'rb4
        '
        Me.rb4.AutoSize = True
        Me.rb4.Location = New System.Drawing.Point(2, 73)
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
        Me.Label26.Location = New System.Drawing.Point(53, 35)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(10, 24)
        Me.Label26.TabIndex = 212
        Me.Label26.Text = "/"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Location = New System.Drawing.Point(83, 17)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(97, 17)
        Me.Label24.TabIndex = 78
        Me.Label24.Text = "Through Bank"
        '
        'rb3
        '
        Me.rb3.AutoSize = True
        Me.rb3.Location = New System.Drawing.Point(141, 38)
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
        Me.rb2.Location = New System.Drawing.Point(67, 37)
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
        Me.rb1.Location = New System.Drawing.Point(4, 34)
        Me.rb1.Name = "rb1"
        Me.rb1.Size = New System.Drawing.Size(55, 21)
        Me.rb1.TabIndex = 0
        Me.rb1.TabStop = True
        Me.rb1.Text = "Cash"
        Me.rb1.UseVisualStyleBackColor = True
        '
        'txtoldbalance
        '
        Me.txtoldbalance.Location = New System.Drawing.Point(669, 413)
        Me.txtoldbalance.Name = "txtoldbalance"
        Me.txtoldbalance.ReadOnly = True
        Me.txtoldbalance.Size = New System.Drawing.Size(115, 25)
        Me.txtoldbalance.TabIndex = 21
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Location = New System.Drawing.Point(576, 416)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(89, 17)
        Me.Label25.TabIndex = 212
        Me.Label25.Text = "Old Balance :"
        '
        'cb1
        '
        Me.cb1.AutoSize = True
        Me.cb1.Location = New System.Drawing.Point(796, 36)
        Me.cb1.Name = "cb1"
        Me.cb1.Size = New System.Drawing.Size(15, 14)
        Me.cb1.TabIndex = 214
        Me.cb1.UseVisualStyleBackColor = True
        Me.cb1.Visible = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Cambria", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Red
        Me.Label16.Location = New System.Drawing.Point(2, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(169, 22)
        Me.Label16.TabIndex = 215
        Me.Label16.Text = "Sales Modification"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(960, 20)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(22, 23)
        Me.Button1.TabIndex = 216
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'rbopt1
        '
        Me.rbopt1.AutoSize = True
        Me.rbopt1.BackColor = System.Drawing.Color.Transparent
        Me.rbopt1.Enabled = False
        Me.rbopt1.Font = New System.Drawing.Font("Cambria", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbopt1.ForeColor = System.Drawing.Color.Red
        Me.rbopt1.Location = New System.Drawing.Point(885, 73)
        Me.rbopt1.Name = "rbopt1"
        Me.rbopt1.Size = New System.Drawing.Size(100, 26)
        Me.rbopt1.TabIndex = 4
        Me.rbopt1.TabStop = True
        Me.rbopt1.Text = "Form 8D"
        Me.rbopt1.UseVisualStyleBackColor = False
        '
        'txtbillamt
        '
        Me.txtbillamt.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txtbillamt.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtbillamt.Location = New System.Drawing.Point(467, 530)
        Me.txtbillamt.Name = "txtbillamt"
        Me.txtbillamt.ReadOnly = True
        Me.txtbillamt.Size = New System.Drawing.Size(108, 25)
        Me.txtbillamt.TabIndex = 19
        Me.txtbillamt.Visible = False
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Location = New System.Drawing.Point(392, 537)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(72, 17)
        Me.Label27.TabIndex = 222
        Me.Label27.Text = "Paid Amt :"
        Me.Label27.Visible = False
        '
        'txtbankcash
        '
        Me.txtbankcash.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txtbankcash.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtbankcash.Location = New System.Drawing.Point(602, 310)
        Me.txtbankcash.Name = "txtbankcash"
        Me.txtbankcash.ReadOnly = True
        Me.txtbankcash.Size = New System.Drawing.Size(106, 25)
        Me.txtbankcash.TabIndex = 223
        Me.txtbankcash.Visible = False
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Location = New System.Drawing.Point(238, 445)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(47, 17)
        Me.Label32.TabIndex = 233
        Me.Label32.Text = "Bank :"
        '
        'cbobranch
        '
        Me.cbobranch.FormattingEnabled = True
        Me.cbobranch.Location = New System.Drawing.Point(291, 473)
        Me.cbobranch.Name = "cbobranch"
        Me.cbobranch.Size = New System.Drawing.Size(97, 25)
        Me.cbobranch.TabIndex = 11
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Location = New System.Drawing.Point(228, 476)
        Me.Label30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(57, 17)
        Me.Label30.TabIndex = 231
        Me.Label30.Text = "Branch:"
        '
        'cboaccno
        '
        Me.cboaccno.FormattingEnabled = True
        Me.cboaccno.Location = New System.Drawing.Point(291, 503)
        Me.cboaccno.Name = "cboaccno"
        Me.cboaccno.Size = New System.Drawing.Size(97, 25)
        Me.cboaccno.TabIndex = 12
        '
        'cbobank
        '
        Me.cbobank.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbobank.FormattingEnabled = True
        Me.cbobank.Location = New System.Drawing.Point(291, 442)
        Me.cbobank.Name = "cbobank"
        Me.cbobank.Size = New System.Drawing.Size(97, 25)
        Me.cbobank.TabIndex = 10
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Location = New System.Drawing.Point(200, 507)
        Me.Label31.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(85, 17)
        Me.Label31.TabIndex = 228
        Me.Label31.Text = "Account No:"
        '
        'txtfright
        '
        Me.txtfright.Location = New System.Drawing.Point(668, 498)
        Me.txtfright.Name = "txtfright"
        Me.txtfright.Size = New System.Drawing.Size(116, 25)
        Me.txtfright.TabIndex = 23
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Location = New System.Drawing.Point(607, 502)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(57, 17)
        Me.Label28.TabIndex = 234
        Me.Label28.Text = "Freight:"
        '
        'txtventor
        '
        Me.txtventor.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtventor.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtventor.Location = New System.Drawing.Point(378, 4)
        Me.txtventor.Name = "txtventor"
        Me.txtventor.Size = New System.Drawing.Size(11, 25)
        Me.txtventor.TabIndex = 236
        Me.txtventor.Visible = False
        '
        'txtcode
        '
        Me.txtcode.Location = New System.Drawing.Point(305, 4)
        Me.txtcode.Name = "txtcode"
        Me.txtcode.Size = New System.Drawing.Size(36, 25)
        Me.txtcode.TabIndex = 237
        Me.txtcode.Visible = False
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(715, 358)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(58, 17)
        Me.Label38.TabIndex = 243
        Me.Label38.Text = "Label38"
        Me.Label38.Visible = False
        '
        'txtcheque
        '
        Me.txtcheque.Location = New System.Drawing.Point(766, 329)
        Me.txtcheque.Name = "txtcheque"
        Me.txtcheque.Size = New System.Drawing.Size(49, 25)
        Me.txtcheque.TabIndex = 242
        Me.txtcheque.Visible = False
        '
        'txtoeid
        '
        Me.txtoeid.Location = New System.Drawing.Point(811, 350)
        Me.txtoeid.Name = "txtoeid"
        Me.txtoeid.Size = New System.Drawing.Size(60, 25)
        Me.txtoeid.TabIndex = 241
        Me.txtoeid.Visible = False
        '
        'txtmodchamt
        '
        Me.txtmodchamt.Location = New System.Drawing.Point(1061, 597)
        Me.txtmodchamt.Name = "txtmodchamt"
        Me.txtmodchamt.Size = New System.Drawing.Size(40, 25)
        Me.txtmodchamt.TabIndex = 240
        Me.txtmodchamt.Visible = False
        '
        'txtmodacno
        '
        Me.txtmodacno.Location = New System.Drawing.Point(169, 414)
        Me.txtmodacno.Name = "txtmodacno"
        Me.txtmodacno.Size = New System.Drawing.Size(61, 25)
        Me.txtmodacno.TabIndex = 239
        Me.txtmodacno.Visible = False
        '
        'txtmodpamt
        '
        Me.txtmodpamt.Location = New System.Drawing.Point(896, 350)
        Me.txtmodpamt.Name = "txtmodpamt"
        Me.txtmodpamt.Size = New System.Drawing.Size(46, 25)
        Me.txtmodpamt.TabIndex = 238
        Me.txtmodpamt.Visible = False
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.Location = New System.Drawing.Point(390, 564)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(74, 17)
        Me.Label37.TabIndex = 245
        Me.Label37.Text = "Cash Balc :"
        Me.Label37.Visible = False
        '
        'txtcashbal
        '
        Me.txtcashbal.Location = New System.Drawing.Point(468, 558)
        Me.txtcashbal.Name = "txtcashbal"
        Me.txtcashbal.ReadOnly = True
        Me.txtcashbal.Size = New System.Drawing.Size(106, 25)
        Me.txtcashbal.TabIndex = 20
        Me.txtcashbal.Visible = False
        '
        'txtfyear
        '
        Me.txtfyear.Enabled = False
        Me.txtfyear.Location = New System.Drawing.Point(403, 4)
        Me.txtfyear.Name = "txtfyear"
        Me.txtfyear.Size = New System.Drawing.Size(21, 25)
        Me.txtfyear.TabIndex = 246
        Me.txtfyear.Visible = False
        '
        'txtcomm
        '
        Me.txtcomm.Enabled = False
        Me.txtcomm.Location = New System.Drawing.Point(913, 139)
        Me.txtcomm.Name = "txtcomm"
        Me.txtcomm.Size = New System.Drawing.Size(59, 25)
        Me.txtcomm.TabIndex = 247
        Me.txtcomm.Visible = False
        '
        'txtmrp
        '
        Me.txtmrp.Enabled = False
        Me.txtmrp.Location = New System.Drawing.Point(627, 8)
        Me.txtmrp.Name = "txtmrp"
        Me.txtmrp.Size = New System.Drawing.Size(22, 25)
        Me.txtmrp.TabIndex = 248
        Me.txtmrp.Visible = False
        '
        'rbopt4
        '
        Me.rbopt4.AutoSize = True
        Me.rbopt4.BackColor = System.Drawing.Color.Transparent
        Me.rbopt4.Font = New System.Drawing.Font("Cambria", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbopt4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.rbopt4.Location = New System.Drawing.Point(886, 116)
        Me.rbopt4.Name = "rbopt4"
        Me.rbopt4.Size = New System.Drawing.Size(100, 26)
        Me.rbopt4.TabIndex = 6
        Me.rbopt4.TabStop = True
        Me.rbopt4.Text = "Form 8H"
        Me.rbopt4.UseVisualStyleBackColor = False
        '
        'btnSaveRet
        '
        Me.btnSaveRet.Location = New System.Drawing.Point(753, 559)
        Me.btnSaveRet.Name = "btnSaveRet"
        Me.btnSaveRet.Size = New System.Drawing.Size(58, 28)
        Me.btnSaveRet.TabIndex = 30
        Me.btnSaveRet.Text = "&Save"
        Me.btnSaveRet.UseVisualStyleBackColor = True
        Me.btnSaveRet.Visible = False
        '
        'txtChange
        '
        Me.txtChange.Location = New System.Drawing.Point(910, 505)
        Me.txtChange.Name = "txtChange"
        Me.txtChange.ReadOnly = True
        Me.txtChange.Size = New System.Drawing.Size(86, 25)
        Me.txtChange.TabIndex = 251
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Location = New System.Drawing.Point(850, 505)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(57, 17)
        Me.Label36.TabIndex = 252
        Me.Label36.Text = "Change:"
        '
        'txtCashreceived
        '
        Me.txtCashreceived.Location = New System.Drawing.Point(910, 476)
        Me.txtCashreceived.Name = "txtCashreceived"
        Me.txtCashreceived.Size = New System.Drawing.Size(86, 25)
        Me.txtCashreceived.TabIndex = 249
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Location = New System.Drawing.Point(803, 479)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(104, 17)
        Me.Label35.TabIndex = 250
        Me.Label35.Text = "Cash Received :"
        '
        'txtDbname
        '
        Me.txtDbname.Location = New System.Drawing.Point(441, 7)
        Me.txtDbname.Name = "txtDbname"
        Me.txtDbname.Size = New System.Drawing.Size(45, 25)
        Me.txtDbname.TabIndex = 256
        Me.txtDbname.Visible = False
        '
        'txtUid
        '
        Me.txtUid.Location = New System.Drawing.Point(560, 0)
        Me.txtUid.Name = "txtUid"
        Me.txtUid.Size = New System.Drawing.Size(15, 25)
        Me.txtUid.TabIndex = 255
        Me.txtUid.Visible = False
        '
        'txtMacid
        '
        Me.txtMacid.Location = New System.Drawing.Point(590, 8)
        Me.txtMacid.Name = "txtMacid"
        Me.txtMacid.Size = New System.Drawing.Size(31, 25)
        Me.txtMacid.TabIndex = 254
        Me.txtMacid.Visible = False
        '
        'txtCompanyName
        '
        Me.txtCompanyName.Location = New System.Drawing.Point(520, 7)
        Me.txtCompanyName.Name = "txtCompanyName"
        Me.txtCompanyName.Size = New System.Drawing.Size(37, 25)
        Me.txtCompanyName.TabIndex = 253
        Me.txtCompanyName.Visible = False
        '
        'txtDisPer
        '
        Me.txtDisPer.Enabled = False
        Me.txtDisPer.Location = New System.Drawing.Point(668, 470)
        Me.txtDisPer.Name = "txtDisPer"
        Me.txtDisPer.Size = New System.Drawing.Size(116, 25)
        Me.txtDisPer.TabIndex = 258
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.BackColor = System.Drawing.Color.Transparent
        Me.Label40.Location = New System.Drawing.Point(581, 472)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(84, 17)
        Me.Label40.TabIndex = 257
        Me.Label40.Text = "Discount% :"
        '
        'txtroundoff
        '
        Me.txtroundoff.Location = New System.Drawing.Point(910, 561)
        Me.txtroundoff.Name = "txtroundoff"
        Me.txtroundoff.Size = New System.Drawing.Size(98, 25)
        Me.txtroundoff.TabIndex = 259
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.BackColor = System.Drawing.Color.Transparent
        Me.Label41.Location = New System.Drawing.Point(828, 565)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(79, 17)
        Me.Label41.TabIndex = 260
        Me.Label41.Text = "Round Off :"
        '
        'txtTotExDuty
        '
        Me.txtTotExDuty.Location = New System.Drawing.Point(669, 528)
        Me.txtTotExDuty.Name = "txtTotExDuty"
        Me.txtTotExDuty.ReadOnly = True
        Me.txtTotExDuty.Size = New System.Drawing.Size(114, 25)
        Me.txtTotExDuty.TabIndex = 271
        Me.txtTotExDuty.Visible = False
        '
        'lblExduty
        '
        Me.lblExduty.AutoSize = True
        Me.lblExduty.BackColor = System.Drawing.Color.Transparent
        Me.lblExduty.Location = New System.Drawing.Point(601, 532)
        Me.lblExduty.Name = "lblExduty"
        Me.lblExduty.Size = New System.Drawing.Size(65, 17)
        Me.lblExduty.TabIndex = 270
        Me.lblExduty.Text = "Ex.Duty :"
        Me.lblExduty.Visible = False
        '
        'txtOrderNo
        '
        Me.txtOrderNo.Location = New System.Drawing.Point(218, 7)
        Me.txtOrderNo.Name = "txtOrderNo"
        Me.txtOrderNo.Size = New System.Drawing.Size(36, 25)
        Me.txtOrderNo.TabIndex = 272
        Me.txtOrderNo.Visible = False
        '
        'txtMorderNo
        '
        Me.txtMorderNo.Location = New System.Drawing.Point(233, 8)
        Me.txtMorderNo.Name = "txtMorderNo"
        Me.txtMorderNo.Size = New System.Drawing.Size(36, 25)
        Me.txtMorderNo.TabIndex = 273
        Me.txtMorderNo.Visible = False
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.BackColor = System.Drawing.Color.Transparent
        Me.Label42.Font = New System.Drawing.Font("Cambria", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label42.Location = New System.Drawing.Point(3, 25)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(633, 19)
        Me.Label42.TabIndex = 274
        Me.Label42.Text = "Enter the Invoice No. and press Enter Key and then Click Edit Button  to edit the" & _
            " Invoice"
        '
        'ExpandablePanel2
        '
        Me.ExpandablePanel2.CanvasColor = System.Drawing.SystemColors.Control
        Me.ExpandablePanel2.CollapseDirection = DevComponents.DotNetBar.eCollapseDirection.TopToBottom
        Me.ExpandablePanel2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.ExpandablePanel2.Controls.Add(Me.TextBox1)
        Me.ExpandablePanel2.Expanded = False
        Me.ExpandablePanel2.ExpandedBounds = New System.Drawing.Rectangle(15, 309, 173, 264)
        Me.ExpandablePanel2.Location = New System.Drawing.Point(15, 547)
        Me.ExpandablePanel2.Name = "ExpandablePanel2"
        Me.ExpandablePanel2.Size = New System.Drawing.Size(173, 26)
        Me.ExpandablePanel2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandablePanel2.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ExpandablePanel2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.ExpandablePanel2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.ExpandablePanel2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.ExpandablePanel2.Style.GradientAngle = 90
        Me.ExpandablePanel2.TabIndex = 276
        Me.ExpandablePanel2.TitleStyle.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel2.TitleStyle.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandablePanel2.TitleStyle.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ExpandablePanel2.TitleStyle.Border = DevComponents.DotNetBar.eBorderType.RaisedInner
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
        Me.TextBox1.Size = New System.Drawing.Size(166, 227)
        Me.TextBox1.TabIndex = 1
        Me.TextBox1.Text = resources.GetString("TextBox1.Text")
        '
        'cmbEngg
        '
        Me.cmbEngg.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cmbEngg.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbEngg.FormattingEnabled = True
        Me.cmbEngg.Location = New System.Drawing.Point(397, 46)
        Me.cmbEngg.Name = "cmbEngg"
        Me.cmbEngg.Size = New System.Drawing.Size(127, 25)
        Me.cmbEngg.TabIndex = 279
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.ForeColor = System.Drawing.Color.Blue
        Me.Label44.Location = New System.Drawing.Point(317, 50)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(77, 17)
        Me.Label44.TabIndex = 280
        Me.Label44.Text = "Executive :"
        '
        'lblRefNo
        '
        Me.lblRefNo.AutoSize = True
        Me.lblRefNo.BackColor = System.Drawing.Color.Transparent
        Me.lblRefNo.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.lblRefNo.Location = New System.Drawing.Point(108, 4)
        Me.lblRefNo.Name = "lblRefNo"
        Me.lblRefNo.Size = New System.Drawing.Size(32, 17)
        Me.lblRefNo.TabIndex = 281
        Me.lblRefNo.Text = "TIN"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.BackColor = System.Drawing.Color.Transparent
        Me.Label46.Location = New System.Drawing.Point(390, 420)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(82, 17)
        Me.Label46.TabIndex = 290
        Me.Label46.Text = "CGST|SGST:"
        '
        'txtsgstt
        '
        Me.txtsgstt.Location = New System.Drawing.Point(521, 416)
        Me.txtsgstt.Name = "txtsgstt"
        Me.txtsgstt.ReadOnly = True
        Me.txtsgstt.Size = New System.Drawing.Size(54, 25)
        Me.txtsgstt.TabIndex = 289
        '
        'txtcgstt
        '
        Me.txtcgstt.Location = New System.Drawing.Point(467, 416)
        Me.txtcgstt.Name = "txtcgstt"
        Me.txtcgstt.ReadOnly = True
        Me.txtcgstt.Size = New System.Drawing.Size(49, 25)
        Me.txtcgstt.TabIndex = 288
        '
        'cbxestmate
        '
        Me.cbxestmate.AutoSize = True
        Me.cbxestmate.Location = New System.Drawing.Point(239, 49)
        Me.cbxestmate.Name = "cbxestmate"
        Me.cbxestmate.Size = New System.Drawing.Size(82, 21)
        Me.cbxestmate.TabIndex = 301
        Me.cbxestmate.Text = "Estimate"
        Me.cbxestmate.UseVisualStyleBackColor = True
        '
        'txtitemcode
        '
        Me.txtitemcode.Location = New System.Drawing.Point(657, 20)
        Me.txtitemcode.Name = "txtitemcode"
        Me.txtitemcode.Size = New System.Drawing.Size(47, 25)
        Me.txtitemcode.TabIndex = 413
        Me.txtitemcode.Visible = False
        '
        'chkgridfill
        '
        Me.chkgridfill.AutoSize = True
        Me.chkgridfill.Location = New System.Drawing.Point(710, 6)
        Me.chkgridfill.Name = "chkgridfill"
        Me.chkgridfill.Size = New System.Drawing.Size(15, 14)
        Me.chkgridfill.TabIndex = 421
        Me.chkgridfill.UseVisualStyleBackColor = True
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.BackColor = System.Drawing.Color.Transparent
        Me.Label50.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label50.Location = New System.Drawing.Point(723, 3)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(63, 17)
        Me.Label50.TabIndex = 420
        Me.Label50.Text = "Show All"
        '
        'txtincentive
        '
        '
        '
        '
        Me.txtincentive.Border.Class = "TextBoxBorder"
        Me.txtincentive.Location = New System.Drawing.Point(579, 45)
        Me.txtincentive.Name = "txtincentive"
        Me.txtincentive.Size = New System.Drawing.Size(68, 25)
        Me.txtincentive.TabIndex = 423
        Me.txtincentive.WatermarkText = "Incentive"
        '
        'chkinc
        '
        Me.chkinc.AutoSize = True
        Me.chkinc.Location = New System.Drawing.Point(528, 48)
        Me.chkinc.Name = "chkinc"
        Me.chkinc.Size = New System.Drawing.Size(53, 21)
        Me.chkinc.TabIndex = 424
        Me.chkinc.Text = "Amt"
        Me.chkinc.UseVisualStyleBackColor = True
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
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "colItem"
        Me.DataGridViewTextBoxColumn2.FillWeight = 355.3298!
        Me.DataGridViewTextBoxColumn2.HeaderText = "Quantity"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 82
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "colQuantity"
        Me.DataGridViewTextBoxColumn3.FillWeight = 81.91323!
        Me.DataGridViewTextBoxColumn3.HeaderText = "Unit Price"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 82
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "colQuantity"
        DataGridViewCellStyle5.Format = "N2"
        DataGridViewCellStyle5.NullValue = Nothing
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn4.FillWeight = 81.91323!
        Me.DataGridViewTextBoxColumn4.HeaderText = "Tax %"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 82
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle6.Format = "N2"
        DataGridViewCellStyle6.NullValue = Nothing
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn5.FillWeight = 81.91323!
        Me.DataGridViewTextBoxColumn5.HeaderText = "Net Value"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 83
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle7.Format = "N2"
        DataGridViewCellStyle7.NullValue = Nothing
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn6.FillWeight = 81.91323!
        Me.DataGridViewTextBoxColumn6.HeaderText = "Discount"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 82
        '
        'DataGridViewTextBoxColumn7
        '
        DataGridViewCellStyle8.Format = "N2"
        DataGridViewCellStyle8.NullValue = Nothing
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn7.FillWeight = 81.91323!
        Me.DataGridViewTextBoxColumn7.HeaderText = "Taxable Value"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Width = 82
        '
        'DataGridViewTextBoxColumn8
        '
        DataGridViewCellStyle10.Format = "N2"
        DataGridViewCellStyle10.NullValue = Nothing
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridViewTextBoxColumn8.FillWeight = 81.91323!
        Me.DataGridViewTextBoxColumn8.HeaderText = "Tax Value"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Width = 82
        '
        'DataGridViewTextBoxColumn9
        '
        DataGridViewCellStyle11.Format = "N2"
        DataGridViewCellStyle11.NullValue = Nothing
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewTextBoxColumn9.FillWeight = 81.91323!
        Me.DataGridViewTextBoxColumn9.HeaderText = "Tax Amt"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Width = 82
        '
        'DataGridViewTextBoxColumn10
        '
        DataGridViewCellStyle2.Format = "N2"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn10.FillWeight = 81.91323!
        Me.DataGridViewTextBoxColumn10.HeaderText = "Total"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Width = 82
        '
        'DataGridViewTextBoxColumn11
        '
        DataGridViewCellStyle3.Format = "N2"
        DataGridViewCellStyle3.NullValue = Nothing
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn11.FillWeight = 81.91323!
        Me.DataGridViewTextBoxColumn11.HeaderText = "Tax Amt"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Width = 82
        '
        'DataGridViewTextBoxColumn12
        '
        DataGridViewCellStyle4.Format = "N2"
        DataGridViewCellStyle4.NullValue = Nothing
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn12.FillWeight = 81.91323!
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
        DataGridViewCellStyle15.Format = "N2"
        DataGridViewCellStyle15.NullValue = Nothing
        Me.DataGridViewTextBoxColumn14.DefaultCellStyle = DataGridViewCellStyle15
        Me.DataGridViewTextBoxColumn14.FillWeight = 81.91323!
        Me.DataGridViewTextBoxColumn14.HeaderText = "Total"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Width = 45
        '
        'DataGridViewTextBoxColumn15
        '
        DataGridViewCellStyle16.Format = "N2"
        DataGridViewCellStyle16.NullValue = Nothing
        Me.DataGridViewTextBoxColumn15.DefaultCellStyle = DataGridViewCellStyle16
        Me.DataGridViewTextBoxColumn15.FillWeight = 81.91323!
        Me.DataGridViewTextBoxColumn15.HeaderText = "MRP"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.Width = 46
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.HeaderText = "Barcode"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.Visible = False
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.HeaderText = "Subcategory"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.HeaderText = "Qty"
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
        Me.DataGridViewTextBoxColumn21.HeaderText = "Taxable"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.HeaderText = "Ex.Duty%"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.HeaderText = "Ex.Duty"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.HeaderText = "BatterySlNo"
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
        'DataGridViewTextBoxColumn30
        '
        Me.DataGridViewTextBoxColumn30.HeaderText = "s_qty"
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        '
        'DataGridViewTextBoxColumn31
        '
        Me.DataGridViewTextBoxColumn31.HeaderText = "S_Unit"
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        '
        'DataGridViewTextBoxColumn32
        '
        Me.DataGridViewTextBoxColumn32.HeaderText = "Cess"
        Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        '
        'CHKUPI
        '
        Me.CHKUPI.AutoSize = True
        Me.CHKUPI.Location = New System.Drawing.Point(181, 429)
        Me.CHKUPI.Name = "CHKUPI"
        Me.CHKUPI.Size = New System.Drawing.Size(51, 21)
        Me.CHKUPI.TabIndex = 429
        Me.CHKUPI.Text = "UPI"
        Me.CHKUPI.UseVisualStyleBackColor = True
        Me.CHKUPI.Visible = False
        '
        'modification
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(997, 591)
        Me.Controls.Add(Me.CHKUPI)
        Me.Controls.Add(Me.txtincentive)
        Me.Controls.Add(Me.chkinc)
        Me.Controls.Add(Me.chkgridfill)
        Me.Controls.Add(Me.Label50)
        Me.Controls.Add(Me.txtitemcode)
        Me.Controls.Add(Me.cbxestmate)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.txtcgstt)
        Me.Controls.Add(Me.dtpcdate)
        Me.Controls.Add(Me.Label46)
        Me.Controls.Add(Me.txtsgstt)
        Me.Controls.Add(Me.lblRefNo)
        Me.Controls.Add(Me.cmbEngg)
        Me.Controls.Add(Me.ExpandablePanel2)
        Me.Controls.Add(Me.Label44)
        Me.Controls.Add(Me.Label42)
        Me.Controls.Add(Me.txtMorderNo)
        Me.Controls.Add(Me.txtOrderNo)
        Me.Controls.Add(Me.txtTotExDuty)
        Me.Controls.Add(Me.lblExduty)
        Me.Controls.Add(Me.txtroundoff)
        Me.Controls.Add(Me.Label41)
        Me.Controls.Add(Me.txtDisPer)
        Me.Controls.Add(Me.Label40)
        Me.Controls.Add(Me.txtDbname)
        Me.Controls.Add(Me.txtUid)
        Me.Controls.Add(Me.txtMacid)
        Me.Controls.Add(Me.txtCompanyName)
        Me.Controls.Add(Me.txtChange)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.txtCashreceived)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.btnSaveRet)
        Me.Controls.Add(Me.rbopt4)
        Me.Controls.Add(Me.txtmrp)
        Me.Controls.Add(Me.txtcomm)
        Me.Controls.Add(Me.txtfyear)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.txtcashbal)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.txtDiscount)
        Me.Controls.Add(Me.txtcheque)
        Me.Controls.Add(Me.txtoeid)
        Me.Controls.Add(Me.txtmodchamt)
        Me.Controls.Add(Me.btnmodify1)
        Me.Controls.Add(Me.txtmodacno)
        Me.Controls.Add(Me.txtmodpamt)
        Me.Controls.Add(Me.txtcode)
        Me.Controls.Add(Me.txtventor)
        Me.Controls.Add(Me.txtfright)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.cbobranch)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.cboaccno)
        Me.Controls.Add(Me.cbobank)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.txtbankcash)
        Me.Controls.Add(Me.txtbillamt)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.rbopt1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.cb1)
        Me.Controls.Add(Me.txtoldbalance)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.txtcompany)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.txtcamt)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.txtcno)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.txtPAmt)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.txtBAmt)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.txtdis)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.txtGrandTotal)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.bntmodify)
        Me.Controls.Add(Me.btnClear)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.txtSubTotal)
        Me.Controls.Add(Me.txtCess)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.txtTotaltax)
        Me.Controls.Add(Me.dgviewitem)
        Me.Controls.Add(Me.rbopt2)
        Me.Controls.Add(Me.rbopt3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.dtpdate)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.txtInvoiceNo)
        Me.Controls.Add(Me.Label2)
        Me.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.Name = "modification"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ":: :: :: :: :: :: :: ::"
        CType(Me.dgviewitem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ExpandablePanel1.ResumeLayout(False)
        Me.ExpandablePanel1.PerformLayout()
        Me.ExpandablePanel2.ResumeLayout(False)
        Me.ExpandablePanel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
