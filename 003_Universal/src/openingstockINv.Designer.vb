<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class openingstockINv
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.txtitem = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtcompany = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtup = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.btnEnter = New System.Windows.Forms.Button()
        Me.btnRefresh = New System.Windows.Forms.Button()
        Me.txtItemCode = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cb1 = New System.Windows.Forms.CheckBox()
        Me.txtrack = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtsearchcategory = New System.Windows.Forms.TextBox()
        Me.txtsearchcompany = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtItemGroup = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtbcode = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtpprice = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txttax = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtsprice = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtcategory = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtfyear = New System.Windows.Forms.TextBox()
        Me.txtwsp = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtmrp = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.lblcomm = New System.Windows.Forms.Label()
        Me.lblwcomm = New System.Windows.Forms.Label()
        Me.lbldisamt = New System.Windows.Forms.Label()
        Me.lblQty = New System.Windows.Forms.Label()
        Me.cbosubcat = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.dgv = New System.Windows.Forms.DataGridView()
        Me.colbtnSelect = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.txtcprice = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.chkneedbatch = New System.Windows.Forms.CheckBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.chkautosell = New System.Windows.Forms.CheckBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtcgst = New System.Windows.Forms.TextBox()
        Me.txtsgst = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtExDuty = New System.Windows.Forms.TextBox()
        Me.lblExDuty = New System.Windows.Forms.Label()
        Me.dtexpiry = New System.Windows.Forms.DateTimePicker()
        Me.lblexp = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.cboType = New System.Windows.Forms.ComboBox()
        Me.lblWsper = New System.Windows.Forms.Label()
        Me.lblRsper = New System.Windows.Forms.Label()
        Me.txtRsper = New System.Windows.Forms.TextBox()
        Me.txtwsper = New System.Windows.Forms.TextBox()
        Me.txtDbname = New System.Windows.Forms.TextBox()
        Me.txtUid = New System.Windows.Forms.TextBox()
        Me.txtMacid = New System.Windows.Forms.TextBox()
        Me.txtCompanyName = New System.Windows.Forms.TextBox()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.COLitemcode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colItem = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colnos = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colcat = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colsubcategory = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colexpdate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colwsper = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colrsper = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox1.SuspendLayout()
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx1.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtitem
        '
        Me.txtitem.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtitem.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtitem.Location = New System.Drawing.Point(97, 224)
        Me.txtitem.Name = "txtitem"
        Me.txtitem.ReadOnly = True
        Me.txtitem.Size = New System.Drawing.Size(254, 26)
        Me.txtitem.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(51, 227)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(44, 18)
        Me.Label4.TabIndex = 98
        Me.Label4.Text = "Item :"
        '
        'txtcompany
        '
        Me.txtcompany.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtcompany.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtcompany.Location = New System.Drawing.Point(97, 171)
        Me.txtcompany.Name = "txtcompany"
        Me.txtcompany.ReadOnly = True
        Me.txtcompany.Size = New System.Drawing.Size(254, 26)
        Me.txtcompany.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(22, 173)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(73, 18)
        Me.Label2.TabIndex = 97
        Me.Label2.Text = "Company :"
        '
        'txtup
        '
        Me.txtup.Location = New System.Drawing.Point(464, 144)
        Me.txtup.Name = "txtup"
        Me.txtup.Size = New System.Drawing.Size(92, 26)
        Me.txtup.TabIndex = 6
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(355, 148)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(104, 18)
        Me.Label6.TabIndex = 102
        Me.Label6.Text = "Opening Stock :"
        '
        'btnEnter
        '
        Me.btnEnter.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnEnter.Location = New System.Drawing.Point(678, 254)
        Me.btnEnter.Name = "btnEnter"
        Me.btnEnter.Size = New System.Drawing.Size(64, 27)
        Me.btnEnter.TabIndex = 13
        Me.btnEnter.Text = "&Add"
        Me.btnEnter.UseVisualStyleBackColor = True
        '
        'btnRefresh
        '
        Me.btnRefresh.Location = New System.Drawing.Point(742, 254)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(64, 27)
        Me.btnRefresh.TabIndex = 14
        Me.btnRefresh.Text = "&Clear"
        Me.btnRefresh.UseVisualStyleBackColor = True
        '
        'txtItemCode
        '
        Me.txtItemCode.Location = New System.Drawing.Point(97, 118)
        Me.txtItemCode.Name = "txtItemCode"
        Me.txtItemCode.ReadOnly = True
        Me.txtItemCode.Size = New System.Drawing.Size(81, 26)
        Me.txtItemCode.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(16, 121)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(79, 18)
        Me.Label1.TabIndex = 106
        Me.Label1.Text = "Item Code :"
        '
        'cb1
        '
        Me.cb1.AutoSize = True
        Me.cb1.Location = New System.Drawing.Point(625, 6)
        Me.cb1.Name = "cb1"
        Me.cb1.Size = New System.Drawing.Size(15, 14)
        Me.cb1.TabIndex = 108
        Me.cb1.UseVisualStyleBackColor = True
        Me.cb1.Visible = False
        '
        'txtrack
        '
        Me.txtrack.Location = New System.Drawing.Point(732, 198)
        Me.txtrack.Name = "txtrack"
        Me.txtrack.Size = New System.Drawing.Size(25, 26)
        Me.txtrack.TabIndex = 11
        Me.txtrack.Text = "0"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(683, 200)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(46, 18)
        Me.Label3.TabIndex = 110
        Me.Label3.Text = "Rack  :"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(805, 254)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(67, 27)
        Me.Button1.TabIndex = 15
        Me.Button1.Text = "&Remove"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.txtsearchcategory)
        Me.GroupBox1.Controls.Add(Me.txtsearchcompany)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.txtItemGroup)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Font = New System.Drawing.Font("Cambria", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox1.Location = New System.Drawing.Point(7, 28)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(876, 67)
        Me.GroupBox1.TabIndex = 17
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Search"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.ForeColor = System.Drawing.Color.Blue
        Me.Label5.Location = New System.Drawing.Point(569, 11)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(280, 18)
        Me.Label5.TabIndex = 96
        Me.Label5.Text = "By Category "
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtsearchcategory
        '
        Me.txtsearchcategory.Location = New System.Drawing.Point(570, 32)
        Me.txtsearchcategory.Name = "txtsearchcategory"
        Me.txtsearchcategory.Size = New System.Drawing.Size(280, 26)
        Me.txtsearchcategory.TabIndex = 2
        '
        'txtsearchcompany
        '
        Me.txtsearchcompany.Location = New System.Drawing.Point(4, 33)
        Me.txtsearchcompany.Name = "txtsearchcompany"
        Me.txtsearchcompany.Size = New System.Drawing.Size(280, 26)
        Me.txtsearchcompany.TabIndex = 0
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.ForeColor = System.Drawing.Color.Blue
        Me.Label10.Location = New System.Drawing.Point(287, 11)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(280, 18)
        Me.Label10.TabIndex = 41
        Me.Label10.Text = "By Item "
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtItemGroup
        '
        Me.txtItemGroup.Location = New System.Drawing.Point(287, 33)
        Me.txtItemGroup.Name = "txtItemGroup"
        Me.txtItemGroup.Size = New System.Drawing.Size(280, 26)
        Me.txtItemGroup.TabIndex = 1
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.ForeColor = System.Drawing.Color.Blue
        Me.Label9.Location = New System.Drawing.Point(4, 11)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(280, 18)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "By Company "
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Cambria", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Red
        Me.Label7.Location = New System.Drawing.Point(5, -2)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(212, 25)
        Me.Label7.TabIndex = 113
        Me.Label7.Text = "Opening Stock Entry"
        '
        'txtbcode
        '
        Me.txtbcode.Location = New System.Drawing.Point(464, 118)
        Me.txtbcode.Name = "txtbcode"
        Me.txtbcode.Size = New System.Drawing.Size(152, 26)
        Me.txtbcode.TabIndex = 5
        Me.txtbcode.Text = "100"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(377, 121)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(82, 18)
        Me.Label8.TabIndex = 115
        Me.Label8.Text = "Batch code :"
        '
        'txtpprice
        '
        Me.txtpprice.Location = New System.Drawing.Point(464, 170)
        Me.txtpprice.Name = "txtpprice"
        Me.txtpprice.Size = New System.Drawing.Size(152, 26)
        Me.txtpprice.TabIndex = 7
        Me.txtpprice.Text = "0"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(427, 173)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(32, 18)
        Me.Label11.TabIndex = 117
        Me.Label11.Text = "Up :"
        '
        'txttax
        '
        Me.txttax.Location = New System.Drawing.Point(464, 199)
        Me.txttax.Name = "txttax"
        Me.txttax.Size = New System.Drawing.Size(152, 26)
        Me.txttax.TabIndex = 8
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Location = New System.Drawing.Point(413, 201)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(43, 18)
        Me.Label12.TabIndex = 121
        Me.Label12.Text = "Tax%:"
        '
        'txtsprice
        '
        Me.txtsprice.Location = New System.Drawing.Point(732, 172)
        Me.txtsprice.Name = "txtsprice"
        Me.txtsprice.Size = New System.Drawing.Size(139, 26)
        Me.txtsprice.TabIndex = 10
        Me.txtsprice.Text = "1"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(627, 174)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(102, 18)
        Me.Label13.TabIndex = 119
        Me.Label13.Text = "R Selling price :"
        '
        'txtcategory
        '
        Me.txtcategory.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtcategory.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtcategory.Location = New System.Drawing.Point(97, 145)
        Me.txtcategory.Name = "txtcategory"
        Me.txtcategory.ReadOnly = True
        Me.txtcategory.Size = New System.Drawing.Size(254, 26)
        Me.txtcategory.TabIndex = 1
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Location = New System.Drawing.Point(25, 146)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(70, 18)
        Me.Label14.TabIndex = 123
        Me.Label14.Text = "Category :"
        '
        'txtfyear
        '
        Me.txtfyear.Enabled = False
        Me.txtfyear.Location = New System.Drawing.Point(195, 4)
        Me.txtfyear.Name = "txtfyear"
        Me.txtfyear.Size = New System.Drawing.Size(23, 26)
        Me.txtfyear.TabIndex = 195
        Me.txtfyear.Visible = False
        '
        'txtwsp
        '
        Me.txtwsp.Location = New System.Drawing.Point(732, 146)
        Me.txtwsp.Name = "txtwsp"
        Me.txtwsp.Size = New System.Drawing.Size(138, 26)
        Me.txtwsp.TabIndex = 9
        Me.txtwsp.Text = "1"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(622, 148)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(107, 18)
        Me.Label15.TabIndex = 197
        Me.Label15.Text = "W Selling price :"
        '
        'txtmrp
        '
        Me.txtmrp.Location = New System.Drawing.Point(809, 199)
        Me.txtmrp.Name = "txtmrp"
        Me.txtmrp.Size = New System.Drawing.Size(63, 26)
        Me.txtmrp.TabIndex = 12
        Me.txtmrp.Text = "1"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Location = New System.Drawing.Point(760, 202)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(46, 18)
        Me.Label16.TabIndex = 199
        Me.Label16.Text = "MRP  :"
        '
        'lblcomm
        '
        Me.lblcomm.AutoSize = True
        Me.lblcomm.BackColor = System.Drawing.Color.Transparent
        Me.lblcomm.Location = New System.Drawing.Point(388, 180)
        Me.lblcomm.Name = "lblcomm"
        Me.lblcomm.Size = New System.Drawing.Size(15, 18)
        Me.lblcomm.TabIndex = 200
        Me.lblcomm.Text = "0"
        Me.lblcomm.Visible = False
        '
        'lblwcomm
        '
        Me.lblwcomm.AutoSize = True
        Me.lblwcomm.BackColor = System.Drawing.Color.Transparent
        Me.lblwcomm.Location = New System.Drawing.Point(381, 190)
        Me.lblwcomm.Name = "lblwcomm"
        Me.lblwcomm.Size = New System.Drawing.Size(15, 18)
        Me.lblwcomm.TabIndex = 201
        Me.lblwcomm.Text = "0"
        Me.lblwcomm.Visible = False
        '
        'lbldisamt
        '
        Me.lbldisamt.AutoSize = True
        Me.lbldisamt.BackColor = System.Drawing.Color.Transparent
        Me.lbldisamt.Location = New System.Drawing.Point(381, 195)
        Me.lbldisamt.Name = "lbldisamt"
        Me.lbldisamt.Size = New System.Drawing.Size(15, 18)
        Me.lbldisamt.TabIndex = 202
        Me.lbldisamt.Text = "0"
        Me.lbldisamt.Visible = False
        '
        'lblQty
        '
        Me.lblQty.AutoSize = True
        Me.lblQty.Location = New System.Drawing.Point(558, 149)
        Me.lblQty.Name = "lblQty"
        Me.lblQty.Size = New System.Drawing.Size(30, 18)
        Me.lblQty.TabIndex = 203
        Me.lblQty.Text = "Qty"
        '
        'cbosubcat
        '
        Me.cbosubcat.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbosubcat.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.cbosubcat.Location = New System.Drawing.Point(97, 197)
        Me.cbosubcat.Name = "cbosubcat"
        Me.cbosubcat.ReadOnly = True
        Me.cbosubcat.Size = New System.Drawing.Size(254, 26)
        Me.cbosubcat.TabIndex = 3
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Location = New System.Drawing.Point(2, 199)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(93, 18)
        Me.Label17.TabIndex = 206
        Me.Label17.Text = "SubCategory :"
        '
        'dgv
        '
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.Silver
        Me.dgv.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle2
        Me.dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgv.BackgroundColor = System.Drawing.SystemColors.ControlLightLight
        Me.dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colbtnSelect, Me.COLitemcode, Me.colItem, Me.colnos, Me.colcat, Me.colsubcategory, Me.colexpdate, Me.colwsper, Me.colrsper})
        Me.dgv.Location = New System.Drawing.Point(3, 282)
        Me.dgv.Name = "dgv"
        Me.dgv.ReadOnly = True
        Me.dgv.Size = New System.Drawing.Size(885, 232)
        Me.dgv.TabIndex = 16
        '
        'colbtnSelect
        '
        Me.colbtnSelect.FillWeight = 55.77719!
        Me.colbtnSelect.HeaderText = ""
        Me.colbtnSelect.Name = "colbtnSelect"
        Me.colbtnSelect.ReadOnly = True
        Me.colbtnSelect.Text = "Select"
        Me.colbtnSelect.UseColumnTextForButtonValue = True
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.PanelEx1.Controls.Add(Me.txtcprice)
        Me.PanelEx1.Controls.Add(Me.Label24)
        Me.PanelEx1.Controls.Add(Me.chkneedbatch)
        Me.PanelEx1.Controls.Add(Me.Label23)
        Me.PanelEx1.Controls.Add(Me.chkautosell)
        Me.PanelEx1.Controls.Add(Me.Label22)
        Me.PanelEx1.Controls.Add(Me.txtcgst)
        Me.PanelEx1.Controls.Add(Me.txtsgst)
        Me.PanelEx1.Controls.Add(Me.Label21)
        Me.PanelEx1.Controls.Add(Me.cb1)
        Me.PanelEx1.Controls.Add(Me.Label20)
        Me.PanelEx1.Controls.Add(Me.Label19)
        Me.PanelEx1.Controls.Add(Me.txtExDuty)
        Me.PanelEx1.Controls.Add(Me.lblExDuty)
        Me.PanelEx1.Controls.Add(Me.dtexpiry)
        Me.PanelEx1.Controls.Add(Me.lblexp)
        Me.PanelEx1.Controls.Add(Me.Label18)
        Me.PanelEx1.Controls.Add(Me.cboType)
        Me.PanelEx1.Controls.Add(Me.lblWsper)
        Me.PanelEx1.Controls.Add(Me.lblRsper)
        Me.PanelEx1.Controls.Add(Me.txtRsper)
        Me.PanelEx1.Controls.Add(Me.txtwsper)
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
        Me.PanelEx1.Controls.Add(Me.Button1)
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
        Me.PanelEx1.Size = New System.Drawing.Size(886, 571)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 0
        '
        'txtcprice
        '
        Me.txtcprice.Location = New System.Drawing.Point(732, 227)
        Me.txtcprice.Name = "txtcprice"
        Me.txtcprice.Size = New System.Drawing.Size(142, 26)
        Me.txtcprice.TabIndex = 418
        Me.txtcprice.Text = "1"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Location = New System.Drawing.Point(674, 230)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(57, 18)
        Me.Label24.TabIndex = 419
        Me.Label24.Text = "CPrice  :"
        '
        'chkneedbatch
        '
        Me.chkneedbatch.AutoSize = True
        Me.chkneedbatch.Location = New System.Drawing.Point(358, 122)
        Me.chkneedbatch.Name = "chkneedbatch"
        Me.chkneedbatch.Size = New System.Drawing.Size(15, 14)
        Me.chkneedbatch.TabIndex = 417
        Me.chkneedbatch.UseVisualStyleBackColor = True
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Calibri", 11.25!)
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(739, 98)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(140, 18)
        Me.Label23.TabIndex = 227
        Me.Label23.Text = "Auto Fix-Selling Price"
        '
        'chkautosell
        '
        Me.chkautosell.AutoSize = True
        Me.chkautosell.Location = New System.Drawing.Point(718, 100)
        Me.chkautosell.Name = "chkautosell"
        Me.chkautosell.Size = New System.Drawing.Size(15, 14)
        Me.chkautosell.TabIndex = 227
        Me.chkautosell.UseVisualStyleBackColor = True
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Cambria", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label22.ForeColor = System.Drawing.Color.Red
        Me.Label22.Location = New System.Drawing.Point(780, 4)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(97, 14)
        Me.Label22.TabIndex = 226
        Me.Label22.Text = "Up-Landing Cost"
        '
        'txtcgst
        '
        Me.txtcgst.Enabled = False
        Me.txtcgst.Location = New System.Drawing.Point(622, 252)
        Me.txtcgst.Name = "txtcgst"
        Me.txtcgst.Size = New System.Drawing.Size(55, 26)
        Me.txtcgst.TabIndex = 225
        Me.txtcgst.Visible = False
        '
        'txtsgst
        '
        Me.txtsgst.Enabled = False
        Me.txtsgst.Location = New System.Drawing.Point(625, 222)
        Me.txtsgst.Name = "txtsgst"
        Me.txtsgst.Size = New System.Drawing.Size(55, 26)
        Me.txtsgst.TabIndex = 223
        Me.txtsgst.Visible = False
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Location = New System.Drawing.Point(622, 205)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(45, 18)
        Me.Label21.TabIndex = 224
        Me.Label21.Text = "SGST :"
        Me.Label21.Visible = False
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Times New Roman", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Red
        Me.Label20.Location = New System.Drawing.Point(4, 544)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(473, 16)
        Me.Label20.TabIndex = 222
        Me.Label20.Text = "*Click Select Button then Enter the Batch code and Click Remove Button to remove "
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Times New Roman", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.Label19.ForeColor = System.Drawing.Color.Navy
        Me.Label19.Location = New System.Drawing.Point(7, 525)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(396, 16)
        Me.Label19.TabIndex = 221
        Me.Label19.Text = "*Click Select Button and enter the corresponding Details to Add Stock"
        '
        'txtExDuty
        '
        Me.txtExDuty.Location = New System.Drawing.Point(464, 252)
        Me.txtExDuty.Name = "txtExDuty"
        Me.txtExDuty.Size = New System.Drawing.Size(152, 26)
        Me.txtExDuty.TabIndex = 219
        '
        'lblExDuty
        '
        Me.lblExDuty.AutoSize = True
        Me.lblExDuty.BackColor = System.Drawing.Color.Transparent
        Me.lblExDuty.Location = New System.Drawing.Point(377, 255)
        Me.lblExDuty.Name = "lblExDuty"
        Me.lblExDuty.Size = New System.Drawing.Size(82, 18)
        Me.lblExDuty.TabIndex = 220
        Me.lblExDuty.Text = "Ex. Duty %  :"
        '
        'dtexpiry
        '
        Me.dtexpiry.Location = New System.Drawing.Point(97, 250)
        Me.dtexpiry.Name = "dtexpiry"
        Me.dtexpiry.Size = New System.Drawing.Size(102, 26)
        Me.dtexpiry.TabIndex = 218
        '
        'lblexp
        '
        Me.lblexp.AutoSize = True
        Me.lblexp.BackColor = System.Drawing.Color.Transparent
        Me.lblexp.Location = New System.Drawing.Point(10, 254)
        Me.lblexp.Name = "lblexp"
        Me.lblexp.Size = New System.Drawing.Size(85, 18)
        Me.lblexp.TabIndex = 217
        Me.lblexp.Text = "Expiry Date :"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(353, 227)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(106, 18)
        Me.Label18.TabIndex = 216
        Me.Label18.Text = "Selling Price In :"
        '
        'cboType
        '
        Me.cboType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboType.FormattingEnabled = True
        Me.cboType.Items.AddRange(New Object() {"Direct", "Percentage"})
        Me.cboType.Location = New System.Drawing.Point(464, 224)
        Me.cboType.Name = "cboType"
        Me.cboType.Size = New System.Drawing.Size(152, 26)
        Me.cboType.TabIndex = 215
        '
        'lblWsper
        '
        Me.lblWsper.AutoSize = True
        Me.lblWsper.BackColor = System.Drawing.Color.Transparent
        Me.lblWsper.Location = New System.Drawing.Point(680, 122)
        Me.lblWsper.Name = "lblWsper"
        Me.lblWsper.Size = New System.Drawing.Size(49, 18)
        Me.lblWsper.TabIndex = 214
        Me.lblWsper.Text = "WS % :"
        '
        'lblRsper
        '
        Me.lblRsper.AutoSize = True
        Me.lblRsper.BackColor = System.Drawing.Color.Transparent
        Me.lblRsper.Location = New System.Drawing.Point(782, 124)
        Me.lblRsper.Name = "lblRsper"
        Me.lblRsper.Size = New System.Drawing.Size(44, 18)
        Me.lblRsper.TabIndex = 213
        Me.lblRsper.Text = "R S %:"
        '
        'txtRsper
        '
        Me.txtRsper.Location = New System.Drawing.Point(832, 119)
        Me.txtRsper.Name = "txtRsper"
        Me.txtRsper.Size = New System.Drawing.Size(39, 26)
        Me.txtRsper.TabIndex = 212
        '
        'txtwsper
        '
        Me.txtwsper.Location = New System.Drawing.Point(732, 121)
        Me.txtwsper.Name = "txtwsper"
        Me.txtwsper.Size = New System.Drawing.Size(48, 26)
        Me.txtwsper.TabIndex = 211
        '
        'txtDbname
        '
        Me.txtDbname.Location = New System.Drawing.Point(221, 3)
        Me.txtDbname.Name = "txtDbname"
        Me.txtDbname.Size = New System.Drawing.Size(29, 26)
        Me.txtDbname.TabIndex = 210
        Me.txtDbname.Visible = False
        '
        'txtUid
        '
        Me.txtUid.Location = New System.Drawing.Point(300, 4)
        Me.txtUid.Name = "txtUid"
        Me.txtUid.Size = New System.Drawing.Size(27, 26)
        Me.txtUid.TabIndex = 209
        Me.txtUid.Visible = False
        '
        'txtMacid
        '
        Me.txtMacid.Location = New System.Drawing.Point(280, 4)
        Me.txtMacid.Name = "txtMacid"
        Me.txtMacid.Size = New System.Drawing.Size(16, 26)
        Me.txtMacid.TabIndex = 208
        Me.txtMacid.Visible = False
        '
        'txtCompanyName
        '
        Me.txtCompanyName.Location = New System.Drawing.Point(252, 3)
        Me.txtCompanyName.Name = "txtCompanyName"
        Me.txtCompanyName.Size = New System.Drawing.Size(22, 26)
        Me.txtCompanyName.TabIndex = 207
        Me.txtCompanyName.Visible = False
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
        Me.DataGridViewTextBoxColumn5.FillWeight = 99.17672!
        Me.DataGridViewTextBoxColumn5.HeaderText = "subcategory"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 150
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "Expiry Date"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Visible = False
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "WS%"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Width = 96
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "PS%"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Width = 97
        '
        'COLitemcode
        '
        Me.COLitemcode.FillWeight = 75.96198!
        Me.COLitemcode.HeaderText = "Item Code"
        Me.COLitemcode.Name = "COLitemcode"
        Me.COLitemcode.ReadOnly = True
        '
        'colItem
        '
        Me.colItem.FillWeight = 210.2341!
        Me.colItem.HeaderText = "Company"
        Me.colItem.Name = "colItem"
        Me.colItem.ReadOnly = True
        '
        'colnos
        '
        Me.colnos.FillWeight = 117.0684!
        Me.colnos.HeaderText = "Item"
        Me.colnos.Name = "colnos"
        Me.colnos.ReadOnly = True
        '
        'colcat
        '
        Me.colcat.FillWeight = 112.7015!
        Me.colcat.HeaderText = "Category"
        Me.colcat.Name = "colcat"
        Me.colcat.ReadOnly = True
        '
        'colsubcategory
        '
        Me.colsubcategory.FillWeight = 99.17672!
        Me.colsubcategory.HeaderText = "subcategory"
        Me.colsubcategory.Name = "colsubcategory"
        Me.colsubcategory.ReadOnly = True
        '
        'colexpdate
        '
        Me.colexpdate.HeaderText = "Expiry Date"
        Me.colexpdate.Name = "colexpdate"
        Me.colexpdate.ReadOnly = True
        Me.colexpdate.Visible = False
        '
        'colwsper
        '
        Me.colwsper.HeaderText = "WS%"
        Me.colwsper.Name = "colwsper"
        Me.colwsper.ReadOnly = True
        '
        'colrsper
        '
        Me.colrsper.HeaderText = "RS%"
        Me.colrsper.Name = "colrsper"
        Me.colrsper.ReadOnly = True
        '
        'openingstockINv
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(886, 571)
        Me.Controls.Add(Me.PanelEx1)
        Me.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.Name = "openingstockINv"
        Me.Text = "openingstock"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtitem As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtcompany As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtup As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnEnter As System.Windows.Forms.Button
    Friend WithEvents btnRefresh As System.Windows.Forms.Button
    Friend WithEvents txtItemCode As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cb1 As System.Windows.Forms.CheckBox
    Friend WithEvents txtrack As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtsearchcategory As System.Windows.Forms.TextBox
    Friend WithEvents txtsearchcompany As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtItemGroup As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtbcode As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtpprice As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txttax As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtsprice As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtcategory As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtfyear As System.Windows.Forms.TextBox
    Friend WithEvents txtwsp As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtmrp As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents lblcomm As System.Windows.Forms.Label
    Friend WithEvents lblwcomm As System.Windows.Forms.Label
    Friend WithEvents lbldisamt As System.Windows.Forms.Label
    Friend WithEvents lblQty As System.Windows.Forms.Label
    Friend WithEvents cbosubcat As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents dgv As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents txtUid As System.Windows.Forms.TextBox
    Friend WithEvents txtMacid As System.Windows.Forms.TextBox
    Friend WithEvents txtCompanyName As System.Windows.Forms.TextBox
    Friend WithEvents txtDbname As System.Windows.Forms.TextBox
    Friend WithEvents lblRsper As System.Windows.Forms.Label
    Friend WithEvents txtRsper As System.Windows.Forms.TextBox
    Friend WithEvents txtwsper As System.Windows.Forms.TextBox
    Friend WithEvents lblWsper As System.Windows.Forms.Label
    Friend WithEvents cboType As System.Windows.Forms.ComboBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents dtexpiry As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblexp As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtExDuty As System.Windows.Forms.TextBox
    Friend WithEvents lblExDuty As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txtsgst As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtcgst As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents chkautosell As System.Windows.Forms.CheckBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colbtnSelect As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents COLitemcode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colItem As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colnos As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colcat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colsubcategory As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colexpdate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colwsper As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colrsper As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents chkneedbatch As System.Windows.Forms.CheckBox
    Friend WithEvents txtcprice As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
End Class
