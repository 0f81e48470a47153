<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ManufacturingItemsOld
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
        Me.lblid = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtsearch = New System.Windows.Forms.TextBox()
        Me.dtMItems = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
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
        Me.txtdtls = New System.Windows.Forms.TextBox()
        Me.txtup = New System.Windows.Forms.TextBox()
        Me.txtsrchtot = New System.Windows.Forms.TextBox()
        Me.txtsrchup = New System.Windows.Forms.TextBox()
        Me.cbosearch = New System.Windows.Forms.ComboBox()
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblid
        '
        Me.lblid.AutoSize = True
        Me.lblid.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblid.Location = New System.Drawing.Point(13, -2)
        Me.lblid.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblid.Name = "lblid"
        Me.lblid.Size = New System.Drawing.Size(26, 20)
        Me.lblid.TabIndex = 0
        Me.lblid.Text = "ID"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(194, 3)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 18)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Date:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(477, 5)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(115, 18)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "ManufacturingID"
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
        Me.dtMItems.Location = New System.Drawing.Point(240, 0)
        Me.dtMItems.Name = "dtMItems"
        Me.dtMItems.Size = New System.Drawing.Size(115, 26)
        Me.dtMItems.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(13, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(276, 20)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = ".........Manufactured Item Details........"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(13, 43)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(68, 18)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "ItemCode"
        '
        'lblid1
        '
        Me.lblid1.AutoSize = True
        Me.lblid1.Location = New System.Drawing.Point(389, 3)
        Me.lblid1.Name = "lblid1"
        Me.lblid1.Size = New System.Drawing.Size(23, 18)
        Me.lblid1.TabIndex = 9
        Me.lblid1.Text = "ID"
        Me.lblid1.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(117, 43)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(71, 18)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Company:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(248, 42)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(41, 18)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = "Item:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(396, 46)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(0, 18)
        Me.Label8.TabIndex = 12
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(383, 43)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(91, 18)
        Me.Label9.TabIndex = 13
        Me.Label9.Text = "SubCategory:"
        '
        'cbocomp
        '
        Me.cbocomp.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbocomp.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbocomp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbocomp.FormattingEnabled = True
        Me.cbocomp.Location = New System.Drawing.Point(115, 63)
        Me.cbocomp.Name = "cbocomp"
        Me.cbocomp.Size = New System.Drawing.Size(121, 26)
        Me.cbocomp.TabIndex = 4
        '
        'cboitem
        '
        Me.cboitem.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cboitem.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboitem.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboitem.FormattingEnabled = True
        Me.cboitem.Location = New System.Drawing.Point(247, 64)
        Me.cboitem.Name = "cboitem"
        Me.cboitem.Size = New System.Drawing.Size(121, 26)
        Me.cboitem.TabIndex = 5
        '
        'txtQty1
        '
        Me.txtQty1.Location = New System.Drawing.Point(503, 64)
        Me.txtQty1.Name = "txtQty1"
        Me.txtQty1.Size = New System.Drawing.Size(84, 26)
        Me.txtQty1.TabIndex = 7
        '
        'btnprocess
        '
        Me.btnprocess.Location = New System.Drawing.Point(635, 64)
        Me.btnprocess.Name = "btnprocess"
        Me.btnprocess.Size = New System.Drawing.Size(85, 26)
        Me.btnprocess.TabIndex = 8
        Me.btnprocess.Text = "Process"
        Me.btnprocess.UseVisualStyleBackColor = True
        '
        'txtmcode
        '
        Me.txtmcode.ForeColor = System.Drawing.Color.Black
        Me.txtmcode.Location = New System.Drawing.Point(7, 63)
        Me.txtmcode.Name = "txtmcode"
        Me.txtmcode.ReadOnly = True
        Me.txtmcode.Size = New System.Drawing.Size(100, 26)
        Me.txtmcode.TabIndex = 3
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(501, 44)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(63, 18)
        Me.Label10.TabIndex = 20
        Me.Label10.Text = "Quantity"
        '
        'dgv
        '
        Me.dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colselect, Me.colslno, Me.colitmcode, Me.colcomp, Me.colitem, Me.colsubcat, Me.colQty})
        Me.dgv.Location = New System.Drawing.Point(16, 96)
        Me.dgv.Name = "dgv"
        Me.dgv.ReadOnly = True
        Me.dgv.RowHeadersVisible = False
        Me.dgv.Size = New System.Drawing.Size(769, 193)
        Me.dgv.TabIndex = 9
        '
        'colselect
        '
        Me.colselect.HeaderText = ""
        Me.colselect.Name = "colselect"
        Me.colselect.Text = "SELECT"
        Me.colselect.UseColumnTextForButtonValue = True
        '
        'colslno
        '
        Me.colslno.HeaderText = "Slno"
        Me.colslno.Name = "colslno"
        '
        'colitmcode
        '
        Me.colitmcode.HeaderText = "ItemCode"
        Me.colitmcode.Name = "colitmcode"
        '
        'colcomp
        '
        Me.colcomp.HeaderText = "Company:"
        Me.colcomp.Name = "colcomp"
        Me.colcomp.Width = 150
        '
        'colitem
        '
        Me.colitem.HeaderText = "Item:"
        Me.colitem.Name = "colitem"
        Me.colitem.Width = 150
        '
        'colsubcat
        '
        Me.colsubcat.HeaderText = "SubCategory:"
        Me.colsubcat.Name = "colsubcat"
        '
        'colQty
        '
        Me.colQty.HeaderText = "Qty Required:"
        Me.colQty.Name = "colQty"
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
        Me.Label11.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(20, 291)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(201, 20)
        Me.Label11.TabIndex = 28
        Me.Label11.Text = ".......Ingredients Details......"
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
        Me.Label13.Location = New System.Drawing.Point(242, 310)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(80, 18)
        Me.Label13.TabIndex = 30
        Me.Label13.Text = "Item Name:"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(472, 310)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(78, 18)
        Me.Label14.TabIndex = 31
        Me.Label14.Text = "Batch Code"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(615, 308)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(67, 18)
        Me.Label15.TabIndex = 32
        Me.Label15.Text = "Quantity:"
        '
        'btnAdd
        '
        Me.btnAdd.Location = New System.Drawing.Point(710, 331)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(75, 23)
        Me.btnAdd.TabIndex = 16
        Me.btnAdd.Text = "Add"
        Me.btnAdd.UseVisualStyleBackColor = True
        '
        'txtitmcode
        '
        Me.txtitmcode.Enabled = False
        Me.txtitmcode.Location = New System.Drawing.Point(19, 332)
        Me.txtitmcode.Name = "txtitmcode"
        Me.txtitmcode.ReadOnly = True
        Me.txtitmcode.Size = New System.Drawing.Size(100, 26)
        Me.txtitmcode.TabIndex = 10
        '
        'cbobatchcode
        '
        Me.cbobatchcode.FormattingEnabled = True
        Me.cbobatchcode.Location = New System.Drawing.Point(473, 331)
        Me.cbobatchcode.Name = "cbobatchcode"
        Me.cbobatchcode.Size = New System.Drawing.Size(135, 26)
        Me.cbobatchcode.TabIndex = 14
        '
        'txtqty
        '
        Me.txtqty.Location = New System.Drawing.Point(614, 329)
        Me.txtqty.Name = "txtqty"
        Me.txtqty.Size = New System.Drawing.Size(79, 26)
        Me.txtqty.TabIndex = 15
        '
        'dgv1
        '
        Me.dgv1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colremove, Me.colmfid, Me.colslno1, Me.colitmcode1, Me.colcomp1, Me.colitem1, Me.colsubcat1, Me.colbatchcode, Me.colQty1, Me.colpurchase})
        Me.dgv1.Location = New System.Drawing.Point(12, 361)
        Me.dgv1.Name = "dgv1"
        Me.dgv1.ReadOnly = True
        Me.dgv1.RowHeadersVisible = False
        Me.dgv1.Size = New System.Drawing.Size(773, 212)
        Me.dgv1.TabIndex = 17
        '
        'colremove
        '
        Me.colremove.HeaderText = ""
        Me.colremove.Name = "colremove"
        Me.colremove.Text = "Remove"
        Me.colremove.UseColumnTextForButtonValue = True
        Me.colremove.Width = 75
        '
        'colmfid
        '
        Me.colmfid.HeaderText = "mfid"
        Me.colmfid.Name = "colmfid"
        Me.colmfid.Visible = False
        '
        'colslno1
        '
        Me.colslno1.HeaderText = "ItemSlno"
        Me.colslno1.Name = "colslno1"
        Me.colslno1.Width = 65
        '
        'colitmcode1
        '
        Me.colitmcode1.HeaderText = "ItemCode"
        Me.colitmcode1.Name = "colitmcode1"
        '
        'colcomp1
        '
        Me.colcomp1.HeaderText = "Company"
        Me.colcomp1.Name = "colcomp1"
        '
        'colitem1
        '
        Me.colitem1.HeaderText = "Item"
        Me.colitem1.Name = "colitem1"
        '
        'colsubcat1
        '
        Me.colsubcat1.HeaderText = "SubCategory"
        Me.colsubcat1.Name = "colsubcat1"
        '
        'colbatchcode
        '
        Me.colbatchcode.HeaderText = "Batch Code"
        Me.colbatchcode.Name = "colbatchcode"
        '
        'colQty1
        '
        Me.colQty1.HeaderText = "Qty"
        Me.colQty1.Name = "colQty1"
        Me.colQty1.Width = 65
        '
        'colpurchase
        '
        Me.colpurchase.HeaderText = "Purchase Price"
        Me.colpurchase.Name = "colpurchase"
        '
        'btnsubmit
        '
        Me.btnsubmit.Location = New System.Drawing.Point(34, 587)
        Me.btnsubmit.Name = "btnsubmit"
        Me.btnsubmit.Size = New System.Drawing.Size(87, 30)
        Me.btnsubmit.TabIndex = 18
        Me.btnsubmit.Text = "Submit"
        Me.btnsubmit.UseVisualStyleBackColor = True
        '
        'btnmodify
        '
        Me.btnmodify.Location = New System.Drawing.Point(138, 587)
        Me.btnmodify.Name = "btnmodify"
        Me.btnmodify.Size = New System.Drawing.Size(84, 30)
        Me.btnmodify.TabIndex = 19
        Me.btnmodify.Text = "Modify"
        Me.btnmodify.UseVisualStyleBackColor = True
        '
        'btndelete
        '
        Me.btndelete.Location = New System.Drawing.Point(244, 587)
        Me.btndelete.Name = "btndelete"
        Me.btndelete.Size = New System.Drawing.Size(87, 30)
        Me.btndelete.TabIndex = 20
        Me.btndelete.Text = "Delete"
        Me.btndelete.UseVisualStyleBackColor = True
        '
        'btnrefresh
        '
        Me.btnrefresh.Location = New System.Drawing.Point(350, 587)
        Me.btnrefresh.Name = "btnrefresh"
        Me.btnrefresh.Size = New System.Drawing.Size(89, 30)
        Me.btnrefresh.TabIndex = 21
        Me.btnrefresh.Text = "Refresh"
        Me.btnrefresh.UseVisualStyleBackColor = True
        '
        'cbosubcat
        '
        Me.cbosubcat.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbosubcat.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbosubcat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbosubcat.FormattingEnabled = True
        Me.cbosubcat.Location = New System.Drawing.Point(382, 64)
        Me.cbosubcat.Name = "cbosubcat"
        Me.cbosubcat.Size = New System.Drawing.Size(105, 26)
        Me.cbosubcat.TabIndex = 6
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(132, 312)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(71, 18)
        Me.Label16.TabIndex = 46
        Me.Label16.Text = "Company:"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(357, 309)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(91, 18)
        Me.Label17.TabIndex = 47
        Me.Label17.Text = "SubCategory:"
        '
        'txtsubcat
        '
        Me.txtsubcat.Location = New System.Drawing.Point(356, 331)
        Me.txtsubcat.Name = "txtsubcat"
        Me.txtsubcat.ReadOnly = True
        Me.txtsubcat.Size = New System.Drawing.Size(100, 26)
        Me.txtsubcat.TabIndex = 13
        '
        'txtitmname
        '
        Me.txtitmname.Location = New System.Drawing.Point(243, 331)
        Me.txtitmname.Name = "txtitmname"
        Me.txtitmname.ReadOnly = True
        Me.txtitmname.Size = New System.Drawing.Size(93, 26)
        Me.txtitmname.TabIndex = 12
        '
        'txtcomp
        '
        Me.txtcomp.Location = New System.Drawing.Point(131, 333)
        Me.txtcomp.Name = "txtcomp"
        Me.txtcomp.ReadOnly = True
        Me.txtcomp.Size = New System.Drawing.Size(100, 26)
        Me.txtcomp.TabIndex = 11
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
        Me.lbltotal.Location = New System.Drawing.Point(791, 106)
        Me.lbltotal.Name = "lbltotal"
        Me.lbltotal.Size = New System.Drawing.Size(13, 18)
        Me.lbltotal.TabIndex = 52
        Me.lbltotal.Text = "-"
        Me.lbltotal.Visible = False
        '
        'lblUP
        '
        Me.lblUP.AutoSize = True
        Me.lblUP.Location = New System.Drawing.Point(791, 183)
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
        Me.Label6.Size = New System.Drawing.Size(102, 18)
        Me.Label6.TabIndex = 55
        Me.Label6.Text = "....Cost Details..."
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Slno"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "ItemCode"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Company:"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Width = 150
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Item:"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Width = 150
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "SubCategory:"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "Qty Required:"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "Slno"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.Visible = False
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "ItemCode"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "Spares Name"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.Width = 350
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "Batch Code"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.HeaderText = "Qty"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.HeaderText = "Purchase Price"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.HeaderText = "Qty"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.HeaderText = "Purchase Price"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.HeaderText = "Purchase Price"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        '
        'txtdtls
        '
        Me.txtdtls.Location = New System.Drawing.Point(791, 50)
        Me.txtdtls.Multiline = True
        Me.txtdtls.Name = "txtdtls"
        Me.txtdtls.ReadOnly = True
        Me.txtdtls.Size = New System.Drawing.Size(139, 58)
        Me.txtdtls.TabIndex = 59
        Me.txtdtls.Visible = False
        '
        'txtup
        '
        Me.txtup.Location = New System.Drawing.Point(791, 127)
        Me.txtup.Multiline = True
        Me.txtup.Name = "txtup"
        Me.txtup.ReadOnly = True
        Me.txtup.Size = New System.Drawing.Size(139, 53)
        Me.txtup.TabIndex = 60
        Me.txtup.Visible = False
        '
        'txtsrchtot
        '
        Me.txtsrchtot.Location = New System.Drawing.Point(791, 50)
        Me.txtsrchtot.Multiline = True
        Me.txtsrchtot.Name = "txtsrchtot"
        Me.txtsrchtot.ReadOnly = True
        Me.txtsrchtot.Size = New System.Drawing.Size(143, 57)
        Me.txtsrchtot.TabIndex = 61
        Me.txtsrchtot.Visible = False
        '
        'txtsrchup
        '
        Me.txtsrchup.Location = New System.Drawing.Point(791, 127)
        Me.txtsrchup.Multiline = True
        Me.txtsrchup.Name = "txtsrchup"
        Me.txtsrchup.ReadOnly = True
        Me.txtsrchup.Size = New System.Drawing.Size(143, 49)
        Me.txtsrchup.TabIndex = 62
        Me.txtsrchup.Visible = False
        '
        'cbosearch
        '
        Me.cbosearch.FormattingEnabled = True
        Me.cbosearch.Location = New System.Drawing.Point(599, 3)
        Me.cbosearch.Name = "cbosearch"
        Me.cbosearch.Size = New System.Drawing.Size(121, 26)
        Me.cbosearch.TabIndex = 63
        '
        'ManufacturingItems
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(937, 621)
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
        Me.Controls.Add(Me.cbosubcat)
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
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txtmcode)
        Me.Controls.Add(Me.btnprocess)
        Me.Controls.Add(Me.txtQty1)
        Me.Controls.Add(Me.cboitem)
        Me.Controls.Add(Me.cbocomp)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.lblid1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.dtMItems)
        Me.Controls.Add(Me.txtsearch)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblid)
        Me.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "ManufacturingItems"
        Me.Text = "ManufacturingItems"
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgv1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblid As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtsearch As System.Windows.Forms.TextBox
    Friend WithEvents dtMItems As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblid1 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cbocomp As System.Windows.Forms.ComboBox
    Friend WithEvents cboitem As System.Windows.Forms.ComboBox
    Friend WithEvents txtQty1 As System.Windows.Forms.TextBox
    Friend WithEvents btnprocess As System.Windows.Forms.Button
    Friend WithEvents txtmcode As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents dgv As System.Windows.Forms.DataGridView
    Friend WithEvents btnsearch As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents txtitmcode As System.Windows.Forms.TextBox
    Friend WithEvents cbobatchcode As System.Windows.Forms.ComboBox
    Friend WithEvents txtqty As System.Windows.Forms.TextBox
    Friend WithEvents dgv1 As System.Windows.Forms.DataGridView
    Friend WithEvents btnsubmit As System.Windows.Forms.Button
    Friend WithEvents btnmodify As System.Windows.Forms.Button
    Friend WithEvents btndelete As System.Windows.Forms.Button
    Friend WithEvents btnrefresh As System.Windows.Forms.Button
    Friend WithEvents cbosubcat As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtsubcat As System.Windows.Forms.TextBox
    Friend WithEvents txtitmname As System.Windows.Forms.TextBox
    Friend WithEvents txtcomp As System.Windows.Forms.TextBox
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblprice As System.Windows.Forms.Label
    Friend WithEvents colselect As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents colslno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colitmcode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colcomp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colitem As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colsubcat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lbltotal As System.Windows.Forms.Label
    Friend WithEvents lblUP As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtdtls As System.Windows.Forms.TextBox
    Friend WithEvents txtup As System.Windows.Forms.TextBox
    Friend WithEvents txtsrchtot As System.Windows.Forms.TextBox
    Friend WithEvents txtsrchup As System.Windows.Forms.TextBox
    Friend WithEvents cbosearch As System.Windows.Forms.ComboBox
    Friend WithEvents colremove As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents colmfid As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colslno1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colitmcode1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colcomp1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colitem1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colsubcat1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colbatchcode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colQty1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colpurchase As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
