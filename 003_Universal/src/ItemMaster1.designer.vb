Partial Class ItemMaster1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle4 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle5 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle9 = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.txtphoto = New System.Windows.Forms.TextBox()
        Me.btnbrows = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtequatingqty = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtwcomm = New System.Windows.Forms.TextBox()
        Me.txtsearchcategory = New System.Windows.Forms.TextBox()
        Me.txtfyear = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtcom = New System.Windows.Forms.TextBox()
        Me.txtsearchcompany = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtItemGroup = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtTax = New System.Windows.Forms.TextBox()
        Me.cbocatagory = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cbosubcategory = New System.Windows.Forms.ComboBox()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.chksell_mode = New System.Windows.Forms.CheckBox()
        Me.txtwsper = New System.Windows.Forms.TextBox()
        Me.txtRsper = New System.Windows.Forms.TextBox()
        Me.lblWsper = New System.Windows.Forms.Label()
        Me.lblRsper = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.chkmodi_store = New System.Windows.Forms.CheckBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txthsn = New System.Windows.Forms.TextBox()
        Me.btnimgmod = New System.Windows.Forms.Button()
        Me.cb1 = New System.Windows.Forms.CheckBox()
        Me.btnSearch1 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtSunit = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtcompany = New System.Windows.Forms.TextBox()
        Me.dgv = New System.Windows.Forms.DataGridView()
        Me.colbtnSelect = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.COLitemcode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colcategory = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colItem = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colSubCategory = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colnos = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colup = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colcom = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colwcomm = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTaxPercent = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colSellingPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colSunit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPunit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colequatingunit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.image = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.name = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colhsn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Colwsellng = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colreper = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colbtnCancel = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.txtPunit = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btnRemove = New System.Windows.Forms.Button()
        Me.btnRefresh = New System.Windows.Forms.Button()
        Me.txtitem = New System.Windows.Forms.TextBox()
        Me.btnModify = New System.Windows.Forms.Button()
        Me.txtItemCode = New System.Windows.Forms.TextBox()
        Me.btnEnter = New System.Windows.Forms.Button()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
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
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtphoto
        '
        Me.txtphoto.Location = New System.Drawing.Point(792, 89)
        Me.txtphoto.Margin = New System.Windows.Forms.Padding(4)
        Me.txtphoto.Name = "txtphoto"
        Me.txtphoto.Size = New System.Drawing.Size(184, 26)
        Me.txtphoto.TabIndex = 215
        '
        'btnbrows
        '
        Me.btnbrows.Location = New System.Drawing.Point(717, 87)
        Me.btnbrows.Margin = New System.Windows.Forms.Padding(4)
        Me.btnbrows.Name = "btnbrows"
        Me.btnbrows.Size = New System.Drawing.Size(67, 26)
        Me.btnbrows.TabIndex = 214
        Me.btnbrows.Text = "Browse"
        Me.btnbrows.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Gainsboro
        Me.PictureBox1.Location = New System.Drawing.Point(608, 83)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(101, 88)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 213
        Me.PictureBox1.TabStop = False
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Cambria", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Blue
        Me.Label19.Location = New System.Drawing.Point(4, 156)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(350, 15)
        Me.Label19.TabIndex = 212
        Me.Label19.Text = " Click Select Button corresponding to the item to Modify/Remove"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(352, 107)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(69, 18)
        Me.Label17.TabIndex = 211
        Me.Label17.Text = "Sales Unit"
        '
        'txtequatingqty
        '
        Me.txtequatingqty.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtequatingqty.Location = New System.Drawing.Point(429, 94)
        Me.txtequatingqty.Margin = New System.Windows.Forms.Padding(4)
        Me.txtequatingqty.Name = "txtequatingqty"
        Me.txtequatingqty.Size = New System.Drawing.Size(171, 26)
        Me.txtequatingqty.TabIndex = 6
        Me.txtequatingqty.Text = "1"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(321, 90)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(109, 18)
        Me.Label16.TabIndex = 209
        Me.Label16.Text = "1 Purchase unit="
        '
        'txtwcomm
        '
        Me.txtwcomm.Location = New System.Drawing.Point(441, 450)
        Me.txtwcomm.Margin = New System.Windows.Forms.Padding(4)
        Me.txtwcomm.Name = "txtwcomm"
        Me.txtwcomm.Size = New System.Drawing.Size(61, 26)
        Me.txtwcomm.TabIndex = 208
        Me.txtwcomm.Visible = False
        '
        'txtsearchcategory
        '
        Me.txtsearchcategory.Location = New System.Drawing.Point(289, 38)
        Me.txtsearchcategory.Margin = New System.Windows.Forms.Padding(4)
        Me.txtsearchcategory.Name = "txtsearchcategory"
        Me.txtsearchcategory.Size = New System.Drawing.Size(111, 27)
        Me.txtsearchcategory.TabIndex = 2
        '
        'txtfyear
        '
        Me.txtfyear.Enabled = False
        Me.txtfyear.Location = New System.Drawing.Point(201, -1)
        Me.txtfyear.Margin = New System.Windows.Forms.Padding(4)
        Me.txtfyear.Name = "txtfyear"
        Me.txtfyear.Size = New System.Drawing.Size(132, 26)
        Me.txtfyear.TabIndex = 195
        Me.txtfyear.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.Location = New System.Drawing.Point(301, 17)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(91, 18)
        Me.Label3.TabIndex = 96
        Me.Label3.Text = "By Category :"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Location = New System.Drawing.Point(448, 604)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(121, 18)
        Me.Label13.TabIndex = 209
        Me.Label13.Text = "W Commission % :"
        Me.Label13.Visible = False
        '
        'txtcom
        '
        Me.txtcom.Location = New System.Drawing.Point(411, 587)
        Me.txtcom.Margin = New System.Windows.Forms.Padding(4)
        Me.txtcom.Name = "txtcom"
        Me.txtcom.Size = New System.Drawing.Size(32, 26)
        Me.txtcom.TabIndex = 200
        Me.txtcom.Visible = False
        '
        'txtsearchcompany
        '
        Me.txtsearchcompany.Location = New System.Drawing.Point(5, 38)
        Me.txtsearchcompany.Margin = New System.Windows.Forms.Padding(4)
        Me.txtsearchcompany.Name = "txtsearchcompany"
        Me.txtsearchcompany.Size = New System.Drawing.Size(143, 27)
        Me.txtsearchcompany.TabIndex = 0
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Blue
        Me.Label10.Location = New System.Drawing.Point(205, 18)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(63, 18)
        Me.Label10.TabIndex = 41
        Me.Label10.Text = "By Item :"
        '
        'txtItemGroup
        '
        Me.txtItemGroup.Location = New System.Drawing.Point(156, 38)
        Me.txtItemGroup.Margin = New System.Windows.Forms.Padding(4)
        Me.txtItemGroup.Name = "txtItemGroup"
        Me.txtItemGroup.Size = New System.Drawing.Size(125, 27)
        Me.txtItemGroup.TabIndex = 1
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Location = New System.Drawing.Point(729, 453)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(116, 18)
        Me.Label12.TabIndex = 207
        Me.Label12.Text = "R Commission % :"
        Me.Label12.Visible = False
        '
        'txtTax
        '
        Me.txtTax.Location = New System.Drawing.Point(341, 313)
        Me.txtTax.Margin = New System.Windows.Forms.Padding(4)
        Me.txtTax.Name = "txtTax"
        Me.txtTax.Size = New System.Drawing.Size(147, 26)
        Me.txtTax.TabIndex = 201
        Me.txtTax.Visible = False
        '
        'cbocatagory
        '
        Me.cbocatagory.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbocatagory.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbocatagory.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbocatagory.FormattingEnabled = True
        Me.cbocatagory.Location = New System.Drawing.Point(100, 56)
        Me.cbocatagory.Margin = New System.Windows.Forms.Padding(4)
        Me.cbocatagory.Name = "cbocatagory"
        Me.cbocatagory.Size = New System.Drawing.Size(224, 26)
        Me.cbocatagory.TabIndex = 0
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Cambria", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Red
        Me.Label7.Location = New System.Drawing.Point(20, 0)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(130, 26)
        Me.Label7.TabIndex = 47
        Me.Label7.Text = "Item Master"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(31, 56)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(70, 18)
        Me.Label11.TabIndex = 49
        Me.Label11.Text = "Category :"
        '
        'cbosubcategory
        '
        Me.cbosubcategory.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbosubcategory.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbosubcategory.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbosubcategory.FormattingEnabled = True
        Me.cbosubcategory.Location = New System.Drawing.Point(99, 116)
        Me.cbosubcategory.Margin = New System.Windows.Forms.Padding(4)
        Me.cbosubcategory.Name = "cbosubcategory"
        Me.cbosubcategory.Size = New System.Drawing.Size(224, 26)
        Me.cbosubcategory.TabIndex = 2
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.PanelEx1.Controls.Add(Me.chksell_mode)
        Me.PanelEx1.Controls.Add(Me.txtwsper)
        Me.PanelEx1.Controls.Add(Me.txtRsper)
        Me.PanelEx1.Controls.Add(Me.lblWsper)
        Me.PanelEx1.Controls.Add(Me.lblRsper)
        Me.PanelEx1.Controls.Add(Me.Label15)
        Me.PanelEx1.Controls.Add(Me.Label21)
        Me.PanelEx1.Controls.Add(Me.chkmodi_store)
        Me.PanelEx1.Controls.Add(Me.txtwcomm)
        Me.PanelEx1.Controls.Add(Me.Label20)
        Me.PanelEx1.Controls.Add(Me.Label12)
        Me.PanelEx1.Controls.Add(Me.txthsn)
        Me.PanelEx1.Controls.Add(Me.btnimgmod)
        Me.PanelEx1.Controls.Add(Me.txtphoto)
        Me.PanelEx1.Controls.Add(Me.txtTax)
        Me.PanelEx1.Controls.Add(Me.btnbrows)
        Me.PanelEx1.Controls.Add(Me.PictureBox1)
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
        Me.PanelEx1.Controls.Add(Me.btnRemove)
        Me.PanelEx1.Controls.Add(Me.btnRefresh)
        Me.PanelEx1.Controls.Add(Me.txtitem)
        Me.PanelEx1.Controls.Add(Me.btnModify)
        Me.PanelEx1.Controls.Add(Me.txtItemCode)
        Me.PanelEx1.Controls.Add(Me.btnEnter)
        Me.PanelEx1.Controls.Add(Me.cbosubcategory)
        Me.PanelEx1.Controls.Add(Me.Label7)
        Me.PanelEx1.Controls.Add(Me.Label14)
        Me.PanelEx1.Controls.Add(Me.Label11)
        Me.PanelEx1.Controls.Add(Me.cbocatagory)
        Me.PanelEx1.Controls.Add(Me.Label18)
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(1004, 536)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.Color = System.Drawing.SystemColors.GradientActiveCaption
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = CType(1, DevComponents.DotNetBar.eColorSchemePart)
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = CType(8, DevComponents.DotNetBar.eColorSchemePart)
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = CType(40, DevComponents.DotNetBar.eColorSchemePart)
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 198
        Me.PanelEx1.Text = "PanelEx1"
        '
        'chksell_mode
        '
        Me.chksell_mode.AutoSize = True
        Me.chksell_mode.Location = New System.Drawing.Point(368, 42)
        Me.chksell_mode.Name = "chksell_mode"
        Me.chksell_mode.Size = New System.Drawing.Size(15, 14)
        Me.chksell_mode.TabIndex = 417
        Me.chksell_mode.UseVisualStyleBackColor = True
        '
        'txtwsper
        '
        Me.txtwsper.Location = New System.Drawing.Point(429, 36)
        Me.txtwsper.Name = "txtwsper"
        Me.txtwsper.Size = New System.Drawing.Size(66, 26)
        Me.txtwsper.TabIndex = 230
        Me.txtwsper.Text = "0"
        '
        'txtRsper
        '
        Me.txtRsper.Location = New System.Drawing.Point(532, 36)
        Me.txtRsper.Name = "txtRsper"
        Me.txtRsper.Size = New System.Drawing.Size(67, 26)
        Me.txtRsper.TabIndex = 231
        Me.txtRsper.Text = "0"
        '
        'lblWsper
        '
        Me.lblWsper.AutoSize = True
        Me.lblWsper.BackColor = System.Drawing.Color.Transparent
        Me.lblWsper.Font = New System.Drawing.Font("Calibri", 11.25!)
        Me.lblWsper.Location = New System.Drawing.Point(386, 39)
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
        Me.lblRsper.Location = New System.Drawing.Point(495, 40)
        Me.lblRsper.Name = "lblRsper"
        Me.lblRsper.Size = New System.Drawing.Size(38, 18)
        Me.lblRsper.TabIndex = 232
        Me.lblRsper.Text = "RS%:"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(495, 68)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(38, 18)
        Me.Label15.TabIndex = 229
        Me.Label15.Text = "UOS:"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(778, 69)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(225, 18)
        Me.Label21.TabIndex = 225
        Me.Label21.Text = "Update Both Store and Item Master"
        '
        'chkmodi_store
        '
        Me.chkmodi_store.AutoSize = True
        Me.chkmodi_store.Location = New System.Drawing.Point(764, 71)
        Me.chkmodi_store.Name = "chkmodi_store"
        Me.chkmodi_store.Size = New System.Drawing.Size(15, 14)
        Me.chkmodi_store.TabIndex = 224
        Me.chkmodi_store.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(352, 124)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(76, 18)
        Me.Label20.TabIndex = 222
        Me.Label20.Text = "HSN Code :"
        '
        'txthsn
        '
        Me.txthsn.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txthsn.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txthsn.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txthsn.Location = New System.Drawing.Point(429, 122)
        Me.txthsn.Margin = New System.Windows.Forms.Padding(4)
        Me.txthsn.Name = "txthsn"
        Me.txthsn.Size = New System.Drawing.Size(171, 26)
        Me.txthsn.TabIndex = 221
        '
        'btnimgmod
        '
        Me.btnimgmod.BackColor = System.Drawing.SystemColors.Control
        Me.btnimgmod.Location = New System.Drawing.Point(717, 117)
        Me.btnimgmod.Margin = New System.Windows.Forms.Padding(4)
        Me.btnimgmod.Name = "btnimgmod"
        Me.btnimgmod.Size = New System.Drawing.Size(117, 26)
        Me.btnimgmod.TabIndex = 216
        Me.btnimgmod.Text = "&Modify Image"
        Me.btnimgmod.UseVisualStyleBackColor = False
        Me.btnimgmod.Visible = False
        '
        'cb1
        '
        Me.cb1.AutoSize = True
        Me.cb1.Location = New System.Drawing.Point(363, 10)
        Me.cb1.Margin = New System.Windows.Forms.Padding(4)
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
        Me.btnSearch1.Location = New System.Drawing.Point(1200, 172)
        Me.btnSearch1.Margin = New System.Windows.Forms.Padding(4)
        Me.btnSearch1.Name = "btnSearch1"
        Me.btnSearch1.Size = New System.Drawing.Size(89, 39)
        Me.btnSearch1.TabIndex = 4
        Me.btnSearch1.Text = "Search"
        Me.btnSearch1.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(22, 27)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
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
        Me.btnSearch.Location = New System.Drawing.Point(1111, 172)
        Me.btnSearch.Margin = New System.Windows.Forms.Padding(4)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(97, 39)
        Me.btnSearch.TabIndex = 3
        Me.btnSearch.Text = "Load All"
        Me.btnSearch.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(28, 86)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(73, 18)
        Me.Label2.TabIndex = 24
        Me.Label2.Text = "Company :"
        '
        'txtSunit
        '
        Me.txtSunit.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSunit.Location = New System.Drawing.Point(533, 65)
        Me.txtSunit.Margin = New System.Windows.Forms.Padding(4)
        Me.txtSunit.Name = "txtSunit"
        Me.txtSunit.Size = New System.Drawing.Size(67, 26)
        Me.txtSunit.TabIndex = 5
        Me.txtSunit.Text = "Qty"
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
        Me.GroupBox1.Location = New System.Drawing.Point(603, 0)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(401, 68)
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
        Me.Label9.Location = New System.Drawing.Point(17, 18)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(93, 18)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "By Company :"
        '
        'txtcompany
        '
        Me.txtcompany.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtcompany.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtcompany.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtcompany.Location = New System.Drawing.Point(99, 86)
        Me.txtcompany.Margin = New System.Windows.Forms.Padding(4)
        Me.txtcompany.Name = "txtcompany"
        Me.txtcompany.Size = New System.Drawing.Size(225, 26)
        Me.txtcompany.TabIndex = 1
        '
        'dgv
        '
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.Silver
        Me.dgv.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle6
        Me.dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgv.BackgroundColor = System.Drawing.Color.White
        Me.dgv.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SunkenHorizontal
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Calibri", 11.25!)
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgv.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colbtnSelect, Me.COLitemcode, Me.colcategory, Me.colItem, Me.colSubCategory, Me.colnos, Me.colup, Me.colcom, Me.colwcomm, Me.colTaxPercent, Me.colSellingPrice, Me.colSunit, Me.colPunit, Me.colequatingunit, Me.image, Me.name, Me.colhsn, Me.Colwsellng, Me.colreper, Me.colbtnCancel})
        Me.dgv.Location = New System.Drawing.Point(0, 175)
        Me.dgv.Margin = New System.Windows.Forms.Padding(4)
        Me.dgv.Name = "dgv"
        Me.dgv.ReadOnly = True
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Calibri", 11.25!)
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgv.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgv.RowHeadersVisible = False
        Me.dgv.Size = New System.Drawing.Size(1004, 358)
        Me.dgv.TabIndex = 11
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
        Me.COLitemcode.FillWeight = 47.37866!
        Me.COLitemcode.HeaderText = "Item Code"
        Me.COLitemcode.Name = "COLitemcode"
        Me.COLitemcode.ReadOnly = True
        '
        'colcategory
        '
        Me.colcategory.HeaderText = "Category"
        Me.colcategory.Name = "colcategory"
        Me.colcategory.ReadOnly = True
        '
        'colItem
        '
        Me.colItem.FillWeight = 202.7087!
        Me.colItem.HeaderText = "Company"
        Me.colItem.Name = "colItem"
        Me.colItem.ReadOnly = True
        '
        'colSubCategory
        '
        Me.colSubCategory.HeaderText = "SubCategory"
        Me.colSubCategory.Name = "colSubCategory"
        Me.colSubCategory.ReadOnly = True
        '
        'colnos
        '
        Me.colnos.FillWeight = 176.9729!
        Me.colnos.HeaderText = "Item"
        Me.colnos.Name = "colnos"
        Me.colnos.ReadOnly = True
        '
        'colup
        '
        DataGridViewCellStyle5.Format = "N2"
        DataGridViewCellStyle5.NullValue = Nothing
        Me.colup.DefaultCellStyle = DataGridViewCellStyle5
        Me.colup.FillWeight = 59.13271!
        Me.colup.HeaderText = "Unit price"
        Me.colup.Name = "colup"
        Me.colup.ReadOnly = True
        Me.colup.Visible = False
        '
        'colcom
        '
        Me.colcom.HeaderText = "Commission"
        Me.colcom.Name = "colcom"
        Me.colcom.ReadOnly = True
        Me.colcom.Visible = False
        '
        'colwcomm
        '
        Me.colwcomm.HeaderText = "w_commission"
        Me.colwcomm.Name = "colwcomm"
        Me.colwcomm.ReadOnly = True
        Me.colwcomm.Visible = False
        '
        'colTaxPercent
        '
        DataGridViewCellStyle9.Format = "N0"
        DataGridViewCellStyle9.NullValue = Nothing
        Me.colTaxPercent.DefaultCellStyle = DataGridViewCellStyle9
        Me.colTaxPercent.FillWeight = 83.9677!
        Me.colTaxPercent.HeaderText = "Tax %"
        Me.colTaxPercent.Name = "colTaxPercent"
        Me.colTaxPercent.ReadOnly = True
        Me.colTaxPercent.Visible = False
        '
        'colSellingPrice
        '
        DataGridViewCellStyle8.Format = "N2"
        DataGridViewCellStyle8.NullValue = Nothing
        Me.colSellingPrice.DefaultCellStyle = DataGridViewCellStyle8
        Me.colSellingPrice.FillWeight = 85.97965!
        Me.colSellingPrice.HeaderText = "S Price"
        Me.colSellingPrice.Name = "colSellingPrice"
        Me.colSellingPrice.ReadOnly = True
        Me.colSellingPrice.Visible = False
        '
        'colSunit
        '
        Me.colSunit.HeaderText = "Sales Unit"
        Me.colSunit.Name = "colSunit"
        Me.colSunit.ReadOnly = True
        '
        'colPunit
        '
        Me.colPunit.HeaderText = "Purchase Unit"
        Me.colPunit.Name = "colPunit"
        Me.colPunit.ReadOnly = True
        '
        'colequatingunit
        '
        Me.colequatingunit.HeaderText = "salesunit/1 purchase unit"
        Me.colequatingunit.Name = "colequatingunit"
        Me.colequatingunit.ReadOnly = True
        '
        'image
        '
        Me.image.HeaderText = "path"
        Me.image.Name = "image"
        Me.image.ReadOnly = True
        Me.image.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'name
        '
        Me.name.HeaderText = "Name"
        Me.name.Name = "name"
        Me.name.ReadOnly = True
        '
        'colhsn
        '
        Me.colhsn.HeaderText = "HSN Code"
        Me.colhsn.Name = "colhsn"
        Me.colhsn.ReadOnly = True
        '
        'Colwsellng
        '
        Me.Colwsellng.HeaderText = "WS%"
        Me.Colwsellng.Name = "Colwsellng"
        Me.Colwsellng.ReadOnly = True
        '
        'colreper
        '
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
        Me.colbtnCancel.Visible = False
        '
        'txtPunit
        '
        Me.txtPunit.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPunit.Location = New System.Drawing.Point(429, 65)
        Me.txtPunit.Margin = New System.Windows.Forms.Padding(4)
        Me.txtPunit.Name = "txtPunit"
        Me.txtPunit.Size = New System.Drawing.Size(67, 26)
        Me.txtPunit.TabIndex = 4
        Me.txtPunit.Text = "Qty"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(386, 13)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(44, 18)
        Me.Label4.TabIndex = 28
        Me.Label4.Text = "Item :"
        '
        'btnRemove
        '
        Me.btnRemove.BackColor = System.Drawing.SystemColors.Control
        Me.btnRemove.Location = New System.Drawing.Point(1027, 172)
        Me.btnRemove.Margin = New System.Windows.Forms.Padding(4)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Size = New System.Drawing.Size(76, 39)
        Me.btnRemove.TabIndex = 10
        Me.btnRemove.Text = "&Delete"
        Me.btnRemove.UseVisualStyleBackColor = False
        '
        'btnRefresh
        '
        Me.btnRefresh.BackColor = System.Drawing.SystemColors.Control
        Me.btnRefresh.Location = New System.Drawing.Point(888, 147)
        Me.btnRefresh.Margin = New System.Windows.Forms.Padding(4)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(84, 28)
        Me.btnRefresh.TabIndex = 9
        Me.btnRefresh.Text = "&Clear"
        Me.btnRefresh.UseVisualStyleBackColor = False
        '
        'txtitem
        '
        Me.txtitem.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtitem.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtitem.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtitem.Location = New System.Drawing.Point(429, 8)
        Me.txtitem.Margin = New System.Windows.Forms.Padding(4)
        Me.txtitem.Name = "txtitem"
        Me.txtitem.Size = New System.Drawing.Size(171, 26)
        Me.txtitem.TabIndex = 3
        '
        'btnModify
        '
        Me.btnModify.BackColor = System.Drawing.SystemColors.Control
        Me.btnModify.Location = New System.Drawing.Point(796, 147)
        Me.btnModify.Margin = New System.Windows.Forms.Padding(4)
        Me.btnModify.Name = "btnModify"
        Me.btnModify.Size = New System.Drawing.Size(92, 28)
        Me.btnModify.TabIndex = 8
        Me.btnModify.Text = "&Modify"
        Me.btnModify.UseVisualStyleBackColor = False
        '
        'txtItemCode
        '
        Me.txtItemCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtItemCode.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtItemCode.Location = New System.Drawing.Point(100, 26)
        Me.txtItemCode.Margin = New System.Windows.Forms.Padding(4)
        Me.txtItemCode.Name = "txtItemCode"
        Me.txtItemCode.ReadOnly = True
        Me.txtItemCode.Size = New System.Drawing.Size(157, 26)
        Me.txtItemCode.TabIndex = 35
        '
        'btnEnter
        '
        Me.btnEnter.BackColor = System.Drawing.SystemColors.Control
        Me.btnEnter.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnEnter.Location = New System.Drawing.Point(717, 147)
        Me.btnEnter.Margin = New System.Windows.Forms.Padding(4)
        Me.btnEnter.Name = "btnEnter"
        Me.btnEnter.Size = New System.Drawing.Size(81, 28)
        Me.btnEnter.TabIndex = 7
        Me.btnEnter.Text = "&Save"
        Me.btnEnter.UseVisualStyleBackColor = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(4, 119)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(96, 18)
        Me.Label14.TabIndex = 199
        Me.Label14.Text = "Sub Category :"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(392, 68)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(39, 18)
        Me.Label18.TabIndex = 228
        Me.Label18.Text = "UOP:"
        '
        'cboITem
        '
        Me.cboITem.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cboITem.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboITem.FormattingEnabled = True
        Me.cboITem.Items.AddRange(New Object() {"Select"})
        Me.cboITem.Location = New System.Drawing.Point(491, 609)
        Me.cboITem.Margin = New System.Windows.Forms.Padding(4)
        Me.cboITem.Name = "cboITem"
        Me.cboITem.Size = New System.Drawing.Size(321, 26)
        Me.cboITem.TabIndex = 206
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(257, 321)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(49, 18)
        Me.Label8.TabIndex = 204
        Me.Label8.Text = "Tax % :"
        Me.Label8.Visible = False
        '
        'txtup
        '
        Me.txtup.Location = New System.Drawing.Point(465, 609)
        Me.txtup.Margin = New System.Windows.Forms.Padding(4)
        Me.txtup.Name = "txtup"
        Me.txtup.Size = New System.Drawing.Size(147, 26)
        Me.txtup.TabIndex = 199
        Me.txtup.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(355, 618)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(75, 18)
        Me.Label6.TabIndex = 203
        Me.Label6.Text = "Unit Price :"
        Me.Label6.Visible = False
        '
        'txtSPrice
        '
        Me.txtSPrice.Location = New System.Drawing.Point(637, 497)
        Me.txtSPrice.Margin = New System.Windows.Forms.Padding(4)
        Me.txtSPrice.Name = "txtSPrice"
        Me.txtSPrice.Size = New System.Drawing.Size(147, 26)
        Me.txtSPrice.TabIndex = 202
        Me.txtSPrice.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(477, 428)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(91, 18)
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
        DataGridViewCellStyle1.Format = "N2"
        DataGridViewCellStyle1.NullValue = Nothing
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewTextBoxColumn4.FillWeight = 59.13271!
        Me.DataGridViewTextBoxColumn4.HeaderText = "MRP"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 122
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle2.Format = "N2"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle2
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
        DataGridViewCellStyle10.Format = "N2"
        DataGridViewCellStyle10.NullValue = Nothing
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridViewTextBoxColumn7.FillWeight = 85.97965!
        Me.DataGridViewTextBoxColumn7.HeaderText = "Commission %"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Visible = False
        Me.DataGridViewTextBoxColumn7.Width = 123
        '
        'DataGridViewTextBoxColumn8
        '
        DataGridViewCellStyle11.Format = "N2"
        DataGridViewCellStyle11.NullValue = Nothing
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewTextBoxColumn8.FillWeight = 85.97965!
        Me.DataGridViewTextBoxColumn8.HeaderText = "S Price"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Visible = False
        Me.DataGridViewTextBoxColumn8.Width = 109
        '
        'DataGridViewTextBoxColumn9
        '
        DataGridViewCellStyle12.Format = "N2"
        DataGridViewCellStyle12.NullValue = Nothing
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewTextBoxColumn9.FillWeight = 85.97965!
        Me.DataGridViewTextBoxColumn9.HeaderText = "S Price"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Visible = False
        '
        'DataGridViewTextBoxColumn10
        '
        DataGridViewCellStyle13.Format = "N2"
        DataGridViewCellStyle13.NullValue = Nothing
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle13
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
        Me.DataGridViewTextBoxColumn11.Width = 79
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.HeaderText = "Purchase Unit"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Width = 79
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
        Me.DataGridViewTextBoxColumn14.HeaderText = "path"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn14.Width = 79
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.HeaderText = "Name"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.Width = 79
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.HeaderText = "HSN Code"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.Width = 79
        '
        'ItemMaster1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1004, 536)
        Me.Controls.Add(Me.PanelEx1)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.txtcom)
        Me.Controls.Add(Me.cboITem)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txtup)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtSPrice)
        Me.Controls.Add(Me.Label5)
        Me.Font = New System.Drawing.Font("Calibri", 11.25!)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Text = "ItemMaster1"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
