<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class salesreturnsearch
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cb1 = New System.Windows.Forms.CheckBox()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.cboDistributer = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.dtpTo = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblPNo = New System.Windows.Forms.Label()
        Me.dtpFrom = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dgv = New System.Windows.Forms.DataGridView()
        Me.colSelect = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.colUpdate = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.colPurchaseNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colcustomer = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.coladdress = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cololdbalance = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.coldiscount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPaidAmt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colBalAmt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtbank = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtpaid = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtcredit = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txttotal = New System.Windows.Forms.TextBox()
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
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblremove = New System.Windows.Forms.Label()
        CType(Me.dgv1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgv1
        '
        DataGridViewCellStyle21.BackColor = System.Drawing.Color.Silver
        Me.dgv1.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle21
        Me.dgv1.BackgroundColor = System.Drawing.Color.White
        Me.dgv1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colItemSlno, Me.colcompany, Me.colManufacturar, Me.colrack, Me.col, Me.colcases, Me.colnetvalue, Me.DataGridViewTextBoxColumn1, Me.coltotal})
        Me.dgv1.Location = New System.Drawing.Point(7, 259)
        Me.dgv1.Name = "dgv1"
        Me.dgv1.ReadOnly = True
        Me.dgv1.RowHeadersVisible = False
        Me.dgv1.Size = New System.Drawing.Size(1020, 186)
        Me.dgv1.TabIndex = 133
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
        DataGridViewCellStyle22.Format = "N2"
        DataGridViewCellStyle22.NullValue = Nothing
        Me.colcases.DefaultCellStyle = DataGridViewCellStyle22
        Me.colcases.HeaderText = "Price"
        Me.colcases.Name = "colcases"
        Me.colcases.ReadOnly = True
        Me.colcases.Width = 120
        '
        'colnetvalue
        '
        DataGridViewCellStyle23.Format = "N2"
        DataGridViewCellStyle23.NullValue = Nothing
        Me.colnetvalue.DefaultCellStyle = DataGridViewCellStyle23
        Me.colnetvalue.HeaderText = "NetValue"
        Me.colnetvalue.Name = "colnetvalue"
        Me.colnetvalue.ReadOnly = True
        Me.colnetvalue.Width = 120
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle24.Format = "N2"
        DataGridViewCellStyle24.NullValue = Nothing
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle24
        Me.DataGridViewTextBoxColumn1.FillWeight = 28.14355!
        Me.DataGridViewTextBoxColumn1.HeaderText = "TaxAmt"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 120
        '
        'coltotal
        '
        DataGridViewCellStyle25.Format = "N2"
        DataGridViewCellStyle25.NullValue = Nothing
        Me.coltotal.DefaultCellStyle = DataGridViewCellStyle25
        Me.coltotal.HeaderText = "Total"
        Me.coltotal.Name = "coltotal"
        Me.coltotal.ReadOnly = True
        Me.coltotal.Width = 120
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel1.Controls.Add(Me.cb1)
        Me.Panel1.Controls.Add(Me.btnSearch)
        Me.Panel1.Controls.Add(Me.cboDistributer)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.dtpTo)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.lblPNo)
        Me.Panel1.Controls.Add(Me.dtpFrom)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Location = New System.Drawing.Point(7, 11)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1020, 52)
        Me.Panel1.TabIndex = 131
        '
        'cb1
        '
        Me.cb1.AutoSize = True
        Me.cb1.Location = New System.Drawing.Point(1029, 27)
        Me.cb1.Name = "cb1"
        Me.cb1.Size = New System.Drawing.Size(15, 14)
        Me.cb1.TabIndex = 89
        Me.cb1.UseVisualStyleBackColor = True
        '
        'btnSearch
        '
        Me.btnSearch.Location = New System.Drawing.Point(899, 23)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(75, 23)
        Me.btnSearch.TabIndex = 10
        Me.btnSearch.Text = "Search"
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'cboDistributer
        '
        Me.cboDistributer.FormattingEnabled = True
        Me.cboDistributer.Items.AddRange(New Object() {"All"})
        Me.cboDistributer.Location = New System.Drawing.Point(507, 21)
        Me.cboDistributer.Name = "cboDistributer"
        Me.cboDistributer.Size = New System.Drawing.Size(304, 28)
        Me.cboDistributer.TabIndex = 9
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(449, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(57, 20)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Select :"
        '
        'dtpTo
        '
        Me.dtpTo.Location = New System.Drawing.Point(318, 18)
        Me.dtpTo.Name = "dtpTo"
        Me.dtpTo.Size = New System.Drawing.Size(125, 27)
        Me.dtpTo.TabIndex = 7
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(281, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(35, 20)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "To :"
        '
        'lblPNo
        '
        Me.lblPNo.AutoSize = True
        Me.lblPNo.BackColor = System.Drawing.Color.Transparent
        Me.lblPNo.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPNo.Location = New System.Drawing.Point(4, 24)
        Me.lblPNo.Name = "lblPNo"
        Me.lblPNo.Size = New System.Drawing.Size(65, 18)
        Me.lblPNo.TabIndex = 5
        Me.lblPNo.Text = "SEARCH"
        '
        'dtpFrom
        '
        Me.dtpFrom.Location = New System.Drawing.Point(150, 18)
        Me.dtpFrom.Name = "dtpFrom"
        Me.dtpFrom.Size = New System.Drawing.Size(125, 27)
        Me.dtpFrom.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(95, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(55, 20)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "From :"
        '
        'dgv
        '
        DataGridViewCellStyle26.BackColor = System.Drawing.Color.Silver
        Me.dgv.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle26
        Me.dgv.BackgroundColor = System.Drawing.Color.White
        Me.dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv.Location = New System.Drawing.Point(7, 63)
        Me.dgv.Name = "dgv"
        Me.dgv.RowHeadersVisible = False
        Me.dgv.Size = New System.Drawing.Size(1020, 194)
        Me.dgv.TabIndex = 132
        '
        'colSelect
        '
        Me.colSelect.HeaderText = ""
        Me.colSelect.Name = "colSelect"
        Me.colSelect.Text = "Select"
        Me.colSelect.UseColumnTextForButtonValue = True
        Me.colSelect.Width = 70
        '
        'colUpdate
        '
        Me.colUpdate.HeaderText = ""
        Me.colUpdate.Name = "colUpdate"
        Me.colUpdate.Text = "Modify"
        Me.colUpdate.UseColumnTextForButtonValue = True
        Me.colUpdate.Width = 5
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
        Me.colcustomer.Width = 200
        '
        'coladdress
        '
        Me.coladdress.HeaderText = "Address"
        Me.coladdress.Name = "coladdress"
        Me.coladdress.Width = 200
        '
        'cololdbalance
        '
        DataGridViewCellStyle14.Format = "N2"
        DataGridViewCellStyle14.NullValue = Nothing
        Me.cololdbalance.DefaultCellStyle = DataGridViewCellStyle14
        Me.cololdbalance.HeaderText = "Old Balance"
        Me.cololdbalance.Name = "cololdbalance"
        Me.cololdbalance.Width = 130
        '
        'colPrice
        '
        DataGridViewCellStyle15.Format = "N2"
        DataGridViewCellStyle15.NullValue = Nothing
        Me.colPrice.DefaultCellStyle = DataGridViewCellStyle15
        Me.colPrice.HeaderText = "Total Amt"
        Me.colPrice.Name = "colPrice"
        Me.colPrice.Width = 110
        '
        'coldiscount
        '
        DataGridViewCellStyle16.Format = "N2"
        DataGridViewCellStyle16.NullValue = Nothing
        Me.coldiscount.DefaultCellStyle = DataGridViewCellStyle16
        Me.coldiscount.HeaderText = "Discount"
        Me.coldiscount.Name = "coldiscount"
        Me.coldiscount.Width = 80
        '
        'colPaidAmt
        '
        DataGridViewCellStyle17.Format = "N2"
        DataGridViewCellStyle17.NullValue = Nothing
        Me.colPaidAmt.DefaultCellStyle = DataGridViewCellStyle17
        Me.colPaidAmt.HeaderText = "Paid Amt"
        Me.colPaidAmt.Name = "colPaidAmt"
        Me.colPaidAmt.Width = 110
        '
        'colBalAmt
        '
        DataGridViewCellStyle18.Format = "N2"
        DataGridViewCellStyle18.NullValue = Nothing
        Me.colBalAmt.DefaultCellStyle = DataGridViewCellStyle18
        Me.colBalAmt.HeaderText = "Bal Amt"
        Me.colBalAmt.Name = "colBalAmt"
        Me.colBalAmt.Width = 110
        '
        'Column1
        '
        Me.Column1.HeaderText = "Bank Amt"
        Me.Column1.Name = "Column1"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(235, 460)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(52, 20)
        Me.Label8.TabIndex = 149
        Me.Label8.Text = "Bank :"
        '
        'txtbank
        '
        Me.txtbank.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtbank.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtbank.Location = New System.Drawing.Point(300, 457)
        Me.txtbank.Name = "txtbank"
        Me.txtbank.Size = New System.Drawing.Size(131, 27)
        Me.txtbank.TabIndex = 150
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(717, 521)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(82, 27)
        Me.Label9.TabIndex = 147
        Me.Label9.Text = "Total Paid :"
        '
        'txtpaid
        '
        Me.txtpaid.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtpaid.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtpaid.Location = New System.Drawing.Point(801, 518)
        Me.txtpaid.Name = "txtpaid"
        Me.txtpaid.ReadOnly = True
        Me.txtpaid.Size = New System.Drawing.Size(132, 27)
        Me.txtpaid.TabIndex = 148
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(437, 523)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(137, 20)
        Me.Label7.TabIndex = 145
        Me.Label7.Text = "Total Credit Sales :"
        '
        'txtcredit
        '
        Me.txtcredit.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtcredit.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtcredit.Location = New System.Drawing.Point(573, 520)
        Me.txtcredit.Name = "txtcredit"
        Me.txtcredit.ReadOnly = True
        Me.txtcredit.Size = New System.Drawing.Size(138, 27)
        Me.txtcredit.TabIndex = 146
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(194, 521)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(102, 27)
        Me.Label6.TabIndex = 143
        Me.Label6.Text = "Total Amount :"
        '
        'txttotal
        '
        Me.txttotal.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txttotal.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txttotal.Location = New System.Drawing.Point(299, 520)
        Me.txttotal.Name = "txttotal"
        Me.txttotal.ReadOnly = True
        Me.txttotal.Size = New System.Drawing.Size(132, 27)
        Me.txttotal.TabIndex = 144
        '
        'dtpcdate
        '
        Me.dtpcdate.Location = New System.Drawing.Point(802, 485)
        Me.dtpcdate.Name = "dtpcdate"
        Me.dtpcdate.Size = New System.Drawing.Size(132, 27)
        Me.dtpcdate.TabIndex = 142
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Location = New System.Drawing.Point(751, 488)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(49, 20)
        Me.Label20.TabIndex = 141
        Me.Label20.Text = "Date :"
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Location = New System.Drawing.Point(453, 490)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(102, 27)
        Me.Label22.TabIndex = 139
        Me.Label22.Text = "Bank Amount :"
        '
        'txtcamt
        '
        Me.txtcamt.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtcamt.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtcamt.Location = New System.Drawing.Point(573, 488)
        Me.txtcamt.Name = "txtcamt"
        Me.txtcamt.Size = New System.Drawing.Size(138, 27)
        Me.txtcamt.TabIndex = 140
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Location = New System.Drawing.Point(195, 490)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(100, 20)
        Me.Label23.TabIndex = 137
        Me.Label23.Text = "Checque No :"
        '
        'txtcno
        '
        Me.txtcno.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtcno.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtcno.Location = New System.Drawing.Point(301, 488)
        Me.txtcno.Name = "txtcno"
        Me.txtcno.Size = New System.Drawing.Size(131, 27)
        Me.txtcno.TabIndex = 138
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.Label24)
        Me.GroupBox3.Controls.Add(Me.rb3)
        Me.GroupBox3.Controls.Add(Me.rb2)
        Me.GroupBox3.Controls.Add(Me.rb1)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 464)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(170, 107)
        Me.GroupBox3.TabIndex = 136
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Mode of Payment"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Location = New System.Drawing.Point(6, 56)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(108, 20)
        Me.Label24.TabIndex = 78
        Me.Label24.Text = "Through Bank"
        '
        'rb3
        '
        Me.rb3.AutoSize = True
        Me.rb3.Location = New System.Drawing.Point(104, 79)
        Me.rb3.Name = "rb3"
        Me.rb3.Size = New System.Drawing.Size(60, 24)
        Me.rb3.TabIndex = 2
        Me.rb3.TabStop = True
        Me.rb3.Text = "Cash"
        Me.rb3.UseVisualStyleBackColor = True
        '
        'rb2
        '
        Me.rb2.AutoSize = True
        Me.rb2.Location = New System.Drawing.Point(10, 79)
        Me.rb2.Name = "rb2"
        Me.rb2.Size = New System.Drawing.Size(79, 24)
        Me.rb2.TabIndex = 1
        Me.rb2.TabStop = True
        Me.rb2.Text = "Cheque"
        Me.rb2.UseVisualStyleBackColor = True
        '
        'rb1
        '
        Me.rb1.AutoSize = True
        Me.rb1.Location = New System.Drawing.Point(0, 29)
        Me.rb1.Name = "rb1"
        Me.rb1.Size = New System.Drawing.Size(60, 24)
        Me.rb1.TabIndex = 0
        Me.rb1.TabStop = True
        Me.rb1.Text = "Cash"
        Me.rb1.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Maroon
        Me.Label4.Location = New System.Drawing.Point(733, 489)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(91, 18)
        Me.Label4.TabIndex = 135
        Me.Label4.Text = "Invoice No. :"
        '
        'lblremove
        '
        Me.lblremove.AutoSize = True
        Me.lblremove.BackColor = System.Drawing.Color.Transparent
        Me.lblremove.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblremove.ForeColor = System.Drawing.Color.Maroon
        Me.lblremove.Location = New System.Drawing.Point(809, 486)
        Me.lblremove.Name = "lblremove"
        Me.lblremove.Size = New System.Drawing.Size(15, 18)
        Me.lblremove.TabIndex = 134
        Me.lblremove.Text = "r"
        '
        'salesreturnsearch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1118, 583)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txtbank)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.txtpaid)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtcredit)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txttotal)
        Me.Controls.Add(Me.dtpcdate)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.txtcamt)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.txtcno)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lblremove)
        Me.Controls.Add(Me.dgv1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.dgv)
        Me.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "salesreturnsearch"
        Me.Text = "salesreturnsearch"
        CType(Me.dgv1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dgv1 As System.Windows.Forms.DataGridView
    Friend WithEvents colItemSlno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colcompany As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colManufacturar As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colrack As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colcases As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colnetvalue As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents coltotal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cb1 As System.Windows.Forms.CheckBox
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents cboDistributer As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dtpTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblPNo As System.Windows.Forms.Label
    Friend WithEvents dtpFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dgv As System.Windows.Forms.DataGridView
    Friend WithEvents colSelect As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents colUpdate As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents colPurchaseNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colcustomer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents coladdress As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cololdbalance As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colPrice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents coldiscount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colPaidAmt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colBalAmt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtbank As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtpaid As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtcredit As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txttotal As System.Windows.Forms.TextBox
    Friend WithEvents dtpcdate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txtcamt As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txtcno As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents rb3 As System.Windows.Forms.RadioButton
    Friend WithEvents rb2 As System.Windows.Forms.RadioButton
    Friend WithEvents rb1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblremove As System.Windows.Forms.Label
End Class
