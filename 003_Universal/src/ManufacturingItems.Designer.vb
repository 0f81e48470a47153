Partial Class ManufacturingItems
    Inherits DevComponents.DotNetBar.Office2007Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblid = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtsearch = New System.Windows.Forms.TextBox()
        Me.dtMItems = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblid1 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cbocomp = New System.Windows.Forms.ComboBox()
        Me.cboitem = New System.Windows.Forms.ComboBox()
        Me.txtQty1 = New System.Windows.Forms.TextBox()
        Me.btnprocess = New System.Windows.Forms.Button()
        Me.txtmcode = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.dgv = New System.Windows.Forms.DataGridView()
        Me.colselect = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.colslno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colitmcode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colcomp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colitem = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colsubcat = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colQty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colAvailQty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCheck = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.colAvg = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colByOne = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnsearch = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.txtitmcode = New System.Windows.Forms.TextBox()
        Me.cbobatchcode = New System.Windows.Forms.ComboBox()
        Me.txtqty = New System.Windows.Forms.TextBox()
        Me.dgv1 = New System.Windows.Forms.DataGridView()
        Me.colremove = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.colmfid = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colslno1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colitmcode1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colcomp1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colitem1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colsubcat1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colbatchcode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colQty1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colpurchase = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colMainitemCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnsubmit = New System.Windows.Forms.Button()
        Me.btnmodify = New System.Windows.Forms.Button()
        Me.btndelete = New System.Windows.Forms.Button()
        Me.btnrefresh = New System.Windows.Forms.Button()
        Me.cbosubcat = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtsubcat = New System.Windows.Forms.TextBox()
        Me.txtitmname = New System.Windows.Forms.TextBox()
        Me.txtcomp = New System.Windows.Forms.TextBox()
        Me.lblprice = New System.Windows.Forms.Label()
        Me.lbltotal = New System.Windows.Forms.Label()
        Me.lblUP = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtdtls = New System.Windows.Forms.TextBox()
        Me.txtup = New System.Windows.Forms.TextBox()
        Me.txtsrchtot = New System.Windows.Forms.TextBox()
        Me.txtsrchup = New System.Windows.Forms.TextBox()
        Me.cbosearch = New System.Windows.Forms.ComboBox()
        Me.BtnFind = New DevComponents.DotNetBar.ButtonX()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cmbSearch = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.txtHqty = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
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
        Me.txtOrderNo = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.lblReq = New System.Windows.Forms.Label()
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblid
        '
        Me.lblid.AutoSize = True
        Me.lblid.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblid.Location = New System.Drawing.Point(293, 9)
        Me.lblid.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblid.Name = "lblid"
        Me.lblid.Size = New System.Drawing.Size(22, 16)
        Me.lblid.TabIndex = 0
        Me.lblid.Text = "ID"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(374, 9)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 18)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Date:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(555, 9)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(133, 18)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Search By Manf.No :"
        '
        'txtsearch
        '
        Me.txtsearch.Location = New System.Drawing.Point(924, 365)
        Me.txtsearch.Name = "txtsearch"
        Me.txtsearch.Size = New System.Drawing.Size(10, 26)
        Me.txtsearch.TabIndex = 1
        '
        'dtMItems
        '
        Me.dtMItems.Location = New System.Drawing.Point(419, 5)
        Me.dtMItems.Name = "dtMItems"
        Me.dtMItems.Size = New System.Drawing.Size(115, 26)
        Me.dtMItems.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 22)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(68, 18)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "ItemCode"
        '
        'lblid1
        '
        Me.lblid1.AutoSize = True
        Me.lblid1.Location = New System.Drawing.Point(645, 9)
        Me.lblid1.Name = "lblid1"
        Me.lblid1.Size = New System.Drawing.Size(23, 18)
        Me.lblid1.TabIndex = 9
        Me.lblid1.Text = "ID"
        Me.lblid1.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(76, 22)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(67, 18)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Company"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(200, 22)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(37, 18)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = "Item"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(398, 69)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(0, 18)
        Me.Label8.TabIndex = 12
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(326, 22)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(87, 18)
        Me.Label9.TabIndex = 13
        Me.Label9.Text = "SubCategory"
        '
        'cbocomp
        '
        Me.cbocomp.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbocomp.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbocomp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbocomp.FormattingEnabled = True
        Me.cbocomp.Location = New System.Drawing.Point(76, 41)
        Me.cbocomp.Name = "cbocomp"
        Me.cbocomp.Size = New System.Drawing.Size(121, 26)
        Me.cbocomp.TabIndex = 3
        '
        'cboitem
        '
        Me.cboitem.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cboitem.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboitem.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboitem.FormattingEnabled = True
        Me.cboitem.Location = New System.Drawing.Point(200, 41)
        Me.cboitem.Name = "cboitem"
        Me.cboitem.Size = New System.Drawing.Size(121, 26)
        Me.cboitem.TabIndex = 4
        '
        'txtQty1
        '
        Me.txtQty1.Location = New System.Drawing.Point(435, 41)
        Me.txtQty1.Name = "txtQty1"
        Me.txtQty1.Size = New System.Drawing.Size(84, 26)
        Me.txtQty1.TabIndex = 6
        '
        'btnprocess
        '
        Me.btnprocess.Location = New System.Drawing.Point(522, 39)
        Me.btnprocess.Name = "btnprocess"
        Me.btnprocess.Size = New System.Drawing.Size(65, 28)
        Me.btnprocess.TabIndex = 7
        Me.btnprocess.Text = "Process"
        Me.btnprocess.UseVisualStyleBackColor = True
        '
        'txtmcode
        '
        Me.txtmcode.ForeColor = System.Drawing.Color.Black
        Me.txtmcode.Location = New System.Drawing.Point(9, 41)
        Me.txtmcode.Name = "txtmcode"
        Me.txtmcode.ReadOnly = True
        Me.txtmcode.Size = New System.Drawing.Size(65, 26)
        Me.txtmcode.TabIndex = 2
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(433, 22)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(31, 18)
        Me.Label10.TabIndex = 20
        Me.Label10.Text = "Qty"
        '
        'dgv
        '
        Me.dgv.AllowUserToDeleteRows = False
        Me.dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colselect, Me.colslno, Me.colitmcode, Me.colcomp, Me.colitem, Me.colsubcat, Me.colQty, Me.colAvailQty, Me.colCheck, Me.colAvg, Me.colByOne})
        Me.dgv.Location = New System.Drawing.Point(16, 120)
        Me.dgv.Name = "dgv"
        Me.dgv.RowHeadersVisible = False
        Me.dgv.Size = New System.Drawing.Size(783, 168)
        Me.dgv.TabIndex = 9
        '
        'colselect
        '
        Me.colselect.HeaderText = ""
        Me.colselect.Name = "colselect"
        Me.colselect.ReadOnly = True
        Me.colselect.Text = "SELECT"
        Me.colselect.UseColumnTextForButtonValue = True
        Me.colselect.Width = 75
        '
        'colslno
        '
        Me.colslno.HeaderText = "Slno"
        Me.colslno.Name = "colslno"
        Me.colslno.ReadOnly = True
        Me.colslno.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colslno.Width = 60
        '
        'colitmcode
        '
        Me.colitmcode.HeaderText = "ItemCode"
        Me.colitmcode.Name = "colitmcode"
        Me.colitmcode.ReadOnly = True
        Me.colitmcode.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'colcomp
        '
        Me.colcomp.HeaderText = "Company:"
        Me.colcomp.Name = "colcomp"
        Me.colcomp.ReadOnly = True
        Me.colcomp.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colcomp.Width = 150
        '
        'colitem
        '
        Me.colitem.HeaderText = "Item:"
        Me.colitem.Name = "colitem"
        Me.colitem.ReadOnly = True
        Me.colitem.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colitem.Width = 150
        '
        'colsubcat
        '
        Me.colsubcat.HeaderText = "SubCategory:"
        Me.colsubcat.Name = "colsubcat"
        Me.colsubcat.ReadOnly = True
        Me.colsubcat.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'colQty
        '
        Me.colQty.HeaderText = "Qty Req:"
        Me.colQty.Name = "colQty"
        Me.colQty.ReadOnly = True
        Me.colQty.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'colAvailQty
        '
        Me.colAvailQty.HeaderText = "Avail.Qty"
        Me.colAvailQty.Name = "colAvailQty"
        Me.colAvailQty.ReadOnly = True
        Me.colAvailQty.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'colCheck
        '
        Me.colCheck.HeaderText = ""
        Me.colCheck.Name = "colCheck"
        Me.colCheck.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'colAvg
        '
        Me.colAvg.HeaderText = "AvgQty"
        Me.colAvg.Name = "colAvg"
        Me.colAvg.ReadOnly = True
        Me.colAvg.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colAvg.Visible = False
        '
        'colByOne
        '
        Me.colByOne.HeaderText = "By1"
        Me.colByOne.Name = "colByOne"
        Me.colByOne.ReadOnly = True
        Me.colByOne.Visible = False
        '
        'btnsearch
        '
        Me.btnsearch.Location = New System.Drawing.Point(924, 366)
        Me.btnsearch.Name = "btnsearch"
        Me.btnsearch.Size = New System.Drawing.Size(10, 23)
        Me.btnsearch.TabIndex = 2
        Me.btnsearch.Text = "Search"
        Me.btnsearch.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Cambria", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Red
        Me.Label11.Location = New System.Drawing.Point(20, 290)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(238, 20)
        Me.Label11.TabIndex = 28
        Me.Label11.Text = "Enter the Raw Materials Details"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(21, 312)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(68, 18)
        Me.Label12.TabIndex = 29
        Me.Label12.Text = "ItemCode"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(238, 312)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(80, 18)
        Me.Label13.TabIndex = 30
        Me.Label13.Text = "Item Name:"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(500, 312)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(78, 18)
        Me.Label14.TabIndex = 31
        Me.Label14.Text = "Batch Code"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(664, 309)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(31, 18)
        Me.Label15.TabIndex = 32
        Me.Label15.Text = "Qty"
        '
        'btnAdd
        '
        Me.btnAdd.Location = New System.Drawing.Point(740, 329)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(58, 27)
        Me.btnAdd.TabIndex = 14
        Me.btnAdd.Text = "Add"
        Me.btnAdd.UseVisualStyleBackColor = True
        '
        'txtitmcode
        '
        Me.txtitmcode.Enabled = False
        Me.txtitmcode.Location = New System.Drawing.Point(19, 330)
        Me.txtitmcode.Name = "txtitmcode"
        Me.txtitmcode.ReadOnly = True
        Me.txtitmcode.Size = New System.Drawing.Size(100, 26)
        Me.txtitmcode.TabIndex = 8
        '
        'cbobatchcode
        '
        Me.cbobatchcode.FormattingEnabled = True
        Me.cbobatchcode.Location = New System.Drawing.Point(501, 330)
        Me.cbobatchcode.Name = "cbobatchcode"
        Me.cbobatchcode.Size = New System.Drawing.Size(160, 26)
        Me.cbobatchcode.TabIndex = 12
        '
        'txtqty
        '
        Me.txtqty.Location = New System.Drawing.Point(667, 329)
        Me.txtqty.Name = "txtqty"
        Me.txtqty.Size = New System.Drawing.Size(68, 26)
        Me.txtqty.TabIndex = 13
        '
        'dgv1
        '
        Me.dgv1.AllowUserToDeleteRows = False
        Me.dgv1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colremove, Me.colmfid, Me.colslno1, Me.colitmcode1, Me.colcomp1, Me.colitem1, Me.colsubcat1, Me.colbatchcode, Me.colQty1, Me.colpurchase, Me.colMainitemCode})
        Me.dgv1.Location = New System.Drawing.Point(16, 361)
        Me.dgv1.Name = "dgv1"
        Me.dgv1.ReadOnly = True
        Me.dgv1.RowHeadersVisible = False
        Me.dgv1.Size = New System.Drawing.Size(783, 199)
        Me.dgv1.TabIndex = 17
        '
        'colremove
        '
        Me.colremove.HeaderText = ""
        Me.colremove.Name = "colremove"
        Me.colremove.ReadOnly = True
        Me.colremove.Text = "Remove"
        Me.colremove.UseColumnTextForButtonValue = True
        Me.colremove.Width = 75
        '
        'colmfid
        '
        Me.colmfid.HeaderText = "mfid"
        Me.colmfid.Name = "colmfid"
        Me.colmfid.ReadOnly = True
        Me.colmfid.Visible = False
        '
        'colslno1
        '
        Me.colslno1.HeaderText = "ItemSlno"
        Me.colslno1.Name = "colslno1"
        Me.colslno1.ReadOnly = True
        Me.colslno1.Width = 65
        '
        'colitmcode1
        '
        Me.colitmcode1.HeaderText = "ItemCode"
        Me.colitmcode1.Name = "colitmcode1"
        Me.colitmcode1.ReadOnly = True
        '
        'colcomp1
        '
        Me.colcomp1.HeaderText = "Company"
        Me.colcomp1.Name = "colcomp1"
        Me.colcomp1.ReadOnly = True
        '
        'colitem1
        '
        Me.colitem1.HeaderText = "Item"
        Me.colitem1.Name = "colitem1"
        Me.colitem1.ReadOnly = True
        '
        'colsubcat1
        '
        Me.colsubcat1.HeaderText = "SubCategory"
        Me.colsubcat1.Name = "colsubcat1"
        Me.colsubcat1.ReadOnly = True
        '
        'colbatchcode
        '
        Me.colbatchcode.HeaderText = "Batch Code"
        Me.colbatchcode.Name = "colbatchcode"
        Me.colbatchcode.ReadOnly = True
        Me.colbatchcode.Width = 120
        '
        'colQty1
        '
        Me.colQty1.HeaderText = "Qty"
        Me.colQty1.Name = "colQty1"
        Me.colQty1.ReadOnly = True
        Me.colQty1.Width = 65
        '
        'colpurchase
        '
        Me.colpurchase.HeaderText = "Purchase Price"
        Me.colpurchase.Name = "colpurchase"
        Me.colpurchase.ReadOnly = True
        Me.colpurchase.Width = 150
        '
        'colMainitemCode
        '
        Me.colMainitemCode.HeaderText = "Code"
        Me.colMainitemCode.Name = "colMainitemCode"
        Me.colMainitemCode.ReadOnly = True
        '
        'btnsubmit
        '
        Me.btnsubmit.Location = New System.Drawing.Point(234, 564)
        Me.btnsubmit.Name = "btnsubmit"
        Me.btnsubmit.Size = New System.Drawing.Size(87, 30)
        Me.btnsubmit.TabIndex = 15
        Me.btnsubmit.Text = "Submit"
        Me.btnsubmit.UseVisualStyleBackColor = True
        '
        'btnmodify
        '
        Me.btnmodify.Location = New System.Drawing.Point(323, 564)
        Me.btnmodify.Name = "btnmodify"
        Me.btnmodify.Size = New System.Drawing.Size(84, 30)
        Me.btnmodify.TabIndex = 16
        Me.btnmodify.Text = "Modify"
        Me.btnmodify.UseVisualStyleBackColor = True
        '
        'btndelete
        '
        Me.btndelete.Location = New System.Drawing.Point(410, 564)
        Me.btndelete.Name = "btndelete"
        Me.btndelete.Size = New System.Drawing.Size(87, 30)
        Me.btndelete.TabIndex = 17
        Me.btndelete.Text = "Delete"
        Me.btndelete.UseVisualStyleBackColor = True
        '
        'btnrefresh
        '
        Me.btnrefresh.Location = New System.Drawing.Point(497, 564)
        Me.btnrefresh.Name = "btnrefresh"
        Me.btnrefresh.Size = New System.Drawing.Size(89, 30)
        Me.btnrefresh.TabIndex = 18
        Me.btnrefresh.Text = "Refresh"
        Me.btnrefresh.UseVisualStyleBackColor = True
        '
        'cbosubcat
        '
        Me.cbosubcat.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbosubcat.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbosubcat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbosubcat.FormattingEnabled = True
        Me.cbosubcat.Location = New System.Drawing.Point(325, 41)
        Me.cbosubcat.Name = "cbosubcat"
        Me.cbosubcat.Size = New System.Drawing.Size(105, 26)
        Me.cbosubcat.TabIndex = 5
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(123, 312)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(71, 18)
        Me.Label16.TabIndex = 46
        Me.Label16.Text = "Company:"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(371, 312)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(91, 18)
        Me.Label17.TabIndex = 47
        Me.Label17.Text = "SubCategory:"
        '
        'txtsubcat
        '
        Me.txtsubcat.Location = New System.Drawing.Point(370, 330)
        Me.txtsubcat.Name = "txtsubcat"
        Me.txtsubcat.ReadOnly = True
        Me.txtsubcat.Size = New System.Drawing.Size(127, 26)
        Me.txtsubcat.TabIndex = 11
        '
        'txtitmname
        '
        Me.txtitmname.Location = New System.Drawing.Point(239, 330)
        Me.txtitmname.Name = "txtitmname"
        Me.txtitmname.ReadOnly = True
        Me.txtitmname.Size = New System.Drawing.Size(128, 26)
        Me.txtitmname.TabIndex = 10
        '
        'txtcomp
        '
        Me.txtcomp.Location = New System.Drawing.Point(122, 330)
        Me.txtcomp.Name = "txtcomp"
        Me.txtcomp.ReadOnly = True
        Me.txtcomp.Size = New System.Drawing.Size(114, 26)
        Me.txtcomp.TabIndex = 9
        '
        'lblprice
        '
        Me.lblprice.AutoSize = True
        Me.lblprice.Location = New System.Drawing.Point(754, 308)
        Me.lblprice.Name = "lblprice"
        Me.lblprice.Size = New System.Drawing.Size(13, 18)
        Me.lblprice.TabIndex = 50
        Me.lblprice.Text = "-"
        Me.lblprice.Visible = False
        '
        'lbltotal
        '
        Me.lbltotal.AutoSize = True
        Me.lbltotal.Location = New System.Drawing.Point(803, 173)
        Me.lbltotal.Name = "lbltotal"
        Me.lbltotal.Size = New System.Drawing.Size(13, 18)
        Me.lbltotal.TabIndex = 52
        Me.lbltotal.Text = "-"
        Me.lbltotal.Visible = False
        '
        'lblUP
        '
        Me.lblUP.AutoSize = True
        Me.lblUP.Location = New System.Drawing.Point(803, 312)
        Me.lblUP.Name = "lblUP"
        Me.lblUP.Size = New System.Drawing.Size(13, 18)
        Me.lblUP.TabIndex = 53
        Me.lblUP.Text = "-"
        Me.lblUP.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(805, 29)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(130, 18)
        Me.Label6.TabIndex = 55
        Me.Label6.Text = "....Production Cost..."
        '
        'txtdtls
        '
        Me.txtdtls.Location = New System.Drawing.Point(806, 52)
        Me.txtdtls.Multiline = True
        Me.txtdtls.Name = "txtdtls"
        Me.txtdtls.ReadOnly = True
        Me.txtdtls.Size = New System.Drawing.Size(128, 123)
        Me.txtdtls.TabIndex = 59
        Me.txtdtls.Visible = False
        '
        'txtup
        '
        Me.txtup.Location = New System.Drawing.Point(806, 197)
        Me.txtup.Multiline = True
        Me.txtup.Name = "txtup"
        Me.txtup.ReadOnly = True
        Me.txtup.Size = New System.Drawing.Size(128, 117)
        Me.txtup.TabIndex = 60
        Me.txtup.Visible = False
        '
        'txtsrchtot
        '
        Me.txtsrchtot.Location = New System.Drawing.Point(806, 52)
        Me.txtsrchtot.Multiline = True
        Me.txtsrchtot.Name = "txtsrchtot"
        Me.txtsrchtot.ReadOnly = True
        Me.txtsrchtot.Size = New System.Drawing.Size(128, 123)
        Me.txtsrchtot.TabIndex = 61
        Me.txtsrchtot.Visible = False
        '
        'txtsrchup
        '
        Me.txtsrchup.Location = New System.Drawing.Point(806, 197)
        Me.txtsrchup.Multiline = True
        Me.txtsrchup.Name = "txtsrchup"
        Me.txtsrchup.ReadOnly = True
        Me.txtsrchup.Size = New System.Drawing.Size(128, 117)
        Me.txtsrchup.TabIndex = 62
        Me.txtsrchup.Visible = False
        '
        'cbosearch
        '
        Me.cbosearch.FormattingEnabled = True
        Me.cbosearch.Location = New System.Drawing.Point(693, 5)
        Me.cbosearch.Name = "cbosearch"
        Me.cbosearch.Size = New System.Drawing.Size(92, 26)
        Me.cbosearch.TabIndex = 63
        '
        'BtnFind
        '
        Me.BtnFind.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnFind.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.BtnFind.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnFind.Location = New System.Drawing.Point(178, 5)
        Me.BtnFind.Name = "BtnFind"
        Me.BtnFind.Size = New System.Drawing.Size(36, 24)
        Me.BtnFind.TabIndex = 64
        Me.BtnFind.Text = "&Find"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cmbSearch)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.txtHqty)
        Me.GroupBox1.Controls.Add(Me.cboitem)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.cbocomp)
        Me.GroupBox1.Controls.Add(Me.txtQty1)
        Me.GroupBox1.Controls.Add(Me.btnprocess)
        Me.GroupBox1.Controls.Add(Me.txtmcode)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.cbosubcat)
        Me.GroupBox1.Controls.Add(Me.lblid1)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 33)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(784, 79)
        Me.GroupBox1.TabIndex = 65
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Details of Item to Manufacture"
        '
        'cmbSearch
        '
        Me.cmbSearch.DisplayMember = "Text"
        Me.cmbSearch.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbSearch.FormattingEnabled = True
        Me.cmbSearch.ItemHeight = 20
        Me.cmbSearch.Location = New System.Drawing.Point(593, 41)
        Me.cmbSearch.Name = "cmbSearch"
        Me.cmbSearch.Size = New System.Drawing.Size(124, 26)
        Me.cmbSearch.TabIndex = 68
        Me.cmbSearch.WatermarkText = "Purch.Order.No"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(645, 21)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(0, 16)
        Me.Label18.TabIndex = 67
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Button1.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Button1.Location = New System.Drawing.Point(721, 40)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(60, 28)
        Me.Button1.TabIndex = 22
        Me.Button1.Text = "&Order"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'txtHqty
        '
        Me.txtHqty.Location = New System.Drawing.Point(576, 9)
        Me.txtHqty.Name = "txtHqty"
        Me.txtHqty.ReadOnly = True
        Me.txtHqty.Size = New System.Drawing.Size(63, 26)
        Me.txtHqty.TabIndex = 21
        Me.txtHqty.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(216, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(78, 16)
        Me.Label1.TabIndex = 66
        Me.Label1.Text = "Manuf. No : "
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Slno"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn1.Width = 60
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "ItemCode"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Company:"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn3.Width = 150
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Item:"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn4.Width = 150
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "SubCategory:"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "Qty Required:"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn6.Width = 150
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "Slno"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn7.Visible = False
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "ItemCode"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn8.Visible = False
        Me.DataGridViewTextBoxColumn8.Width = 65
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "Spares Name"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn9.Visible = False
        Me.DataGridViewTextBoxColumn9.Width = 350
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "Batch Code"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Visible = False
        Me.DataGridViewTextBoxColumn10.Width = 65
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.HeaderText = "Qty"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Width = 65
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.HeaderText = "Purchase Price"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.HeaderText = "Qty"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Width = 120
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.HeaderText = "Purchase Price"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Width = 65
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.HeaderText = "Purchase Price"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.Width = 150
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.HeaderText = "Code"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.Width = 150
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.HeaderText = "Code"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.Width = 150
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.HeaderText = "Code"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.Width = 150
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.HeaderText = "Code"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        '
        'txtOrderNo
        '
        Me.txtOrderNo.DisplayMember = "Text"
        Me.txtOrderNo.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.txtOrderNo.FormattingEnabled = True
        Me.txtOrderNo.ItemHeight = 20
        Me.txtOrderNo.Location = New System.Drawing.Point(28, 4)
        Me.txtOrderNo.Name = "txtOrderNo"
        Me.txtOrderNo.Size = New System.Drawing.Size(150, 26)
        Me.txtOrderNo.TabIndex = 69
        Me.txtOrderNo.WatermarkText = "Manufact.Order.No"
        '
        'lblReq
        '
        Me.lblReq.AutoSize = True
        Me.lblReq.ForeColor = System.Drawing.Color.Red
        Me.lblReq.Location = New System.Drawing.Point(664, 290)
        Me.lblReq.Name = "lblReq"
        Me.lblReq.Size = New System.Drawing.Size(68, 18)
        Me.lblReq.TabIndex = 70
        Me.lblReq.Text = "Req.Qty : "
        '
        'ManufacturingItems
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.ClientSize = New System.Drawing.Size(937, 596)
        Me.Controls.Add(Me.lblReq)
        Me.Controls.Add(Me.txtOrderNo)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.BtnFind)
        Me.Controls.Add(Me.cbosearch)
        Me.Controls.Add(Me.txtsrchup)
        Me.Controls.Add(Me.txtsrchtot)
        Me.Controls.Add(Me.txtup)
        Me.Controls.Add(Me.txtdtls)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.lblUP)
        Me.Controls.Add(Me.lbltotal)
        Me.Controls.Add(Me.lblprice)
        Me.Controls.Add(Me.txtsubcat)
        Me.Controls.Add(Me.txtcomp)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.lblid)
        Me.Controls.Add(Me.btnrefresh)
        Me.Controls.Add(Me.btndelete)
        Me.Controls.Add(Me.btnmodify)
        Me.Controls.Add(Me.btnsubmit)
        Me.Controls.Add(Me.dgv1)
        Me.Controls.Add(Me.txtqty)
        Me.Controls.Add(Me.cbobatchcode)
        Me.Controls.Add(Me.txtitmname)
        Me.Controls.Add(Me.txtitmcode)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.btnsearch)
        Me.Controls.Add(Me.dgv)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.dtMItems)
        Me.Controls.Add(Me.txtsearch)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.GroupBox1)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.Name = "ManufacturingItems"
        Me.Text = "ManufacturingItems"
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgv1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
