Partial Class StockTransfer
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.txtTo = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtcode = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.dgviewitem = New System.Windows.Forms.DataGridView()
        Me.bntremove = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.cboitem = New System.Windows.Forms.ComboBox()
        Me.cbocompany = New System.Windows.Forms.ComboBox()
        Me.labelqty = New System.Windows.Forms.Label()
        Me.cbobcode = New System.Windows.Forms.ComboBox()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.txtQty = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtrack = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.btnsave = New System.Windows.Forms.Button()
        Me.dtp1 = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblid = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.btnsearch = New System.Windows.Forms.Button()
        Me.txtsearchpno = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.btnmodify = New System.Windows.Forms.Button()
        Me.btnrefresh = New System.Windows.Forms.Button()
        Me.txtfyear = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cboSubcat = New System.Windows.Forms.ComboBox()
        Me.lblQty = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtTax = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ComboBoxEx1 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.btnonlinesave = New System.Windows.Forms.Button()
        Me.btnonline_modify = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtToName = New System.Windows.Forms.TextBox()
        Me.txtAddress = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtTransporter = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtTransporterNo = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtTotTaxable = New System.Windows.Forms.TextBox()
        Me.txtTotCgst = New System.Windows.Forms.TextBox()
        Me.txtTotSgst = New System.Windows.Forms.TextBox()
        Me.txtTotValue = New System.Windows.Forms.TextBox()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.txtUp = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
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
        Me.colslno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colitemcode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colcompany = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colItem = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colSubcategory = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colqty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTaxable = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTaxper = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colcgstper = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCgstAmt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colsgstper = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colSgstAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colIgstPer = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colIGST = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTotVal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colrack = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colbcode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dgviewitem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtTo
        '
        Me.txtTo.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtTo.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtTo.Location = New System.Drawing.Point(151, 54)
        Me.txtTo.Name = "txtTo"
        Me.txtTo.Size = New System.Drawing.Size(355, 26)
        Me.txtTo.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(2, 57)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(147, 19)
        Me.Label3.TabIndex = 17
        Me.Label3.Text = "Remarks/Naration :"
        '
        'txtcode
        '
        Me.txtcode.Location = New System.Drawing.Point(151, 20)
        Me.txtcode.Name = "txtcode"
        Me.txtcode.Size = New System.Drawing.Size(83, 26)
        Me.txtcode.TabIndex = 243
        Me.txtcode.Visible = False
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Location = New System.Drawing.Point(7, 194)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(83, 19)
        Me.Label21.TabIndex = 244
        Me.Label21.Text = "Item Code:"
        Me.Label21.Visible = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(277, 193)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(40, 19)
        Me.Label11.TabIndex = 241
        Me.Label11.Text = "Item"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Location = New System.Drawing.Point(565, 194)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(87, 19)
        Me.Label28.TabIndex = 246
        Me.Label28.Text = "Batch Code"
        '
        'dgviewitem
        '
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Silver
        Me.dgviewitem.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgviewitem.BackgroundColor = System.Drawing.Color.DimGray
        Me.dgviewitem.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgviewitem.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.bntremove, Me.colslno, Me.colitemcode, Me.colcompany, Me.colItem, Me.colSubcategory, Me.colqty, Me.colPrice, Me.colTaxable, Me.colTaxper, Me.colcgstper, Me.colCgstAmt, Me.colsgstper, Me.colSgstAmount, Me.colIgstPer, Me.colIGST, Me.colTotVal, Me.colrack, Me.colbcode})
        Me.dgviewitem.Location = New System.Drawing.Point(6, 249)
        Me.dgviewitem.Name = "dgviewitem"
        Me.dgviewitem.ReadOnly = True
        Me.dgviewitem.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.dgviewitem.RowHeadersVisible = False
        Me.dgviewitem.Size = New System.Drawing.Size(1074, 288)
        Me.dgviewitem.TabIndex = 234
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
        'cboitem
        '
        Me.cboitem.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cboitem.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboitem.FormattingEnabled = True
        Me.cboitem.Location = New System.Drawing.Point(236, 215)
        Me.cboitem.Name = "cboitem"
        Me.cboitem.Size = New System.Drawing.Size(183, 27)
        Me.cboitem.TabIndex = 2
        '
        'cbocompany
        '
        Me.cbocompany.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbocompany.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbocompany.FormattingEnabled = True
        Me.cbocompany.Location = New System.Drawing.Point(23, 215)
        Me.cbocompany.Name = "cbocompany"
        Me.cbocompany.Size = New System.Drawing.Size(211, 27)
        Me.cbocompany.TabIndex = 1
        '
        'labelqty
        '
        Me.labelqty.AutoSize = True
        Me.labelqty.BackColor = System.Drawing.Color.Transparent
        Me.labelqty.Location = New System.Drawing.Point(686, 193)
        Me.labelqty.Name = "labelqty"
        Me.labelqty.Size = New System.Drawing.Size(67, 19)
        Me.labelqty.TabIndex = 235
        Me.labelqty.Text = "Quantity"
        '
        'cbobcode
        '
        Me.cbobcode.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbobcode.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbobcode.FormattingEnabled = True
        Me.cbobcode.Location = New System.Drawing.Point(550, 215)
        Me.cbobcode.Name = "cbobcode"
        Me.cbobcode.Size = New System.Drawing.Size(133, 27)
        Me.cbobcode.TabIndex = 4
        '
        'btnAdd
        '
        Me.btnAdd.BackColor = System.Drawing.Color.Transparent
        Me.btnAdd.Location = New System.Drawing.Point(1022, 215)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(48, 28)
        Me.btnAdd.TabIndex = 7
        Me.btnAdd.Text = "Add "
        Me.btnAdd.UseVisualStyleBackColor = False
        '
        'txtQty
        '
        Me.txtQty.Location = New System.Drawing.Point(687, 215)
        Me.txtQty.Name = "txtQty"
        Me.txtQty.Size = New System.Drawing.Size(90, 26)
        Me.txtQty.TabIndex = 5
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(85, 196)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(74, 19)
        Me.Label7.TabIndex = 230
        Me.Label7.Text = "Company"
        '
        'txtrack
        '
        Me.txtrack.Location = New System.Drawing.Point(780, 215)
        Me.txtrack.Name = "txtrack"
        Me.txtrack.Size = New System.Drawing.Size(68, 26)
        Me.txtrack.TabIndex = 6
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(788, 193)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(42, 19)
        Me.Label8.TabIndex = 240
        Me.Label8.Text = "Rack"
        '
        'btnsave
        '
        Me.btnsave.Location = New System.Drawing.Point(742, 595)
        Me.btnsave.Name = "btnsave"
        Me.btnsave.Size = New System.Drawing.Size(59, 27)
        Me.btnsave.TabIndex = 8
        Me.btnsave.Text = "Save"
        Me.btnsave.UseVisualStyleBackColor = True
        '
        'dtp1
        '
        Me.dtp1.Location = New System.Drawing.Point(376, 25)
        Me.dtp1.Name = "dtp1"
        Me.dtp1.Size = New System.Drawing.Size(130, 26)
        Me.dtp1.TabIndex = 249
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(321, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(49, 19)
        Me.Label1.TabIndex = 250
        Me.Label1.Text = "Date :"
        '
        'lblid
        '
        Me.lblid.AutoSize = True
        Me.lblid.BackColor = System.Drawing.Color.Transparent
        Me.lblid.Location = New System.Drawing.Point(82, 29)
        Me.lblid.Name = "lblid"
        Me.lblid.Size = New System.Drawing.Size(18, 19)
        Me.lblid.TabIndex = 251
        Me.lblid.Text = "0"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(45, 29)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(34, 19)
        Me.Label2.TabIndex = 252
        Me.Label2.Text = "ID :"
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.btnsearch)
        Me.GroupBox2.Controls.Add(Me.txtsearchpno)
        Me.GroupBox2.Controls.Add(Me.Label25)
        Me.GroupBox2.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox2.Location = New System.Drawing.Point(697, 3)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(211, 56)
        Me.GroupBox2.TabIndex = 253
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Search to Modify"
        '
        'btnsearch
        '
        Me.btnsearch.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnsearch.ForeColor = System.Drawing.Color.Black
        Me.btnsearch.Location = New System.Drawing.Point(145, 21)
        Me.btnsearch.Name = "btnsearch"
        Me.btnsearch.Size = New System.Drawing.Size(58, 29)
        Me.btnsearch.TabIndex = 28
        Me.btnsearch.Text = "Search"
        Me.btnsearch.UseVisualStyleBackColor = True
        '
        'txtsearchpno
        '
        Me.txtsearchpno.Location = New System.Drawing.Point(48, 21)
        Me.txtsearchpno.Name = "txtsearchpno"
        Me.txtsearchpno.Size = New System.Drawing.Size(92, 26)
        Me.txtsearchpno.TabIndex = 223
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Location = New System.Drawing.Point(10, 24)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(34, 19)
        Me.Label25.TabIndex = 224
        Me.Label25.Text = "ID :"
        '
        'btnmodify
        '
        Me.btnmodify.Location = New System.Drawing.Point(806, 595)
        Me.btnmodify.Name = "btnmodify"
        Me.btnmodify.Size = New System.Drawing.Size(73, 27)
        Me.btnmodify.TabIndex = 9
        Me.btnmodify.Text = "Modify"
        Me.btnmodify.UseVisualStyleBackColor = True
        '
        'btnrefresh
        '
        Me.btnrefresh.Location = New System.Drawing.Point(880, 595)
        Me.btnrefresh.Name = "btnrefresh"
        Me.btnrefresh.Size = New System.Drawing.Size(72, 27)
        Me.btnrefresh.TabIndex = 10
        Me.btnrefresh.Text = "Refresh"
        Me.btnrefresh.UseVisualStyleBackColor = True
        '
        'txtfyear
        '
        Me.txtfyear.Enabled = False
        Me.txtfyear.Location = New System.Drawing.Point(512, 26)
        Me.txtfyear.Name = "txtfyear"
        Me.txtfyear.Size = New System.Drawing.Size(179, 26)
        Me.txtfyear.TabIndex = 256
        Me.txtfyear.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(435, 192)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(101, 19)
        Me.Label4.TabIndex = 257
        Me.Label4.Text = "Sub Category"
        '
        'cboSubcat
        '
        Me.cboSubcat.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cboSubcat.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboSubcat.FormattingEnabled = True
        Me.cboSubcat.Location = New System.Drawing.Point(421, 215)
        Me.cboSubcat.Name = "cboSubcat"
        Me.cboSubcat.Size = New System.Drawing.Size(127, 27)
        Me.cboSubcat.TabIndex = 3
        '
        'lblQty
        '
        Me.lblQty.AutoSize = True
        Me.lblQty.Location = New System.Drawing.Point(750, 192)
        Me.lblQty.Name = "lblQty"
        Me.lblQty.Size = New System.Drawing.Size(32, 19)
        Me.lblQty.TabIndex = 258
        Me.lblQty.Text = "Qty"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Cambria", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Red
        Me.Label5.Location = New System.Drawing.Point(7, 1)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(137, 22)
        Me.Label5.TabIndex = 259
        Me.Label5.Text = "Stock Transfer"
        '
        'txtTax
        '
        Me.txtTax.Location = New System.Drawing.Point(851, 215)
        Me.txtTax.Name = "txtTax"
        Me.txtTax.Size = New System.Drawing.Size(51, 26)
        Me.txtTax.TabIndex = 260
        Me.txtTax.Text = "0"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(851, 193)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(47, 19)
        Me.Label6.TabIndex = 261
        Me.Label6.Text = "Tax%"
        '
        'ComboBoxEx1
        '
        Me.ComboBoxEx1.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.ComboBoxEx1.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxEx1.DisplayMember = "Text"
        Me.ComboBoxEx1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboBoxEx1.FormattingEnabled = True
        Me.ComboBoxEx1.ItemHeight = 20
        Me.ComboBoxEx1.Location = New System.Drawing.Point(7, 214)
        Me.ComboBoxEx1.Name = "ComboBoxEx1"
        Me.ComboBoxEx1.Size = New System.Drawing.Size(539, 26)
        Me.ComboBoxEx1.TabIndex = 262
        '
        'btnonlinesave
        '
        Me.btnonlinesave.Location = New System.Drawing.Point(476, 596)
        Me.btnonlinesave.Name = "btnonlinesave"
        Me.btnonlinesave.Size = New System.Drawing.Size(118, 27)
        Me.btnonlinesave.TabIndex = 263
        Me.btnonlinesave.Text = "Save To Online"
        Me.btnonlinesave.UseVisualStyleBackColor = True
        '
        'btnonline_modify
        '
        Me.btnonline_modify.Location = New System.Drawing.Point(597, 596)
        Me.btnonline_modify.Name = "btnonline_modify"
        Me.btnonline_modify.Size = New System.Drawing.Size(138, 27)
        Me.btnonline_modify.TabIndex = 264
        Me.btnonline_modify.Text = "Modify To Online"
        Me.btnonline_modify.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.Green
        Me.Label9.Location = New System.Drawing.Point(0, 594)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(12, 19)
        Me.Label9.TabIndex = 266
        Me.Label9.Text = "."
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(12, 89)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(30, 19)
        Me.Label10.TabIndex = 267
        Me.Label10.Text = "To:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(12, 118)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(74, 19)
        Me.Label12.TabIndex = 268
        Me.Label12.Text = "Address :"
        '
        'txtToName
        '
        Me.txtToName.Location = New System.Drawing.Point(151, 86)
        Me.txtToName.Name = "txtToName"
        Me.txtToName.Size = New System.Drawing.Size(355, 26)
        Me.txtToName.TabIndex = 269
        '
        'txtAddress
        '
        Me.txtAddress.Location = New System.Drawing.Point(151, 118)
        Me.txtAddress.Multiline = True
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(355, 46)
        Me.txtAddress.TabIndex = 270
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(511, 86)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(97, 19)
        Me.Label13.TabIndex = 271
        Me.Label13.Text = "Transporter:"
        '
        'txtTransporter
        '
        Me.txtTransporter.Location = New System.Drawing.Point(642, 86)
        Me.txtTransporter.Name = "txtTransporter"
        Me.txtTransporter.Size = New System.Drawing.Size(294, 26)
        Me.txtTransporter.TabIndex = 272
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(512, 121)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(124, 19)
        Me.Label14.TabIndex = 273
        Me.Label14.Text = "Transporter No.:"
        '
        'txtTransporterNo
        '
        Me.txtTransporterNo.Location = New System.Drawing.Point(642, 118)
        Me.txtTransporterNo.Name = "txtTransporterNo"
        Me.txtTransporterNo.Size = New System.Drawing.Size(294, 26)
        Me.txtTransporterNo.TabIndex = 274
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Cambria", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(321, 553)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(92, 19)
        Me.Label15.TabIndex = 275
        Me.Label15.Text = "Total CGST:"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Cambria", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(563, 553)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(91, 19)
        Me.Label16.TabIndex = 276
        Me.Label16.Text = "Total SGST:"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Cambria", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(53, 553)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(112, 19)
        Me.Label17.TabIndex = 277
        Me.Label17.Text = "Total Taxable:"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Cambria", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(802, 553)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(95, 19)
        Me.Label18.TabIndex = 278
        Me.Label18.Text = "Total Value:"
        '
        'txtTotTaxable
        '
        Me.txtTotTaxable.Font = New System.Drawing.Font("Cambria", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotTaxable.Location = New System.Drawing.Point(171, 546)
        Me.txtTotTaxable.Name = "txtTotTaxable"
        Me.txtTotTaxable.ReadOnly = True
        Me.txtTotTaxable.Size = New System.Drawing.Size(143, 26)
        Me.txtTotTaxable.TabIndex = 279
        '
        'txtTotCgst
        '
        Me.txtTotCgst.Font = New System.Drawing.Font("Cambria", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotCgst.Location = New System.Drawing.Point(415, 546)
        Me.txtTotCgst.Name = "txtTotCgst"
        Me.txtTotCgst.ReadOnly = True
        Me.txtTotCgst.Size = New System.Drawing.Size(143, 26)
        Me.txtTotCgst.TabIndex = 280
        '
        'txtTotSgst
        '
        Me.txtTotSgst.Font = New System.Drawing.Font("Cambria", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotSgst.Location = New System.Drawing.Point(656, 546)
        Me.txtTotSgst.Name = "txtTotSgst"
        Me.txtTotSgst.ReadOnly = True
        Me.txtTotSgst.Size = New System.Drawing.Size(143, 26)
        Me.txtTotSgst.TabIndex = 281
        '
        'txtTotValue
        '
        Me.txtTotValue.Font = New System.Drawing.Font("Cambria", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotValue.Location = New System.Drawing.Point(904, 546)
        Me.txtTotValue.Name = "txtTotValue"
        Me.txtTotValue.ReadOnly = True
        Me.txtTotValue.Size = New System.Drawing.Size(173, 26)
        Me.txtTotValue.TabIndex = 282
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(958, 594)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(73, 27)
        Me.btnPrint.TabIndex = 283
        Me.btnPrint.Text = "Print"
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'txtUp
        '
        Me.txtUp.Location = New System.Drawing.Point(908, 214)
        Me.txtUp.Name = "txtUp"
        Me.txtUp.Size = New System.Drawing.Size(100, 26)
        Me.txtUp.TabIndex = 284
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(908, 192)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(76, 19)
        Me.Label19.TabIndex = 285
        Me.Label19.Text = "Unit Price"
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Slno"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 70
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Company"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 250
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Item"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 200
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Quantity"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 150
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "Rack"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 90
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "Batchcode"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 150
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "Subcategory"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "Tax%"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "Item Code"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "Cgst%"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.HeaderText = "CGST"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.HeaderText = "Sgst%"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.HeaderText = "SGST"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.HeaderText = "Igst%"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.HeaderText = "IGST"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.HeaderText = "Total Value"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.HeaderText = "Rack"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.Width = 90
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.HeaderText = "Batchcode"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        '
        'colslno
        '
        Me.colslno.HeaderText = "Slno"
        Me.colslno.Name = "colslno"
        Me.colslno.ReadOnly = True
        Me.colslno.Width = 70
        '
        'colitemcode
        '
        Me.colitemcode.HeaderText = "Item Code"
        Me.colitemcode.Name = "colitemcode"
        Me.colitemcode.ReadOnly = True
        '
        'colcompany
        '
        Me.colcompany.HeaderText = "Company"
        Me.colcompany.Name = "colcompany"
        Me.colcompany.ReadOnly = True
        Me.colcompany.Width = 250
        '
        'colItem
        '
        Me.colItem.HeaderText = "Item"
        Me.colItem.Name = "colItem"
        Me.colItem.ReadOnly = True
        Me.colItem.Width = 200
        '
        'colSubcategory
        '
        Me.colSubcategory.HeaderText = "Subcategory"
        Me.colSubcategory.Name = "colSubcategory"
        Me.colSubcategory.ReadOnly = True
        '
        'colqty
        '
        Me.colqty.HeaderText = "Quantity"
        Me.colqty.Name = "colqty"
        Me.colqty.ReadOnly = True
        Me.colqty.Width = 150
        '
        'colPrice
        '
        Me.colPrice.HeaderText = "Price"
        Me.colPrice.Name = "colPrice"
        Me.colPrice.ReadOnly = True
        '
        'colTaxable
        '
        Me.colTaxable.HeaderText = "TaxableVal"
        Me.colTaxable.Name = "colTaxable"
        Me.colTaxable.ReadOnly = True
        '
        'colTaxper
        '
        Me.colTaxper.HeaderText = "Tax%"
        Me.colTaxper.Name = "colTaxper"
        Me.colTaxper.ReadOnly = True
        '
        'colcgstper
        '
        Me.colcgstper.HeaderText = "Cgst%"
        Me.colcgstper.Name = "colcgstper"
        Me.colcgstper.ReadOnly = True
        '
        'colCgstAmt
        '
        Me.colCgstAmt.HeaderText = "CGST"
        Me.colCgstAmt.Name = "colCgstAmt"
        Me.colCgstAmt.ReadOnly = True
        '
        'colsgstper
        '
        Me.colsgstper.HeaderText = "Sgst%"
        Me.colsgstper.Name = "colsgstper"
        Me.colsgstper.ReadOnly = True
        '
        'colSgstAmount
        '
        Me.colSgstAmount.HeaderText = "SGST"
        Me.colSgstAmount.Name = "colSgstAmount"
        Me.colSgstAmount.ReadOnly = True
        '
        'colIgstPer
        '
        Me.colIgstPer.HeaderText = "Igst%"
        Me.colIgstPer.Name = "colIgstPer"
        Me.colIgstPer.ReadOnly = True
        '
        'colIGST
        '
        Me.colIGST.HeaderText = "IGST"
        Me.colIGST.Name = "colIGST"
        Me.colIGST.ReadOnly = True
        '
        'colTotVal
        '
        Me.colTotVal.HeaderText = "Total Value"
        Me.colTotVal.Name = "colTotVal"
        Me.colTotVal.ReadOnly = True
        '
        'colrack
        '
        Me.colrack.HeaderText = "Rack"
        Me.colrack.Name = "colrack"
        Me.colrack.ReadOnly = True
        Me.colrack.Width = 90
        '
        'colbcode
        '
        Me.colbcode.HeaderText = "Batchcode"
        Me.colbcode.Name = "colbcode"
        Me.colbcode.ReadOnly = True
        '
        'StockTransfer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.ClientSize = New System.Drawing.Size(1083, 625)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.txtUp)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.txtTotValue)
        Me.Controls.Add(Me.txtTotSgst)
        Me.Controls.Add(Me.txtTotCgst)
        Me.Controls.Add(Me.txtTotTaxable)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.txtTransporterNo)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.txtTransporter)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.txtAddress)
        Me.Controls.Add(Me.txtToName)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.btnonline_modify)
        Me.Controls.Add(Me.btnonlinesave)
        Me.Controls.Add(Me.ComboBoxEx1)
        Me.Controls.Add(Me.txtTax)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.lblQty)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.cboSubcat)
        Me.Controls.Add(Me.txtfyear)
        Me.Controls.Add(Me.btnrefresh)
        Me.Controls.Add(Me.btnmodify)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblid)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.dtp1)
        Me.Controls.Add(Me.btnsave)
        Me.Controls.Add(Me.txtcode)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.dgviewitem)
        Me.Controls.Add(Me.cboitem)
        Me.Controls.Add(Me.cbocompany)
        Me.Controls.Add(Me.txtrack)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.labelqty)
        Me.Controls.Add(Me.cbobcode)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.txtQty)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtTo)
        Me.Controls.Add(Me.Label3)
        Me.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MaximizeBox = False
        Me.Name = "StockTransfer"
        Me.Text = "StockTransfer"
        CType(Me.dgviewitem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
