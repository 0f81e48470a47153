Partial Class creditnote
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.lblwcomm = New System.Windows.Forms.Label
        Me.cbosubcat = New System.Windows.Forms.TextBox
        Me.txtmrp = New System.Windows.Forms.TextBox
        Me.dgv = New System.Windows.Forms.DataGridView
        Me.colbtnSelect = New System.Windows.Forms.DataGridViewButtonColumn
        Me.COLitemcode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colItem = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.collblid = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colnos = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colcat = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colsubcategory = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colbatchcode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colop = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colup = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.coltax = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colwsp = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colrsp = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colrack = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colmrp = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colcomm = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colwcomm = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.txtwsp = New System.Windows.Forms.TextBox
        Me.txtsprice = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.txttax = New System.Windows.Forms.TextBox
        Me.lbldisamt = New System.Windows.Forms.Label
        Me.lblQty = New System.Windows.Forms.Label
        Me.txtcategory = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.lblcomm = New System.Windows.Forms.Label
        Me.txtpprice = New System.Windows.Forms.TextBox
        Me.txtUid = New System.Windows.Forms.TextBox
        Me.txtMacid = New System.Windows.Forms.TextBox
        Me.txtCompanyName = New System.Windows.Forms.TextBox
        Me.txtDbname = New System.Windows.Forms.TextBox
        Me.txtfyear = New System.Windows.Forms.TextBox
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx
        Me.btnonline = New System.Windows.Forms.Button
        Me.Cboonline = New System.Windows.Forms.ComboBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.btnadd = New System.Windows.Forms.Button
        Me.lblid = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtitem1 = New System.Windows.Forms.ComboBox
        Me.txtcompany1 = New System.Windows.Forms.ComboBox
        Me.cbosubcat1 = New System.Windows.Forms.ComboBox
        Me.txtcategory1 = New System.Windows.Forms.ComboBox
        Me.txtsearchcompany = New System.Windows.Forms.TextBox
        Me.txtrack = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtitem = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtcompany = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.btnmodify = New System.Windows.Forms.Button
        Me.txtItemCode = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btnsearch = New System.Windows.Forms.Button
        Me.txtsearchpno = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.dtppDate = New System.Windows.Forms.DateTimePicker
        Me.txtpurpose = New System.Windows.Forms.TextBox
        Me.txtsearchcategory = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtItemGroup = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.btnRefresh = New System.Windows.Forms.Button
        Me.Label7 = New System.Windows.Forms.Label
        Me.btnEnter = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtbcode = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtup = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.cb1 = New System.Windows.Forms.CheckBox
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
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblwcomm
        '
        Me.lblwcomm.AutoSize = True
        Me.lblwcomm.BackColor = System.Drawing.Color.Transparent
        Me.lblwcomm.Location = New System.Drawing.Point(418, 247)
        Me.lblwcomm.Name = "lblwcomm"
        Me.lblwcomm.Size = New System.Drawing.Size(18, 19)
        Me.lblwcomm.TabIndex = 201
        Me.lblwcomm.Text = "0"
        Me.lblwcomm.Visible = False
        '
        'cbosubcat
        '
        Me.cbosubcat.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbosubcat.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.cbosubcat.Location = New System.Drawing.Point(98, 202)
        Me.cbosubcat.Name = "cbosubcat"
        Me.cbosubcat.ReadOnly = True
        Me.cbosubcat.Size = New System.Drawing.Size(313, 26)
        Me.cbosubcat.TabIndex = 3
        Me.cbosubcat.Visible = False
        '
        'txtmrp
        '
        Me.txtmrp.Location = New System.Drawing.Point(824, 206)
        Me.txtmrp.Name = "txtmrp"
        Me.txtmrp.Size = New System.Drawing.Size(156, 26)
        Me.txtmrp.TabIndex = 11
        '
        'dgv
        '
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.Silver
        Me.dgv.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle8
        Me.dgv.BackgroundColor = System.Drawing.SystemColors.ControlLightLight
        Me.dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colbtnSelect, Me.COLitemcode, Me.colItem, Me.collblid, Me.colnos, Me.colcat, Me.colsubcategory, Me.colbatchcode, Me.colop, Me.colup, Me.coltax, Me.colwsp, Me.colrsp, Me.colrack, Me.colmrp, Me.colcomm, Me.colwcomm})
        Me.dgv.Location = New System.Drawing.Point(3, 270)
        Me.dgv.Name = "dgv"
        Me.dgv.ReadOnly = True
        Me.dgv.Size = New System.Drawing.Size(982, 301)
        Me.dgv.TabIndex = 16
        '
        'colbtnSelect
        '
        Me.colbtnSelect.FillWeight = 43.85965!
        Me.colbtnSelect.HeaderText = ""
        Me.colbtnSelect.Name = "colbtnSelect"
        Me.colbtnSelect.ReadOnly = True
        Me.colbtnSelect.Text = "Remove"
        Me.colbtnSelect.UseColumnTextForButtonValue = True
        Me.colbtnSelect.Width = 70
        '
        'COLitemcode
        '
        Me.COLitemcode.FillWeight = 47.37866!
        Me.COLitemcode.HeaderText = "Item Code"
        Me.COLitemcode.Name = "COLitemcode"
        Me.COLitemcode.ReadOnly = True
        Me.COLitemcode.Width = 50
        '
        'colItem
        '
        Me.colItem.FillWeight = 202.7087!
        Me.colItem.HeaderText = "Company"
        Me.colItem.Name = "colItem"
        Me.colItem.ReadOnly = True
        '
        'collblid
        '
        Me.collblid.HeaderText = "ID"
        Me.collblid.Name = "collblid"
        Me.collblid.ReadOnly = True
        '
        'colnos
        '
        Me.colnos.FillWeight = 176.9729!
        Me.colnos.HeaderText = "Item"
        Me.colnos.Name = "colnos"
        Me.colnos.ReadOnly = True
        '
        'colcat
        '
        Me.colcat.HeaderText = "Category"
        Me.colcat.Name = "colcat"
        Me.colcat.ReadOnly = True
        Me.colcat.Width = 75
        '
        'colsubcategory
        '
        Me.colsubcategory.HeaderText = "subcategory"
        Me.colsubcategory.Name = "colsubcategory"
        Me.colsubcategory.ReadOnly = True
        '
        'colbatchcode
        '
        Me.colbatchcode.HeaderText = "Batchcode"
        Me.colbatchcode.Name = "colbatchcode"
        Me.colbatchcode.ReadOnly = True
        Me.colbatchcode.Width = 75
        '
        'colop
        '
        Me.colop.HeaderText = "OpeningStock"
        Me.colop.Name = "colop"
        Me.colop.ReadOnly = True
        Me.colop.Width = 75
        '
        'colup
        '
        Me.colup.HeaderText = "UP"
        Me.colup.Name = "colup"
        Me.colup.ReadOnly = True
        Me.colup.Width = 80
        '
        'coltax
        '
        Me.coltax.HeaderText = "Tax"
        Me.coltax.Name = "coltax"
        Me.coltax.ReadOnly = True
        Me.coltax.Width = 75
        '
        'colwsp
        '
        Me.colwsp.HeaderText = "WSP"
        Me.colwsp.Name = "colwsp"
        Me.colwsp.ReadOnly = True
        '
        'colrsp
        '
        Me.colrsp.HeaderText = "RSp"
        Me.colrsp.Name = "colrsp"
        Me.colrsp.ReadOnly = True
        '
        'colrack
        '
        Me.colrack.HeaderText = "Rack"
        Me.colrack.Name = "colrack"
        Me.colrack.ReadOnly = True
        '
        'colmrp
        '
        Me.colmrp.HeaderText = "MRP"
        Me.colmrp.Name = "colmrp"
        Me.colmrp.ReadOnly = True
        '
        'colcomm
        '
        Me.colcomm.HeaderText = "comm"
        Me.colcomm.Name = "colcomm"
        Me.colcomm.ReadOnly = True
        Me.colcomm.Visible = False
        '
        'colwcomm
        '
        Me.colwcomm.HeaderText = "wcomm"
        Me.colwcomm.Name = "colwcomm"
        Me.colwcomm.ReadOnly = True
        Me.colwcomm.Visible = False
        '
        'txtwsp
        '
        Me.txtwsp.Location = New System.Drawing.Point(824, 116)
        Me.txtwsp.Name = "txtwsp"
        Me.txtwsp.Size = New System.Drawing.Size(155, 26)
        Me.txtwsp.TabIndex = 8
        '
        'txtsprice
        '
        Me.txtsprice.Location = New System.Drawing.Point(824, 146)
        Me.txtsprice.Name = "txtsprice"
        Me.txtsprice.Size = New System.Drawing.Size(156, 26)
        Me.txtsprice.TabIndex = 9
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Location = New System.Drawing.Point(18, 143)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(79, 19)
        Me.Label14.TabIndex = 123
        Me.Label14.Text = "Category :"
        '
        'txttax
        '
        Me.txttax.Location = New System.Drawing.Point(530, 211)
        Me.txttax.Name = "txttax"
        Me.txttax.Size = New System.Drawing.Size(171, 26)
        Me.txttax.TabIndex = 7
        '
        'lbldisamt
        '
        Me.lbldisamt.AutoSize = True
        Me.lbldisamt.BackColor = System.Drawing.Color.Transparent
        Me.lbldisamt.Location = New System.Drawing.Point(490, 247)
        Me.lbldisamt.Name = "lbldisamt"
        Me.lbldisamt.Size = New System.Drawing.Size(18, 19)
        Me.lbldisamt.TabIndex = 202
        Me.lbldisamt.Text = "0"
        Me.lbldisamt.Visible = False
        '
        'lblQty
        '
        Me.lblQty.AutoSize = True
        Me.lblQty.Location = New System.Drawing.Point(639, 156)
        Me.lblQty.Name = "lblQty"
        Me.lblQty.Size = New System.Drawing.Size(32, 19)
        Me.lblQty.TabIndex = 203
        Me.lblQty.Text = "Qty"
        '
        'txtcategory
        '
        Me.txtcategory.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtcategory.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtcategory.Location = New System.Drawing.Point(98, 142)
        Me.txtcategory.Name = "txtcategory"
        Me.txtcategory.ReadOnly = True
        Me.txtcategory.Size = New System.Drawing.Size(313, 26)
        Me.txtcategory.TabIndex = 1
        Me.txtcategory.Visible = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Location = New System.Drawing.Point(766, 209)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(53, 19)
        Me.Label16.TabIndex = 199
        Me.Label16.Text = "MRP  :"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Location = New System.Drawing.Point(-2, 204)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(105, 19)
        Me.Label17.TabIndex = 206
        Me.Label17.Text = "SubCategory :"
        '
        'lblcomm
        '
        Me.lblcomm.AutoSize = True
        Me.lblcomm.BackColor = System.Drawing.Color.Transparent
        Me.lblcomm.Location = New System.Drawing.Point(460, 247)
        Me.lblcomm.Name = "lblcomm"
        Me.lblcomm.Size = New System.Drawing.Size(18, 19)
        Me.lblcomm.TabIndex = 200
        Me.lblcomm.Text = "0"
        Me.lblcomm.Visible = False
        '
        'txtpprice
        '
        Me.txtpprice.Location = New System.Drawing.Point(530, 180)
        Me.txtpprice.Name = "txtpprice"
        Me.txtpprice.Size = New System.Drawing.Size(171, 26)
        Me.txtpprice.TabIndex = 6
        '
        'txtUid
        '
        Me.txtUid.Location = New System.Drawing.Point(705, 4)
        Me.txtUid.Name = "txtUid"
        Me.txtUid.Size = New System.Drawing.Size(74, 26)
        Me.txtUid.TabIndex = 209
        Me.txtUid.Visible = False
        '
        'txtMacid
        '
        Me.txtMacid.Location = New System.Drawing.Point(639, 4)
        Me.txtMacid.Name = "txtMacid"
        Me.txtMacid.Size = New System.Drawing.Size(62, 26)
        Me.txtMacid.TabIndex = 208
        Me.txtMacid.Visible = False
        '
        'txtCompanyName
        '
        Me.txtCompanyName.Location = New System.Drawing.Point(565, 3)
        Me.txtCompanyName.Name = "txtCompanyName"
        Me.txtCompanyName.Size = New System.Drawing.Size(68, 26)
        Me.txtCompanyName.TabIndex = 207
        Me.txtCompanyName.Visible = False
        '
        'txtDbname
        '
        Me.txtDbname.Location = New System.Drawing.Point(483, 3)
        Me.txtDbname.Name = "txtDbname"
        Me.txtDbname.Size = New System.Drawing.Size(76, 26)
        Me.txtDbname.TabIndex = 210
        Me.txtDbname.Visible = False
        '
        'txtfyear
        '
        Me.txtfyear.Enabled = False
        Me.txtfyear.Location = New System.Drawing.Point(219, 0)
        Me.txtfyear.Name = "txtfyear"
        Me.txtfyear.Size = New System.Drawing.Size(217, 26)
        Me.txtfyear.TabIndex = 195
        Me.txtfyear.Visible = False
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.Controls.Add(Me.btnonline)
        Me.PanelEx1.Controls.Add(Me.Cboonline)
        Me.PanelEx1.Controls.Add(Me.Label20)
        Me.PanelEx1.Controls.Add(Me.Label18)
        Me.PanelEx1.Controls.Add(Me.btnadd)
        Me.PanelEx1.Controls.Add(Me.lblid)
        Me.PanelEx1.Controls.Add(Me.Label5)
        Me.PanelEx1.Controls.Add(Me.txtitem1)
        Me.PanelEx1.Controls.Add(Me.txtcompany1)
        Me.PanelEx1.Controls.Add(Me.cbosubcat1)
        Me.PanelEx1.Controls.Add(Me.txtcategory1)
        Me.PanelEx1.Controls.Add(Me.txtsearchcompany)
        Me.PanelEx1.Controls.Add(Me.txtfyear)
        Me.PanelEx1.Controls.Add(Me.txtDbname)
        Me.PanelEx1.Controls.Add(Me.txtUid)
        Me.PanelEx1.Controls.Add(Me.txtMacid)
        Me.PanelEx1.Controls.Add(Me.txtCompanyName)
        Me.PanelEx1.Controls.Add(Me.lblwcomm)
        Me.PanelEx1.Controls.Add(Me.cbosubcat)
        Me.PanelEx1.Controls.Add(Me.txtmrp)
        Me.PanelEx1.Controls.Add(Me.dgv)
        Me.PanelEx1.Controls.Add(Me.txtwsp)
        Me.PanelEx1.Controls.Add(Me.txtrack)
        Me.PanelEx1.Controls.Add(Me.txtsprice)
        Me.PanelEx1.Controls.Add(Me.Label1)
        Me.PanelEx1.Controls.Add(Me.Label14)
        Me.PanelEx1.Controls.Add(Me.txttax)
        Me.PanelEx1.Controls.Add(Me.lbldisamt)
        Me.PanelEx1.Controls.Add(Me.lblQty)
        Me.PanelEx1.Controls.Add(Me.txtcategory)
        Me.PanelEx1.Controls.Add(Me.Label16)
        Me.PanelEx1.Controls.Add(Me.Label17)
        Me.PanelEx1.Controls.Add(Me.lblcomm)
        Me.PanelEx1.Controls.Add(Me.txtpprice)
        Me.PanelEx1.Controls.Add(Me.txtitem)
        Me.PanelEx1.Controls.Add(Me.Label15)
        Me.PanelEx1.Controls.Add(Me.txtcompany)
        Me.PanelEx1.Controls.Add(Me.Label2)
        Me.PanelEx1.Controls.Add(Me.Label4)
        Me.PanelEx1.Controls.Add(Me.btnmodify)
        Me.PanelEx1.Controls.Add(Me.txtItemCode)
        Me.PanelEx1.Controls.Add(Me.Label13)
        Me.PanelEx1.Controls.Add(Me.GroupBox1)
        Me.PanelEx1.Controls.Add(Me.btnRefresh)
        Me.PanelEx1.Controls.Add(Me.Label7)
        Me.PanelEx1.Controls.Add(Me.btnEnter)
        Me.PanelEx1.Controls.Add(Me.Label3)
        Me.PanelEx1.Controls.Add(Me.Label8)
        Me.PanelEx1.Controls.Add(Me.txtbcode)
        Me.PanelEx1.Controls.Add(Me.Label6)
        Me.PanelEx1.Controls.Add(Me.Label12)
        Me.PanelEx1.Controls.Add(Me.txtup)
        Me.PanelEx1.Controls.Add(Me.Label11)
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(997, 615)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.Color = System.Drawing.Color.LightBlue
        Me.PanelEx1.Style.BackColor2.Color = System.Drawing.SystemColors.Desktop
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 109
        Me.PanelEx1.Text = "PanelEx1"
        '
        'btnonline
        '
        Me.btnonline.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnonline.Location = New System.Drawing.Point(827, 10)
        Me.btnonline.Name = "btnonline"
        Me.btnonline.Size = New System.Drawing.Size(158, 28)
        Me.btnonline.TabIndex = 258
        Me.btnonline.Text = "Get Online Transfer"
        Me.btnonline.UseVisualStyleBackColor = True
        '
        'Cboonline
        '
        Me.Cboonline.FormattingEnabled = True
        Me.Cboonline.Location = New System.Drawing.Point(728, 12)
        Me.Cboonline.Name = "Cboonline"
        Me.Cboonline.Size = New System.Drawing.Size(93, 27)
        Me.Cboonline.TabIndex = 257
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Location = New System.Drawing.Point(595, 15)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(130, 19)
        Me.Label20.TabIndex = 256
        Me.Label20.Text = "Load from Online"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Location = New System.Drawing.Point(152, 11)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(31, 19)
        Me.Label18.TabIndex = 254
        Me.Label18.Text = "Id :"
        '
        'btnadd
        '
        Me.btnadd.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnadd.Location = New System.Drawing.Point(908, 241)
        Me.btnadd.Name = "btnadd"
        Me.btnadd.Size = New System.Drawing.Size(75, 28)
        Me.btnadd.TabIndex = 12
        Me.btnadd.Text = "Add"
        Me.btnadd.UseVisualStyleBackColor = True
        '
        'lblid
        '
        Me.lblid.AutoSize = True
        Me.lblid.BackColor = System.Drawing.Color.Transparent
        Me.lblid.Location = New System.Drawing.Point(189, 11)
        Me.lblid.Name = "lblid"
        Me.lblid.Size = New System.Drawing.Size(18, 19)
        Me.lblid.TabIndex = 253
        Me.lblid.Text = "0"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(706, 6)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(97, 19)
        Me.Label5.TabIndex = 96
        Me.Label5.Text = "By Category "
        Me.Label5.Visible = False
        '
        'txtitem1
        '
        Me.txtitem1.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtitem1.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.txtitem1.FormattingEnabled = True
        Me.txtitem1.Location = New System.Drawing.Point(99, 234)
        Me.txtitem1.Name = "txtitem1"
        Me.txtitem1.Size = New System.Drawing.Size(313, 27)
        Me.txtitem1.TabIndex = 3
        '
        'txtcompany1
        '
        Me.txtcompany1.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtcompany1.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.txtcompany1.FormattingEnabled = True
        Me.txtcompany1.Location = New System.Drawing.Point(99, 175)
        Me.txtcompany1.Name = "txtcompany1"
        Me.txtcompany1.Size = New System.Drawing.Size(313, 27)
        Me.txtcompany1.TabIndex = 1
        '
        'cbosubcat1
        '
        Me.cbosubcat1.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbosubcat1.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbosubcat1.FormattingEnabled = True
        Me.cbosubcat1.Location = New System.Drawing.Point(99, 204)
        Me.cbosubcat1.Name = "cbosubcat1"
        Me.cbosubcat1.Size = New System.Drawing.Size(313, 27)
        Me.cbosubcat1.TabIndex = 2
        '
        'txtcategory1
        '
        Me.txtcategory1.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtcategory1.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.txtcategory1.FormattingEnabled = True
        Me.txtcategory1.Location = New System.Drawing.Point(98, 145)
        Me.txtcategory1.Name = "txtcategory1"
        Me.txtcategory1.Size = New System.Drawing.Size(313, 27)
        Me.txtcategory1.TabIndex = 0
        '
        'txtsearchcompany
        '
        Me.txtsearchcompany.Location = New System.Drawing.Point(293, 102)
        Me.txtsearchcompany.Name = "txtsearchcompany"
        Me.txtsearchcompany.Size = New System.Drawing.Size(86, 26)
        Me.txtsearchcompany.TabIndex = 0
        Me.txtsearchcompany.Visible = False
        '
        'txtrack
        '
        Me.txtrack.Location = New System.Drawing.Point(824, 176)
        Me.txtrack.Name = "txtrack"
        Me.txtrack.Size = New System.Drawing.Size(156, 26)
        Me.txtrack.TabIndex = 10
        Me.txtrack.Text = "0"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(11, 117)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(87, 19)
        Me.Label1.TabIndex = 106
        Me.Label1.Text = "Item Code :"
        '
        'txtitem
        '
        Me.txtitem.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtitem.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtitem.Location = New System.Drawing.Point(99, 232)
        Me.txtitem.Name = "txtitem"
        Me.txtitem.Size = New System.Drawing.Size(106, 26)
        Me.txtitem.TabIndex = 4
        Me.txtitem.Visible = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(701, 120)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(120, 19)
        Me.Label15.TabIndex = 197
        Me.Label15.Text = "W Selling price :"
        '
        'txtcompany
        '
        Me.txtcompany.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtcompany.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtcompany.Location = New System.Drawing.Point(99, 172)
        Me.txtcompany.Name = "txtcompany"
        Me.txtcompany.ReadOnly = True
        Me.txtcompany.Size = New System.Drawing.Size(313, 26)
        Me.txtcompany.TabIndex = 2
        Me.txtcompany.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(21, 170)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(82, 19)
        Me.Label2.TabIndex = 97
        Me.Label2.Text = "Company :"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(55, 236)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 19)
        Me.Label4.TabIndex = 98
        Me.Label4.Text = "Item :"
        '
        'btnmodify
        '
        Me.btnmodify.Location = New System.Drawing.Point(904, 577)
        Me.btnmodify.Name = "btnmodify"
        Me.btnmodify.Size = New System.Drawing.Size(75, 31)
        Me.btnmodify.TabIndex = 15
        Me.btnmodify.Text = "Remove"
        Me.btnmodify.UseVisualStyleBackColor = True
        '
        'txtItemCode
        '
        Me.txtItemCode.Location = New System.Drawing.Point(98, 112)
        Me.txtItemCode.Name = "txtItemCode"
        Me.txtItemCode.ReadOnly = True
        Me.txtItemCode.Size = New System.Drawing.Size(107, 26)
        Me.txtItemCode.TabIndex = 0
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(706, 149)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(115, 19)
        Me.Label13.TabIndex = 119
        Me.Label13.Text = "R Selling price :"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.btnsearch)
        Me.GroupBox1.Controls.Add(Me.txtsearchpno)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.dtppDate)
        Me.GroupBox1.Controls.Add(Me.txtpurpose)
        Me.GroupBox1.Controls.Add(Me.txtsearchcategory)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.txtItemGroup)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 36)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(940, 60)
        Me.GroupBox1.TabIndex = 17
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Searching Index"
        '
        'btnsearch
        '
        Me.btnsearch.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnsearch.Location = New System.Drawing.Point(852, 15)
        Me.btnsearch.Name = "btnsearch"
        Me.btnsearch.Size = New System.Drawing.Size(75, 24)
        Me.btnsearch.TabIndex = 255
        Me.btnsearch.Text = "Search"
        Me.btnsearch.UseVisualStyleBackColor = True
        '
        'txtsearchpno
        '
        Me.txtsearchpno.Location = New System.Drawing.Point(696, 14)
        Me.txtsearchpno.Name = "txtsearchpno"
        Me.txtsearchpno.Size = New System.Drawing.Size(150, 26)
        Me.txtsearchpno.TabIndex = 255
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Location = New System.Drawing.Point(592, 17)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(98, 19)
        Me.Label19.TabIndex = 99
        Me.Label19.Text = "Search By ID"
        '
        'dtppDate
        '
        Me.dtppDate.Location = New System.Drawing.Point(442, 18)
        Me.dtppDate.Name = "dtppDate"
        Me.dtppDate.Size = New System.Drawing.Size(126, 26)
        Me.dtppDate.TabIndex = 98
        '
        'txtpurpose
        '
        Me.txtpurpose.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtpurpose.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtpurpose.Location = New System.Drawing.Point(81, 20)
        Me.txtpurpose.Name = "txtpurpose"
        Me.txtpurpose.Size = New System.Drawing.Size(298, 26)
        Me.txtpurpose.TabIndex = 97
        '
        'txtsearchcategory
        '
        Me.txtsearchcategory.Location = New System.Drawing.Point(592, 42)
        Me.txtsearchcategory.Name = "txtsearchcategory"
        Me.txtsearchcategory.Size = New System.Drawing.Size(299, 26)
        Me.txtsearchcategory.TabIndex = 2
        Me.txtsearchcategory.Visible = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(399, 20)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(41, 19)
        Me.Label10.TabIndex = 41
        Me.Label10.Text = "Date"
        '
        'txtItemGroup
        '
        Me.txtItemGroup.Location = New System.Drawing.Point(318, 43)
        Me.txtItemGroup.Name = "txtItemGroup"
        Me.txtItemGroup.Size = New System.Drawing.Size(265, 26)
        Me.txtItemGroup.TabIndex = 1
        Me.txtItemGroup.Visible = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(11, 20)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(67, 19)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "Purpose"
        '
        'btnRefresh
        '
        Me.btnRefresh.Location = New System.Drawing.Point(820, 577)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(75, 29)
        Me.btnRefresh.TabIndex = 14
        Me.btnRefresh.Text = "Refresh"
        Me.btnRefresh.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Cambria", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Red
        Me.Label7.Location = New System.Drawing.Point(6, 9)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(139, 25)
        Me.Label7.TabIndex = 113
        Me.Label7.Text = "Stock Return"
        '
        'btnEnter
        '
        Me.btnEnter.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnEnter.Location = New System.Drawing.Point(737, 577)
        Me.btnEnter.Name = "btnEnter"
        Me.btnEnter.Size = New System.Drawing.Size(75, 29)
        Me.btnEnter.TabIndex = 13
        Me.btnEnter.Text = "Save"
        Me.btnEnter.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(766, 179)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(54, 19)
        Me.Label3.TabIndex = 110
        Me.Label3.Text = "Rack  :"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(438, 121)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(93, 19)
        Me.Label8.TabIndex = 115
        Me.Label8.Text = "Batch code :"
        '
        'txtbcode
        '
        Me.txtbcode.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtbcode.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtbcode.Location = New System.Drawing.Point(530, 118)
        Me.txtbcode.Name = "txtbcode"
        Me.txtbcode.Size = New System.Drawing.Size(171, 26)
        Me.txtbcode.TabIndex = 4
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(416, 156)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(115, 19)
        Me.Label6.TabIndex = 102
        Me.Label6.Text = "Opening Stock :"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Location = New System.Drawing.Point(490, 214)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(41, 19)
        Me.Label12.TabIndex = 121
        Me.Label12.Text = "Tax :"
        '
        'txtup
        '
        Me.txtup.Location = New System.Drawing.Point(530, 149)
        Me.txtup.Name = "txtup"
        Me.txtup.Size = New System.Drawing.Size(103, 26)
        Me.txtup.TabIndex = 5
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(490, 183)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(36, 19)
        Me.Label11.TabIndex = 117
        Me.Label11.Text = "Up :"
        '
        'cb1
        '
        Me.cb1.AutoSize = True
        Me.cb1.Location = New System.Drawing.Point(957, 43)
        Me.cb1.Name = "cb1"
        Me.cb1.Size = New System.Drawing.Size(15, 14)
        Me.cb1.TabIndex = 110
        Me.cb1.UseVisualStyleBackColor = True
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.FillWeight = 47.37866!
        Me.DataGridViewTextBoxColumn1.HeaderText = "Item Code"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 91
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.FillWeight = 202.7087!
        Me.DataGridViewTextBoxColumn2.HeaderText = "Category"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 300
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.FillWeight = 202.7087!
        Me.DataGridViewTextBoxColumn3.HeaderText = "Company"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 300
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.FillWeight = 176.9729!
        Me.DataGridViewTextBoxColumn4.HeaderText = "Item"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 300
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "subcategory"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 150
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "Batchcode"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 50
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "OpeningStock"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Width = 25
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "UP"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Width = 60
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "Tax"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Width = 25
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "WSP"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Width = 75
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.HeaderText = "RSp"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.HeaderText = "Rack"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.HeaderText = "MRP"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.HeaderText = "MRP"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.HeaderText = "comm"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.Visible = False
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.HeaderText = "wcomm"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.Visible = False
        '
        'creditnote
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(997, 615)
        Me.Controls.Add(Me.PanelEx1)
        Me.Controls.Add(Me.cb1)
        Me.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MaximizeBox = False
        Me.Name = "creditnote"
        Me.Text = "creditnote"
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
