Partial Class salessearch1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btnRemove = New System.Windows.Forms.Button()
        Me.lblremove = New System.Windows.Forms.Label()
        Me.dgv1 = New System.Windows.Forms.DataGridView()
        Me.colItemSlno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colcompany = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colManufacturar = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colrack = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colcases = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colnetvalue = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.coltotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colbcode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colventor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colpprice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colProfit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colcategory = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colSubcategory = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colQty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPcs = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colcomputerslno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colitemcode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.dtpTo = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cboDistributer = New System.Windows.Forms.ComboBox()
        Me.cb1 = New System.Windows.Forms.CheckBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cmbEngg = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.dtpFrom = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblPNo = New System.Windows.Forms.Label()
        Me.dgv = New System.Windows.Forms.DataGridView()
        Me.colSelect = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.colPurchaseNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colcustomer = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colSalesMan = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.coladdress = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cololdbalance = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.coldiscount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPaidAmt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colBalAmt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colfright = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPhone = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPdate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnSms = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.dtpcdate = New System.Windows.Forms.DateTimePicker()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtcamt = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtcno = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.rb3 = New System.Windows.Forms.RadioButton()
        Me.rb2 = New System.Windows.Forms.RadioButton()
        Me.rb1 = New System.Windows.Forms.RadioButton()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txttotal = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtcredit = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtpaid = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtbank = New System.Windows.Forms.TextBox()
        Me.txtfyear = New System.Windows.Forms.TextBox()
        Me.lblInv = New System.Windows.Forms.Label()
        Me.lblProfit = New System.Windows.Forms.Label()
        Me.txtmobile = New System.Windows.Forms.TextBox()
        Me.txtphone = New System.Windows.Forms.TextBox()
        Me.txtaddress = New System.Windows.Forms.TextBox()
        Me.txtcaption = New System.Windows.Forms.TextBox()
        Me.txtcompany = New System.Windows.Forms.TextBox()
        Me.cbostatus = New System.Windows.Forms.ComboBox()
        Me.btnView = New System.Windows.Forms.Button()
        Me.dtpdate = New System.Windows.Forms.DateTimePicker()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.dgv1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Maroon
        Me.Label4.Location = New System.Drawing.Point(765, 522)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(91, 17)
        Me.Label4.TabIndex = 22
        Me.Label4.Text = "Invoice No. :"
        '
        'btnRemove
        '
        Me.btnRemove.Location = New System.Drawing.Point(1011, 449)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Size = New System.Drawing.Size(75, 23)
        Me.btnRemove.TabIndex = 21
        Me.btnRemove.Text = "Remove"
        Me.btnRemove.UseVisualStyleBackColor = True
        '
        'lblremove
        '
        Me.lblremove.AutoSize = True
        Me.lblremove.BackColor = System.Drawing.Color.Transparent
        Me.lblremove.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblremove.ForeColor = System.Drawing.Color.Maroon
        Me.lblremove.Location = New System.Drawing.Point(841, 552)
        Me.lblremove.Name = "lblremove"
        Me.lblremove.Size = New System.Drawing.Size(15, 17)
        Me.lblremove.TabIndex = 19
        Me.lblremove.Text = "r"
        '
        'dgv1
        '
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.Silver
        Me.dgv1.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle12
        Me.dgv1.BackgroundColor = System.Drawing.Color.White
        Me.dgv1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colItemSlno, Me.colcompany, Me.colManufacturar, Me.colrack, Me.col, Me.colcases, Me.colnetvalue, Me.DataGridViewTextBoxColumn1, Me.coltotal, Me.colbcode, Me.colventor, Me.colpprice, Me.colProfit, Me.colcategory, Me.colSubcategory, Me.colQty, Me.colPcs, Me.colcomputerslno, Me.colitemcode})
        Me.dgv1.Location = New System.Drawing.Point(1, 285)
        Me.dgv1.Name = "dgv1"
        Me.dgv1.ReadOnly = True
        Me.dgv1.RowHeadersVisible = False
        Me.dgv1.Size = New System.Drawing.Size(1004, 229)
        Me.dgv1.TabIndex = 20
        '
        'colItemSlno
        '
        Me.colItemSlno.FillWeight = 369.5432!
        Me.colItemSlno.HeaderText = "Slno"
        Me.colItemSlno.Name = "colItemSlno"
        Me.colItemSlno.ReadOnly = True
        Me.colItemSlno.Width = 70
        '
        'colcompany
        '
        Me.colcompany.HeaderText = "Company"
        Me.colcompany.Name = "colcompany"
        Me.colcompany.ReadOnly = True
        Me.colcompany.Width = 250
        '
        'colManufacturar
        '
        Me.colManufacturar.FillWeight = 0.166909!
        Me.colManufacturar.HeaderText = "Item"
        Me.colManufacturar.Name = "colManufacturar"
        Me.colManufacturar.ReadOnly = True
        Me.colManufacturar.Width = 250
        '
        'colrack
        '
        Me.colrack.HeaderText = "Rack"
        Me.colrack.Name = "colrack"
        Me.colrack.ReadOnly = True
        Me.colrack.Width = 90
        '
        'col
        '
        Me.col.FillWeight = 2.146388!
        Me.col.HeaderText = "Qty"
        Me.col.Name = "col"
        Me.col.ReadOnly = True
        '
        'colcases
        '
        DataGridViewCellStyle14.Format = "N2"
        DataGridViewCellStyle14.NullValue = Nothing
        Me.colcases.DefaultCellStyle = DataGridViewCellStyle14
        Me.colcases.HeaderText = "Price"
        Me.colcases.Name = "colcases"
        Me.colcases.ReadOnly = True
        Me.colcases.Width = 120
        '
        'colnetvalue
        '
        DataGridViewCellStyle15.Format = "N2"
        DataGridViewCellStyle15.NullValue = Nothing
        Me.colnetvalue.DefaultCellStyle = DataGridViewCellStyle15
        Me.colnetvalue.HeaderText = "NetValue"
        Me.colnetvalue.Name = "colnetvalue"
        Me.colnetvalue.ReadOnly = True
        Me.colnetvalue.Width = 120
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle16.Format = "N2"
        DataGridViewCellStyle16.NullValue = Nothing
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle16
        Me.DataGridViewTextBoxColumn1.FillWeight = 28.14355!
        Me.DataGridViewTextBoxColumn1.HeaderText = "TaxAmt"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 120
        '
        'coltotal
        '
        DataGridViewCellStyle17.Format = "N2"
        DataGridViewCellStyle17.NullValue = Nothing
        Me.coltotal.DefaultCellStyle = DataGridViewCellStyle17
        Me.coltotal.HeaderText = "Total"
        Me.coltotal.Name = "coltotal"
        Me.coltotal.ReadOnly = True
        Me.coltotal.Width = 120
        '
        'colbcode
        '
        Me.colbcode.HeaderText = "Batch Code"
        Me.colbcode.Name = "colbcode"
        Me.colbcode.ReadOnly = True
        Me.colbcode.Width = 120
        '
        'colventor
        '
        Me.colventor.HeaderText = "Vendor"
        Me.colventor.Name = "colventor"
        Me.colventor.ReadOnly = True
        Me.colventor.Width = 120
        '
        'colpprice
        '
        Me.colpprice.HeaderText = "P_Price"
        Me.colpprice.Name = "colpprice"
        Me.colpprice.ReadOnly = True
        '
        'colProfit
        '
        Me.colProfit.HeaderText = "PFBal"
        Me.colProfit.Name = "colProfit"
        Me.colProfit.ReadOnly = True
        '
        'colcategory
        '
        Me.colcategory.HeaderText = "Category"
        Me.colcategory.Name = "colcategory"
        Me.colcategory.ReadOnly = True
        Me.colcategory.Visible = False
        '
        'colSubcategory
        '
        Me.colSubcategory.HeaderText = "Subcategory"
        Me.colSubcategory.Name = "colSubcategory"
        Me.colSubcategory.ReadOnly = True
        '
        'colQty
        '
        Me.colQty.HeaderText = "Qty"
        Me.colQty.Name = "colQty"
        Me.colQty.ReadOnly = True
        '
        'colPcs
        '
        Me.colPcs.HeaderText = "Pcs"
        Me.colPcs.Name = "colPcs"
        Me.colPcs.ReadOnly = True
        '
        'colcomputerslno
        '
        Me.colcomputerslno.HeaderText = "Item Slno"
        Me.colcomputerslno.Name = "colcomputerslno"
        Me.colcomputerslno.ReadOnly = True
        '
        'colitemcode
        '
        Me.colitemcode.HeaderText = "Itemcode"
        Me.colitemcode.Name = "colitemcode"
        Me.colitemcode.ReadOnly = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(367, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(52, 17)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Select :"
        '
        'dtpTo
        '
        Me.dtpTo.Location = New System.Drawing.Point(236, 4)
        Me.dtpTo.Name = "dtpTo"
        Me.dtpTo.Size = New System.Drawing.Size(125, 25)
        Me.dtpTo.TabIndex = 7
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(199, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(31, 17)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "To :"
        '
        'cboDistributer
        '
        Me.cboDistributer.FormattingEnabled = True
        Me.cboDistributer.Items.AddRange(New Object() {"All"})
        Me.cboDistributer.Location = New System.Drawing.Point(425, 5)
        Me.cboDistributer.Name = "cboDistributer"
        Me.cboDistributer.Size = New System.Drawing.Size(204, 25)
        Me.cboDistributer.TabIndex = 9
        '
        'cb1
        '
        Me.cb1.AutoSize = True
        Me.cb1.Location = New System.Drawing.Point(1038, 22)
        Me.cb1.Name = "cb1"
        Me.cb1.Size = New System.Drawing.Size(15, 14)
        Me.cb1.TabIndex = 89
        Me.cb1.UseVisualStyleBackColor = True
        Me.cb1.Visible = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel1.Controls.Add(Me.cmbEngg)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.btnPrint)
        Me.Panel1.Controls.Add(Me.cb1)
        Me.Panel1.Controls.Add(Me.btnSearch)
        Me.Panel1.Controls.Add(Me.cboDistributer)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.dtpTo)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.dtpFrom)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Location = New System.Drawing.Point(1, 31)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1004, 35)
        Me.Panel1.TabIndex = 17
        '
        'cmbEngg
        '
        Me.cmbEngg.FormattingEnabled = True
        Me.cmbEngg.Items.AddRange(New Object() {"All"})
        Me.cmbEngg.Location = New System.Drawing.Point(713, 5)
        Me.cmbEngg.Name = "cmbEngg"
        Me.cmbEngg.Size = New System.Drawing.Size(152, 25)
        Me.cmbEngg.TabIndex = 92
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(634, 9)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(73, 17)
        Me.Label11.TabIndex = 91
        Me.Label11.Text = "SalesMan :"
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(934, 4)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(62, 27)
        Me.btnPrint.TabIndex = 90
        Me.btnPrint.Text = "Print"
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'btnSearch
        '
        Me.btnSearch.Location = New System.Drawing.Point(866, 3)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(62, 27)
        Me.btnSearch.TabIndex = 10
        Me.btnSearch.Text = "Search"
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'dtpFrom
        '
        Me.dtpFrom.Location = New System.Drawing.Point(68, 4)
        Me.dtpFrom.Name = "dtpFrom"
        Me.dtpFrom.Size = New System.Drawing.Size(125, 25)
        Me.dtpFrom.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(13, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(49, 17)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "From :"
        '
        'lblPNo
        '
        Me.lblPNo.AutoSize = True
        Me.lblPNo.BackColor = System.Drawing.Color.Transparent
        Me.lblPNo.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPNo.Location = New System.Drawing.Point(15, 74)
        Me.lblPNo.Name = "lblPNo"
        Me.lblPNo.Size = New System.Drawing.Size(65, 17)
        Me.lblPNo.TabIndex = 5
        Me.lblPNo.Text = "SEARCH"
        Me.lblPNo.Visible = False
        '
        'dgv
        '
        Me.dgv.AllowUserToAddRows = False
        Me.dgv.AllowUserToDeleteRows = False
        DataGridViewCellStyle18.BackColor = System.Drawing.Color.Silver
        Me.dgv.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle18
        Me.dgv.BackgroundColor = System.Drawing.Color.White
        Me.dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colSelect, Me.colPurchaseNo, Me.colcustomer, Me.colSalesMan, Me.coladdress, Me.cololdbalance, Me.colPrice, Me.coldiscount, Me.colPaidAmt, Me.colBalAmt, Me.Column1, Me.colfright, Me.colPhone, Me.colPdate, Me.btnSms})
        Me.dgv.Location = New System.Drawing.Point(1, 69)
        Me.dgv.Name = "dgv"
        Me.dgv.RowHeadersVisible = False
        Me.dgv.Size = New System.Drawing.Size(1004, 214)
        Me.dgv.TabIndex = 18
        '
        'colSelect
        '
        Me.colSelect.HeaderText = ""
        Me.colSelect.Name = "colSelect"
        Me.colSelect.Text = "Show Items"
        Me.colSelect.UseColumnTextForButtonValue = True
        Me.colSelect.Width = 85
        '
        'colPurchaseNo
        '
        Me.colPurchaseNo.HeaderText = "Invoiceno"
        Me.colPurchaseNo.Name = "colPurchaseNo"
        Me.colPurchaseNo.ReadOnly = True
        Me.colPurchaseNo.Width = 70
        '
        'colcustomer
        '
        Me.colcustomer.HeaderText = "Customer"
        Me.colcustomer.Name = "colcustomer"
        Me.colcustomer.ReadOnly = True
        Me.colcustomer.Width = 200
        '
        'colSalesMan
        '
        Me.colSalesMan.HeaderText = "SalesMan"
        Me.colSalesMan.Name = "colSalesMan"
        Me.colSalesMan.ReadOnly = True
        '
        'coladdress
        '
        Me.coladdress.HeaderText = "Address"
        Me.coladdress.Name = "coladdress"
        Me.coladdress.ReadOnly = True
        Me.coladdress.Width = 200
        '
        'cololdbalance
        '
        DataGridViewCellStyle19.Format = "N2"
        DataGridViewCellStyle19.NullValue = Nothing
        Me.cololdbalance.DefaultCellStyle = DataGridViewCellStyle19
        Me.cololdbalance.HeaderText = "Old Balance"
        Me.cololdbalance.Name = "cololdbalance"
        Me.cololdbalance.ReadOnly = True
        Me.cololdbalance.Width = 130
        '
        'colPrice
        '
        DataGridViewCellStyle20.Format = "N2"
        DataGridViewCellStyle20.NullValue = Nothing
        Me.colPrice.DefaultCellStyle = DataGridViewCellStyle20
        Me.colPrice.HeaderText = "Total Amt"
        Me.colPrice.Name = "colPrice"
        Me.colPrice.ReadOnly = True
        Me.colPrice.Width = 110
        '
        'coldiscount
        '
        DataGridViewCellStyle21.Format = "N2"
        DataGridViewCellStyle21.NullValue = Nothing
        Me.coldiscount.DefaultCellStyle = DataGridViewCellStyle21
        Me.coldiscount.HeaderText = "Discount"
        Me.coldiscount.Name = "coldiscount"
        Me.coldiscount.ReadOnly = True
        Me.coldiscount.Width = 80
        '
        'colPaidAmt
        '
        DataGridViewCellStyle3.Format = "N2"
        DataGridViewCellStyle3.NullValue = Nothing
        Me.colPaidAmt.DefaultCellStyle = DataGridViewCellStyle3
        Me.colPaidAmt.HeaderText = "Paid Amt"
        Me.colPaidAmt.Name = "colPaidAmt"
        Me.colPaidAmt.ReadOnly = True
        Me.colPaidAmt.Width = 110
        '
        'colBalAmt
        '
        DataGridViewCellStyle4.Format = "N2"
        DataGridViewCellStyle4.NullValue = Nothing
        Me.colBalAmt.DefaultCellStyle = DataGridViewCellStyle4
        Me.colBalAmt.HeaderText = "Bal Amt"
        Me.colBalAmt.Name = "colBalAmt"
        Me.colBalAmt.ReadOnly = True
        Me.colBalAmt.Width = 110
        '
        'Column1
        '
        DataGridViewCellStyle5.Format = "N2"
        DataGridViewCellStyle5.NullValue = Nothing
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle5
        Me.Column1.HeaderText = "Bank Amt"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        '
        'colfright
        '
        DataGridViewCellStyle6.Format = "N2"
        DataGridViewCellStyle6.NullValue = Nothing
        Me.colfright.DefaultCellStyle = DataGridViewCellStyle6
        Me.colfright.HeaderText = "Fright Charge"
        Me.colfright.Name = "colfright"
        Me.colfright.ReadOnly = True
        Me.colfright.Width = 120
        '
        'colPhone
        '
        Me.colPhone.HeaderText = "Phone"
        Me.colPhone.Name = "colPhone"
        Me.colPhone.ReadOnly = True
        '
        'colPdate
        '
        Me.colPdate.HeaderText = "Pdate"
        Me.colPdate.Name = "colPdate"
        '
        'btnSms
        '
        Me.btnSms.HeaderText = ""
        Me.btnSms.Name = "btnSms"
        '
        'dtpcdate
        '
        Me.dtpcdate.Location = New System.Drawing.Point(831, 518)
        Me.dtpcdate.Name = "dtpcdate"
        Me.dtpcdate.Size = New System.Drawing.Size(132, 25)
        Me.dtpcdate.TabIndex = 107
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Location = New System.Drawing.Point(783, 521)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(44, 17)
        Me.Label20.TabIndex = 106
        Me.Label20.Text = "Date :"
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Location = New System.Drawing.Point(485, 523)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(102, 27)
        Me.Label22.TabIndex = 104
        Me.Label22.Text = "Bank Amount :"
        '
        'txtcamt
        '
        Me.txtcamt.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtcamt.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtcamt.Location = New System.Drawing.Point(593, 521)
        Me.txtcamt.Name = "txtcamt"
        Me.txtcamt.Size = New System.Drawing.Size(138, 25)
        Me.txtcamt.TabIndex = 105
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Location = New System.Drawing.Point(242, 554)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(89, 17)
        Me.Label23.TabIndex = 102
        Me.Label23.Text = "Checque No :"
        '
        'txtcno
        '
        Me.txtcno.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtcno.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtcno.Location = New System.Drawing.Point(331, 552)
        Me.txtcno.Name = "txtcno"
        Me.txtcno.Size = New System.Drawing.Size(131, 25)
        Me.txtcno.TabIndex = 103
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.Label24)
        Me.GroupBox3.Controls.Add(Me.rb3)
        Me.GroupBox3.Controls.Add(Me.rb2)
        Me.GroupBox3.Controls.Add(Me.rb1)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 547)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(216, 53)
        Me.GroupBox3.TabIndex = 101
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Mode of Payment"
        Me.GroupBox3.Visible = False
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Location = New System.Drawing.Point(93, 14)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(97, 17)
        Me.Label24.TabIndex = 78
        Me.Label24.Text = "Through Bank"
        '
        'rb3
        '
        Me.rb3.AutoSize = True
        Me.rb3.Location = New System.Drawing.Point(159, 29)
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
        Me.rb2.Location = New System.Drawing.Point(87, 30)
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
        Me.rb1.Location = New System.Drawing.Point(4, 29)
        Me.rb1.Name = "rb1"
        Me.rb1.Size = New System.Drawing.Size(55, 21)
        Me.rb1.TabIndex = 0
        Me.rb1.TabStop = True
        Me.rb1.Text = "Cash"
        Me.rb1.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.Font = New System.Drawing.Font("Cambria", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Red
        Me.Label5.Location = New System.Drawing.Point(4, 4)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(120, 24)
        Me.Label5.TabIndex = 120
        Me.Label5.Text = "Sales Search"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(226, 581)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(102, 27)
        Me.Label6.TabIndex = 121
        Me.Label6.Text = "Total Amount :"
        '
        'txttotal
        '
        Me.txttotal.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txttotal.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txttotal.Location = New System.Drawing.Point(331, 580)
        Me.txttotal.Name = "txttotal"
        Me.txttotal.ReadOnly = True
        Me.txttotal.Size = New System.Drawing.Size(132, 25)
        Me.txttotal.TabIndex = 122
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(469, 553)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(122, 17)
        Me.Label7.TabIndex = 123
        Me.Label7.Text = "Total Credit Sales :"
        '
        'txtcredit
        '
        Me.txtcredit.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtcredit.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtcredit.Location = New System.Drawing.Point(593, 550)
        Me.txtcredit.Name = "txtcredit"
        Me.txtcredit.ReadOnly = True
        Me.txtcredit.Size = New System.Drawing.Size(138, 25)
        Me.txtcredit.TabIndex = 124
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(749, 551)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(82, 27)
        Me.Label9.TabIndex = 127
        Me.Label9.Text = "Total Paid :"
        '
        'txtpaid
        '
        Me.txtpaid.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtpaid.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtpaid.Location = New System.Drawing.Point(831, 548)
        Me.txtpaid.Name = "txtpaid"
        Me.txtpaid.ReadOnly = True
        Me.txtpaid.Size = New System.Drawing.Size(132, 25)
        Me.txtpaid.TabIndex = 128
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(282, 526)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(47, 17)
        Me.Label8.TabIndex = 129
        Me.Label8.Text = "Bank :"
        '
        'txtbank
        '
        Me.txtbank.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtbank.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtbank.Location = New System.Drawing.Point(332, 523)
        Me.txtbank.Name = "txtbank"
        Me.txtbank.Size = New System.Drawing.Size(131, 25)
        Me.txtbank.TabIndex = 130
        '
        'txtfyear
        '
        Me.txtfyear.Enabled = False
        Me.txtfyear.Location = New System.Drawing.Point(130, 6)
        Me.txtfyear.Name = "txtfyear"
        Me.txtfyear.Size = New System.Drawing.Size(217, 25)
        Me.txtfyear.TabIndex = 195
        Me.txtfyear.Visible = False
        '
        'lblInv
        '
        Me.lblInv.AutoSize = True
        Me.lblInv.Location = New System.Drawing.Point(15, 526)
        Me.lblInv.Name = "lblInv"
        Me.lblInv.Size = New System.Drawing.Size(64, 17)
        Me.lblInv.TabIndex = 196
        Me.lblInv.Text = "Balance :"
        '
        'lblProfit
        '
        Me.lblProfit.AutoSize = True
        Me.lblProfit.Location = New System.Drawing.Point(85, 526)
        Me.lblProfit.Name = "lblProfit"
        Me.lblProfit.Size = New System.Drawing.Size(16, 17)
        Me.lblProfit.TabIndex = 197
        Me.lblProfit.Text = "0"
        '
        'txtmobile
        '
        Me.txtmobile.Location = New System.Drawing.Point(551, 2)
        Me.txtmobile.Name = "txtmobile"
        Me.txtmobile.Size = New System.Drawing.Size(75, 25)
        Me.txtmobile.TabIndex = 278
        Me.txtmobile.Visible = False
        '
        'txtphone
        '
        Me.txtphone.Location = New System.Drawing.Point(551, 6)
        Me.txtphone.Name = "txtphone"
        Me.txtphone.Size = New System.Drawing.Size(79, 25)
        Me.txtphone.TabIndex = 277
        Me.txtphone.Visible = False
        '
        'txtaddress
        '
        Me.txtaddress.Location = New System.Drawing.Point(488, 6)
        Me.txtaddress.Name = "txtaddress"
        Me.txtaddress.Size = New System.Drawing.Size(57, 25)
        Me.txtaddress.TabIndex = 276
        Me.txtaddress.Visible = False
        '
        'txtcaption
        '
        Me.txtcaption.Location = New System.Drawing.Point(426, 6)
        Me.txtcaption.Name = "txtcaption"
        Me.txtcaption.Size = New System.Drawing.Size(55, 25)
        Me.txtcaption.TabIndex = 275
        Me.txtcaption.Visible = False
        '
        'txtcompany
        '
        Me.txtcompany.Location = New System.Drawing.Point(359, 6)
        Me.txtcompany.Name = "txtcompany"
        Me.txtcompany.Size = New System.Drawing.Size(61, 25)
        Me.txtcompany.TabIndex = 274
        Me.txtcompany.Visible = False
        '
        'cbostatus
        '
        Me.cbostatus.FormattingEnabled = True
        Me.cbostatus.Items.AddRange(New Object() {"T", "R"})
        Me.cbostatus.Location = New System.Drawing.Point(551, 5)
        Me.cbostatus.Name = "cbostatus"
        Me.cbostatus.Size = New System.Drawing.Size(62, 25)
        Me.cbostatus.TabIndex = 273
        Me.cbostatus.Visible = False
        '
        'btnView
        '
        Me.btnView.Location = New System.Drawing.Point(826, 2)
        Me.btnView.Name = "btnView"
        Me.btnView.Size = New System.Drawing.Size(123, 27)
        Me.btnView.TabIndex = 91
        Me.btnView.Text = "View Collection"
        Me.ToolTip1.SetToolTip(Me.btnView, "View & Print Specified Day's Collection")
        Me.btnView.UseVisualStyleBackColor = True
        '
        'dtpdate
        '
        Me.dtpdate.Location = New System.Drawing.Point(714, 2)
        Me.dtpdate.Name = "dtpdate"
        Me.dtpdate.Size = New System.Drawing.Size(106, 25)
        Me.dtpdate.TabIndex = 92
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(667, 5)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(44, 17)
        Me.Label10.TabIndex = 91
        Me.Label10.Text = "Date :"
        '
        'salessearch1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1009, 607)
        Me.Controls.Add(Me.dtpdate)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.btnView)
        Me.Controls.Add(Me.txtmobile)
        Me.Controls.Add(Me.txtphone)
        Me.Controls.Add(Me.txtaddress)
        Me.Controls.Add(Me.txtcaption)
        Me.Controls.Add(Me.txtcompany)
        Me.Controls.Add(Me.cbostatus)
        Me.Controls.Add(Me.lblPNo)
        Me.Controls.Add(Me.lblProfit)
        Me.Controls.Add(Me.lblInv)
        Me.Controls.Add(Me.txtfyear)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txtbank)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.txtpaid)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtcredit)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txttotal)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.dtpcdate)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.txtcamt)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.txtcno)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.btnRemove)
        Me.Controls.Add(Me.lblremove)
        Me.Controls.Add(Me.dgv1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.dgv)
        Me.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.Name = "salessearch1"
        Me.Text = ":: :: :: :: SALES SEARCH :: :: :: ::"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.dgv1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
