Partial Class ItemsMaster
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle1 = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ItemsMaster))
        Me.btngstmodi = New System.Windows.Forms.Button()
        Me.btnitemimage = New System.Windows.Forms.Button()
        Me.txtTax = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtfyear = New System.Windows.Forms.TextBox()
        Me.txtequatingqty = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtSunit = New System.Windows.Forms.TextBox()
        Me.txtwcomm = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtsearchcategory = New System.Windows.Forms.TextBox()
        Me.txtPunit = New System.Windows.Forms.TextBox()
        Me.txtsearchcompany = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtItemGroup = New System.Windows.Forms.TextBox()
        Me.txtcom = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.cbocatagory = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.btnbarcode = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.chksell_mode = New System.Windows.Forms.CheckBox()
        Me.txtRsper = New System.Windows.Forms.TextBox()
        Me.cbosubcategory = New System.Windows.Forms.ComboBox()
        Me.lblWsper = New System.Windows.Forms.Label()
        Me.lblRsper = New System.Windows.Forms.Label()
        Me.txtwsper = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.chkmodi_store = New System.Windows.Forms.CheckBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txthsn = New System.Windows.Forms.TextBox()
        Me.btngst = New System.Windows.Forms.Button()
        Me.cb1 = New System.Windows.Forms.CheckBox()
        Me.btnSearch1 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtcompany = New System.Windows.Forms.TextBox()
        Me.dgv = New System.Windows.Forms.DataGridView()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btnRemove = New System.Windows.Forms.Button()
        Me.btnRefresh = New System.Windows.Forms.Button()
        Me.txtitem = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.btnModify = New System.Windows.Forms.Button()
        Me.txtItemCode = New System.Windows.Forms.TextBox()
        Me.btnEnter = New System.Windows.Forms.Button()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.cboITem = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtup = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtSPrice = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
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
        Me.colbtnCancel = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.PanelEx1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btngstmodi
        '
        Me.btngstmodi.BackColor = System.Drawing.SystemColors.Control
        Me.btngstmodi.Location = New System.Drawing.Point(620, 95)
        Me.btngstmodi.Name = "btngstmodi"
        Me.btngstmodi.Size = New System.Drawing.Size(93, 28)
        Me.btngstmodi.TabIndex = 218
        Me.btngstmodi.Text = "Modify GST "
        Me.btngstmodi.UseVisualStyleBackColor = False
        Me.btngstmodi.Visible = False
        '
        'btnitemimage
        '
        Me.btnitemimage.BackColor = System.Drawing.SystemColors.Control
        Me.btnitemimage.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnitemimage.Location = New System.Drawing.Point(797, 95)
        Me.btnitemimage.Name = "btnitemimage"
        Me.btnitemimage.Size = New System.Drawing.Size(170, 28)
        Me.btnitemimage.TabIndex = 214
        Me.btnitemimage.Text = "Item Master With Image"
        Me.btnitemimage.UseVisualStyleBackColor = False
        '
        'txtTax
        '
        Me.txtTax.Location = New System.Drawing.Point(251, 222)
        Me.txtTax.Name = "txtTax"
        Me.txtTax.Size = New System.Drawing.Size(111, 25)
        Me.txtTax.TabIndex = 201
        Me.txtTax.Visible = False
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Cambria", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Blue
        Me.Label19.Location = New System.Drawing.Point(3, 137)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(350, 14)
        Me.Label19.TabIndex = 212
        Me.Label19.Text = " Click Select Button corresponding to the item to Modify/Remove"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(480, 91)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(70, 18)
        Me.Label17.TabIndex = 211
        Me.Label17.Text = "Sales Unit"
        '
        'txtfyear
        '
        Me.txtfyear.Enabled = False
        Me.txtfyear.Location = New System.Drawing.Point(151, -1)
        Me.txtfyear.Name = "txtfyear"
        Me.txtfyear.Size = New System.Drawing.Size(46, 25)
        Me.txtfyear.TabIndex = 195
        Me.txtfyear.Visible = False
        '
        'txtequatingqty
        '
        Me.txtequatingqty.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtequatingqty.Location = New System.Drawing.Point(384, 85)
        Me.txtequatingqty.Name = "txtequatingqty"
        Me.txtequatingqty.Size = New System.Drawing.Size(94, 26)
        Me.txtequatingqty.TabIndex = 6
        Me.txtequatingqty.Text = "1"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(278, 88)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(109, 18)
        Me.Label16.TabIndex = 209
        Me.Label16.Text = "1 Purchase unit="
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Location = New System.Drawing.Point(336, 436)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(125, 18)
        Me.Label13.TabIndex = 209
        Me.Label13.Text = "W Commission % :"
        Me.Label13.Visible = False
        '
        'txtSunit
        '
        Me.txtSunit.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSunit.Location = New System.Drawing.Point(412, 58)
        Me.txtSunit.Name = "txtSunit"
        Me.txtSunit.Size = New System.Drawing.Size(66, 26)
        Me.txtSunit.TabIndex = 5
        Me.txtSunit.Text = "Nos"
        '
        'txtwcomm
        '
        Me.txtwcomm.Location = New System.Drawing.Point(315, 381)
        Me.txtwcomm.Name = "txtwcomm"
        Me.txtwcomm.Size = New System.Drawing.Size(47, 25)
        Me.txtwcomm.TabIndex = 208
        Me.txtwcomm.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.Location = New System.Drawing.Point(320, 14)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(91, 17)
        Me.Label3.TabIndex = 96
        Me.Label3.Text = "By Category :"
        '
        'txtsearchcategory
        '
        Me.txtsearchcategory.Location = New System.Drawing.Point(315, 35)
        Me.txtsearchcategory.Name = "txtsearchcategory"
        Me.txtsearchcategory.Size = New System.Drawing.Size(159, 26)
        Me.txtsearchcategory.TabIndex = 2
        '
        'txtPunit
        '
        Me.txtPunit.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPunit.Location = New System.Drawing.Point(310, 58)
        Me.txtPunit.Name = "txtPunit"
        Me.txtPunit.Size = New System.Drawing.Size(62, 26)
        Me.txtPunit.TabIndex = 4
        Me.txtPunit.Text = "Nos"
        '
        'txtsearchcompany
        '
        Me.txtsearchcompany.Location = New System.Drawing.Point(4, 35)
        Me.txtsearchcompany.Name = "txtsearchcompany"
        Me.txtsearchcompany.Size = New System.Drawing.Size(150, 26)
        Me.txtsearchcompany.TabIndex = 0
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Blue
        Me.Label10.Location = New System.Drawing.Point(160, 15)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(63, 17)
        Me.Label10.TabIndex = 41
        Me.Label10.Text = "By Item :"
        '
        'txtItemGroup
        '
        Me.txtItemGroup.Location = New System.Drawing.Point(156, 35)
        Me.txtItemGroup.Name = "txtItemGroup"
        Me.txtItemGroup.Size = New System.Drawing.Size(157, 26)
        Me.txtItemGroup.TabIndex = 1
        '
        'txtcom
        '
        Me.txtcom.Location = New System.Drawing.Point(308, 424)
        Me.txtcom.Name = "txtcom"
        Me.txtcom.Size = New System.Drawing.Size(25, 25)
        Me.txtcom.TabIndex = 199
        Me.txtcom.Visible = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Location = New System.Drawing.Point(578, 367)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(119, 18)
        Me.Label12.TabIndex = 207
        Me.Label12.Text = "R Commission % :"
        Me.Label12.Visible = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(373, 61)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(38, 18)
        Me.Label15.TabIndex = 206
        Me.Label15.Text = "UOS:"
        '
        'cbocatagory
        '
        Me.cbocatagory.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbocatagory.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbocatagory.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbocatagory.FormattingEnabled = True
        Me.cbocatagory.Location = New System.Drawing.Point(99, 53)
        Me.cbocatagory.Name = "cbocatagory"
        Me.cbocatagory.Size = New System.Drawing.Size(169, 25)
        Me.cbocatagory.TabIndex = 0
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Cambria", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Red
        Me.Label7.Location = New System.Drawing.Point(15, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(130, 25)
        Me.Label7.TabIndex = 47
        Me.Label7.Text = "Item Master"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(26, 55)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(70, 18)
        Me.Label11.TabIndex = 49
        Me.Label11.Text = "Category :"
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.PanelEx1.Controls.Add(Me.btnbarcode)
        Me.PanelEx1.Controls.Add(Me.Button2)
        Me.PanelEx1.Controls.Add(Me.chksell_mode)
        Me.PanelEx1.Controls.Add(Me.txtRsper)
        Me.PanelEx1.Controls.Add(Me.cbosubcategory)
        Me.PanelEx1.Controls.Add(Me.lblWsper)
        Me.PanelEx1.Controls.Add(Me.lblRsper)
        Me.PanelEx1.Controls.Add(Me.txtwsper)
        Me.PanelEx1.Controls.Add(Me.Label21)
        Me.PanelEx1.Controls.Add(Me.chkmodi_store)
        Me.PanelEx1.Controls.Add(Me.Button1)
        Me.PanelEx1.Controls.Add(Me.Label20)
        Me.PanelEx1.Controls.Add(Me.txthsn)
        Me.PanelEx1.Controls.Add(Me.btngstmodi)
        Me.PanelEx1.Controls.Add(Me.btngst)
        Me.PanelEx1.Controls.Add(Me.btnitemimage)
        Me.PanelEx1.Controls.Add(Me.Label19)
        Me.PanelEx1.Controls.Add(Me.Label17)
        Me.PanelEx1.Controls.Add(Me.txtfyear)
        Me.PanelEx1.Controls.Add(Me.cb1)
        Me.PanelEx1.Controls.Add(Me.txtequatingqty)
        Me.PanelEx1.Controls.Add(Me.btnSearch1)
        Me.PanelEx1.Controls.Add(Me.Label1)
        Me.PanelEx1.Controls.Add(Me.Label16)
        Me.PanelEx1.Controls.Add(Me.btnSearch)
        Me.PanelEx1.Controls.Add(Me.Label2)
        Me.PanelEx1.Controls.Add(Me.txtSunit)
        Me.PanelEx1.Controls.Add(Me.GroupBox1)
        Me.PanelEx1.Controls.Add(Me.txtcompany)
        Me.PanelEx1.Controls.Add(Me.dgv)
        Me.PanelEx1.Controls.Add(Me.txtPunit)
        Me.PanelEx1.Controls.Add(Me.Label4)
        Me.PanelEx1.Controls.Add(Me.Label15)
        Me.PanelEx1.Controls.Add(Me.btnRemove)
        Me.PanelEx1.Controls.Add(Me.btnRefresh)
        Me.PanelEx1.Controls.Add(Me.txtitem)
        Me.PanelEx1.Controls.Add(Me.Label18)
        Me.PanelEx1.Controls.Add(Me.btnModify)
        Me.PanelEx1.Controls.Add(Me.txtItemCode)
        Me.PanelEx1.Controls.Add(Me.btnEnter)
        Me.PanelEx1.Controls.Add(Me.Label7)
        Me.PanelEx1.Controls.Add(Me.Label14)
        Me.PanelEx1.Controls.Add(Me.Label11)
        Me.PanelEx1.Controls.Add(Me.cbocatagory)
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(968, 602)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.Color = System.Drawing.SystemColors.GradientActiveCaption
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = CType(1, DevComponents.DotNetBar.eColorSchemePart)
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = CType(8, DevComponents.DotNetBar.eColorSchemePart)
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = CType(40, DevComponents.DotNetBar.eColorSchemePart)
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 198
        Me.PanelEx1.Text = "PanelEx1"
        '
        'btnbarcode
        '
        Me.btnbarcode.BackColor = System.Drawing.SystemColors.Control
        Me.btnbarcode.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnbarcode.Location = New System.Drawing.Point(711, 95)
        Me.btnbarcode.Name = "btnbarcode"
        Me.btnbarcode.Size = New System.Drawing.Size(93, 28)
        Me.btnbarcode.TabIndex = 418
        Me.btnbarcode.Text = "Add_Barcode"
        Me.btnbarcode.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.SystemColors.Control
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Button2.Location = New System.Drawing.Point(546, 73)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(83, 28)
        Me.Button2.TabIndex = 417
        Me.Button2.Text = "update"
        Me.Button2.UseVisualStyleBackColor = False
        Me.Button2.Visible = False
        '
        'chksell_mode
        '
        Me.chksell_mode.AutoSize = True
        Me.chksell_mode.Location = New System.Drawing.Point(251, 37)
        Me.chksell_mode.Name = "chksell_mode"
        Me.chksell_mode.Size = New System.Drawing.Size(15, 14)
        Me.chksell_mode.TabIndex = 416
        Me.chksell_mode.UseVisualStyleBackColor = True
        '
        'txtRsper
        '
        Me.txtRsper.Location = New System.Drawing.Point(412, 31)
        Me.txtRsper.Name = "txtRsper"
        Me.txtRsper.Size = New System.Drawing.Size(66, 25)
        Me.txtRsper.TabIndex = 225
        Me.txtRsper.Text = "0"
        '
        'cbosubcategory
        '
        Me.cbosubcategory.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbosubcategory.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbosubcategory.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbosubcategory.FormattingEnabled = True
        Me.cbosubcategory.Location = New System.Drawing.Point(99, 108)
        Me.cbosubcategory.Name = "cbosubcategory"
        Me.cbosubcategory.Size = New System.Drawing.Size(169, 25)
        Me.cbosubcategory.TabIndex = 2
        '
        'lblWsper
        '
        Me.lblWsper.AutoSize = True
        Me.lblWsper.BackColor = System.Drawing.Color.Transparent
        Me.lblWsper.Font = New System.Drawing.Font("Calibri", 11.25!)
        Me.lblWsper.Location = New System.Drawing.Point(267, 34)
        Me.lblWsper.Name = "lblWsper"
        Me.lblWsper.Size = New System.Drawing.Size(43, 18)
        Me.lblWsper.TabIndex = 227
        Me.lblWsper.Text = "WS%:"
        '
        'lblRsper
        '
        Me.lblRsper.AutoSize = True
        Me.lblRsper.BackColor = System.Drawing.Color.Transparent
        Me.lblRsper.Font = New System.Drawing.Font("Calibri", 11.25!)
        Me.lblRsper.Location = New System.Drawing.Point(373, 34)
        Me.lblRsper.Name = "lblRsper"
        Me.lblRsper.Size = New System.Drawing.Size(38, 18)
        Me.lblRsper.TabIndex = 226
        Me.lblRsper.Text = "RS%:"
        '
        'txtwsper
        '
        Me.txtwsper.Location = New System.Drawing.Point(310, 31)
        Me.txtwsper.Name = "txtwsper"
        Me.txtwsper.Size = New System.Drawing.Size(62, 25)
        Me.txtwsper.TabIndex = 224
        Me.txtwsper.Text = "0"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(746, 73)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(220, 18)
        Me.Label21.TabIndex = 223
        Me.Label21.Text = "Update Both Store and Item Master"
        Me.Label21.Visible = False
        '
        'chkmodi_store
        '
        Me.chkmodi_store.AutoSize = True
        Me.chkmodi_store.Location = New System.Drawing.Point(732, 75)
        Me.chkmodi_store.Name = "chkmodi_store"
        Me.chkmodi_store.Size = New System.Drawing.Size(15, 14)
        Me.chkmodi_store.TabIndex = 222
        Me.chkmodi_store.UseVisualStyleBackColor = True
        Me.chkmodi_store.Visible = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.Control
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Button1.Location = New System.Drawing.Point(478, 124)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(83, 28)
        Me.Button1.TabIndex = 221
        Me.Button1.Text = "Add HSN"
        Me.Button1.UseVisualStyleBackColor = False
        Me.Button1.Visible = False
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(274, 117)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(76, 18)
        Me.Label20.TabIndex = 220
        Me.Label20.Text = "HSN Code :"
        '
        'txthsn
        '
        Me.txthsn.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txthsn.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txthsn.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txthsn.Location = New System.Drawing.Point(349, 112)
        Me.txthsn.Name = "txthsn"
        Me.txthsn.Size = New System.Drawing.Size(129, 26)
        Me.txthsn.TabIndex = 219
        '
        'btngst
        '
        Me.btngst.BackColor = System.Drawing.SystemColors.Control
        Me.btngst.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btngst.Location = New System.Drawing.Point(551, 95)
        Me.btngst.Name = "btngst"
        Me.btngst.Size = New System.Drawing.Size(72, 28)
        Me.btngst.TabIndex = 217
        Me.btngst.Text = "Add GST"
        Me.btngst.UseVisualStyleBackColor = False
        Me.btngst.Visible = False
        '
        'cb1
        '
        Me.cb1.AutoSize = True
        Me.cb1.Location = New System.Drawing.Point(196, 3)
        Me.cb1.Name = "cb1"
        Me.cb1.Size = New System.Drawing.Size(15, 14)
        Me.cb1.TabIndex = 93
        Me.cb1.UseVisualStyleBackColor = True
        Me.cb1.Visible = False
        '
        'btnSearch1
        '
        Me.btnSearch1.BackColor = System.Drawing.Color.Green
        Me.btnSearch1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnSearch1.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSearch1.ForeColor = System.Drawing.Color.LemonChiffon
        Me.btnSearch1.Location = New System.Drawing.Point(891, 124)
        Me.btnSearch1.Name = "btnSearch1"
        Me.btnSearch1.Size = New System.Drawing.Size(76, 28)
        Me.btnSearch1.TabIndex = 4
        Me.btnSearch1.Text = "Search"
        Me.btnSearch1.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(17, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(79, 18)
        Me.Label1.TabIndex = 22
        Me.Label1.Text = "Item Code :"
        '
        'btnSearch
        '
        Me.btnSearch.BackColor = System.Drawing.SystemColors.HotTrack
        Me.btnSearch.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnSearch.Font = New System.Drawing.Font("Cambria", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSearch.ForeColor = System.Drawing.Color.White
        Me.btnSearch.Location = New System.Drawing.Point(809, 124)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(85, 28)
        Me.btnSearch.TabIndex = 3
        Me.btnSearch.Text = "Load All"
        Me.btnSearch.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(23, 83)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(73, 18)
        Me.Label2.TabIndex = 24
        Me.Label2.Text = "Company :"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtsearchcategory)
        Me.GroupBox1.Controls.Add(Me.txtsearchcompany)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.txtItemGroup)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(487, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(478, 72)
        Me.GroupBox1.TabIndex = 12
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Searching Index"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Blue
        Me.Label9.Location = New System.Drawing.Point(5, 16)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(93, 17)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "By Company :"
        '
        'txtcompany
        '
        Me.txtcompany.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtcompany.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtcompany.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtcompany.Location = New System.Drawing.Point(99, 80)
        Me.txtcompany.Name = "txtcompany"
        Me.txtcompany.Size = New System.Drawing.Size(170, 25)
        Me.txtcompany.TabIndex = 1
        '
        'dgv
        '
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.Silver
        Me.dgv.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle13
        Me.dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgv.BackgroundColor = System.Drawing.Color.White
        Me.dgv.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SunkenHorizontal
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Californian FB", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgv.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colbtnSelect, Me.COLitemcode, Me.colcategory, Me.colItem, Me.colnos, Me.colSubCategory, Me.colTaxPercent, Me.colcom, Me.colSellingPrice, Me.colhsn, Me.colwsellng, Me.colreper, Me.colbtnCancel})
        Me.dgv.Location = New System.Drawing.Point(0, 152)
        Me.dgv.Name = "dgv"
        Me.dgv.ReadOnly = True
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Californian FB", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgv.RowHeadersDefaultCellStyle = DataGridViewCellStyle14
        Me.dgv.RowHeadersVisible = False
        Me.dgv.Size = New System.Drawing.Size(966, 447)
        Me.dgv.TabIndex = 11
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(263, 7)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(44, 18)
        Me.Label4.TabIndex = 28
        Me.Label4.Text = "Item :"
        '
        'btnRemove
        '
        Me.btnRemove.BackColor = System.Drawing.SystemColors.Control
        Me.btnRemove.Location = New System.Drawing.Point(748, 124)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Size = New System.Drawing.Size(57, 28)
        Me.btnRemove.TabIndex = 10
        Me.btnRemove.Text = "&Delete"
        Me.btnRemove.UseVisualStyleBackColor = False
        '
        'btnRefresh
        '
        Me.btnRefresh.BackColor = System.Drawing.SystemColors.Control
        Me.btnRefresh.Location = New System.Drawing.Point(685, 124)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(63, 28)
        Me.btnRefresh.TabIndex = 9
        Me.btnRefresh.Text = "&Clear"
        Me.btnRefresh.UseVisualStyleBackColor = False
        '
        'txtitem
        '
        Me.txtitem.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtitem.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtitem.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtitem.Location = New System.Drawing.Point(311, 3)
        Me.txtitem.Name = "txtitem"
        Me.txtitem.Size = New System.Drawing.Size(167, 26)
        Me.txtitem.TabIndex = 3
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(268, 61)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(39, 18)
        Me.Label18.TabIndex = 205
        Me.Label18.Text = "UOP:"
        '
        'btnModify
        '
        Me.btnModify.BackColor = System.Drawing.SystemColors.Control
        Me.btnModify.Location = New System.Drawing.Point(617, 124)
        Me.btnModify.Name = "btnModify"
        Me.btnModify.Size = New System.Drawing.Size(69, 28)
        Me.btnModify.TabIndex = 8
        Me.btnModify.Text = "&Modify"
        Me.btnModify.UseVisualStyleBackColor = False
        '
        'txtItemCode
        '
        Me.txtItemCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtItemCode.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtItemCode.Location = New System.Drawing.Point(99, 26)
        Me.txtItemCode.Name = "txtItemCode"
        Me.txtItemCode.ReadOnly = True
        Me.txtItemCode.Size = New System.Drawing.Size(118, 25)
        Me.txtItemCode.TabIndex = 35
        '
        'btnEnter
        '
        Me.btnEnter.BackColor = System.Drawing.SystemColors.Control
        Me.btnEnter.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnEnter.Location = New System.Drawing.Point(561, 124)
        Me.btnEnter.Name = "btnEnter"
        Me.btnEnter.Size = New System.Drawing.Size(57, 28)
        Me.btnEnter.TabIndex = 7
        Me.btnEnter.Text = "&Save"
        Me.btnEnter.UseVisualStyleBackColor = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(0, 110)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(96, 18)
        Me.Label14.TabIndex = 199
        Me.Label14.Text = "Sub Category :"
        '
        'cboITem
        '
        Me.cboITem.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cboITem.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboITem.FormattingEnabled = True
        Me.cboITem.Items.AddRange(New Object() {"Select"})
        Me.cboITem.Location = New System.Drawing.Point(368, 440)
        Me.cboITem.Name = "cboITem"
        Me.cboITem.Size = New System.Drawing.Size(242, 26)
        Me.cboITem.TabIndex = 206
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(193, 232)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(53, 18)
        Me.Label8.TabIndex = 204
        Me.Label8.Text = "Tax % :"
        Me.Label8.Visible = False
        '
        'txtup
        '
        Me.txtup.Location = New System.Drawing.Point(349, 440)
        Me.txtup.Name = "txtup"
        Me.txtup.Size = New System.Drawing.Size(111, 25)
        Me.txtup.TabIndex = 200
        Me.txtup.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(266, 446)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(75, 18)
        Me.Label6.TabIndex = 203
        Me.Label6.Text = "Unit Price :"
        Me.Label6.Visible = False
        '
        'txtSPrice
        '
        Me.txtSPrice.Location = New System.Drawing.Point(478, 359)
        Me.txtSPrice.Name = "txtSPrice"
        Me.txtSPrice.Size = New System.Drawing.Size(111, 25)
        Me.txtSPrice.TabIndex = 202
        Me.txtSPrice.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(358, 309)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(87, 18)
        Me.Label5.TabIndex = 205
        Me.Label5.Text = "Selling Price :"
        Me.Label5.Visible = False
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
        DataGridViewCellStyle15.Format = "N2"
        DataGridViewCellStyle15.NullValue = Nothing
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle15
        Me.DataGridViewTextBoxColumn4.FillWeight = 59.13271!
        Me.DataGridViewTextBoxColumn4.HeaderText = "MRP"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 122
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle16.Format = "N2"
        DataGridViewCellStyle16.NullValue = Nothing
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle16
        Me.DataGridViewTextBoxColumn5.FillWeight = 83.9677!
        Me.DataGridViewTextBoxColumn5.HeaderText = "Unit Price"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Visible = False
        Me.DataGridViewTextBoxColumn5.Width = 123
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle3.Format = "N2"
        DataGridViewCellStyle3.NullValue = Nothing
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn6.FillWeight = 85.97965!
        Me.DataGridViewTextBoxColumn6.HeaderText = "Tax %"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Visible = False
        Me.DataGridViewTextBoxColumn6.Width = 122
        '
        'DataGridViewTextBoxColumn7
        '
        DataGridViewCellStyle4.Format = "N2"
        DataGridViewCellStyle4.NullValue = Nothing
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn7.FillWeight = 85.97965!
        Me.DataGridViewTextBoxColumn7.HeaderText = "Commission %"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Visible = False
        Me.DataGridViewTextBoxColumn7.Width = 123
        '
        'DataGridViewTextBoxColumn8
        '
        DataGridViewCellStyle5.Format = "N2"
        DataGridViewCellStyle5.NullValue = Nothing
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn8.FillWeight = 85.97965!
        Me.DataGridViewTextBoxColumn8.HeaderText = "S Price"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Visible = False
        Me.DataGridViewTextBoxColumn8.Width = 109
        '
        'DataGridViewTextBoxColumn9
        '
        DataGridViewCellStyle17.Format = "N2"
        DataGridViewCellStyle17.NullValue = Nothing
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle17
        Me.DataGridViewTextBoxColumn9.FillWeight = 85.97965!
        Me.DataGridViewTextBoxColumn9.HeaderText = "S Price"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Visible = False
        '
        'DataGridViewTextBoxColumn10
        '
        DataGridViewCellStyle1.Format = "N2"
        DataGridViewCellStyle1.NullValue = Nothing
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewTextBoxColumn10.FillWeight = 85.97965!
        Me.DataGridViewTextBoxColumn10.HeaderText = "S Price"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Visible = False
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.HeaderText = "Sales Unit"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Width = 90
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.HeaderText = "Purchase Unit"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Width = 90
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.HeaderText = "salesunit/1 purchase unit"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Width = 200
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.HeaderText = "HSN Code"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Width = 90
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.HeaderText = "WS%"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.Width = 76
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.HeaderText = "RS%"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.Width = 76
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
        'colbtnCancel
        '
        Me.colbtnCancel.HeaderText = ""
        Me.colbtnCancel.Name = "colbtnCancel"
        Me.colbtnCancel.ReadOnly = True
        Me.colbtnCancel.Text = "Cancel"
        Me.colbtnCancel.UseColumnTextForButtonValue = True
        '
        'ItemsMaster
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(968, 602)
        Me.Controls.Add(Me.txtTax)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.txtwcomm)
        Me.Controls.Add(Me.txtcom)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.PanelEx1)
        Me.Controls.Add(Me.cboITem)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txtup)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtSPrice)
        Me.Controls.Add(Me.Label5)
        Me.Font = New System.Drawing.Font("Californian FB", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.Name = "ItemsMaster"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ":: ::: :: ::: ITEM MASTER ::: :: :: ::"
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents colbtnCancel As System.Windows.Forms.DataGridViewButtonColumn
End Class
