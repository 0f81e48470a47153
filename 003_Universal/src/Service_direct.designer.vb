Partial Class Service_direct
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtphone = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtCardNo = New System.Windows.Forms.TextBox()
        Me.btnCust = New DevComponents.DotNetBar.ButtonX()
        Me.txtAddress = New System.Windows.Forms.TextBox()
        Me.cmbstate = New System.Windows.Forms.ComboBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.txtrema = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtserid = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtgst = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.dgviewitem = New System.Windows.Forms.DataGridView()
        Me.colselect = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.colslno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colname = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colcharge = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colqty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colAmt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.coltaxable = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCGST = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colcgstamt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colSGST = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colsgstamt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.coltaxper = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.coltaxamt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.coldis = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.coltot = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colcess = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.txtservice = New System.Windows.Forms.TextBox()
        Me.txtcharge = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.chktype = New System.Windows.Forms.ComboBox()
        Me.chkDis = New System.Windows.Forms.CheckBox()
        Me.txttds = New System.Windows.Forms.TextBox()
        Me.lblDisc = New System.Windows.Forms.Label()
        Me.txtQty = New System.Windows.Forms.TextBox()
        Me.labelqty = New System.Windows.Forms.Label()
        Me.txtcgst = New System.Windows.Forms.TextBox()
        Me.txtsgst = New System.Windows.Forms.TextBox()
        Me.txttax = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.dtpdate = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtSubTotal = New System.Windows.Forms.TextBox()
        Me.btnreprint = New System.Windows.Forms.Button()
        Me.btnmodi = New System.Windows.Forms.Button()
        Me.btnprint = New System.Windows.Forms.Button()
        Me.btnservice = New System.Windows.Forms.Button()
        Me.txtTotalTax = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtNetAmt = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lblFooterDisc = New System.Windows.Forms.Label()
        Me.txtFooterDiscount = New System.Windows.Forms.TextBox()
        Me.btnestimate = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtAmt = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.btntermalprint = New System.Windows.Forms.Button()
        Me.txtSetServiceno = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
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
        Me.btnMaster = New System.Windows.Forms.Button()
        Me.btnlprint = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        CType(Me.dgviewitem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.txtphone)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.txtCardNo)
        Me.GroupBox1.Controls.Add(Me.btnCust)
        Me.GroupBox1.Controls.Add(Me.txtAddress)
        Me.GroupBox1.Controls.Add(Me.cmbstate)
        Me.GroupBox1.Controls.Add(Me.Label48)
        Me.GroupBox1.Controls.Add(Me.txtrema)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.txtserid)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.txtgst)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtName)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Location = New System.Drawing.Point(1, 23)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox1.Size = New System.Drawing.Size(840, 107)
        Me.GroupBox1.TabIndex = 19
        Me.GroupBox1.TabStop = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(608, 18)
        Me.Label17.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(52, 17)
        Me.Label17.TabIndex = 295
        Me.Label17.Text = "Phone:"
        '
        'txtphone
        '
        Me.txtphone.Location = New System.Drawing.Point(664, 13)
        Me.txtphone.Margin = New System.Windows.Forms.Padding(5)
        Me.txtphone.Name = "txtphone"
        Me.txtphone.Size = New System.Drawing.Size(170, 27)
        Me.txtphone.TabIndex = 294
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(16, 18)
        Me.Label14.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(65, 17)
        Me.Label14.TabIndex = 293
        Me.Label14.Text = "Card No :"
        '
        'txtCardNo
        '
        Me.txtCardNo.Location = New System.Drawing.Point(82, 15)
        Me.txtCardNo.Margin = New System.Windows.Forms.Padding(5)
        Me.txtCardNo.Name = "txtCardNo"
        Me.txtCardNo.Size = New System.Drawing.Size(133, 27)
        Me.txtCardNo.TabIndex = 292
        '
        'btnCust
        '
        Me.btnCust.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCust.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnCust.Location = New System.Drawing.Point(219, 15)
        Me.btnCust.Name = "btnCust"
        Me.btnCust.Size = New System.Drawing.Size(30, 25)
        Me.btnCust.TabIndex = 291
        Me.btnCust.Text = "..."
        Me.btnCust.Visible = False
        '
        'txtAddress
        '
        Me.txtAddress.Location = New System.Drawing.Point(360, 48)
        Me.txtAddress.Multiline = True
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(231, 46)
        Me.txtAddress.TabIndex = 3
        '
        'cmbstate
        '
        Me.cmbstate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbstate.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbstate.FormattingEnabled = True
        Me.cmbstate.Location = New System.Drawing.Point(664, 75)
        Me.cmbstate.Name = "cmbstate"
        Me.cmbstate.Size = New System.Drawing.Size(170, 25)
        Me.cmbstate.TabIndex = 5
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.BackColor = System.Drawing.Color.Transparent
        Me.Label48.Location = New System.Drawing.Point(616, 77)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(50, 19)
        Me.Label48.TabIndex = 290
        Me.Label48.Text = "State :"
        '
        'txtrema
        '
        Me.txtrema.Location = New System.Drawing.Point(664, 45)
        Me.txtrema.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtrema.Name = "txtrema"
        Me.txtrema.Size = New System.Drawing.Size(169, 27)
        Me.txtrema.TabIndex = 4
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(594, 48)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(73, 19)
        Me.Label10.TabIndex = 27
        Me.Label10.Text = "Remarks :"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(5, 48)
        Me.Label4.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(77, 17)
        Me.Label4.TabIndex = 24
        Me.Label4.Text = "Service Id :"
        '
        'txtserid
        '
        Me.txtserid.Location = New System.Drawing.Point(82, 45)
        Me.txtserid.Margin = New System.Windows.Forms.Padding(5)
        Me.txtserid.Name = "txtserid"
        Me.txtserid.Size = New System.Drawing.Size(172, 27)
        Me.txtserid.TabIndex = 0
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(304, 22)
        Me.Label8.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(58, 17)
        Me.Label8.TabIndex = 17
        Me.Label8.Text = "GST No:"
        '
        'txtgst
        '
        Me.txtgst.Location = New System.Drawing.Point(360, 17)
        Me.txtgst.Margin = New System.Windows.Forms.Padding(5)
        Me.txtgst.Name = "txtgst"
        Me.txtgst.Size = New System.Drawing.Size(226, 27)
        Me.txtgst.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(293, 43)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(69, 19)
        Me.Label3.TabIndex = 15
        Me.Label3.Text = "Address :"
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(82, 75)
        Me.txtName.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(172, 27)
        Me.txtName.TabIndex = 1
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(49, 78)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(32, 19)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "To :"
        '
        'btnSave
        '
        Me.btnSave.ForeColor = System.Drawing.Color.Maroon
        Me.btnSave.Location = New System.Drawing.Point(345, 580)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(62, 33)
        Me.btnSave.TabIndex = 1
        Me.btnSave.Text = "&Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.ForeColor = System.Drawing.Color.Maroon
        Me.btnCancel.Location = New System.Drawing.Point(769, 580)
        Me.btnCancel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 33)
        Me.btnCancel.TabIndex = 5
        Me.btnCancel.Text = "&Clear"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Cambria", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Blue
        Me.Label5.Location = New System.Drawing.Point(-3, 5)
        Me.Label5.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(74, 22)
        Me.Label5.TabIndex = 22
        Me.Label5.Text = "Service"
        '
        'dgviewitem
        '
        Me.dgviewitem.AllowUserToAddRows = False
        Me.dgviewitem.AllowUserToDeleteRows = False
        Me.dgviewitem.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgviewitem.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colselect, Me.colslno, Me.colname, Me.colcharge, Me.colqty, Me.colAmt, Me.coltaxable, Me.colCGST, Me.colcgstamt, Me.colSGST, Me.colsgstamt, Me.coltaxper, Me.coltaxamt, Me.coldis, Me.coltot, Me.colcess})
        Me.dgviewitem.Location = New System.Drawing.Point(0, 203)
        Me.dgviewitem.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dgviewitem.Name = "dgviewitem"
        Me.dgviewitem.ReadOnly = True
        Me.dgviewitem.RowHeadersVisible = False
        Me.dgviewitem.Size = New System.Drawing.Size(852, 320)
        Me.dgviewitem.TabIndex = 0
        '
        'colselect
        '
        Me.colselect.FillWeight = 101.5228!
        Me.colselect.HeaderText = ""
        Me.colselect.Name = "colselect"
        Me.colselect.ReadOnly = True
        Me.colselect.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colselect.Text = "Remove"
        Me.colselect.UseColumnTextForButtonValue = True
        Me.colselect.Width = 125
        '
        'colslno
        '
        Me.colslno.FillWeight = 99.49239!
        Me.colslno.HeaderText = "Slno"
        Me.colslno.Name = "colslno"
        Me.colslno.ReadOnly = True
        Me.colslno.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colslno.Width = 183
        '
        'colname
        '
        Me.colname.FillWeight = 99.49239!
        Me.colname.HeaderText = "Service Name"
        Me.colname.Name = "colname"
        Me.colname.ReadOnly = True
        Me.colname.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colname.Width = 250
        '
        'colcharge
        '
        DataGridViewCellStyle1.Format = "N2"
        Me.colcharge.DefaultCellStyle = DataGridViewCellStyle1
        Me.colcharge.FillWeight = 99.49239!
        Me.colcharge.HeaderText = "Charge"
        Me.colcharge.Name = "colcharge"
        Me.colcharge.ReadOnly = True
        Me.colcharge.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colcharge.Width = 184
        '
        'colqty
        '
        Me.colqty.HeaderText = "Quantity"
        Me.colqty.Name = "colqty"
        Me.colqty.ReadOnly = True
        '
        'colAmt
        '
        DataGridViewCellStyle2.Format = "N2"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.colAmt.DefaultCellStyle = DataGridViewCellStyle2
        Me.colAmt.HeaderText = "Amount"
        Me.colAmt.Name = "colAmt"
        Me.colAmt.ReadOnly = True
        '
        'coltaxable
        '
        Me.coltaxable.HeaderText = "Gross"
        Me.coltaxable.Name = "coltaxable"
        Me.coltaxable.ReadOnly = True
        '
        'colCGST
        '
        Me.colCGST.HeaderText = "CGST  %"
        Me.colCGST.Name = "colCGST"
        Me.colCGST.ReadOnly = True
        '
        'colcgstamt
        '
        Me.colcgstamt.HeaderText = "CGST  Amt"
        Me.colcgstamt.Name = "colcgstamt"
        Me.colcgstamt.ReadOnly = True
        '
        'colSGST
        '
        Me.colSGST.HeaderText = "SGST %"
        Me.colSGST.Name = "colSGST"
        Me.colSGST.ReadOnly = True
        '
        'colsgstamt
        '
        Me.colsgstamt.HeaderText = "SGST Amt"
        Me.colsgstamt.Name = "colsgstamt"
        Me.colsgstamt.ReadOnly = True
        '
        'coltaxper
        '
        Me.coltaxper.HeaderText = "Tax %"
        Me.coltaxper.Name = "coltaxper"
        Me.coltaxper.ReadOnly = True
        '
        'coltaxamt
        '
        Me.coltaxamt.HeaderText = "Tax Amt"
        Me.coltaxamt.Name = "coltaxamt"
        Me.coltaxamt.ReadOnly = True
        '
        'coldis
        '
        Me.coldis.HeaderText = "Discount"
        Me.coldis.Name = "coldis"
        Me.coldis.ReadOnly = True
        '
        'coltot
        '
        Me.coltot.HeaderText = "Total"
        Me.coltot.Name = "coltot"
        Me.coltot.ReadOnly = True
        '
        'colcess
        '
        Me.colcess.HeaderText = "KFC"
        Me.colcess.Name = "colcess"
        Me.colcess.ReadOnly = True
        '
        'txtservice
        '
        Me.txtservice.Location = New System.Drawing.Point(82, 43)
        Me.txtservice.Margin = New System.Windows.Forms.Padding(5)
        Me.txtservice.Name = "txtservice"
        Me.txtservice.Size = New System.Drawing.Size(206, 27)
        Me.txtservice.TabIndex = 0
        '
        'txtcharge
        '
        Me.txtcharge.Location = New System.Drawing.Point(360, 43)
        Me.txtcharge.Margin = New System.Windows.Forms.Padding(5)
        Me.txtcharge.Name = "txtcharge"
        Me.txtcharge.Size = New System.Drawing.Size(174, 27)
        Me.txtcharge.TabIndex = 2
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(362, 24)
        Me.Label9.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(89, 17)
        Me.Label9.TabIndex = 22
        Me.Label9.Text = "Charge(UP) :"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(86, 24)
        Me.Label6.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(61, 17)
        Me.Label6.TabIndex = 20
        Me.Label6.Text = "Service: "
        '
        'Button2
        '
        Me.Button2.ForeColor = System.Drawing.Color.Black
        Me.Button2.Location = New System.Drawing.Point(765, 41)
        Me.Button2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(68, 28)
        Me.Button2.TabIndex = 6
        Me.Button2.Text = "Add"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.chktype)
        Me.GroupBox2.Controls.Add(Me.chkDis)
        Me.GroupBox2.Controls.Add(Me.txttds)
        Me.GroupBox2.Controls.Add(Me.lblDisc)
        Me.GroupBox2.Controls.Add(Me.txtQty)
        Me.GroupBox2.Controls.Add(Me.labelqty)
        Me.GroupBox2.Controls.Add(Me.txtcgst)
        Me.GroupBox2.Controls.Add(Me.txtservice)
        Me.GroupBox2.Controls.Add(Me.txtsgst)
        Me.GroupBox2.Controls.Add(Me.txtcharge)
        Me.GroupBox2.Controls.Add(Me.Button2)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.txttax)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.Label45)
        Me.GroupBox2.Location = New System.Drawing.Point(1, 122)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox2.Size = New System.Drawing.Size(840, 73)
        Me.GroupBox2.TabIndex = 25
        Me.GroupBox2.TabStop = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(9, 23)
        Me.Label16.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(51, 17)
        Me.Label16.TabIndex = 419
        Me.Label16.Text = "In/Ex: "
        '
        'chktype
        '
        Me.chktype.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.chktype.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chktype.FormattingEnabled = True
        Me.chktype.Items.AddRange(New Object() {"In", "Ex"})
        Me.chktype.Location = New System.Drawing.Point(11, 43)
        Me.chktype.Name = "chktype"
        Me.chktype.Size = New System.Drawing.Size(66, 25)
        Me.chktype.TabIndex = 294
        '
        'chkDis
        '
        Me.chkDis.AutoSize = True
        Me.chkDis.Location = New System.Drawing.Point(663, 26)
        Me.chkDis.Name = "chkDis"
        Me.chkDis.Size = New System.Drawing.Size(15, 14)
        Me.chkDis.TabIndex = 418
        Me.chkDis.UseVisualStyleBackColor = True
        '
        'txttds
        '
        Me.txttds.Location = New System.Drawing.Point(668, 43)
        Me.txttds.Name = "txttds"
        Me.txttds.Size = New System.Drawing.Size(92, 27)
        Me.txttds.TabIndex = 5
        '
        'lblDisc
        '
        Me.lblDisc.AutoSize = True
        Me.lblDisc.BackColor = System.Drawing.Color.Transparent
        Me.lblDisc.Location = New System.Drawing.Point(685, 22)
        Me.lblDisc.Name = "lblDisc"
        Me.lblDisc.Size = New System.Drawing.Size(52, 19)
        Me.lblDisc.TabIndex = 308
        Me.lblDisc.Text = "Disc %"
        '
        'txtQty
        '
        Me.txtQty.Location = New System.Drawing.Point(289, 43)
        Me.txtQty.Name = "txtQty"
        Me.txtQty.Size = New System.Drawing.Size(66, 27)
        Me.txtQty.TabIndex = 1
        '
        'labelqty
        '
        Me.labelqty.AutoSize = True
        Me.labelqty.BackColor = System.Drawing.Color.Transparent
        Me.labelqty.Location = New System.Drawing.Point(287, 24)
        Me.labelqty.Name = "labelqty"
        Me.labelqty.Size = New System.Drawing.Size(69, 19)
        Me.labelqty.TabIndex = 313
        Me.labelqty.Text = "Quantity:"
        '
        'txtcgst
        '
        Me.txtcgst.Location = New System.Drawing.Point(538, 43)
        Me.txtcgst.Name = "txtcgst"
        Me.txtcgst.Size = New System.Drawing.Size(62, 27)
        Me.txtcgst.TabIndex = 3
        '
        'txtsgst
        '
        Me.txtsgst.Location = New System.Drawing.Point(605, 43)
        Me.txtsgst.Name = "txtsgst"
        Me.txtsgst.Size = New System.Drawing.Size(60, 27)
        Me.txtsgst.TabIndex = 4
        '
        'txttax
        '
        Me.txttax.Location = New System.Drawing.Point(539, 43)
        Me.txttax.Margin = New System.Windows.Forms.Padding(5)
        Me.txttax.Name = "txttax"
        Me.txttax.Size = New System.Drawing.Size(123, 27)
        Me.txttax.TabIndex = 26
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Location = New System.Drawing.Point(601, 24)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(56, 19)
        Me.Label15.TabIndex = 308
        Me.Label15.Text = "SGST %"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.BackColor = System.Drawing.Color.Transparent
        Me.Label45.Location = New System.Drawing.Point(538, 24)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(58, 19)
        Me.Label45.TabIndex = 310
        Me.Label45.Text = "CGST %"
        '
        'dtpdate
        '
        Me.dtpdate.Location = New System.Drawing.Point(541, 2)
        Me.dtpdate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtpdate.Name = "dtpdate"
        Me.dtpdate.Size = New System.Drawing.Size(114, 27)
        Me.dtpdate.TabIndex = 26
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(490, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 19)
        Me.Label1.TabIndex = 27
        Me.Label1.Text = "Date :"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(716, 529)
        Me.Label2.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(47, 17)
        Me.Label2.TabIndex = 25
        Me.Label2.Text = "Total :"
        '
        'txtSubTotal
        '
        Me.txtSubTotal.Enabled = False
        Me.txtSubTotal.Location = New System.Drawing.Point(453, 549)
        Me.txtSubTotal.Margin = New System.Windows.Forms.Padding(5)
        Me.txtSubTotal.Name = "txtSubTotal"
        Me.txtSubTotal.ReadOnly = True
        Me.txtSubTotal.Size = New System.Drawing.Size(131, 27)
        Me.txtSubTotal.TabIndex = 26
        '
        'btnreprint
        '
        Me.btnreprint.ForeColor = System.Drawing.Color.Maroon
        Me.btnreprint.Location = New System.Drawing.Point(618, 580)
        Me.btnreprint.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnreprint.Name = "btnreprint"
        Me.btnreprint.Size = New System.Drawing.Size(75, 33)
        Me.btnreprint.TabIndex = 3
        Me.btnreprint.Text = "&Reprint"
        Me.btnreprint.UseVisualStyleBackColor = True
        '
        'btnmodi
        '
        Me.btnmodi.ForeColor = System.Drawing.Color.Maroon
        Me.btnmodi.Location = New System.Drawing.Point(694, 580)
        Me.btnmodi.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnmodi.Name = "btnmodi"
        Me.btnmodi.Size = New System.Drawing.Size(75, 33)
        Me.btnmodi.TabIndex = 4
        Me.btnmodi.Text = "&Modify"
        Me.btnmodi.UseVisualStyleBackColor = True
        '
        'btnprint
        '
        Me.btnprint.ForeColor = System.Drawing.Color.Maroon
        Me.btnprint.Location = New System.Drawing.Point(408, 580)
        Me.btnprint.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnprint.Name = "btnprint"
        Me.btnprint.Size = New System.Drawing.Size(66, 33)
        Me.btnprint.TabIndex = 2
        Me.btnprint.Text = "&Print"
        Me.btnprint.UseVisualStyleBackColor = True
        '
        'btnservice
        '
        Me.btnservice.Location = New System.Drawing.Point(658, 1)
        Me.btnservice.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnservice.Name = "btnservice"
        Me.btnservice.Size = New System.Drawing.Size(79, 33)
        Me.btnservice.TabIndex = 300
        Me.btnservice.Text = "Report"
        Me.btnservice.UseVisualStyleBackColor = True
        '
        'txtTotalTax
        '
        Me.txtTotalTax.Enabled = False
        Me.txtTotalTax.Location = New System.Drawing.Point(587, 549)
        Me.txtTotalTax.Margin = New System.Windows.Forms.Padding(5)
        Me.txtTotalTax.Name = "txtTotalTax"
        Me.txtTotalTax.ReadOnly = True
        Me.txtTotalTax.Size = New System.Drawing.Size(131, 27)
        Me.txtTotalTax.TabIndex = 302
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(452, 531)
        Me.Label12.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(50, 17)
        Me.Label12.TabIndex = 303
        Me.Label12.Text = "Gross :"
        '
        'txtNetAmt
        '
        Me.txtNetAmt.Enabled = False
        Me.txtNetAmt.Location = New System.Drawing.Point(720, 549)
        Me.txtNetAmt.Margin = New System.Windows.Forms.Padding(5)
        Me.txtNetAmt.Name = "txtNetAmt"
        Me.txtNetAmt.ReadOnly = True
        Me.txtNetAmt.Size = New System.Drawing.Size(131, 27)
        Me.txtNetAmt.TabIndex = 304
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(583, 531)
        Me.Label13.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(63, 17)
        Me.Label13.TabIndex = 306
        Me.Label13.Text = "Tax Amt:"
        '
        'lblFooterDisc
        '
        Me.lblFooterDisc.AutoSize = True
        Me.lblFooterDisc.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFooterDisc.Location = New System.Drawing.Point(316, 531)
        Me.lblFooterDisc.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lblFooterDisc.Name = "lblFooterDisc"
        Me.lblFooterDisc.Size = New System.Drawing.Size(64, 17)
        Me.lblFooterDisc.TabIndex = 301
        Me.lblFooterDisc.Text = "Discount"
        '
        'txtFooterDiscount
        '
        Me.txtFooterDiscount.Enabled = False
        Me.txtFooterDiscount.Location = New System.Drawing.Point(319, 549)
        Me.txtFooterDiscount.Margin = New System.Windows.Forms.Padding(5)
        Me.txtFooterDiscount.Name = "txtFooterDiscount"
        Me.txtFooterDiscount.ReadOnly = True
        Me.txtFooterDiscount.Size = New System.Drawing.Size(131, 27)
        Me.txtFooterDiscount.TabIndex = 307
        '
        'btnestimate
        '
        Me.btnestimate.ForeColor = System.Drawing.Color.Maroon
        Me.btnestimate.Location = New System.Drawing.Point(549, 580)
        Me.btnestimate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnestimate.Name = "btnestimate"
        Me.btnestimate.Size = New System.Drawing.Size(69, 33)
        Me.btnestimate.TabIndex = 309
        Me.btnestimate.Text = "&EPrint"
        Me.btnestimate.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(182, 529)
        Me.Label11.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(65, 17)
        Me.Label11.TabIndex = 311
        Me.Label11.Text = "Amount :"
        '
        'txtAmt
        '
        Me.txtAmt.Enabled = False
        Me.txtAmt.Location = New System.Drawing.Point(185, 549)
        Me.txtAmt.Margin = New System.Windows.Forms.Padding(5)
        Me.txtAmt.Name = "txtAmt"
        Me.txtAmt.ReadOnly = True
        Me.txtAmt.Size = New System.Drawing.Size(131, 27)
        Me.txtAmt.TabIndex = 310
        '
        'Button1
        '
        Me.Button1.ForeColor = System.Drawing.Color.Maroon
        Me.Button1.Location = New System.Drawing.Point(9, 580)
        Me.Button1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(110, 33)
        Me.Button1.TabIndex = 312
        Me.Button1.Text = "Eprint_termal"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'btntermalprint
        '
        Me.btntermalprint.ForeColor = System.Drawing.Color.Maroon
        Me.btntermalprint.Location = New System.Drawing.Point(119, 580)
        Me.btntermalprint.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btntermalprint.Name = "btntermalprint"
        Me.btntermalprint.Size = New System.Drawing.Size(97, 33)
        Me.btntermalprint.TabIndex = 313
        Me.btntermalprint.Text = "Print_termal"
        Me.btntermalprint.UseVisualStyleBackColor = True
        '
        'txtSetServiceno
        '
        Me.txtSetServiceno.Location = New System.Drawing.Point(366, 2)
        Me.txtSetServiceno.Name = "txtSetServiceno"
        Me.txtSetServiceno.ReadOnly = True
        Me.txtSetServiceno.Size = New System.Drawing.Size(100, 27)
        Me.txtSetServiceno.TabIndex = 314
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(257, 5)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(105, 19)
        Me.Label18.TabIndex = 315
        Me.Label18.Text = "Set Service No:"
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.FillWeight = 99.49239!
        Me.DataGridViewTextBoxColumn1.HeaderText = "Slno :"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 40
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.FillWeight = 99.49239!
        Me.DataGridViewTextBoxColumn2.HeaderText = "SID"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn2.Width = 50
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle3.Format = "N2"
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn3.FillWeight = 99.49239!
        Me.DataGridViewTextBoxColumn3.HeaderText = "Name"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn3.Width = 200
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Charge:"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn4.Width = 200
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle4.Format = "N2"
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn5.HeaderText = "Tax"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn5.Width = 150
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle5.Format = "N2"
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn6.HeaderText = "Tax"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn6.Width = 150
        '
        'DataGridViewTextBoxColumn7
        '
        DataGridViewCellStyle6.Format = "C2"
        DataGridViewCellStyle6.NullValue = Nothing
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn7.HeaderText = "Commision"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn7.Width = 70
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "Avg.Time"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "SGST Amt"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "Tax %"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.HeaderText = "Tax Amt"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.HeaderText = "Discount"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.HeaderText = "Total"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.HeaderText = "Total"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.HeaderText = "KFC"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        '
        'btnMaster
        '
        Me.btnMaster.Location = New System.Drawing.Point(79, -2)
        Me.btnMaster.Name = "btnMaster"
        Me.btnMaster.Size = New System.Drawing.Size(137, 33)
        Me.btnMaster.TabIndex = 316
        Me.btnMaster.Text = "Service Master"
        Me.btnMaster.UseVisualStyleBackColor = True
        Me.btnMaster.Visible = False
        '
        'btnlprint
        '
        Me.btnlprint.ForeColor = System.Drawing.Color.Maroon
        Me.btnlprint.Location = New System.Drawing.Point(475, 580)
        Me.btnlprint.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnlprint.Name = "btnlprint"
        Me.btnlprint.Size = New System.Drawing.Size(75, 33)
        Me.btnlprint.TabIndex = 317
        Me.btnlprint.Text = "&Lprint"
        Me.btnlprint.UseVisualStyleBackColor = True
        '
        'Service_direct
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.ClientSize = New System.Drawing.Size(856, 618)
        Me.Controls.Add(Me.btnlprint)
        Me.Controls.Add(Me.btnMaster)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.txtSetServiceno)
        Me.Controls.Add(Me.btntermalprint)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.txtAmt)
        Me.Controls.Add(Me.btnestimate)
        Me.Controls.Add(Me.txtFooterDiscount)
        Me.Controls.Add(Me.txtNetAmt)
        Me.Controls.Add(Me.txtTotalTax)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.lblFooterDisc)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.dtpdate)
        Me.Controls.Add(Me.btnservice)
        Me.Controls.Add(Me.btnprint)
        Me.Controls.Add(Me.btnreprint)
        Me.Controls.Add(Me.btnmodi)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtSubTotal)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.dgviewitem)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.GroupBox2)
        Me.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.Name = "Service_direct"
        Me.Text = "Service_direct"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.dgviewitem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
