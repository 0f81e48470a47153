Partial Class ItemsMasterBarcode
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
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ItemsMasterBarcode))
        Me.txtTax = New System.Windows.Forms.TextBox()
        Me.txtup = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtcompany = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtitem = New System.Windows.Forms.TextBox()
        Me.btnRefresh = New System.Windows.Forms.Button()
        Me.btnRemove = New System.Windows.Forms.Button()
        Me.btnModify = New System.Windows.Forms.Button()
        Me.btnEnter = New System.Windows.Forms.Button()
        Me.dgv = New System.Windows.Forms.DataGridView()
        Me.colbtnSelect = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.COLitemcode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colcategory = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colItem = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colnos = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colSubCategory = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTaxPercent = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colcom = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colSellingPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colhsn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colwsellng = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colreper = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.txtItemCode = New System.Windows.Forms.TextBox()
        Me.txtSPrice = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.chkbyItem = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtsearchcategory = New System.Windows.Forms.TextBox()
        Me.txtsearchcompany = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtItemGroup = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.btngstmodi = New System.Windows.Forms.Button()
        Me.btngst = New System.Windows.Forms.Button()
        Me.cb1 = New System.Windows.Forms.CheckBox()
        Me.btnSearch1 = New System.Windows.Forms.Button()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.cboITem = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cbocatagory = New System.Windows.Forms.ComboBox()
        Me.txtcom = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtfyear = New System.Windows.Forms.TextBox()
        Me.txtwcomm = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.cbosubcategory = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtbarcode = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.btnupdate = New System.Windows.Forms.Button()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtequatingqty = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtSunit = New System.Windows.Forms.TextBox()
        Me.txtPunit = New System.Windows.Forms.TextBox()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.btndelete = New System.Windows.Forms.Button()
        Me.chksell_mode = New System.Windows.Forms.CheckBox()
        Me.txtRsper = New System.Windows.Forms.TextBox()
        Me.lblWsper = New System.Windows.Forms.Label()
        Me.lblRsper = New System.Windows.Forms.Label()
        Me.txtwsper = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.chkmodi_store = New System.Windows.Forms.CheckBox()
        Me.btnhsn = New System.Windows.Forms.Button()
        Me.txthsn = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label21 = New System.Windows.Forms.Label()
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
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.PanelEx1.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtTax
        '
        Me.txtTax.Location = New System.Drawing.Point(236, 370)
        Me.txtTax.Name = "txtTax"
        Me.txtTax.Size = New System.Drawing.Size(111, 26)
        Me.txtTax.TabIndex = 4
        Me.txtTax.Visible = False
        '
        'txtup
        '
        Me.txtup.Location = New System.Drawing.Point(277, 435)
        Me.txtup.Name = "txtup"
        Me.txtup.Size = New System.Drawing.Size(111, 26)
        Me.txtup.TabIndex = 3
        Me.txtup.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(177, 370)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(49, 18)
        Me.Label8.TabIndex = 18
        Me.Label8.Text = "Tax % :"
        Me.Label8.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(194, 441)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(75, 18)
        Me.Label6.TabIndex = 16
        Me.Label6.Text = "Unit Price :"
        Me.Label6.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(7, 55)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(79, 18)
        Me.Label1.TabIndex = 22
        Me.Label1.Text = "Item Code :"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(13, 109)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(73, 18)
        Me.Label2.TabIndex = 24
        Me.Label2.Text = "Company :"
        '
        'txtcompany
        '
        Me.txtcompany.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtcompany.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtcompany.Location = New System.Drawing.Point(91, 106)
        Me.txtcompany.Name = "txtcompany"
        Me.txtcompany.Size = New System.Drawing.Size(170, 26)
        Me.txtcompany.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(260, 26)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(44, 18)
        Me.Label4.TabIndex = 28
        Me.Label4.Text = "Item :"
        '
        'txtitem
        '
        Me.txtitem.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtitem.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtitem.Location = New System.Drawing.Point(308, 24)
        Me.txtitem.Name = "txtitem"
        Me.txtitem.Size = New System.Drawing.Size(166, 26)
        Me.txtitem.TabIndex = 5
        '
        'btnRefresh
        '
        Me.btnRefresh.Location = New System.Drawing.Point(865, 132)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(60, 27)
        Me.btnRefresh.TabIndex = 11
        Me.btnRefresh.Text = "&Clear"
        Me.btnRefresh.UseVisualStyleBackColor = True
        '
        'btnRemove
        '
        Me.btnRemove.Location = New System.Drawing.Point(978, 124)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Size = New System.Drawing.Size(75, 27)
        Me.btnRemove.TabIndex = 9
        Me.btnRemove.Text = "Remove"
        Me.btnRemove.UseVisualStyleBackColor = True
        '
        'btnModify
        '
        Me.btnModify.Location = New System.Drawing.Point(737, 132)
        Me.btnModify.Name = "btnModify"
        Me.btnModify.Size = New System.Drawing.Size(68, 27)
        Me.btnModify.TabIndex = 10
        Me.btnModify.Text = "&Modify"
        Me.btnModify.UseVisualStyleBackColor = True
        '
        'btnEnter
        '
        Me.btnEnter.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnEnter.Location = New System.Drawing.Point(679, 132)
        Me.btnEnter.Name = "btnEnter"
        Me.btnEnter.Size = New System.Drawing.Size(58, 27)
        Me.btnEnter.TabIndex = 9
        Me.btnEnter.Text = "&Save"
        Me.btnEnter.UseVisualStyleBackColor = True
        '
        'dgv
        '
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Silver
        Me.dgv.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgv.BackgroundColor = System.Drawing.SystemColors.ControlLightLight
        Me.dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colbtnSelect, Me.COLitemcode, Me.colcategory, Me.colItem, Me.colnos, Me.colSubCategory, Me.colTaxPercent, Me.colcom, Me.colSellingPrice, Me.colhsn, Me.colwsellng, Me.colreper})
        Me.dgv.Location = New System.Drawing.Point(3, 164)
        Me.dgv.Name = "dgv"
        Me.dgv.ReadOnly = True
        Me.dgv.RowHeadersVisible = False
        Me.dgv.Size = New System.Drawing.Size(966, 450)
        Me.dgv.TabIndex = 1
        '
        'colbtnSelect
        '
        Me.colbtnSelect.FillWeight = 43.85965!
        Me.colbtnSelect.HeaderText = ""
        Me.colbtnSelect.Name = "colbtnSelect"
        Me.colbtnSelect.ReadOnly = True
        Me.colbtnSelect.Text = "Select"
        Me.colbtnSelect.UseColumnTextForButtonValue = True
        '
        'COLitemcode
        '
        Me.COLitemcode.DataPropertyName = "itemcode"
        Me.COLitemcode.HeaderText = "Item Code"
        Me.COLitemcode.Name = "COLitemcode"
        Me.COLitemcode.ReadOnly = True
        '
        'colcategory
        '
        Me.colcategory.DataPropertyName = "category"
        Me.colcategory.HeaderText = "Category"
        Me.colcategory.Name = "colcategory"
        Me.colcategory.ReadOnly = True
        '
        'colItem
        '
        Me.colItem.DataPropertyName = "company"
        Me.colItem.HeaderText = "Company"
        Me.colItem.Name = "colItem"
        Me.colItem.ReadOnly = True
        '
        'colnos
        '
        Me.colnos.DataPropertyName = "item"
        Me.colnos.HeaderText = "Item"
        Me.colnos.Name = "colnos"
        Me.colnos.ReadOnly = True
        '
        'colSubCategory
        '
        Me.colSubCategory.DataPropertyName = "subcategory"
        Me.colSubCategory.HeaderText = "SubCategory"
        Me.colSubCategory.Name = "colSubCategory"
        Me.colSubCategory.ReadOnly = True
        '
        'colTaxPercent
        '
        Me.colTaxPercent.DataPropertyName = "tax"
        Me.colTaxPercent.HeaderText = "Tax %"
        Me.colTaxPercent.Name = "colTaxPercent"
        Me.colTaxPercent.ReadOnly = True
        '
        'colcom
        '
        Me.colcom.DataPropertyName = "commission"
        Me.colcom.HeaderText = "Commission"
        Me.colcom.Name = "colcom"
        Me.colcom.ReadOnly = True
        '
        'colSellingPrice
        '
        Me.colSellingPrice.DataPropertyName = "sp"
        Me.colSellingPrice.HeaderText = "S Price"
        Me.colSellingPrice.Name = "colSellingPrice"
        Me.colSellingPrice.ReadOnly = True
        '
        'colhsn
        '
        Me.colhsn.DataPropertyName = "hsncode"
        Me.colhsn.HeaderText = "HSN Code"
        Me.colhsn.Name = "colhsn"
        Me.colhsn.ReadOnly = True
        '
        'colwsellng
        '
        Me.colwsellng.DataPropertyName = "wsper"
        Me.colwsellng.HeaderText = "WS%"
        Me.colwsellng.Name = "colwsellng"
        Me.colwsellng.ReadOnly = True
        '
        'colreper
        '
        Me.colreper.DataPropertyName = "rsper"
        Me.colreper.HeaderText = "RS%"
        Me.colreper.Name = "colreper"
        Me.colreper.ReadOnly = True
        '
        'txtItemCode
        '
        Me.txtItemCode.Location = New System.Drawing.Point(91, 52)
        Me.txtItemCode.Name = "txtItemCode"
        Me.txtItemCode.ReadOnly = True
        Me.txtItemCode.Size = New System.Drawing.Size(118, 26)
        Me.txtItemCode.TabIndex = 1
        '
        'txtSPrice
        '
        Me.txtSPrice.Location = New System.Drawing.Point(606, 399)
        Me.txtSPrice.Name = "txtSPrice"
        Me.txtSPrice.Size = New System.Drawing.Size(111, 26)
        Me.txtSPrice.TabIndex = 5
        Me.txtSPrice.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(374, 362)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(91, 18)
        Me.Label5.TabIndex = 37
        Me.Label5.Text = "Selling Price :"
        Me.Label5.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.chkbyItem)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtsearchcategory)
        Me.GroupBox1.Controls.Add(Me.txtsearchcompany)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.txtItemGroup)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Maroon
        Me.GroupBox1.Location = New System.Drawing.Point(484, 16)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(484, 69)
        Me.GroupBox1.TabIndex = 13
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Searching Index"
        '
        'chkbyItem
        '
        Me.chkbyItem.AutoSize = True
        Me.chkbyItem.Location = New System.Drawing.Point(160, 14)
        Me.chkbyItem.Name = "chkbyItem"
        Me.chkbyItem.Size = New System.Drawing.Size(79, 21)
        Me.chkbyItem.TabIndex = 97
        Me.chkbyItem.Text = "By Item"
        Me.chkbyItem.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(324, 14)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(94, 17)
        Me.Label3.TabIndex = 96
        Me.Label3.Text = "By Category "
        '
        'txtsearchcategory
        '
        Me.txtsearchcategory.Location = New System.Drawing.Point(320, 36)
        Me.txtsearchcategory.Name = "txtsearchcategory"
        Me.txtsearchcategory.Size = New System.Drawing.Size(159, 25)
        Me.txtsearchcategory.TabIndex = 2
        '
        'txtsearchcompany
        '
        Me.txtsearchcompany.Location = New System.Drawing.Point(2, 37)
        Me.txtsearchcompany.Name = "txtsearchcompany"
        Me.txtsearchcompany.Size = New System.Drawing.Size(150, 25)
        Me.txtsearchcompany.TabIndex = 0
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(169, 16)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(67, 17)
        Me.Label10.TabIndex = 41
        Me.Label10.Text = "By Item :"
        '
        'txtItemGroup
        '
        Me.txtItemGroup.Location = New System.Drawing.Point(158, 37)
        Me.txtItemGroup.Name = "txtItemGroup"
        Me.txtItemGroup.Size = New System.Drawing.Size(157, 25)
        Me.txtItemGroup.TabIndex = 1
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(11, 16)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(97, 17)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "By Company "
        '
        'btngstmodi
        '
        Me.btngstmodi.BackColor = System.Drawing.SystemColors.Control
        Me.btngstmodi.Location = New System.Drawing.Point(857, 103)
        Me.btngstmodi.Name = "btngstmodi"
        Me.btngstmodi.Size = New System.Drawing.Size(97, 28)
        Me.btngstmodi.TabIndex = 220
        Me.btngstmodi.Text = "Modify GST "
        Me.btngstmodi.UseVisualStyleBackColor = False
        Me.btngstmodi.Visible = False
        '
        'btngst
        '
        Me.btngst.BackColor = System.Drawing.SystemColors.Control
        Me.btngst.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btngst.Location = New System.Drawing.Point(755, 103)
        Me.btngst.Name = "btngst"
        Me.btngst.Size = New System.Drawing.Size(96, 28)
        Me.btngst.TabIndex = 219
        Me.btngst.Text = "Add GST"
        Me.btngst.UseVisualStyleBackColor = False
        Me.btngst.Visible = False
        '
        'cb1
        '
        Me.cb1.AutoSize = True
        Me.cb1.Location = New System.Drawing.Point(347, 8)
        Me.cb1.Name = "cb1"
        Me.cb1.Size = New System.Drawing.Size(15, 14)
        Me.cb1.TabIndex = 93
        Me.cb1.UseVisualStyleBackColor = True
        '
        'btnSearch1
        '
        Me.btnSearch1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnSearch1.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSearch1.Location = New System.Drawing.Point(673, 105)
        Me.btnSearch1.Name = "btnSearch1"
        Me.btnSearch1.Size = New System.Drawing.Size(76, 25)
        Me.btnSearch1.TabIndex = 4
        Me.btnSearch1.Text = "Search"
        Me.btnSearch1.UseVisualStyleBackColor = True
        '
        'btnSearch
        '
        Me.btnSearch.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnSearch.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSearch.ForeColor = System.Drawing.Color.Black
        Me.btnSearch.Location = New System.Drawing.Point(570, 103)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(97, 25)
        Me.btnSearch.TabIndex = 3
        Me.btnSearch.Text = "Load Items"
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'cboITem
        '
        Me.cboITem.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cboITem.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboITem.FormattingEnabled = True
        Me.cboITem.Items.AddRange(New Object() {"Select"})
        Me.cboITem.Location = New System.Drawing.Point(299, 460)
        Me.cboITem.Name = "cboITem"
        Me.cboITem.Size = New System.Drawing.Size(242, 26)
        Me.cboITem.TabIndex = 42
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Cambria", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Red
        Me.Label7.Location = New System.Drawing.Point(14, -4)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(130, 25)
        Me.Label7.TabIndex = 47
        Me.Label7.Text = "Item Master"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(16, 82)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(70, 18)
        Me.Label11.TabIndex = 49
        Me.Label11.Text = "Category :"
        '
        'cbocatagory
        '
        Me.cbocatagory.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbocatagory.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbocatagory.FormattingEnabled = True
        Me.cbocatagory.Location = New System.Drawing.Point(91, 79)
        Me.cbocatagory.Name = "cbocatagory"
        Me.cbocatagory.Size = New System.Drawing.Size(169, 26)
        Me.cbocatagory.TabIndex = 2
        '
        'txtcom
        '
        Me.txtcom.Location = New System.Drawing.Point(246, 460)
        Me.txtcom.Name = "txtcom"
        Me.txtcom.Size = New System.Drawing.Size(25, 26)
        Me.txtcom.TabIndex = 3
        Me.txtcom.Visible = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Location = New System.Drawing.Point(125, 370)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(116, 18)
        Me.Label12.TabIndex = 51
        Me.Label12.Text = "R Commission % :"
        Me.Label12.Visible = False
        '
        'txtfyear
        '
        Me.txtfyear.Enabled = False
        Me.txtfyear.Location = New System.Drawing.Point(333, 333)
        Me.txtfyear.Name = "txtfyear"
        Me.txtfyear.Size = New System.Drawing.Size(217, 26)
        Me.txtfyear.TabIndex = 195
        Me.txtfyear.Visible = False
        '
        'txtwcomm
        '
        Me.txtwcomm.Location = New System.Drawing.Point(394, 441)
        Me.txtwcomm.Name = "txtwcomm"
        Me.txtwcomm.Size = New System.Drawing.Size(47, 26)
        Me.txtwcomm.TabIndex = 196
        Me.txtwcomm.Visible = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Location = New System.Drawing.Point(305, 407)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(121, 18)
        Me.Label13.TabIndex = 197
        Me.Label13.Text = "W Commission % :"
        Me.Label13.Visible = False
        '
        'cbosubcategory
        '
        Me.cbosubcategory.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbosubcategory.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbosubcategory.FormattingEnabled = True
        Me.cbosubcategory.Location = New System.Drawing.Point(92, 133)
        Me.cbosubcategory.Name = "cbosubcategory"
        Me.cbosubcategory.Size = New System.Drawing.Size(169, 26)
        Me.cbosubcategory.TabIndex = 4
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Location = New System.Drawing.Point(-10, 136)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(96, 18)
        Me.Label14.TabIndex = 199
        Me.Label14.Text = "Sub Category :"
        '
        'txtbarcode
        '
        Me.txtbarcode.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtbarcode.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtbarcode.Location = New System.Drawing.Point(91, 25)
        Me.txtbarcode.Name = "txtbarcode"
        Me.txtbarcode.Size = New System.Drawing.Size(118, 26)
        Me.txtbarcode.TabIndex = 0
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Location = New System.Drawing.Point(21, 28)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(65, 18)
        Me.Label15.TabIndex = 201
        Me.Label15.Text = "Barcode :"
        '
        'btnupdate
        '
        Me.btnupdate.Location = New System.Drawing.Point(561, 132)
        Me.btnupdate.Name = "btnupdate"
        Me.btnupdate.Size = New System.Drawing.Size(114, 27)
        Me.btnupdate.TabIndex = 12
        Me.btnupdate.Text = "Update Barcode"
        Me.btnupdate.UseVisualStyleBackColor = True
        Me.btnupdate.Visible = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(480, 114)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(63, 18)
        Me.Label17.TabIndex = 218
        Me.Label17.Text = "Sale Unit"
        '
        'txtequatingqty
        '
        Me.txtequatingqty.Location = New System.Drawing.Point(380, 108)
        Me.txtequatingqty.Name = "txtequatingqty"
        Me.txtequatingqty.Size = New System.Drawing.Size(94, 26)
        Me.txtequatingqty.TabIndex = 8
        Me.txtequatingqty.Text = "1"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(268, 114)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(109, 18)
        Me.Label16.TabIndex = 216
        Me.Label16.Text = "1 Purchase unit="
        '
        'txtSunit
        '
        Me.txtSunit.Location = New System.Drawing.Point(408, 79)
        Me.txtSunit.Name = "txtSunit"
        Me.txtSunit.Size = New System.Drawing.Size(63, 26)
        Me.txtSunit.TabIndex = 7
        Me.txtSunit.Text = "Nos"
        '
        'txtPunit
        '
        Me.txtPunit.Location = New System.Drawing.Point(307, 79)
        Me.txtPunit.Name = "txtPunit"
        Me.txtPunit.Size = New System.Drawing.Size(62, 26)
        Me.txtPunit.TabIndex = 6
        Me.txtPunit.Text = "Nos"
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.Controls.Add(Me.btndelete)
        Me.PanelEx1.Controls.Add(Me.chksell_mode)
        Me.PanelEx1.Controls.Add(Me.txtRsper)
        Me.PanelEx1.Controls.Add(Me.lblWsper)
        Me.PanelEx1.Controls.Add(Me.lblRsper)
        Me.PanelEx1.Controls.Add(Me.txtwsper)
        Me.PanelEx1.Controls.Add(Me.Label18)
        Me.PanelEx1.Controls.Add(Me.Label19)
        Me.PanelEx1.Controls.Add(Me.Label22)
        Me.PanelEx1.Controls.Add(Me.chkmodi_store)
        Me.PanelEx1.Controls.Add(Me.btngstmodi)
        Me.PanelEx1.Controls.Add(Me.btnhsn)
        Me.PanelEx1.Controls.Add(Me.btngst)
        Me.PanelEx1.Controls.Add(Me.cb1)
        Me.PanelEx1.Controls.Add(Me.dgv)
        Me.PanelEx1.Controls.Add(Me.txthsn)
        Me.PanelEx1.Controls.Add(Me.Label20)
        Me.PanelEx1.Controls.Add(Me.txtfyear)
        Me.PanelEx1.Controls.Add(Me.Button2)
        Me.PanelEx1.Controls.Add(Me.btnSearch1)
        Me.PanelEx1.Controls.Add(Me.Button1)
        Me.PanelEx1.Controls.Add(Me.btnSearch)
        Me.PanelEx1.Controls.Add(Me.txtequatingqty)
        Me.PanelEx1.Controls.Add(Me.Label17)
        Me.PanelEx1.Controls.Add(Me.txtSunit)
        Me.PanelEx1.Controls.Add(Me.Label7)
        Me.PanelEx1.Controls.Add(Me.txtPunit)
        Me.PanelEx1.Controls.Add(Me.Label15)
        Me.PanelEx1.Controls.Add(Me.cbosubcategory)
        Me.PanelEx1.Controls.Add(Me.btnupdate)
        Me.PanelEx1.Controls.Add(Me.txtwcomm)
        Me.PanelEx1.Controls.Add(Me.txtitem)
        Me.PanelEx1.Controls.Add(Me.cbocatagory)
        Me.PanelEx1.Controls.Add(Me.txtcom)
        Me.PanelEx1.Controls.Add(Me.txtSPrice)
        Me.PanelEx1.Controls.Add(Me.Label16)
        Me.PanelEx1.Controls.Add(Me.txtcompany)
        Me.PanelEx1.Controls.Add(Me.Label13)
        Me.PanelEx1.Controls.Add(Me.Label1)
        Me.PanelEx1.Controls.Add(Me.Label12)
        Me.PanelEx1.Controls.Add(Me.cboITem)
        Me.PanelEx1.Controls.Add(Me.txtbarcode)
        Me.PanelEx1.Controls.Add(Me.Label11)
        Me.PanelEx1.Controls.Add(Me.Label2)
        Me.PanelEx1.Controls.Add(Me.Label14)
        Me.PanelEx1.Controls.Add(Me.Label5)
        Me.PanelEx1.Controls.Add(Me.Label4)
        Me.PanelEx1.Controls.Add(Me.GroupBox1)
        Me.PanelEx1.Controls.Add(Me.btnRefresh)
        Me.PanelEx1.Controls.Add(Me.txtItemCode)
        Me.PanelEx1.Controls.Add(Me.btnEnter)
        Me.PanelEx1.Controls.Add(Me.btnModify)
        Me.PanelEx1.Controls.Add(Me.Label21)
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(975, 620)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 0
        Me.PanelEx1.Text = "PanelEx1"
        '
        'btndelete
        '
        Me.btndelete.Location = New System.Drawing.Point(805, 132)
        Me.btndelete.Name = "btndelete"
        Me.btndelete.Size = New System.Drawing.Size(60, 27)
        Me.btndelete.TabIndex = 418
        Me.btndelete.Text = "&Delete"
        Me.btndelete.UseVisualStyleBackColor = True
        '
        'chksell_mode
        '
        Me.chksell_mode.AutoSize = True
        Me.chksell_mode.Location = New System.Drawing.Point(246, 59)
        Me.chksell_mode.Name = "chksell_mode"
        Me.chksell_mode.Size = New System.Drawing.Size(15, 14)
        Me.chksell_mode.TabIndex = 417
        Me.chksell_mode.UseVisualStyleBackColor = True
        '
        'txtRsper
        '
        Me.txtRsper.Location = New System.Drawing.Point(407, 52)
        Me.txtRsper.Name = "txtRsper"
        Me.txtRsper.Size = New System.Drawing.Size(66, 26)
        Me.txtRsper.TabIndex = 231
        Me.txtRsper.Text = "0"
        '
        'lblWsper
        '
        Me.lblWsper.AutoSize = True
        Me.lblWsper.BackColor = System.Drawing.Color.Transparent
        Me.lblWsper.Font = New System.Drawing.Font("Calibri", 11.25!)
        Me.lblWsper.Location = New System.Drawing.Point(262, 55)
        Me.lblWsper.Name = "lblWsper"
        Me.lblWsper.Size = New System.Drawing.Size(43, 18)
        Me.lblWsper.TabIndex = 233
        Me.lblWsper.Text = "WS%:"
        '
        'lblRsper
        '
        Me.lblRsper.AutoSize = True
        Me.lblRsper.BackColor = System.Drawing.Color.Transparent
        Me.lblRsper.Font = New System.Drawing.Font("Calibri", 11.25!)
        Me.lblRsper.Location = New System.Drawing.Point(368, 55)
        Me.lblRsper.Name = "lblRsper"
        Me.lblRsper.Size = New System.Drawing.Size(38, 18)
        Me.lblRsper.TabIndex = 232
        Me.lblRsper.Text = "RS%:"
        '
        'txtwsper
        '
        Me.txtwsper.Location = New System.Drawing.Point(307, 52)
        Me.txtwsper.Name = "txtwsper"
        Me.txtwsper.Size = New System.Drawing.Size(62, 26)
        Me.txtwsper.TabIndex = 230
        Me.txtwsper.Text = "0"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(368, 82)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(38, 18)
        Me.Label18.TabIndex = 229
        Me.Label18.Text = "UOS:"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(263, 82)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(39, 18)
        Me.Label19.TabIndex = 228
        Me.Label19.Text = "UOP:"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(737, 83)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(225, 18)
        Me.Label22.TabIndex = 227
        Me.Label22.Text = "Update Both Store and Item Master"
        Me.Label22.Visible = False
        '
        'chkmodi_store
        '
        Me.chkmodi_store.AutoSize = True
        Me.chkmodi_store.Location = New System.Drawing.Point(723, 85)
        Me.chkmodi_store.Name = "chkmodi_store"
        Me.chkmodi_store.Size = New System.Drawing.Size(15, 14)
        Me.chkmodi_store.TabIndex = 226
        Me.chkmodi_store.UseVisualStyleBackColor = True
        Me.chkmodi_store.Visible = False
        '
        'btnhsn
        '
        Me.btnhsn.BackColor = System.Drawing.SystemColors.Control
        Me.btnhsn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnhsn.Location = New System.Drawing.Point(487, 132)
        Me.btnhsn.Name = "btnhsn"
        Me.btnhsn.Size = New System.Drawing.Size(71, 28)
        Me.btnhsn.TabIndex = 223
        Me.btnhsn.Text = "Add HSN"
        Me.btnhsn.UseVisualStyleBackColor = False
        Me.btnhsn.Visible = False
        '
        'txthsn
        '
        Me.txthsn.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txthsn.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txthsn.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txthsn.Location = New System.Drawing.Point(336, 133)
        Me.txthsn.Name = "txthsn"
        Me.txthsn.Size = New System.Drawing.Size(138, 26)
        Me.txthsn.TabIndex = 221
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Cambria", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Red
        Me.Label20.Location = New System.Drawing.Point(593, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(370, 14)
        Me.Label20.TabIndex = 213
        Me.Label20.Text = "* Click Select Button corresponding to the item to Modify/Remove"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(924, 132)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(33, 27)
        Me.Button2.TabIndex = 220
        Me.Button2.Text = "---"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(447, 307)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 27)
        Me.Button1.TabIndex = 219
        Me.Button1.Text = "Refresh"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(267, 137)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(76, 18)
        Me.Label21.TabIndex = 222
        Me.Label21.Text = "HSN Code :"
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.FillWeight = 47.37866!
        Me.DataGridViewTextBoxColumn1.HeaderText = "Item Code"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 122
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.FillWeight = 202.7087!
        Me.DataGridViewTextBoxColumn2.HeaderText = "Item"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 123
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.FillWeight = 176.9729!
        Me.DataGridViewTextBoxColumn3.HeaderText = "Item Type"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 123
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle2.Format = "N2"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn4.FillWeight = 59.13271!
        Me.DataGridViewTextBoxColumn4.HeaderText = "MRP"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 122
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle3.Format = "N2"
        DataGridViewCellStyle3.NullValue = Nothing
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn5.FillWeight = 83.9677!
        Me.DataGridViewTextBoxColumn5.HeaderText = "Unit Price"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Visible = False
        Me.DataGridViewTextBoxColumn5.Width = 123
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle4.Format = "N2"
        DataGridViewCellStyle4.NullValue = Nothing
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn6.FillWeight = 85.97965!
        Me.DataGridViewTextBoxColumn6.HeaderText = "Tax %"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Visible = False
        Me.DataGridViewTextBoxColumn6.Width = 122
        '
        'DataGridViewTextBoxColumn7
        '
        DataGridViewCellStyle5.Format = "N2"
        DataGridViewCellStyle5.NullValue = Nothing
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn7.FillWeight = 85.97965!
        Me.DataGridViewTextBoxColumn7.HeaderText = "Commission %"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Visible = False
        Me.DataGridViewTextBoxColumn7.Width = 123
        '
        'DataGridViewTextBoxColumn8
        '
        DataGridViewCellStyle6.Format = "N2"
        DataGridViewCellStyle6.NullValue = Nothing
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn8.FillWeight = 85.97965!
        Me.DataGridViewTextBoxColumn8.HeaderText = "S Price"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Visible = False
        Me.DataGridViewTextBoxColumn8.Width = 109
        '
        'DataGridViewTextBoxColumn9
        '
        DataGridViewCellStyle7.Format = "N2"
        DataGridViewCellStyle7.NullValue = Nothing
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn9.FillWeight = 85.97965!
        Me.DataGridViewTextBoxColumn9.HeaderText = "S Price"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Visible = False
        '
        'DataGridViewTextBoxColumn10
        '
        DataGridViewCellStyle8.Format = "N2"
        DataGridViewCellStyle8.NullValue = Nothing
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn10.FillWeight = 85.97965!
        Me.DataGridViewTextBoxColumn10.HeaderText = "S Price"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Visible = False
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.HeaderText = "Barcode"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Width = 82
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.HeaderText = "Sales Unit"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Width = 82
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.HeaderText = "Purchase Unit"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Width = 83
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.HeaderText = "Equating Qty"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Width = 82
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.HeaderText = "HSN Code"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.Width = 82
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.HeaderText = "WS%"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.Width = 70
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.HeaderText = "RS%"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.Width = 70
        '
        'ItemsMasterBarcode
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(975, 620)
        Me.Controls.Add(Me.btnRemove)
        Me.Controls.Add(Me.txtTax)
        Me.Controls.Add(Me.txtup)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.PanelEx1)
        Me.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.Name = "ItemsMasterBarcode"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ":: ::: :: ::: ITEM MASTER ::: :: :: ::"
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents COLitemcode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colcategory As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colItem As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colnos As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSubCategory As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTaxPercent As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colcom As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSellingPrice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colhsn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colwsellng As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colreper As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
