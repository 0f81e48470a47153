Partial Class CompanySettings
    Inherits DevComponents.DotNetBar.Office2007Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CompanySettings))
        Me.lbldatabasetype = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.rbServer = New System.Windows.Forms.RadioButton
        Me.lbldatasource = New System.Windows.Forms.Label
        Me.rbclient = New System.Windows.Forms.RadioButton
        Me.txtDatasource = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.btnSubmitDB = New System.Windows.Forms.Button
        Me.cboDatabaseType = New System.Windows.Forms.ComboBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Office2007StartButton2 = New DevComponents.DotNetBar.Office2007StartButton
        Me.ItemContainer5 = New DevComponents.DotNetBar.ItemContainer
        Me.ItemContainer6 = New DevComponents.DotNetBar.ItemContainer
        Me.ItemContainer7 = New DevComponents.DotNetBar.ItemContainer
        Me.ButtonItem15 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem16 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem17 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem18 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem19 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem20 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem14 = New DevComponents.DotNetBar.ButtonItem
        Me.GalleryContainer2 = New DevComponents.DotNetBar.GalleryContainer
        Me.LabelItem1 = New DevComponents.DotNetBar.LabelItem
        Me.cboFromdb = New System.Windows.Forms.ComboBox
        Me.cboTodb = New System.Windows.Forms.ComboBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.gbxcopystock = New System.Windows.Forms.GroupBox
        Me.btnTransferStock = New System.Windows.Forms.Button
        Me.lbldbpath = New System.Windows.Forms.Label
        Me.btnTransfer = New System.Windows.Forms.Button
        Me.btnupdatesoftwate = New System.Windows.Forms.Button
        Me.lbldbpath2 = New System.Windows.Forms.Label
        Me.btnFinish = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.btnsubmitp = New System.Windows.Forms.Button
        Me.cbopurDis = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.lbldistype = New System.Windows.Forms.Label
        Me.btnSubmit = New System.Windows.Forms.Button
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.btnSetSoft = New System.Windows.Forms.Button
        Me.cbosoftwaretype = New System.Windows.Forms.ComboBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.lblSoftType = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtsetCompany = New System.Windows.Forms.TextBox
        Me.btnUpdateCompany = New System.Windows.Forms.Button
        Me.btnprint = New System.Windows.Forms.Button
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.cboOnlineSalesUpdate = New System.Windows.Forms.ComboBox
        Me.Label51 = New System.Windows.Forms.Label
        Me.btnsubmits = New System.Windows.Forms.Button
        Me.cbosalesdis = New System.Windows.Forms.ComboBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.btnstateadd = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.cmbnegative = New System.Windows.Forms.ComboBox
        Me.cmbbox = New System.Windows.Forms.ComboBox
        Me.Label63 = New System.Windows.Forms.Label
        Me.cmbtmr = New System.Windows.Forms.ComboBox
        Me.Label62 = New System.Windows.Forms.Label
        Me.cmbneedbatch = New System.Windows.Forms.ComboBox
        Me.Label59 = New System.Windows.Forms.Label
        Me.ExpandablePanel2 = New DevComponents.DotNetBar.ExpandablePanel
        Me.txtform8h = New System.Windows.Forms.TextBox
        Me.txtform8d = New System.Windows.Forms.TextBox
        Me.txtform8b = New System.Windows.Forms.TextBox
        Me.txtform8 = New System.Windows.Forms.TextBox
        Me.cboprintwithspace8b = New System.Windows.Forms.ComboBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.cboprintwithspace8 = New System.Windows.Forms.ComboBox
        Me.cboprintwith8d = New System.Windows.Forms.ComboBox
        Me.cboprintwith8h = New System.Windows.Forms.ComboBox
        Me.lbl8withsace = New System.Windows.Forms.Label
        Me.lbl8bwithSpace = New System.Windows.Forms.Label
        Me.lbl8dwithSpace = New System.Windows.Forms.Label
        Me.lbl8hwithSpace = New System.Windows.Forms.Label
        Me.cboDistype8b = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.cboDistype8 = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.cboDistype8d = New System.Windows.Forms.ComboBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.cboDistype8h = New System.Windows.Forms.ComboBox
        Me.lblForm8 = New System.Windows.Forms.Label
        Me.lblform8b = New System.Windows.Forms.Label
        Me.lblform8d = New System.Windows.Forms.Label
        Me.lblform8h = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.txtform8invoce = New System.Windows.Forms.TextBox
        Me.txtForm8binvoice = New System.Windows.Forms.TextBox
        Me.txtform8hinvoice = New System.Windows.Forms.TextBox
        Me.txtform8dinvoice = New System.Windows.Forms.TextBox
        Me.Label56 = New System.Windows.Forms.Label
        Me.cboTermalMrp = New System.Windows.Forms.ComboBox
        Me.Label57 = New System.Windows.Forms.Label
        Me.cmbTurnover = New System.Windows.Forms.ComboBox
        Me.Label54 = New System.Windows.Forms.Label
        Me.cmbcompomode = New System.Windows.Forms.ComboBox
        Me.Label52 = New System.Windows.Forms.Label
        Me.ExpandablePanel1 = New DevComponents.DotNetBar.ExpandablePanel
        Me.cmbupchange = New System.Windows.Forms.ComboBox
        Me.Label70 = New System.Windows.Forms.Label
        Me.txtbonuslimit = New System.Windows.Forms.TextBox
        Me.Label69 = New System.Windows.Forms.Label
        Me.txtbonusper = New System.Windows.Forms.TextBox
        Me.Label66 = New System.Windows.Forms.Label
        Me.lblDelSal = New System.Windows.Forms.Label
        Me.cmbDelSal = New System.Windows.Forms.ComboBox
        Me.Label68 = New System.Windows.Forms.Label
        Me.lblSrvDisc = New System.Windows.Forms.Label
        Me.cmbSrvDiscType = New System.Windows.Forms.ComboBox
        Me.Label67 = New System.Windows.Forms.Label
        Me.cmbBatchCode = New System.Windows.Forms.ComboBox
        Me.lblFast1 = New System.Windows.Forms.Label
        Me.lblBatchCode = New System.Windows.Forms.Label
        Me.cmbFast = New System.Windows.Forms.ComboBox
        Me.lblBatchCodeStatus = New System.Windows.Forms.Label
        Me.lblFast = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.lblABatchcode = New System.Windows.Forms.Label
        Me.cmbPricefix = New System.Windows.Forms.ComboBox
        Me.cmbABatchcode = New System.Windows.Forms.ComboBox
        Me.lblPricefix = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.lblManu = New System.Windows.Forms.Label
        Me.cmbClearBatch = New System.Windows.Forms.ComboBox
        Me.cmbManu = New System.Windows.Forms.ComboBox
        Me.lblClrBCode = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.lblSetMRP = New System.Windows.Forms.Label
        Me.cmbSetMrp = New System.Windows.Forms.ComboBox
        Me.cmbbill_mode = New System.Windows.Forms.ComboBox
        Me.Label53 = New System.Windows.Forms.Label
        Me.cboSPriceIntax = New System.Windows.Forms.ComboBox
        Me.Label50 = New System.Windows.Forms.Label
        Me.lblOneItem = New System.Windows.Forms.Label
        Me.cboOneItem = New System.Windows.Forms.ComboBox
        Me.Label44 = New System.Windows.Forms.Label
        Me.lblDec = New System.Windows.Forms.Label
        Me.cbo3decimal = New System.Windows.Forms.ComboBox
        Me.Label42 = New System.Windows.Forms.Label
        Me.lblDutyTax = New System.Windows.Forms.Label
        Me.cbodutytax = New System.Windows.Forms.ComboBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.lblClear = New System.Windows.Forms.Label
        Me.cborecordclear = New System.Windows.Forms.ComboBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.lblExp = New System.Windows.Forms.Label
        Me.cboexpiry = New System.Windows.Forms.ComboBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.cboEstBillno = New System.Windows.Forms.ComboBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.lblTprintcompany = New System.Windows.Forms.Label
        Me.cboTprintWithcompany = New System.Windows.Forms.ComboBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.lblestcompany = New System.Windows.Forms.Label
        Me.cboEstwithcompany = New System.Windows.Forms.ComboBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.lblformtype = New System.Windows.Forms.Label
        Me.lblprintopt = New System.Windows.Forms.Label
        Me.lblmrpprint = New System.Windows.Forms.Label
        Me.lbldupforsale = New System.Windows.Forms.Label
        Me.cboEstimateMrp = New System.Windows.Forms.ComboBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.cboSalesduplicate = New System.Windows.Forms.ComboBox
        Me.cboFormtype = New System.Windows.Forms.ComboBox
        Me.cboPrintopt = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.cmbTax = New System.Windows.Forms.ComboBox
        Me.lblTax = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.cmbShort8 = New System.Windows.Forms.ComboBox
        Me.lblShort8 = New System.Windows.Forms.Label
        Me.lblTaxOnfree = New System.Windows.Forms.Label
        Me.cmbTaxOnFree = New System.Windows.Forms.ComboBox
        Me.Label48 = New System.Windows.Forms.Label
        Me.lblAfterTax = New System.Windows.Forms.Label
        Me.cmbAfterTax = New System.Windows.Forms.ComboBox
        Me.Label49 = New System.Windows.Forms.Label
        Me.cmbdscaftertax_sales = New System.Windows.Forms.ComboBox
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.cmbgststa = New System.Windows.Forms.ComboBox
        Me.cboestimate_mode = New System.Windows.Forms.ComboBox
        Me.Label61 = New System.Windows.Forms.Label
        Me.cbotermal_pri_estime_mode = New System.Windows.Forms.ComboBox
        Me.Label60 = New System.Windows.Forms.Label
        Me.gpBox1 = New System.Windows.Forms.GroupBox
        Me.lblDrIn = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.txtDrIn = New System.Windows.Forms.TextBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.txtCpIn = New System.Windows.Forms.TextBox
        Me.lblCpIn = New System.Windows.Forms.Label
        Me.txtDpIn = New System.Windows.Forms.TextBox
        Me.lblDpn = New System.Windows.Forms.Label
        Me.Label64 = New System.Windows.Forms.Label
        Me.Label65 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.GroupBox4.SuspendLayout()
        Me.gbxcopystock.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.ExpandablePanel2.SuspendLayout()
        Me.ExpandablePanel1.SuspendLayout()
        Me.gpBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbldatabasetype
        '
        Me.lbldatabasetype.AutoSize = True
        Me.lbldatabasetype.ForeColor = System.Drawing.Color.SaddleBrown
        Me.lbldatabasetype.Location = New System.Drawing.Point(403, 580)
        Me.lbldatabasetype.Name = "lbldatabasetype"
        Me.lbldatabasetype.Size = New System.Drawing.Size(14, 17)
        Me.lbldatabasetype.TabIndex = 13
        Me.lbldatabasetype.Text = "*"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.rbServer)
        Me.GroupBox4.Controls.Add(Me.lbldatasource)
        Me.GroupBox4.Controls.Add(Me.rbclient)
        Me.GroupBox4.Controls.Add(Me.txtDatasource)
        Me.GroupBox4.Controls.Add(Me.Label12)
        Me.GroupBox4.Controls.Add(Me.btnSubmitDB)
        Me.GroupBox4.Controls.Add(Me.cboDatabaseType)
        Me.GroupBox4.Controls.Add(Me.Label11)
        Me.GroupBox4.ForeColor = System.Drawing.Color.DarkOliveGreen
        Me.GroupBox4.Location = New System.Drawing.Point(8, 598)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(659, 23)
        Me.GroupBox4.TabIndex = 2
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Database Type Settings"
        Me.GroupBox4.Visible = False
        '
        'rbServer
        '
        Me.rbServer.AutoSize = True
        Me.rbServer.ForeColor = System.Drawing.Color.Black
        Me.rbServer.Location = New System.Drawing.Point(261, 70)
        Me.rbServer.Name = "rbServer"
        Me.rbServer.Size = New System.Drawing.Size(123, 21)
        Me.rbServer.TabIndex = 10
        Me.rbServer.TabStop = True
        Me.rbServer.Text = "Server Machine"
        Me.rbServer.UseVisualStyleBackColor = True
        '
        'lbldatasource
        '
        Me.lbldatasource.AutoSize = True
        Me.lbldatasource.ForeColor = System.Drawing.Color.SaddleBrown
        Me.lbldatasource.Location = New System.Drawing.Point(400, 22)
        Me.lbldatasource.Name = "lbldatasource"
        Me.lbldatasource.Size = New System.Drawing.Size(14, 17)
        Me.lbldatasource.TabIndex = 15
        Me.lbldatasource.Text = "*"
        '
        'rbclient
        '
        Me.rbclient.AutoSize = True
        Me.rbclient.ForeColor = System.Drawing.Color.Black
        Me.rbclient.Location = New System.Drawing.Point(261, 37)
        Me.rbclient.Name = "rbclient"
        Me.rbclient.Size = New System.Drawing.Size(118, 21)
        Me.rbclient.TabIndex = 9
        Me.rbclient.TabStop = True
        Me.rbclient.Text = "Client Machine"
        Me.rbclient.UseVisualStyleBackColor = True
        '
        'txtDatasource
        '
        Me.txtDatasource.Location = New System.Drawing.Point(98, 69)
        Me.txtDatasource.Name = "txtDatasource"
        Me.txtDatasource.Size = New System.Drawing.Size(147, 25)
        Me.txtDatasource.TabIndex = 6
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(20, 72)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(80, 17)
        Me.Label12.TabIndex = 5
        Me.Label12.Text = "DataSource"
        '
        'btnSubmitDB
        '
        Me.btnSubmitDB.BackgroundImage = CType(resources.GetObject("btnSubmitDB.BackgroundImage"), System.Drawing.Image)
        Me.btnSubmitDB.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSubmitDB.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.btnSubmitDB.Location = New System.Drawing.Point(420, 74)
        Me.btnSubmitDB.Name = "btnSubmitDB"
        Me.btnSubmitDB.Size = New System.Drawing.Size(56, 23)
        Me.btnSubmitDB.TabIndex = 4
        Me.btnSubmitDB.Text = "OK"
        Me.btnSubmitDB.UseVisualStyleBackColor = True
        '
        'cboDatabaseType
        '
        Me.cboDatabaseType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDatabaseType.FormattingEnabled = True
        Me.cboDatabaseType.Items.AddRange(New Object() {"Filesystem", "Network"})
        Me.cboDatabaseType.Location = New System.Drawing.Point(98, 37)
        Me.cboDatabaseType.Name = "cboDatabaseType"
        Me.cboDatabaseType.Size = New System.Drawing.Size(147, 25)
        Me.cboDatabaseType.TabIndex = 3
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(1, 41)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(100, 17)
        Me.Label11.TabIndex = 2
        Me.Label11.Text = "Database Type"
        '
        'Office2007StartButton2
        '
        Me.Office2007StartButton2.AutoExpandOnClick = True
        Me.Office2007StartButton2.CanCustomize = False
        Me.Office2007StartButton2.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Image
        Me.Office2007StartButton2.ImagePaddingHorizontal = 2
        Me.Office2007StartButton2.ImagePaddingVertical = 2
        Me.Office2007StartButton2.Name = "Office2007StartButton2"
        Me.Office2007StartButton2.ShowSubItems = False
        Me.Office2007StartButton2.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer5})
        Me.Office2007StartButton2.Text = "&File"
        '
        'ItemContainer5
        '
        '
        '
        '
        Me.ItemContainer5.BackgroundStyle.Class = "RibbonFileMenuContainer"
        Me.ItemContainer5.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer5.Name = "ItemContainer5"
        Me.ItemContainer5.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer6})
        '
        'ItemContainer6
        '
        '
        '
        '
        Me.ItemContainer6.BackgroundStyle.Class = "RibbonFileMenuTwoColumnContainer"
        Me.ItemContainer6.ItemSpacing = 0
        Me.ItemContainer6.Name = "ItemContainer6"
        Me.ItemContainer6.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer7})
        '
        'ItemContainer7
        '
        '
        '
        '
        Me.ItemContainer7.BackgroundStyle.Class = "RibbonFileMenuColumnOneContainer"
        Me.ItemContainer7.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer7.MinimumSize = New System.Drawing.Size(120, 0)
        Me.ItemContainer7.Name = "ItemContainer7"
        Me.ItemContainer7.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem15, Me.ButtonItem16, Me.ButtonItem17, Me.ButtonItem18, Me.ButtonItem19, Me.ButtonItem20})
        '
        'ButtonItem15
        '
        Me.ButtonItem15.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem15.Name = "ButtonItem15"
        Me.ButtonItem15.SubItemsExpandWidth = 24
        Me.ButtonItem15.Text = "&New"
        '
        'ButtonItem16
        '
        Me.ButtonItem16.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem16.Name = "ButtonItem16"
        Me.ButtonItem16.SubItemsExpandWidth = 24
        Me.ButtonItem16.Text = "&Open..."
        '
        'ButtonItem17
        '
        Me.ButtonItem17.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem17.Name = "ButtonItem17"
        Me.ButtonItem17.SubItemsExpandWidth = 24
        Me.ButtonItem17.Text = "&Save..."
        '
        'ButtonItem18
        '
        Me.ButtonItem18.BeginGroup = True
        Me.ButtonItem18.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem18.Name = "ButtonItem18"
        Me.ButtonItem18.SubItemsExpandWidth = 24
        Me.ButtonItem18.Text = "S&hare..."
        '
        'ButtonItem19
        '
        Me.ButtonItem19.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem19.Name = "ButtonItem19"
        Me.ButtonItem19.SubItemsExpandWidth = 24
        Me.ButtonItem19.Text = "&Print..."
        '
        'ButtonItem20
        '
        Me.ButtonItem20.BeginGroup = True
        Me.ButtonItem20.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem20.Name = "ButtonItem20"
        Me.ButtonItem20.SubItemsExpandWidth = 24
        Me.ButtonItem20.Text = "&Close"
        '
        'ButtonItem14
        '
        Me.ButtonItem14.Name = "ButtonItem14"
        Me.ButtonItem14.Text = "ButtonItem14"
        '
        'GalleryContainer2
        '
        '
        '
        '
        Me.GalleryContainer2.BackgroundStyle.Class = "RibbonFileMenuColumnTwoContainer"
        Me.GalleryContainer2.EnableGalleryPopup = False
        Me.GalleryContainer2.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.GalleryContainer2.MinimumSize = New System.Drawing.Size(180, 240)
        Me.GalleryContainer2.MultiLine = False
        Me.GalleryContainer2.Name = "GalleryContainer2"
        Me.GalleryContainer2.PopupUsesStandardScrollbars = False
        '
        'LabelItem1
        '
        Me.LabelItem1.BorderSide = DevComponents.DotNetBar.eBorderSide.Bottom
        Me.LabelItem1.BorderType = DevComponents.DotNetBar.eBorderType.Etched
        Me.LabelItem1.CanCustomize = False
        Me.LabelItem1.Name = "LabelItem1"
        '
        'cboFromdb
        '
        Me.cboFromdb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFromdb.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboFromdb.FormattingEnabled = True
        Me.cboFromdb.Location = New System.Drawing.Point(51, 22)
        Me.cboFromdb.Name = "cboFromdb"
        Me.cboFromdb.Size = New System.Drawing.Size(190, 25)
        Me.cboFromdb.TabIndex = 46
        '
        'cboTodb
        '
        Me.cboTodb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTodb.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTodb.FormattingEnabled = True
        Me.cboTodb.Location = New System.Drawing.Point(266, 21)
        Me.cboTodb.Name = "cboTodb"
        Me.cboTodb.Size = New System.Drawing.Size(232, 25)
        Me.cboTodb.TabIndex = 47
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label27.Location = New System.Drawing.Point(9, 22)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(42, 17)
        Me.Label27.TabIndex = 48
        Me.Label27.Text = "From"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label28.Location = New System.Drawing.Point(242, 25)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(24, 17)
        Me.Label28.TabIndex = 49
        Me.Label28.Text = "To"
        '
        'gbxcopystock
        '
        Me.gbxcopystock.BackColor = System.Drawing.Color.Transparent
        Me.gbxcopystock.Controls.Add(Me.btnTransferStock)
        Me.gbxcopystock.Controls.Add(Me.lbldbpath)
        Me.gbxcopystock.Controls.Add(Me.cboFromdb)
        Me.gbxcopystock.Controls.Add(Me.btnTransfer)
        Me.gbxcopystock.Controls.Add(Me.btnupdatesoftwate)
        Me.gbxcopystock.Controls.Add(Me.Label28)
        Me.gbxcopystock.Controls.Add(Me.cboTodb)
        Me.gbxcopystock.Controls.Add(Me.Label27)
        Me.gbxcopystock.Location = New System.Drawing.Point(3, 530)
        Me.gbxcopystock.Name = "gbxcopystock"
        Me.gbxcopystock.Size = New System.Drawing.Size(665, 86)
        Me.gbxcopystock.TabIndex = 50
        Me.gbxcopystock.TabStop = False
        Me.gbxcopystock.Text = "Copy Stock and Itemmaster "
        '
        'btnTransferStock
        '
        Me.btnTransferStock.BackgroundImage = CType(resources.GetObject("btnTransferStock.BackgroundImage"), System.Drawing.Image)
        Me.btnTransferStock.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnTransferStock.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTransferStock.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.btnTransferStock.Location = New System.Drawing.Point(502, 38)
        Me.btnTransferStock.Name = "btnTransferStock"
        Me.btnTransferStock.Size = New System.Drawing.Size(162, 23)
        Me.btnTransferStock.TabIndex = 53
        Me.btnTransferStock.Text = "Transfer Stock"
        Me.btnTransferStock.UseVisualStyleBackColor = True
        '
        'lbldbpath
        '
        Me.lbldbpath.AutoSize = True
        Me.lbldbpath.Location = New System.Drawing.Point(10, 40)
        Me.lbldbpath.Name = "lbldbpath"
        Me.lbldbpath.Size = New System.Drawing.Size(16, 17)
        Me.lbldbpath.TabIndex = 51
        Me.lbldbpath.Text = "0"
        Me.lbldbpath.Visible = False
        '
        'btnTransfer
        '
        Me.btnTransfer.BackgroundImage = CType(resources.GetObject("btnTransfer.BackgroundImage"), System.Drawing.Image)
        Me.btnTransfer.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnTransfer.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTransfer.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.btnTransfer.Location = New System.Drawing.Point(502, 15)
        Me.btnTransfer.Name = "btnTransfer"
        Me.btnTransfer.Size = New System.Drawing.Size(162, 23)
        Me.btnTransfer.TabIndex = 46
        Me.btnTransfer.Text = "Transfer Item master"
        Me.btnTransfer.UseVisualStyleBackColor = True
        '
        'btnupdatesoftwate
        '
        Me.btnupdatesoftwate.BackColor = System.Drawing.Color.OliveDrab
        Me.btnupdatesoftwate.BackgroundImage = CType(resources.GetObject("btnupdatesoftwate.BackgroundImage"), System.Drawing.Image)
        Me.btnupdatesoftwate.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnupdatesoftwate.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.btnupdatesoftwate.Location = New System.Drawing.Point(11, 54)
        Me.btnupdatesoftwate.Name = "btnupdatesoftwate"
        Me.btnupdatesoftwate.Size = New System.Drawing.Size(177, 30)
        Me.btnupdatesoftwate.TabIndex = 5
        Me.btnupdatesoftwate.Text = "Upgrade Software"
        Me.btnupdatesoftwate.UseVisualStyleBackColor = False
        '
        'lbldbpath2
        '
        Me.lbldbpath2.AutoSize = True
        Me.lbldbpath2.Location = New System.Drawing.Point(284, 578)
        Me.lbldbpath2.Name = "lbldbpath2"
        Me.lbldbpath2.Size = New System.Drawing.Size(16, 17)
        Me.lbldbpath2.TabIndex = 52
        Me.lbldbpath2.Text = "0"
        Me.lbldbpath2.Visible = False
        '
        'btnFinish
        '
        Me.btnFinish.BackgroundImage = CType(resources.GetObject("btnFinish.BackgroundImage"), System.Drawing.Image)
        Me.btnFinish.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnFinish.Location = New System.Drawing.Point(770, 541)
        Me.btnFinish.Name = "btnFinish"
        Me.btnFinish.Size = New System.Drawing.Size(90, 27)
        Me.btnFinish.TabIndex = 148
        Me.btnFinish.Text = "Finish"
        Me.btnFinish.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.btnsubmitp)
        Me.GroupBox2.Controls.Add(Me.cbopurDis)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.lbldistype)
        Me.GroupBox2.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.DarkOliveGreen
        Me.GroupBox2.Location = New System.Drawing.Point(266, 53)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(244, 71)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Purchase settings"
        '
        'btnsubmitp
        '
        Me.btnsubmitp.BackColor = System.Drawing.Color.DimGray
        Me.btnsubmitp.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnsubmitp.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.btnsubmitp.Location = New System.Drawing.Point(186, 31)
        Me.btnsubmitp.Name = "btnsubmitp"
        Me.btnsubmitp.Size = New System.Drawing.Size(56, 29)
        Me.btnsubmitp.TabIndex = 18
        Me.btnsubmitp.Text = "OK"
        Me.btnsubmitp.UseVisualStyleBackColor = False
        '
        'cbopurDis
        '
        Me.cbopurDis.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbopurDis.FormattingEnabled = True
        Me.cbopurDis.Items.AddRange(New Object() {"Percentage", "Amount"})
        Me.cbopurDis.Location = New System.Drawing.Point(5, 33)
        Me.cbopurDis.Name = "cbopurDis"
        Me.cbopurDis.Size = New System.Drawing.Size(179, 25)
        Me.cbopurDis.TabIndex = 1
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(0, 15)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(99, 17)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Discount Type"
        '
        'lbldistype
        '
        Me.lbldistype.AutoSize = True
        Me.lbldistype.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbldistype.ForeColor = System.Drawing.Color.SaddleBrown
        Me.lbldistype.Location = New System.Drawing.Point(119, 16)
        Me.lbldistype.Name = "lbldistype"
        Me.lbldistype.Size = New System.Drawing.Size(13, 15)
        Me.lbldistype.TabIndex = 14
        Me.lbldistype.Text = "*"
        '
        'btnSubmit
        '
        Me.btnSubmit.BackColor = System.Drawing.Color.DimGray
        Me.btnSubmit.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSubmit.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.btnSubmit.Location = New System.Drawing.Point(674, 542)
        Me.btnSubmit.Name = "btnSubmit"
        Me.btnSubmit.Size = New System.Drawing.Size(90, 26)
        Me.btnSubmit.TabIndex = 2
        Me.btnSubmit.Text = "OK"
        Me.btnSubmit.UseVisualStyleBackColor = False
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox5.Controls.Add(Me.btnSetSoft)
        Me.GroupBox5.Controls.Add(Me.cbosoftwaretype)
        Me.GroupBox5.Controls.Add(Me.Label13)
        Me.GroupBox5.Controls.Add(Me.lblSoftType)
        Me.GroupBox5.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.ForeColor = System.Drawing.Color.DarkOliveGreen
        Me.GroupBox5.Location = New System.Drawing.Point(2, 52)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(264, 71)
        Me.GroupBox5.TabIndex = 3
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Software settings"
        '
        'btnSetSoft
        '
        Me.btnSetSoft.BackColor = System.Drawing.Color.DimGray
        Me.btnSetSoft.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSetSoft.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.btnSetSoft.Location = New System.Drawing.Point(214, 34)
        Me.btnSetSoft.Name = "btnSetSoft"
        Me.btnSetSoft.Size = New System.Drawing.Size(47, 29)
        Me.btnSetSoft.TabIndex = 18
        Me.btnSetSoft.Text = "OK"
        Me.btnSetSoft.UseVisualStyleBackColor = False
        '
        'cbosoftwaretype
        '
        Me.cbosoftwaretype.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbosoftwaretype.FormattingEnabled = True
        Me.cbosoftwaretype.Items.AddRange(New Object() {"BATCHCODE", "BARCODE", "WOOD", "TEXTILE", "TEXTILE_BARCODE", "BATTERY", "COMPUTER", "MANGO"})
        Me.cbosoftwaretype.Location = New System.Drawing.Point(4, 36)
        Me.cbosoftwaretype.Name = "cbosoftwaretype"
        Me.cbosoftwaretype.Size = New System.Drawing.Size(208, 25)
        Me.cbosoftwaretype.TabIndex = 1
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(2, 17)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(100, 17)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "Software Type"
        '
        'lblSoftType
        '
        Me.lblSoftType.AutoSize = True
        Me.lblSoftType.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSoftType.ForeColor = System.Drawing.Color.SaddleBrown
        Me.lblSoftType.Location = New System.Drawing.Point(127, 16)
        Me.lblSoftType.Name = "lblSoftType"
        Me.lblSoftType.Size = New System.Drawing.Size(14, 17)
        Me.lblSoftType.TabIndex = 4
        Me.lblSoftType.Text = "*"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(2, 22)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(154, 17)
        Me.Label15.TabIndex = 16
        Me.Label15.Text = "Company Name(in Bill)"
        '
        'txtsetCompany
        '
        Me.txtsetCompany.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtsetCompany.Location = New System.Drawing.Point(154, 18)
        Me.txtsetCompany.Name = "txtsetCompany"
        Me.txtsetCompany.Size = New System.Drawing.Size(221, 25)
        Me.txtsetCompany.TabIndex = 17
        '
        'btnUpdateCompany
        '
        Me.btnUpdateCompany.BackColor = System.Drawing.Color.SlateGray
        Me.btnUpdateCompany.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUpdateCompany.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.btnUpdateCompany.Location = New System.Drawing.Point(378, 19)
        Me.btnUpdateCompany.Name = "btnUpdateCompany"
        Me.btnUpdateCompany.Size = New System.Drawing.Size(78, 26)
        Me.btnUpdateCompany.TabIndex = 18
        Me.btnUpdateCompany.Text = "Update"
        Me.btnUpdateCompany.UseVisualStyleBackColor = False
        '
        'btnprint
        '
        Me.btnprint.BackgroundImage = CType(resources.GetObject("btnprint.BackgroundImage"), System.Drawing.Image)
        Me.btnprint.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnprint.Location = New System.Drawing.Point(502, 18)
        Me.btnprint.Name = "btnprint"
        Me.btnprint.Size = New System.Drawing.Size(124, 27)
        Me.btnprint.TabIndex = 147
        Me.btnprint.Text = "Printer Setting"
        Me.btnprint.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox6.Controls.Add(Me.cboOnlineSalesUpdate)
        Me.GroupBox6.Controls.Add(Me.Label51)
        Me.GroupBox6.Controls.Add(Me.btnsubmits)
        Me.GroupBox6.Controls.Add(Me.cbosalesdis)
        Me.GroupBox6.Controls.Add(Me.Label31)
        Me.GroupBox6.Controls.Add(Me.Label32)
        Me.GroupBox6.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox6.ForeColor = System.Drawing.Color.DarkOliveGreen
        Me.GroupBox6.Location = New System.Drawing.Point(509, 53)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(365, 71)
        Me.GroupBox6.TabIndex = 19
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Sales settings"
        '
        'cboOnlineSalesUpdate
        '
        Me.cboOnlineSalesUpdate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboOnlineSalesUpdate.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboOnlineSalesUpdate.FormattingEnabled = True
        Me.cboOnlineSalesUpdate.Items.AddRange(New Object() {"YES", "NO"})
        Me.cboOnlineSalesUpdate.Location = New System.Drawing.Point(256, 31)
        Me.cboOnlineSalesUpdate.Name = "cboOnlineSalesUpdate"
        Me.cboOnlineSalesUpdate.Size = New System.Drawing.Size(92, 25)
        Me.cboOnlineSalesUpdate.TabIndex = 60
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label51.Location = New System.Drawing.Point(255, 14)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(97, 17)
        Me.Label51.TabIndex = 19
        Me.Label51.Text = "Online Update"
        '
        'btnsubmits
        '
        Me.btnsubmits.BackColor = System.Drawing.Color.DimGray
        Me.btnsubmits.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnsubmits.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.btnsubmits.Location = New System.Drawing.Point(184, 30)
        Me.btnsubmits.Name = "btnsubmits"
        Me.btnsubmits.Size = New System.Drawing.Size(56, 29)
        Me.btnsubmits.TabIndex = 18
        Me.btnsubmits.Text = "OK"
        Me.btnsubmits.UseVisualStyleBackColor = False
        '
        'cbosalesdis
        '
        Me.cbosalesdis.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbosalesdis.FormattingEnabled = True
        Me.cbosalesdis.Items.AddRange(New Object() {"Percentage", "Amount"})
        Me.cbosalesdis.Location = New System.Drawing.Point(7, 31)
        Me.cbosalesdis.Name = "cbosalesdis"
        Me.cbosalesdis.Size = New System.Drawing.Size(179, 25)
        Me.cbosalesdis.TabIndex = 1
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label31.Location = New System.Drawing.Point(5, 14)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(99, 17)
        Me.Label31.TabIndex = 0
        Me.Label31.Text = "Discount Type"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.SaddleBrown
        Me.Label32.Location = New System.Drawing.Point(119, 16)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(13, 15)
        Me.Label32.TabIndex = 14
        Me.Label32.Text = "*"
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.btnstateadd)
        Me.GroupBox3.Controls.Add(Me.GroupBox6)
        Me.GroupBox3.Controls.Add(Me.btnprint)
        Me.GroupBox3.Controls.Add(Me.btnUpdateCompany)
        Me.GroupBox3.Controls.Add(Me.txtsetCompany)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Controls.Add(Me.GroupBox5)
        Me.GroupBox3.Controls.Add(Me.GroupBox1)
        Me.GroupBox3.Controls.Add(Me.GroupBox2)
        Me.GroupBox3.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(3, -2)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(985, 520)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        '
        'btnstateadd
        '
        Me.btnstateadd.BackColor = System.Drawing.Color.Ivory
        Me.btnstateadd.BackgroundImage = CType(resources.GetObject("btnstateadd.BackgroundImage"), System.Drawing.Image)
        Me.btnstateadd.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnstateadd.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.btnstateadd.Location = New System.Drawing.Point(631, 17)
        Me.btnstateadd.Name = "btnstateadd"
        Me.btnstateadd.Size = New System.Drawing.Size(88, 30)
        Me.btnstateadd.TabIndex = 148
        Me.btnstateadd.Text = "Add State"
        Me.btnstateadd.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.cmbnegative)
        Me.GroupBox1.Controls.Add(Me.cmbbox)
        Me.GroupBox1.Controls.Add(Me.Label63)
        Me.GroupBox1.Controls.Add(Me.cmbtmr)
        Me.GroupBox1.Controls.Add(Me.Label62)
        Me.GroupBox1.Controls.Add(Me.cmbneedbatch)
        Me.GroupBox1.Controls.Add(Me.Label59)
        Me.GroupBox1.Controls.Add(Me.ExpandablePanel2)
        Me.GroupBox1.Controls.Add(Me.Label56)
        Me.GroupBox1.Controls.Add(Me.cboTermalMrp)
        Me.GroupBox1.Controls.Add(Me.Label57)
        Me.GroupBox1.Controls.Add(Me.cmbTurnover)
        Me.GroupBox1.Controls.Add(Me.Label54)
        Me.GroupBox1.Controls.Add(Me.cmbcompomode)
        Me.GroupBox1.Controls.Add(Me.Label52)
        Me.GroupBox1.Controls.Add(Me.ExpandablePanel1)
        Me.GroupBox1.Controls.Add(Me.cmbbill_mode)
        Me.GroupBox1.Controls.Add(Me.Label53)
        Me.GroupBox1.Controls.Add(Me.cboSPriceIntax)
        Me.GroupBox1.Controls.Add(Me.Label50)
        Me.GroupBox1.Controls.Add(Me.lblOneItem)
        Me.GroupBox1.Controls.Add(Me.cboOneItem)
        Me.GroupBox1.Controls.Add(Me.Label44)
        Me.GroupBox1.Controls.Add(Me.lblDec)
        Me.GroupBox1.Controls.Add(Me.cbo3decimal)
        Me.GroupBox1.Controls.Add(Me.Label42)
        Me.GroupBox1.Controls.Add(Me.lblDutyTax)
        Me.GroupBox1.Controls.Add(Me.cbodutytax)
        Me.GroupBox1.Controls.Add(Me.Label38)
        Me.GroupBox1.Controls.Add(Me.lblClear)
        Me.GroupBox1.Controls.Add(Me.cborecordclear)
        Me.GroupBox1.Controls.Add(Me.Label35)
        Me.GroupBox1.Controls.Add(Me.lblExp)
        Me.GroupBox1.Controls.Add(Me.cboexpiry)
        Me.GroupBox1.Controls.Add(Me.Label33)
        Me.GroupBox1.Controls.Add(Me.cboEstBillno)
        Me.GroupBox1.Controls.Add(Me.Label29)
        Me.GroupBox1.Controls.Add(Me.lblTprintcompany)
        Me.GroupBox1.Controls.Add(Me.cboTprintWithcompany)
        Me.GroupBox1.Controls.Add(Me.Label30)
        Me.GroupBox1.Controls.Add(Me.lblestcompany)
        Me.GroupBox1.Controls.Add(Me.cboEstwithcompany)
        Me.GroupBox1.Controls.Add(Me.Label26)
        Me.GroupBox1.Controls.Add(Me.lblformtype)
        Me.GroupBox1.Controls.Add(Me.lblprintopt)
        Me.GroupBox1.Controls.Add(Me.lblmrpprint)
        Me.GroupBox1.Controls.Add(Me.lbldupforsale)
        Me.GroupBox1.Controls.Add(Me.cboEstimateMrp)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.cboSalesduplicate)
        Me.GroupBox1.Controls.Add(Me.cboFormtype)
        Me.GroupBox1.Controls.Add(Me.cboPrintopt)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label45)
        Me.GroupBox1.Controls.Add(Me.cmbTax)
        Me.GroupBox1.Controls.Add(Me.lblTax)
        Me.GroupBox1.Controls.Add(Me.Label46)
        Me.GroupBox1.Controls.Add(Me.cmbShort8)
        Me.GroupBox1.Controls.Add(Me.lblShort8)
        Me.GroupBox1.Controls.Add(Me.lblTaxOnfree)
        Me.GroupBox1.Controls.Add(Me.cmbTaxOnFree)
        Me.GroupBox1.Controls.Add(Me.Label48)
        Me.GroupBox1.Controls.Add(Me.lblAfterTax)
        Me.GroupBox1.Controls.Add(Me.cmbAfterTax)
        Me.GroupBox1.Controls.Add(Me.Label49)
        Me.GroupBox1.Controls.Add(Me.cmbdscaftertax_sales)
        Me.GroupBox1.Controls.Add(Me.Label55)
        Me.GroupBox1.Controls.Add(Me.Label58)
        Me.GroupBox1.Controls.Add(Me.cmbgststa)
        Me.GroupBox1.Controls.Add(Me.cboestimate_mode)
        Me.GroupBox1.Controls.Add(Me.Label61)
        Me.GroupBox1.Controls.Add(Me.cbotermal_pri_estime_mode)
        Me.GroupBox1.Controls.Add(Me.Label60)
        Me.GroupBox1.Controls.Add(Me.gpBox1)
        Me.GroupBox1.Controls.Add(Me.Label64)
        Me.GroupBox1.Controls.Add(Me.Label65)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.DarkOliveGreen
        Me.GroupBox1.Location = New System.Drawing.Point(6, 126)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(973, 402)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Sales Settings"
        '
        'cmbnegative
        '
        Me.cmbnegative.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbnegative.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbnegative.FormattingEnabled = True
        Me.cmbnegative.Items.AddRange(New Object() {"No", "Yes"})
        Me.cmbnegative.Location = New System.Drawing.Point(446, 337)
        Me.cmbnegative.Name = "cmbnegative"
        Me.cmbnegative.Size = New System.Drawing.Size(69, 25)
        Me.cmbnegative.TabIndex = 203
        '
        'cmbbox
        '
        Me.cmbbox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbbox.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbbox.FormattingEnabled = True
        Me.cmbbox.Items.AddRange(New Object() {"No", "Yes"})
        Me.cmbbox.Location = New System.Drawing.Point(375, 364)
        Me.cmbbox.Name = "cmbbox"
        Me.cmbbox.Size = New System.Drawing.Size(143, 25)
        Me.cmbbox.TabIndex = 201
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label63.Location = New System.Drawing.Point(288, 368)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(82, 17)
        Me.Label63.TabIndex = 200
        Me.Label63.Text = "Box in Print"
        '
        'cmbtmr
        '
        Me.cmbtmr.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbtmr.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbtmr.FormattingEnabled = True
        Me.cmbtmr.Items.AddRange(New Object() {"No", "Yes"})
        Me.cmbtmr.Location = New System.Drawing.Point(375, 337)
        Me.cmbtmr.Name = "cmbtmr"
        Me.cmbtmr.Size = New System.Drawing.Size(69, 25)
        Me.cmbtmr.TabIndex = 199
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label62.Location = New System.Drawing.Point(273, 330)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(97, 17)
        Me.Label62.TabIndex = 198
        Me.Label62.Text = "Bill w/o Stock"
        '
        'cmbneedbatch
        '
        Me.cmbneedbatch.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbneedbatch.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbneedbatch.FormattingEnabled = True
        Me.cmbneedbatch.Items.AddRange(New Object() {"YES", "NO"})
        Me.cmbneedbatch.Location = New System.Drawing.Point(126, 356)
        Me.cmbneedbatch.Name = "cmbneedbatch"
        Me.cmbneedbatch.Size = New System.Drawing.Size(96, 25)
        Me.cmbneedbatch.TabIndex = 193
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label59.Location = New System.Drawing.Point(11, 358)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(109, 17)
        Me.Label59.TabIndex = 192
        Me.Label59.Text = "Need Batchcode"
        '
        'ExpandablePanel2
        '
        Me.ExpandablePanel2.AnimationTime = 500
        Me.ExpandablePanel2.CanvasColor = System.Drawing.SystemColors.ControlLight
        Me.ExpandablePanel2.Controls.Add(Me.txtform8h)
        Me.ExpandablePanel2.Controls.Add(Me.txtform8d)
        Me.ExpandablePanel2.Controls.Add(Me.txtform8b)
        Me.ExpandablePanel2.Controls.Add(Me.txtform8)
        Me.ExpandablePanel2.Controls.Add(Me.cboprintwithspace8b)
        Me.ExpandablePanel2.Controls.Add(Me.Label25)
        Me.ExpandablePanel2.Controls.Add(Me.Label24)
        Me.ExpandablePanel2.Controls.Add(Me.Label23)
        Me.ExpandablePanel2.Controls.Add(Me.Label22)
        Me.ExpandablePanel2.Controls.Add(Me.Label21)
        Me.ExpandablePanel2.Controls.Add(Me.cboprintwithspace8)
        Me.ExpandablePanel2.Controls.Add(Me.cboprintwith8d)
        Me.ExpandablePanel2.Controls.Add(Me.cboprintwith8h)
        Me.ExpandablePanel2.Controls.Add(Me.lbl8withsace)
        Me.ExpandablePanel2.Controls.Add(Me.lbl8bwithSpace)
        Me.ExpandablePanel2.Controls.Add(Me.lbl8dwithSpace)
        Me.ExpandablePanel2.Controls.Add(Me.lbl8hwithSpace)
        Me.ExpandablePanel2.Controls.Add(Me.cboDistype8b)
        Me.ExpandablePanel2.Controls.Add(Me.Label1)
        Me.ExpandablePanel2.Controls.Add(Me.Label4)
        Me.ExpandablePanel2.Controls.Add(Me.Label5)
        Me.ExpandablePanel2.Controls.Add(Me.Label6)
        Me.ExpandablePanel2.Controls.Add(Me.cboDistype8)
        Me.ExpandablePanel2.Controls.Add(Me.Label7)
        Me.ExpandablePanel2.Controls.Add(Me.cboDistype8d)
        Me.ExpandablePanel2.Controls.Add(Me.Label9)
        Me.ExpandablePanel2.Controls.Add(Me.cboDistype8h)
        Me.ExpandablePanel2.Controls.Add(Me.lblForm8)
        Me.ExpandablePanel2.Controls.Add(Me.lblform8b)
        Me.ExpandablePanel2.Controls.Add(Me.lblform8d)
        Me.ExpandablePanel2.Controls.Add(Me.lblform8h)
        Me.ExpandablePanel2.Controls.Add(Me.Label16)
        Me.ExpandablePanel2.Controls.Add(Me.Label20)
        Me.ExpandablePanel2.Controls.Add(Me.Label19)
        Me.ExpandablePanel2.Controls.Add(Me.Label18)
        Me.ExpandablePanel2.Controls.Add(Me.Label17)
        Me.ExpandablePanel2.Controls.Add(Me.txtform8invoce)
        Me.ExpandablePanel2.Controls.Add(Me.txtForm8binvoice)
        Me.ExpandablePanel2.Controls.Add(Me.txtform8hinvoice)
        Me.ExpandablePanel2.Controls.Add(Me.txtform8dinvoice)
        Me.ExpandablePanel2.Expanded = False
        Me.ExpandablePanel2.ExpandedBounds = New System.Drawing.Rectangle(5, 26, 554, 174)
        Me.ExpandablePanel2.Location = New System.Drawing.Point(5, 26)
        Me.ExpandablePanel2.Name = "ExpandablePanel2"
        Me.ExpandablePanel2.Size = New System.Drawing.Size(554, 26)
        Me.ExpandablePanel2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel2.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(162, Byte), Integer))
        Me.ExpandablePanel2.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(162, Byte), Integer))
        Me.ExpandablePanel2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.ExpandablePanel2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.ExpandablePanel2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.ExpandablePanel2.Style.GradientAngle = 90
        Me.ExpandablePanel2.TabIndex = 191
        Me.ExpandablePanel2.TitleStyle.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel2.TitleStyle.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(162, Byte), Integer))
        Me.ExpandablePanel2.TitleStyle.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(162, Byte), Integer))
        Me.ExpandablePanel2.TitleStyle.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.ExpandablePanel2.TitleStyle.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandablePanel2.TitleStyle.ForeColor.Color = System.Drawing.Color.Black
        Me.ExpandablePanel2.TitleStyle.GradientAngle = 90
        Me.ExpandablePanel2.TitleStyleMouseDown.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(162, Byte), Integer))
        Me.ExpandablePanel2.TitleText = "Form settings"
        '
        'txtform8h
        '
        Me.txtform8h.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtform8h.Location = New System.Drawing.Point(248, 140)
        Me.txtform8h.Name = "txtform8h"
        Me.txtform8h.Size = New System.Drawing.Size(94, 25)
        Me.txtform8h.TabIndex = 46
        '
        'txtform8d
        '
        Me.txtform8d.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtform8d.Location = New System.Drawing.Point(248, 110)
        Me.txtform8d.Name = "txtform8d"
        Me.txtform8d.Size = New System.Drawing.Size(94, 25)
        Me.txtform8d.TabIndex = 45
        '
        'txtform8b
        '
        Me.txtform8b.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtform8b.Location = New System.Drawing.Point(248, 80)
        Me.txtform8b.Name = "txtform8b"
        Me.txtform8b.Size = New System.Drawing.Size(94, 25)
        Me.txtform8b.TabIndex = 44
        '
        'txtform8
        '
        Me.txtform8.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtform8.Location = New System.Drawing.Point(248, 51)
        Me.txtform8.Name = "txtform8"
        Me.txtform8.Size = New System.Drawing.Size(94, 25)
        Me.txtform8.TabIndex = 43
        '
        'cboprintwithspace8b
        '
        Me.cboprintwithspace8b.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboprintwithspace8b.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboprintwithspace8b.FormattingEnabled = True
        Me.cboprintwithspace8b.Items.AddRange(New Object() {"NO", "YES", "COM", "COMHALF", "A5"})
        Me.cboprintwithspace8b.Location = New System.Drawing.Point(248, 80)
        Me.cboprintwithspace8b.Name = "cboprintwithspace8b"
        Me.cboprintwithspace8b.Size = New System.Drawing.Size(87, 25)
        Me.cboprintwithspace8b.TabIndex = 36
        Me.cboprintwithspace8b.Visible = False
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label25.Location = New System.Drawing.Point(212, 28)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(98, 17)
        Me.Label25.TabIndex = 29
        Me.Label25.Text = "Prefix Settings"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label24.Location = New System.Drawing.Point(187, 54)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(49, 17)
        Me.Label24.TabIndex = 30
        Me.Label24.Text = "Form8"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label23.Location = New System.Drawing.Point(187, 83)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(57, 17)
        Me.Label23.TabIndex = 31
        Me.Label23.Text = "Form8b"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label22.Location = New System.Drawing.Point(187, 111)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(57, 17)
        Me.Label22.TabIndex = 32
        Me.Label22.Text = "Form8d"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label21.Location = New System.Drawing.Point(187, 139)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(57, 17)
        Me.Label21.TabIndex = 33
        Me.Label21.Text = "Form8h"
        '
        'cboprintwithspace8
        '
        Me.cboprintwithspace8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboprintwithspace8.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboprintwithspace8.FormattingEnabled = True
        Me.cboprintwithspace8.Items.AddRange(New Object() {"NO", "YES", "COM", "COMHALF", "A5"})
        Me.cboprintwithspace8.Location = New System.Drawing.Point(248, 51)
        Me.cboprintwithspace8.Name = "cboprintwithspace8"
        Me.cboprintwithspace8.Size = New System.Drawing.Size(87, 25)
        Me.cboprintwithspace8.TabIndex = 34
        Me.cboprintwithspace8.Visible = False
        '
        'cboprintwith8d
        '
        Me.cboprintwith8d.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboprintwith8d.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboprintwith8d.FormattingEnabled = True
        Me.cboprintwith8d.Items.AddRange(New Object() {"NO", "YES", "A5"})
        Me.cboprintwith8d.Location = New System.Drawing.Point(248, 110)
        Me.cboprintwith8d.Name = "cboprintwith8d"
        Me.cboprintwith8d.Size = New System.Drawing.Size(87, 25)
        Me.cboprintwith8d.TabIndex = 35
        Me.cboprintwith8d.Visible = False
        '
        'cboprintwith8h
        '
        Me.cboprintwith8h.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboprintwith8h.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboprintwith8h.FormattingEnabled = True
        Me.cboprintwith8h.Items.AddRange(New Object() {"NO", "YES", "COM", "COMHALF"})
        Me.cboprintwith8h.Location = New System.Drawing.Point(248, 140)
        Me.cboprintwith8h.Name = "cboprintwith8h"
        Me.cboprintwith8h.Size = New System.Drawing.Size(87, 25)
        Me.cboprintwith8h.TabIndex = 37
        Me.cboprintwith8h.Visible = False
        '
        'lbl8withsace
        '
        Me.lbl8withsace.AutoSize = True
        Me.lbl8withsace.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl8withsace.ForeColor = System.Drawing.Color.SaddleBrown
        Me.lbl8withsace.Location = New System.Drawing.Point(341, 55)
        Me.lbl8withsace.Name = "lbl8withsace"
        Me.lbl8withsace.Size = New System.Drawing.Size(13, 15)
        Me.lbl8withsace.TabIndex = 39
        Me.lbl8withsace.Text = "*"
        Me.lbl8withsace.Visible = False
        '
        'lbl8bwithSpace
        '
        Me.lbl8bwithSpace.AutoSize = True
        Me.lbl8bwithSpace.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl8bwithSpace.ForeColor = System.Drawing.Color.SaddleBrown
        Me.lbl8bwithSpace.Location = New System.Drawing.Point(341, 80)
        Me.lbl8bwithSpace.Name = "lbl8bwithSpace"
        Me.lbl8bwithSpace.Size = New System.Drawing.Size(13, 15)
        Me.lbl8bwithSpace.TabIndex = 40
        Me.lbl8bwithSpace.Text = "*"
        Me.lbl8bwithSpace.Visible = False
        '
        'lbl8dwithSpace
        '
        Me.lbl8dwithSpace.AutoSize = True
        Me.lbl8dwithSpace.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl8dwithSpace.ForeColor = System.Drawing.Color.SaddleBrown
        Me.lbl8dwithSpace.Location = New System.Drawing.Point(341, 113)
        Me.lbl8dwithSpace.Name = "lbl8dwithSpace"
        Me.lbl8dwithSpace.Size = New System.Drawing.Size(13, 15)
        Me.lbl8dwithSpace.TabIndex = 41
        Me.lbl8dwithSpace.Text = "*"
        Me.lbl8dwithSpace.Visible = False
        '
        'lbl8hwithSpace
        '
        Me.lbl8hwithSpace.AutoSize = True
        Me.lbl8hwithSpace.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl8hwithSpace.ForeColor = System.Drawing.Color.SaddleBrown
        Me.lbl8hwithSpace.Location = New System.Drawing.Point(341, 143)
        Me.lbl8hwithSpace.Name = "lbl8hwithSpace"
        Me.lbl8hwithSpace.Size = New System.Drawing.Size(13, 15)
        Me.lbl8hwithSpace.TabIndex = 42
        Me.lbl8hwithSpace.Text = "*"
        Me.lbl8hwithSpace.Visible = False
        '
        'cboDistype8b
        '
        Me.cboDistype8b.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDistype8b.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDistype8b.FormattingEnabled = True
        Me.cboDistype8b.Items.AddRange(New Object() {"Itemwise", "Bill"})
        Me.cboDistype8b.Location = New System.Drawing.Point(72, 76)
        Me.cboDistype8b.Name = "cboDistype8b"
        Me.cboDistype8b.Size = New System.Drawing.Size(93, 25)
        Me.cboDistype8b.TabIndex = 11
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(13, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(99, 17)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Discount Type"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label4.Location = New System.Drawing.Point(16, 50)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(49, 17)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Form8"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label5.Location = New System.Drawing.Point(16, 79)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(57, 17)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Form8b"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label6.Location = New System.Drawing.Point(41, 117)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(11, 17)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = " "
        '
        'cboDistype8
        '
        Me.cboDistype8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDistype8.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDistype8.FormattingEnabled = True
        Me.cboDistype8.Items.AddRange(New Object() {"Itemwise", "Bill"})
        Me.cboDistype8.Location = New System.Drawing.Point(72, 47)
        Me.cboDistype8.Name = "cboDistype8"
        Me.cboDistype8.Size = New System.Drawing.Size(93, 25)
        Me.cboDistype8.TabIndex = 6
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label7.Location = New System.Drawing.Point(16, 107)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(57, 17)
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "Form8d"
        '
        'cboDistype8d
        '
        Me.cboDistype8d.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDistype8d.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDistype8d.FormattingEnabled = True
        Me.cboDistype8d.Items.AddRange(New Object() {"Itemwise", "Bill"})
        Me.cboDistype8d.Location = New System.Drawing.Point(72, 106)
        Me.cboDistype8d.Name = "cboDistype8d"
        Me.cboDistype8d.Size = New System.Drawing.Size(93, 25)
        Me.cboDistype8d.TabIndex = 10
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label9.Location = New System.Drawing.Point(16, 139)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(57, 17)
        Me.Label9.TabIndex = 14
        Me.Label9.Text = "Form8h"
        '
        'cboDistype8h
        '
        Me.cboDistype8h.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDistype8h.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDistype8h.FormattingEnabled = True
        Me.cboDistype8h.Items.AddRange(New Object() {"Itemwise", "Bill"})
        Me.cboDistype8h.Location = New System.Drawing.Point(72, 136)
        Me.cboDistype8h.Name = "cboDistype8h"
        Me.cboDistype8h.Size = New System.Drawing.Size(93, 25)
        Me.cboDistype8h.TabIndex = 15
        '
        'lblForm8
        '
        Me.lblForm8.AutoSize = True
        Me.lblForm8.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblForm8.ForeColor = System.Drawing.Color.SaddleBrown
        Me.lblForm8.Location = New System.Drawing.Point(166, 51)
        Me.lblForm8.Name = "lblForm8"
        Me.lblForm8.Size = New System.Drawing.Size(13, 15)
        Me.lblForm8.TabIndex = 6
        Me.lblForm8.Text = "*"
        '
        'lblform8b
        '
        Me.lblform8b.AutoSize = True
        Me.lblform8b.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblform8b.ForeColor = System.Drawing.Color.SaddleBrown
        Me.lblform8b.Location = New System.Drawing.Point(167, 82)
        Me.lblform8b.Name = "lblform8b"
        Me.lblform8b.Size = New System.Drawing.Size(13, 15)
        Me.lblform8b.TabIndex = 5
        Me.lblform8b.Text = "*"
        '
        'lblform8d
        '
        Me.lblform8d.AutoSize = True
        Me.lblform8d.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblform8d.ForeColor = System.Drawing.Color.SaddleBrown
        Me.lblform8d.Location = New System.Drawing.Point(167, 112)
        Me.lblform8d.Name = "lblform8d"
        Me.lblform8d.Size = New System.Drawing.Size(13, 15)
        Me.lblform8d.TabIndex = 7
        Me.lblform8d.Text = "*"
        '
        'lblform8h
        '
        Me.lblform8h.AutoSize = True
        Me.lblform8h.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblform8h.ForeColor = System.Drawing.Color.SaddleBrown
        Me.lblform8h.Location = New System.Drawing.Point(168, 142)
        Me.lblform8h.Name = "lblform8h"
        Me.lblform8h.Size = New System.Drawing.Size(13, 15)
        Me.lblform8h.TabIndex = 8
        Me.lblform8h.Text = "*"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(380, 31)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(149, 17)
        Me.Label16.TabIndex = 20
        Me.Label16.Text = "InvoiceNo Starts From"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label20.Location = New System.Drawing.Point(387, 57)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(49, 17)
        Me.Label20.TabIndex = 21
        Me.Label20.Text = "Form8"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label19.Location = New System.Drawing.Point(387, 86)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(57, 17)
        Me.Label19.TabIndex = 22
        Me.Label19.Text = "Form8b"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label18.Location = New System.Drawing.Point(387, 113)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(57, 17)
        Me.Label18.TabIndex = 23
        Me.Label18.Text = "Form8d"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label17.Location = New System.Drawing.Point(387, 137)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(57, 17)
        Me.Label17.TabIndex = 24
        Me.Label17.Text = "Form8h"
        '
        'txtform8invoce
        '
        Me.txtform8invoce.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtform8invoce.Location = New System.Drawing.Point(448, 57)
        Me.txtform8invoce.Name = "txtform8invoce"
        Me.txtform8invoce.Size = New System.Drawing.Size(94, 25)
        Me.txtform8invoce.TabIndex = 25
        '
        'txtForm8binvoice
        '
        Me.txtForm8binvoice.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtForm8binvoice.Location = New System.Drawing.Point(448, 84)
        Me.txtForm8binvoice.Name = "txtForm8binvoice"
        Me.txtForm8binvoice.Size = New System.Drawing.Size(94, 25)
        Me.txtForm8binvoice.TabIndex = 26
        '
        'txtform8hinvoice
        '
        Me.txtform8hinvoice.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtform8hinvoice.Location = New System.Drawing.Point(448, 138)
        Me.txtform8hinvoice.Name = "txtform8hinvoice"
        Me.txtform8hinvoice.Size = New System.Drawing.Size(94, 25)
        Me.txtform8hinvoice.TabIndex = 27
        '
        'txtform8dinvoice
        '
        Me.txtform8dinvoice.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtform8dinvoice.Location = New System.Drawing.Point(448, 111)
        Me.txtform8dinvoice.Name = "txtform8dinvoice"
        Me.txtform8dinvoice.Size = New System.Drawing.Size(94, 25)
        Me.txtform8dinvoice.TabIndex = 28
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.Color.SaddleBrown
        Me.Label56.Location = New System.Drawing.Point(522, 245)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(13, 15)
        Me.Label56.TabIndex = 186
        Me.Label56.Text = "*"
        '
        'cboTermalMrp
        '
        Me.cboTermalMrp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTermalMrp.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTermalMrp.FormattingEnabled = True
        Me.cboTermalMrp.Items.AddRange(New Object() {"YES", "NO"})
        Me.cboTermalMrp.Location = New System.Drawing.Point(127, 327)
        Me.cboTermalMrp.Name = "cboTermalMrp"
        Me.cboTermalMrp.Size = New System.Drawing.Size(94, 25)
        Me.cboTermalMrp.TabIndex = 188
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label57.Location = New System.Drawing.Point(34, 331)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(90, 17)
        Me.Label57.TabIndex = 187
        Me.Label57.Text = "Termal Print "
        '
        'cmbTurnover
        '
        Me.cmbTurnover.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTurnover.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTurnover.FormattingEnabled = True
        Me.cmbTurnover.Items.AddRange(New Object() {"Less than INR 1.5 Cr", "Gtr than INR 1.5 Cr", "Gtr than HSN conso", "Gtr then HSN Conso1", "Conso1 Eden"})
        Me.cmbTurnover.Location = New System.Drawing.Point(375, 240)
        Me.cmbTurnover.Name = "cmbTurnover"
        Me.cmbTurnover.Size = New System.Drawing.Size(143, 25)
        Me.cmbTurnover.TabIndex = 185
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.Color.Black
        Me.Label54.Location = New System.Drawing.Point(303, 245)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(68, 17)
        Me.Label54.TabIndex = 184
        Me.Label54.Text = "Turnover"
        '
        'cmbcompomode
        '
        Me.cmbcompomode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbcompomode.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbcompomode.FormattingEnabled = True
        Me.cmbcompomode.Items.AddRange(New Object() {"HALF", "FULL"})
        Me.cmbcompomode.Location = New System.Drawing.Point(375, 295)
        Me.cmbcompomode.Name = "cmbcompomode"
        Me.cmbcompomode.Size = New System.Drawing.Size(143, 25)
        Me.cmbcompomode.TabIndex = 181
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label52.Location = New System.Drawing.Point(294, 298)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(76, 17)
        Me.Label52.TabIndex = 180
        Me.Label52.Text = "Bill Layout"
        '
        'ExpandablePanel1
        '
        Me.ExpandablePanel1.AllowDrop = True
        Me.ExpandablePanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.ExpandablePanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.ExpandablePanel1.Controls.Add(Me.cmbupchange)
        Me.ExpandablePanel1.Controls.Add(Me.Label70)
        Me.ExpandablePanel1.Controls.Add(Me.txtbonuslimit)
        Me.ExpandablePanel1.Controls.Add(Me.Label69)
        Me.ExpandablePanel1.Controls.Add(Me.txtbonusper)
        Me.ExpandablePanel1.Controls.Add(Me.Label66)
        Me.ExpandablePanel1.Controls.Add(Me.lblDelSal)
        Me.ExpandablePanel1.Controls.Add(Me.cmbDelSal)
        Me.ExpandablePanel1.Controls.Add(Me.Label68)
        Me.ExpandablePanel1.Controls.Add(Me.lblSrvDisc)
        Me.ExpandablePanel1.Controls.Add(Me.cmbSrvDiscType)
        Me.ExpandablePanel1.Controls.Add(Me.Label67)
        Me.ExpandablePanel1.Controls.Add(Me.cmbBatchCode)
        Me.ExpandablePanel1.Controls.Add(Me.lblFast1)
        Me.ExpandablePanel1.Controls.Add(Me.lblBatchCode)
        Me.ExpandablePanel1.Controls.Add(Me.cmbFast)
        Me.ExpandablePanel1.Controls.Add(Me.lblBatchCodeStatus)
        Me.ExpandablePanel1.Controls.Add(Me.lblFast)
        Me.ExpandablePanel1.Controls.Add(Me.Label43)
        Me.ExpandablePanel1.Controls.Add(Me.lblABatchcode)
        Me.ExpandablePanel1.Controls.Add(Me.cmbPricefix)
        Me.ExpandablePanel1.Controls.Add(Me.cmbABatchcode)
        Me.ExpandablePanel1.Controls.Add(Me.lblPricefix)
        Me.ExpandablePanel1.Controls.Add(Me.Label39)
        Me.ExpandablePanel1.Controls.Add(Me.Label40)
        Me.ExpandablePanel1.Controls.Add(Me.lblManu)
        Me.ExpandablePanel1.Controls.Add(Me.cmbClearBatch)
        Me.ExpandablePanel1.Controls.Add(Me.cmbManu)
        Me.ExpandablePanel1.Controls.Add(Me.lblClrBCode)
        Me.ExpandablePanel1.Controls.Add(Me.Label37)
        Me.ExpandablePanel1.Controls.Add(Me.Label36)
        Me.ExpandablePanel1.Controls.Add(Me.lblSetMRP)
        Me.ExpandablePanel1.Controls.Add(Me.cmbSetMrp)
        Me.ExpandablePanel1.ExpandOnTitleClick = True
        Me.ExpandablePanel1.Location = New System.Drawing.Point(573, 24)
        Me.ExpandablePanel1.Name = "ExpandablePanel1"
        Me.ExpandablePanel1.Size = New System.Drawing.Size(349, 361)
        Me.ExpandablePanel1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandablePanel1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ExpandablePanel1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.ExpandablePanel1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.ExpandablePanel1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.ExpandablePanel1.Style.GradientAngle = 90
        Me.ExpandablePanel1.TabIndex = 149
        Me.ExpandablePanel1.TitleStyle.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel1.TitleStyle.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandablePanel1.TitleStyle.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ExpandablePanel1.TitleStyle.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.ExpandablePanel1.TitleStyle.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandablePanel1.TitleStyle.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.ExpandablePanel1.TitleStyle.GradientAngle = 90
        Me.ExpandablePanel1.TitleText = "Extra Settings"
        '
        'cmbupchange
        '
        Me.cmbupchange.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbupchange.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbupchange.FormattingEnabled = True
        Me.cmbupchange.Items.AddRange(New Object() {"YES", "NO"})
        Me.cmbupchange.Location = New System.Drawing.Point(183, 335)
        Me.cmbupchange.Name = "cmbupchange"
        Me.cmbupchange.Size = New System.Drawing.Size(96, 25)
        Me.cmbupchange.TabIndex = 208
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label70.Location = New System.Drawing.Point(2, 338)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(183, 17)
        Me.Label70.TabIndex = 207
        Me.Label70.Text = "Allow up change (purchase)"
        '
        'txtbonuslimit
        '
        Me.txtbonuslimit.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtbonuslimit.Location = New System.Drawing.Point(183, 308)
        Me.txtbonuslimit.Name = "txtbonuslimit"
        Me.txtbonuslimit.Size = New System.Drawing.Size(94, 25)
        Me.txtbonuslimit.TabIndex = 95
        '
        'Label69
        '
        Me.Label69.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.ForeColor = System.Drawing.Color.Black
        Me.Label69.Location = New System.Drawing.Point(5, 310)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(176, 20)
        Me.Label69.TabIndex = 96
        Me.Label69.Text = "Bonus Limit:"
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtbonusper
        '
        Me.txtbonusper.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtbonusper.Location = New System.Drawing.Point(183, 281)
        Me.txtbonusper.Name = "txtbonusper"
        Me.txtbonusper.Size = New System.Drawing.Size(94, 25)
        Me.txtbonusper.TabIndex = 47
        '
        'Label66
        '
        Me.Label66.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.ForeColor = System.Drawing.Color.Black
        Me.Label66.Location = New System.Drawing.Point(5, 284)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(176, 20)
        Me.Label66.TabIndex = 94
        Me.Label66.Text = "Bonus %:"
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblDelSal
        '
        Me.lblDelSal.AutoSize = True
        Me.lblDelSal.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDelSal.ForeColor = System.Drawing.Color.SaddleBrown
        Me.lblDelSal.Location = New System.Drawing.Point(281, 262)
        Me.lblDelSal.Name = "lblDelSal"
        Me.lblDelSal.Size = New System.Drawing.Size(13, 15)
        Me.lblDelSal.TabIndex = 93
        Me.lblDelSal.Text = "*"
        '
        'cmbDelSal
        '
        Me.cmbDelSal.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDelSal.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbDelSal.FormattingEnabled = True
        Me.cmbDelSal.Items.AddRange(New Object() {"YES", "NO"})
        Me.cmbDelSal.Location = New System.Drawing.Point(183, 255)
        Me.cmbDelSal.Name = "cmbDelSal"
        Me.cmbDelSal.Size = New System.Drawing.Size(92, 25)
        Me.cmbDelSal.TabIndex = 92
        '
        'Label68
        '
        Me.Label68.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.ForeColor = System.Drawing.Color.Black
        Me.Label68.Location = New System.Drawing.Point(5, 258)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(176, 20)
        Me.Label68.TabIndex = 91
        Me.Label68.Text = "Delete Sale (With Stock) :"
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblSrvDisc
        '
        Me.lblSrvDisc.AutoSize = True
        Me.lblSrvDisc.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSrvDisc.ForeColor = System.Drawing.Color.SaddleBrown
        Me.lblSrvDisc.Location = New System.Drawing.Point(281, 234)
        Me.lblSrvDisc.Name = "lblSrvDisc"
        Me.lblSrvDisc.Size = New System.Drawing.Size(13, 15)
        Me.lblSrvDisc.TabIndex = 90
        Me.lblSrvDisc.Text = "*"
        '
        'cmbSrvDiscType
        '
        Me.cmbSrvDiscType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSrvDiscType.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSrvDiscType.FormattingEnabled = True
        Me.cmbSrvDiscType.Items.AddRange(New Object() {"Percent", "Amount"})
        Me.cmbSrvDiscType.Location = New System.Drawing.Point(183, 227)
        Me.cmbSrvDiscType.Name = "cmbSrvDiscType"
        Me.cmbSrvDiscType.Size = New System.Drawing.Size(92, 25)
        Me.cmbSrvDiscType.TabIndex = 89
        '
        'Label67
        '
        Me.Label67.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.ForeColor = System.Drawing.Color.Black
        Me.Label67.Location = New System.Drawing.Point(3, 230)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(183, 17)
        Me.Label67.TabIndex = 88
        Me.Label67.Text = "Service Default Disc. Type :"
        '
        'cmbBatchCode
        '
        Me.cmbBatchCode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbBatchCode.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbBatchCode.FormattingEnabled = True
        Me.cmbBatchCode.Items.AddRange(New Object() {"YES", "NO"})
        Me.cmbBatchCode.Location = New System.Drawing.Point(183, 27)
        Me.cmbBatchCode.Name = "cmbBatchCode"
        Me.cmbBatchCode.Size = New System.Drawing.Size(92, 25)
        Me.cmbBatchCode.TabIndex = 68
        '
        'lblFast1
        '
        Me.lblFast1.AutoSize = True
        Me.lblFast1.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFast1.ForeColor = System.Drawing.Color.SaddleBrown
        Me.lblFast1.Location = New System.Drawing.Point(281, 206)
        Me.lblFast1.Name = "lblFast1"
        Me.lblFast1.Size = New System.Drawing.Size(13, 15)
        Me.lblFast1.TabIndex = 87
        Me.lblFast1.Text = "*"
        '
        'lblBatchCode
        '
        Me.lblBatchCode.AutoSize = True
        Me.lblBatchCode.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBatchCode.ForeColor = System.Drawing.Color.Black
        Me.lblBatchCode.Location = New System.Drawing.Point(45, 29)
        Me.lblBatchCode.Name = "lblBatchCode"
        Me.lblBatchCode.Size = New System.Drawing.Size(136, 17)
        Me.lblBatchCode.TabIndex = 67
        Me.lblBatchCode.Text = "Batch Code In Print :"
        '
        'cmbFast
        '
        Me.cmbFast.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFast.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbFast.FormattingEnabled = True
        Me.cmbFast.Items.AddRange(New Object() {"YES", "NO"})
        Me.cmbFast.Location = New System.Drawing.Point(183, 200)
        Me.cmbFast.Name = "cmbFast"
        Me.cmbFast.Size = New System.Drawing.Size(92, 25)
        Me.cmbFast.TabIndex = 86
        '
        'lblBatchCodeStatus
        '
        Me.lblBatchCodeStatus.AutoSize = True
        Me.lblBatchCodeStatus.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBatchCodeStatus.ForeColor = System.Drawing.Color.SaddleBrown
        Me.lblBatchCodeStatus.Location = New System.Drawing.Point(281, 32)
        Me.lblBatchCodeStatus.Name = "lblBatchCodeStatus"
        Me.lblBatchCodeStatus.Size = New System.Drawing.Size(13, 15)
        Me.lblBatchCodeStatus.TabIndex = 69
        Me.lblBatchCodeStatus.Text = "*"
        '
        'lblFast
        '
        Me.lblFast.AutoSize = True
        Me.lblFast.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFast.ForeColor = System.Drawing.Color.Black
        Me.lblFast.Location = New System.Drawing.Point(-1, 203)
        Me.lblFast.Name = "lblFast"
        Me.lblFast.Size = New System.Drawing.Size(183, 17)
        Me.lblFast.TabIndex = 85
        Me.lblFast.Text = "Enable Barcode-FastBilling :"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.Black
        Me.Label43.Location = New System.Drawing.Point(95, 58)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(86, 17)
        Me.Label43.TabIndex = 70
        Me.Label43.Text = "Price Fix % :"
        '
        'lblABatchcode
        '
        Me.lblABatchcode.AutoSize = True
        Me.lblABatchcode.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblABatchcode.ForeColor = System.Drawing.Color.SaddleBrown
        Me.lblABatchcode.Location = New System.Drawing.Point(281, 178)
        Me.lblABatchcode.Name = "lblABatchcode"
        Me.lblABatchcode.Size = New System.Drawing.Size(13, 15)
        Me.lblABatchcode.TabIndex = 84
        Me.lblABatchcode.Text = "*"
        '
        'cmbPricefix
        '
        Me.cmbPricefix.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPricefix.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPricefix.FormattingEnabled = True
        Me.cmbPricefix.Items.AddRange(New Object() {"YES", "NO"})
        Me.cmbPricefix.Location = New System.Drawing.Point(183, 56)
        Me.cmbPricefix.Name = "cmbPricefix"
        Me.cmbPricefix.Size = New System.Drawing.Size(92, 25)
        Me.cmbPricefix.TabIndex = 71
        '
        'cmbABatchcode
        '
        Me.cmbABatchcode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbABatchcode.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbABatchcode.FormattingEnabled = True
        Me.cmbABatchcode.Items.AddRange(New Object() {"YES", "NO"})
        Me.cmbABatchcode.Location = New System.Drawing.Point(183, 173)
        Me.cmbABatchcode.Name = "cmbABatchcode"
        Me.cmbABatchcode.Size = New System.Drawing.Size(92, 25)
        Me.cmbABatchcode.TabIndex = 83
        '
        'lblPricefix
        '
        Me.lblPricefix.AutoSize = True
        Me.lblPricefix.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPricefix.ForeColor = System.Drawing.Color.SaddleBrown
        Me.lblPricefix.Location = New System.Drawing.Point(281, 61)
        Me.lblPricefix.Name = "lblPricefix"
        Me.lblPricefix.Size = New System.Drawing.Size(13, 15)
        Me.lblPricefix.TabIndex = 72
        Me.lblPricefix.Text = "*"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.Black
        Me.Label39.Location = New System.Drawing.Point(7, 175)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(173, 17)
        Me.Label39.TabIndex = 82
        Me.Label39.Text = "Auto Generate Batchcode :"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.Black
        Me.Label40.Location = New System.Drawing.Point(48, 117)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(133, 17)
        Me.Label40.TabIndex = 73
        Me.Label40.Text = "Set S.RATE As MRP :"
        '
        'lblManu
        '
        Me.lblManu.AutoSize = True
        Me.lblManu.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblManu.ForeColor = System.Drawing.Color.SaddleBrown
        Me.lblManu.Location = New System.Drawing.Point(281, 150)
        Me.lblManu.Name = "lblManu"
        Me.lblManu.Size = New System.Drawing.Size(13, 15)
        Me.lblManu.TabIndex = 81
        Me.lblManu.Text = "*"
        '
        'cmbClearBatch
        '
        Me.cmbClearBatch.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbClearBatch.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbClearBatch.FormattingEnabled = True
        Me.cmbClearBatch.Items.AddRange(New Object() {"YES", "NO"})
        Me.cmbClearBatch.Location = New System.Drawing.Point(183, 85)
        Me.cmbClearBatch.Name = "cmbClearBatch"
        Me.cmbClearBatch.Size = New System.Drawing.Size(92, 25)
        Me.cmbClearBatch.TabIndex = 74
        '
        'cmbManu
        '
        Me.cmbManu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbManu.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbManu.FormattingEnabled = True
        Me.cmbManu.Items.AddRange(New Object() {"YES", "NO"})
        Me.cmbManu.Location = New System.Drawing.Point(183, 145)
        Me.cmbManu.Name = "cmbManu"
        Me.cmbManu.Size = New System.Drawing.Size(92, 25)
        Me.cmbManu.TabIndex = 80
        '
        'lblClrBCode
        '
        Me.lblClrBCode.AutoSize = True
        Me.lblClrBCode.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClrBCode.ForeColor = System.Drawing.Color.SaddleBrown
        Me.lblClrBCode.Location = New System.Drawing.Point(281, 92)
        Me.lblClrBCode.Name = "lblClrBCode"
        Me.lblClrBCode.Size = New System.Drawing.Size(13, 15)
        Me.lblClrBCode.TabIndex = 75
        Me.lblClrBCode.Text = "*"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.Black
        Me.Label37.Location = New System.Drawing.Point(55, 147)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(125, 17)
        Me.Label37.TabIndex = 79
        Me.Label37.Text = "For Manufacturer :"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.Location = New System.Drawing.Point(65, 88)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(116, 17)
        Me.Label36.TabIndex = 76
        Me.Label36.Text = "Clear Batchcode :"
        '
        'lblSetMRP
        '
        Me.lblSetMRP.AutoSize = True
        Me.lblSetMRP.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSetMRP.ForeColor = System.Drawing.Color.SaddleBrown
        Me.lblSetMRP.Location = New System.Drawing.Point(281, 120)
        Me.lblSetMRP.Name = "lblSetMRP"
        Me.lblSetMRP.Size = New System.Drawing.Size(13, 15)
        Me.lblSetMRP.TabIndex = 78
        Me.lblSetMRP.Text = "*"
        '
        'cmbSetMrp
        '
        Me.cmbSetMrp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSetMrp.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSetMrp.FormattingEnabled = True
        Me.cmbSetMrp.Items.AddRange(New Object() {"YES", "NO"})
        Me.cmbSetMrp.Location = New System.Drawing.Point(183, 115)
        Me.cmbSetMrp.Name = "cmbSetMrp"
        Me.cmbSetMrp.Size = New System.Drawing.Size(92, 25)
        Me.cmbSetMrp.TabIndex = 77
        '
        'cmbbill_mode
        '
        Me.cmbbill_mode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbbill_mode.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbbill_mode.FormattingEnabled = True
        Me.cmbbill_mode.Items.AddRange(New Object() {"NORMAL", "COMPOUND", "WITH MRP", "WELTAZO", "WELTAZO WITHOUT MRP", "WELTAZO WITH ITEM DIS", "COMPOUND SHARP", "MICROSOFT", "FIXED HALF", "FIXED HALF_w/out MRP&DIS", "FIXED HALF_w/out MRP", "BILL WITH BCESS", "COMPUND A5", "COMPOUND TMR", "CONSO EDEN", "COMPO NO GST"})
        Me.cmbbill_mode.Location = New System.Drawing.Point(375, 268)
        Me.cmbbill_mode.Name = "cmbbill_mode"
        Me.cmbbill_mode.Size = New System.Drawing.Size(197, 25)
        Me.cmbbill_mode.TabIndex = 179
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label53.Location = New System.Drawing.Point(283, 271)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(86, 17)
        Me.Label53.TabIndex = 177
        Me.Label53.Text = "Billing Mode"
        '
        'cboSPriceIntax
        '
        Me.cboSPriceIntax.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSPriceIntax.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSPriceIntax.FormattingEnabled = True
        Me.cboSPriceIntax.Items.AddRange(New Object() {"YES", "NO"})
        Me.cboSPriceIntax.Location = New System.Drawing.Point(796, 197)
        Me.cboSPriceIntax.Name = "cboSPriceIntax"
        Me.cboSPriceIntax.Size = New System.Drawing.Size(92, 25)
        Me.cboSPriceIntax.TabIndex = 176
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.Black
        Me.Label50.Location = New System.Drawing.Point(689, 201)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(102, 17)
        Me.Label50.TabIndex = 175
        Me.Label50.Text = "S_Price In Tax :"
        '
        'lblOneItem
        '
        Me.lblOneItem.AutoSize = True
        Me.lblOneItem.ForeColor = System.Drawing.Color.Maroon
        Me.lblOneItem.Location = New System.Drawing.Point(908, 170)
        Me.lblOneItem.Name = "lblOneItem"
        Me.lblOneItem.Size = New System.Drawing.Size(15, 17)
        Me.lblOneItem.TabIndex = 174
        Me.lblOneItem.Text = "*"
        '
        'cboOneItem
        '
        Me.cboOneItem.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboOneItem.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboOneItem.FormattingEnabled = True
        Me.cboOneItem.Items.AddRange(New Object() {"YES", "NO"})
        Me.cboOneItem.Location = New System.Drawing.Point(796, 168)
        Me.cboOneItem.Name = "cboOneItem"
        Me.cboOneItem.Size = New System.Drawing.Size(92, 25)
        Me.cboOneItem.TabIndex = 173
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.Black
        Me.Label44.Location = New System.Drawing.Point(680, 171)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(111, 17)
        Me.Label44.TabIndex = 172
        Me.Label44.Text = "One Item Entry :"
        '
        'lblDec
        '
        Me.lblDec.AutoSize = True
        Me.lblDec.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDec.ForeColor = System.Drawing.Color.SaddleBrown
        Me.lblDec.Location = New System.Drawing.Point(224, 301)
        Me.lblDec.Name = "lblDec"
        Me.lblDec.Size = New System.Drawing.Size(13, 15)
        Me.lblDec.TabIndex = 66
        Me.lblDec.Text = "*"
        '
        'cbo3decimal
        '
        Me.cbo3decimal.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo3decimal.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbo3decimal.FormattingEnabled = True
        Me.cbo3decimal.Items.AddRange(New Object() {"YES", "NO"})
        Me.cbo3decimal.Location = New System.Drawing.Point(128, 298)
        Me.cbo3decimal.Name = "cbo3decimal"
        Me.cbo3decimal.Size = New System.Drawing.Size(92, 25)
        Me.cbo3decimal.TabIndex = 65
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.Black
        Me.Label42.Location = New System.Drawing.Point(6, 302)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(118, 17)
        Me.Label42.TabIndex = 64
        Me.Label42.Text = "Set Decimal Place"
        '
        'lblDutyTax
        '
        Me.lblDutyTax.AutoSize = True
        Me.lblDutyTax.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDutyTax.ForeColor = System.Drawing.Color.SaddleBrown
        Me.lblDutyTax.Location = New System.Drawing.Point(520, 217)
        Me.lblDutyTax.Name = "lblDutyTax"
        Me.lblDutyTax.Size = New System.Drawing.Size(13, 15)
        Me.lblDutyTax.TabIndex = 60
        Me.lblDutyTax.Text = "*"
        '
        'cbodutytax
        '
        Me.cbodutytax.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbodutytax.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbodutytax.FormattingEnabled = True
        Me.cbodutytax.Items.AddRange(New Object() {"YES", "NO"})
        Me.cbodutytax.Location = New System.Drawing.Point(375, 210)
        Me.cbodutytax.Name = "cbodutytax"
        Me.cbodutytax.Size = New System.Drawing.Size(142, 25)
        Me.cbodutytax.TabIndex = 59
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.Black
        Me.Label38.Location = New System.Drawing.Point(302, 216)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(67, 17)
        Me.Label38.TabIndex = 58
        Me.Label38.Text = "Duty  Tax"
        '
        'lblClear
        '
        Me.lblClear.AutoSize = True
        Me.lblClear.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClear.ForeColor = System.Drawing.Color.SaddleBrown
        Me.lblClear.Location = New System.Drawing.Point(226, 276)
        Me.lblClear.Name = "lblClear"
        Me.lblClear.Size = New System.Drawing.Size(13, 15)
        Me.lblClear.TabIndex = 57
        Me.lblClear.Text = "*"
        '
        'cborecordclear
        '
        Me.cborecordclear.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cborecordclear.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cborecordclear.FormattingEnabled = True
        Me.cborecordclear.Items.AddRange(New Object() {"YES", "NO"})
        Me.cborecordclear.Location = New System.Drawing.Point(128, 269)
        Me.cborecordclear.Name = "cborecordclear"
        Me.cborecordclear.Size = New System.Drawing.Size(92, 25)
        Me.cborecordclear.TabIndex = 56
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.Location = New System.Drawing.Point(8, 272)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(116, 17)
        Me.Label35.TabIndex = 55
        Me.Label35.Text = "Clear Day Record"
        '
        'lblExp
        '
        Me.lblExp.AutoSize = True
        Me.lblExp.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExp.ForeColor = System.Drawing.Color.SaddleBrown
        Me.lblExp.Location = New System.Drawing.Point(226, 247)
        Me.lblExp.Name = "lblExp"
        Me.lblExp.Size = New System.Drawing.Size(13, 15)
        Me.lblExp.TabIndex = 54
        Me.lblExp.Text = "*"
        '
        'cboexpiry
        '
        Me.cboexpiry.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboexpiry.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboexpiry.FormattingEnabled = True
        Me.cboexpiry.Items.AddRange(New Object() {"YES", "NO"})
        Me.cboexpiry.Location = New System.Drawing.Point(128, 240)
        Me.cboexpiry.Name = "cboexpiry"
        Me.cboexpiry.Size = New System.Drawing.Size(92, 25)
        Me.cboexpiry.TabIndex = 53
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.Location = New System.Drawing.Point(42, 245)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(82, 17)
        Me.Label33.TabIndex = 52
        Me.Label33.Text = "Expiry Date"
        '
        'cboEstBillno
        '
        Me.cboEstBillno.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEstBillno.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboEstBillno.FormattingEnabled = True
        Me.cboEstBillno.Items.AddRange(New Object() {"DAILY", "AT_ONCE"})
        Me.cboEstBillno.Location = New System.Drawing.Point(194, 212)
        Me.cboEstBillno.Name = "cboEstBillno"
        Me.cboEstBillno.Size = New System.Drawing.Size(101, 25)
        Me.cboEstBillno.TabIndex = 51
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label29.Location = New System.Drawing.Point(8, 216)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(190, 17)
        Me.Label29.TabIndex = 50
        Me.Label29.Text = "Generate Estimate Bill No. In:"
        '
        'lblTprintcompany
        '
        Me.lblTprintcompany.AutoSize = True
        Me.lblTprintcompany.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTprintcompany.ForeColor = System.Drawing.Color.SaddleBrown
        Me.lblTprintcompany.Location = New System.Drawing.Point(468, 164)
        Me.lblTprintcompany.Name = "lblTprintcompany"
        Me.lblTprintcompany.Size = New System.Drawing.Size(13, 15)
        Me.lblTprintcompany.TabIndex = 49
        Me.lblTprintcompany.Text = "*"
        '
        'cboTprintWithcompany
        '
        Me.cboTprintWithcompany.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTprintWithcompany.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTprintWithcompany.FormattingEnabled = True
        Me.cboTprintWithcompany.Items.AddRange(New Object() {"WITHOUTCOMPANY", "WITHCOMPANY"})
        Me.cboTprintWithcompany.Location = New System.Drawing.Point(300, 156)
        Me.cboTprintWithcompany.Name = "cboTprintWithcompany"
        Me.cboTprintWithcompany.Size = New System.Drawing.Size(167, 25)
        Me.cboTprintWithcompany.TabIndex = 48
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label30.Location = New System.Drawing.Point(4, 159)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(289, 17)
        Me.Label30.TabIndex = 47
        Me.Label30.Text = "Thermal  Print  with/with out companyname"
        '
        'lblestcompany
        '
        Me.lblestcompany.AutoSize = True
        Me.lblestcompany.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblestcompany.ForeColor = System.Drawing.Color.SaddleBrown
        Me.lblestcompany.Location = New System.Drawing.Point(469, 136)
        Me.lblestcompany.Name = "lblestcompany"
        Me.lblestcompany.Size = New System.Drawing.Size(13, 15)
        Me.lblestcompany.TabIndex = 45
        Me.lblestcompany.Text = "*"
        '
        'cboEstwithcompany
        '
        Me.cboEstwithcompany.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEstwithcompany.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboEstwithcompany.FormattingEnabled = True
        Me.cboEstwithcompany.Items.AddRange(New Object() {"WITHOUTCOMPANY", "WITHCOMPANY"})
        Me.cboEstwithcompany.Location = New System.Drawing.Point(300, 129)
        Me.cboEstwithcompany.Name = "cboEstwithcompany"
        Me.cboEstwithcompany.Size = New System.Drawing.Size(167, 25)
        Me.cboEstwithcompany.TabIndex = 44
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label26.Location = New System.Drawing.Point(3, 132)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(291, 17)
        Me.Label26.TabIndex = 43
        Me.Label26.Text = " Estimate Print  with/with out companyname"
        '
        'lblformtype
        '
        Me.lblformtype.AutoSize = True
        Me.lblformtype.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblformtype.ForeColor = System.Drawing.Color.SaddleBrown
        Me.lblformtype.Location = New System.Drawing.Point(237, 104)
        Me.lblformtype.Name = "lblformtype"
        Me.lblformtype.Size = New System.Drawing.Size(13, 15)
        Me.lblformtype.TabIndex = 9
        Me.lblformtype.Text = "*"
        '
        'lblprintopt
        '
        Me.lblprintopt.AutoSize = True
        Me.lblprintopt.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblprintopt.ForeColor = System.Drawing.Color.SaddleBrown
        Me.lblprintopt.Location = New System.Drawing.Point(238, 74)
        Me.lblprintopt.Name = "lblprintopt"
        Me.lblprintopt.Size = New System.Drawing.Size(13, 15)
        Me.lblprintopt.TabIndex = 10
        Me.lblprintopt.Text = "*"
        '
        'lblmrpprint
        '
        Me.lblmrpprint.AutoSize = True
        Me.lblmrpprint.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblmrpprint.ForeColor = System.Drawing.Color.SaddleBrown
        Me.lblmrpprint.Location = New System.Drawing.Point(518, 105)
        Me.lblmrpprint.Name = "lblmrpprint"
        Me.lblmrpprint.Size = New System.Drawing.Size(13, 15)
        Me.lblmrpprint.TabIndex = 12
        Me.lblmrpprint.Text = "*"
        '
        'lbldupforsale
        '
        Me.lbldupforsale.AutoSize = True
        Me.lbldupforsale.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbldupforsale.ForeColor = System.Drawing.Color.SaddleBrown
        Me.lbldupforsale.Location = New System.Drawing.Point(516, 76)
        Me.lbldupforsale.Name = "lbldupforsale"
        Me.lbldupforsale.Size = New System.Drawing.Size(13, 15)
        Me.lbldupforsale.TabIndex = 11
        Me.lbldupforsale.Text = "*"
        '
        'cboEstimateMrp
        '
        Me.cboEstimateMrp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEstimateMrp.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboEstimateMrp.FormattingEnabled = True
        Me.cboEstimateMrp.Items.AddRange(New Object() {"YES", "NO"})
        Me.cboEstimateMrp.Location = New System.Drawing.Point(450, 98)
        Me.cboEstimateMrp.Name = "cboEstimateMrp"
        Me.cboEstimateMrp.Size = New System.Drawing.Size(62, 25)
        Me.cboEstimateMrp.TabIndex = 19
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(284, 101)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(166, 17)
        Me.Label14.TabIndex = 18
        Me.Label14.Text = "Mrp set in Estimate Print "
        '
        'cboSalesduplicate
        '
        Me.cboSalesduplicate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSalesduplicate.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSalesduplicate.FormattingEnabled = True
        Me.cboSalesduplicate.Items.AddRange(New Object() {"YES", "NO"})
        Me.cboSalesduplicate.Location = New System.Drawing.Point(450, 69)
        Me.cboSalesduplicate.Name = "cboSalesduplicate"
        Me.cboSalesduplicate.Size = New System.Drawing.Size(62, 25)
        Me.cboSalesduplicate.TabIndex = 17
        '
        'cboFormtype
        '
        Me.cboFormtype.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFormtype.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboFormtype.FormattingEnabled = True
        Me.cboFormtype.Items.AddRange(New Object() {"Form8", "Form8b", "Form8d", "Form8H"})
        Me.cboFormtype.Location = New System.Drawing.Point(125, 96)
        Me.cboFormtype.Name = "cboFormtype"
        Me.cboFormtype.Size = New System.Drawing.Size(110, 25)
        Me.cboFormtype.TabIndex = 13
        '
        'cboPrintopt
        '
        Me.cboPrintopt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPrintopt.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPrintopt.FormattingEnabled = True
        Me.cboPrintopt.Items.AddRange(New Object() {"Direct", "Preview & print"})
        Me.cboPrintopt.Location = New System.Drawing.Point(125, 66)
        Me.cboPrintopt.Name = "cboPrintopt"
        Me.cboPrintopt.Size = New System.Drawing.Size(110, 25)
        Me.cboPrintopt.TabIndex = 12
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(4, 96)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(122, 17)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Default FormType"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(21, 70)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(105, 17)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Printing Option"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.Black
        Me.Label45.Location = New System.Drawing.Point(612, 58)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(174, 17)
        Me.Label45.TabIndex = 160
        Me.Label45.Text = "Set As Including Tax(sales)"
        '
        'cmbTax
        '
        Me.cmbTax.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTax.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTax.FormattingEnabled = True
        Me.cmbTax.Items.AddRange(New Object() {"YES", "NO"})
        Me.cmbTax.Location = New System.Drawing.Point(796, 54)
        Me.cmbTax.Name = "cmbTax"
        Me.cmbTax.Size = New System.Drawing.Size(92, 25)
        Me.cmbTax.TabIndex = 161
        '
        'lblTax
        '
        Me.lblTax.AutoSize = True
        Me.lblTax.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTax.ForeColor = System.Drawing.Color.SaddleBrown
        Me.lblTax.Location = New System.Drawing.Point(908, 58)
        Me.lblTax.Name = "lblTax"
        Me.lblTax.Size = New System.Drawing.Size(13, 15)
        Me.lblTax.TabIndex = 162
        Me.lblTax.Text = "*"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.Black
        Me.Label46.Location = New System.Drawing.Point(645, 86)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(149, 17)
        Me.Label46.TabIndex = 163
        Me.Label46.Text = "Form 8 Shortest Print :"
        '
        'cmbShort8
        '
        Me.cmbShort8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbShort8.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbShort8.FormattingEnabled = True
        Me.cmbShort8.Items.AddRange(New Object() {"YES", "NO"})
        Me.cmbShort8.Location = New System.Drawing.Point(796, 83)
        Me.cmbShort8.Name = "cmbShort8"
        Me.cmbShort8.Size = New System.Drawing.Size(92, 25)
        Me.cmbShort8.TabIndex = 164
        '
        'lblShort8
        '
        Me.lblShort8.AutoSize = True
        Me.lblShort8.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblShort8.ForeColor = System.Drawing.Color.SaddleBrown
        Me.lblShort8.Location = New System.Drawing.Point(908, 86)
        Me.lblShort8.Name = "lblShort8"
        Me.lblShort8.Size = New System.Drawing.Size(13, 15)
        Me.lblShort8.TabIndex = 165
        Me.lblShort8.Text = "*"
        '
        'lblTaxOnfree
        '
        Me.lblTaxOnfree.AutoSize = True
        Me.lblTaxOnfree.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTaxOnfree.ForeColor = System.Drawing.Color.SaddleBrown
        Me.lblTaxOnfree.Location = New System.Drawing.Point(908, 113)
        Me.lblTaxOnfree.Name = "lblTaxOnfree"
        Me.lblTaxOnfree.Size = New System.Drawing.Size(13, 15)
        Me.lblTaxOnfree.TabIndex = 168
        Me.lblTaxOnfree.Text = "*"
        '
        'cmbTaxOnFree
        '
        Me.cmbTaxOnFree.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTaxOnFree.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTaxOnFree.FormattingEnabled = True
        Me.cmbTaxOnFree.Items.AddRange(New Object() {"YES", "NO"})
        Me.cmbTaxOnFree.Location = New System.Drawing.Point(796, 111)
        Me.cmbTaxOnFree.Name = "cmbTaxOnFree"
        Me.cmbTaxOnFree.Size = New System.Drawing.Size(92, 25)
        Me.cmbTaxOnFree.TabIndex = 167
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.Black
        Me.Label48.Location = New System.Drawing.Point(704, 115)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(89, 17)
        Me.Label48.TabIndex = 166
        Me.Label48.Text = "Tax On Free :"
        '
        'lblAfterTax
        '
        Me.lblAfterTax.AutoSize = True
        Me.lblAfterTax.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAfterTax.ForeColor = System.Drawing.Color.SaddleBrown
        Me.lblAfterTax.Location = New System.Drawing.Point(908, 142)
        Me.lblAfterTax.Name = "lblAfterTax"
        Me.lblAfterTax.Size = New System.Drawing.Size(13, 15)
        Me.lblAfterTax.TabIndex = 171
        Me.lblAfterTax.Text = "*"
        '
        'cmbAfterTax
        '
        Me.cmbAfterTax.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAfterTax.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbAfterTax.FormattingEnabled = True
        Me.cmbAfterTax.Items.AddRange(New Object() {"YES", "NO"})
        Me.cmbAfterTax.Location = New System.Drawing.Point(796, 139)
        Me.cmbAfterTax.Name = "cmbAfterTax"
        Me.cmbAfterTax.Size = New System.Drawing.Size(92, 25)
        Me.cmbAfterTax.TabIndex = 170
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.Black
        Me.Label49.Location = New System.Drawing.Point(591, 141)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(201, 17)
        Me.Label49.TabIndex = 169
        Me.Label49.Text = "Tax After Discount(Purchase) :"
        '
        'cmbdscaftertax_sales
        '
        Me.cmbdscaftertax_sales.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbdscaftertax_sales.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbdscaftertax_sales.FormattingEnabled = True
        Me.cmbdscaftertax_sales.Items.AddRange(New Object() {"NO", "YES"})
        Me.cmbdscaftertax_sales.Location = New System.Drawing.Point(796, 226)
        Me.cmbdscaftertax_sales.Name = "cmbdscaftertax_sales"
        Me.cmbdscaftertax_sales.Size = New System.Drawing.Size(92, 25)
        Me.cmbdscaftertax_sales.TabIndex = 183
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.ForeColor = System.Drawing.Color.Black
        Me.Label55.Location = New System.Drawing.Point(619, 228)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(174, 17)
        Me.Label55.TabIndex = 182
        Me.Label55.Text = "Tax After Discount(Sales) :"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label58.Location = New System.Drawing.Point(739, 256)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(55, 17)
        Me.Label58.TabIndex = 189
        Me.Label58.Text = "Tax As :"
        '
        'cmbgststa
        '
        Me.cmbgststa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbgststa.Font = New System.Drawing.Font("Cambria", 8.0!)
        Me.cmbgststa.FormattingEnabled = True
        Me.cmbgststa.Items.AddRange(New Object() {"CGST AND SGST", "GST"})
        Me.cmbgststa.Location = New System.Drawing.Point(797, 254)
        Me.cmbgststa.Name = "cmbgststa"
        Me.cmbgststa.Size = New System.Drawing.Size(93, 20)
        Me.cmbgststa.TabIndex = 190
        '
        'cboestimate_mode
        '
        Me.cboestimate_mode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboestimate_mode.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboestimate_mode.FormattingEnabled = True
        Me.cboestimate_mode.Items.AddRange(New Object() {"NO", "YES"})
        Me.cboestimate_mode.Location = New System.Drawing.Point(426, 183)
        Me.cboestimate_mode.Name = "cboestimate_mode"
        Me.cboestimate_mode.Size = New System.Drawing.Size(91, 25)
        Me.cboestimate_mode.TabIndex = 197
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.ForeColor = System.Drawing.Color.Black
        Me.Label61.Location = New System.Drawing.Point(315, 188)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(106, 17)
        Me.Label61.TabIndex = 196
        Me.Label61.Text = "Estimate Billing"
        '
        'cbotermal_pri_estime_mode
        '
        Me.cbotermal_pri_estime_mode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbotermal_pri_estime_mode.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbotermal_pri_estime_mode.FormattingEnabled = True
        Me.cbotermal_pri_estime_mode.Items.AddRange(New Object() {"NO", "YES"})
        Me.cbotermal_pri_estime_mode.Location = New System.Drawing.Point(194, 185)
        Me.cbotermal_pri_estime_mode.Name = "cbotermal_pri_estime_mode"
        Me.cbotermal_pri_estime_mode.Size = New System.Drawing.Size(101, 25)
        Me.cbotermal_pri_estime_mode.TabIndex = 195
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label60.Location = New System.Drawing.Point(-3, 187)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(203, 17)
        Me.Label60.TabIndex = 194
        Me.Label60.Text = "Termal Print In Estimate Mode:"
        '
        'gpBox1
        '
        Me.gpBox1.Controls.Add(Me.lblDrIn)
        Me.gpBox1.Controls.Add(Me.Label41)
        Me.gpBox1.Controls.Add(Me.txtDrIn)
        Me.gpBox1.Controls.Add(Me.Label34)
        Me.gpBox1.Controls.Add(Me.Label47)
        Me.gpBox1.Controls.Add(Me.txtCpIn)
        Me.gpBox1.Controls.Add(Me.lblCpIn)
        Me.gpBox1.Controls.Add(Me.txtDpIn)
        Me.gpBox1.Controls.Add(Me.lblDpn)
        Me.gpBox1.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gpBox1.Location = New System.Drawing.Point(646, 274)
        Me.gpBox1.Name = "gpBox1"
        Me.gpBox1.Size = New System.Drawing.Size(276, 122)
        Me.gpBox1.TabIndex = 159
        Me.gpBox1.TabStop = False
        Me.gpBox1.Text = "Advanced Accounting"
        Me.gpBox1.Visible = False
        '
        'lblDrIn
        '
        Me.lblDrIn.AutoSize = True
        Me.lblDrIn.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDrIn.ForeColor = System.Drawing.Color.SaddleBrown
        Me.lblDrIn.Location = New System.Drawing.Point(246, 80)
        Me.lblDrIn.Name = "lblDrIn"
        Me.lblDrIn.Size = New System.Drawing.Size(13, 15)
        Me.lblDrIn.TabIndex = 158
        Me.lblDrIn.Text = "*"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Label41.Location = New System.Drawing.Point(7, 26)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(109, 17)
        Me.Label41.TabIndex = 150
        Me.Label41.Text = "Depreciation% :"
        '
        'txtDrIn
        '
        Me.txtDrIn.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDrIn.Location = New System.Drawing.Point(146, 77)
        Me.txtDrIn.Name = "txtDrIn"
        Me.txtDrIn.Size = New System.Drawing.Size(94, 25)
        Me.txtDrIn.TabIndex = 157
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Label34.Location = New System.Drawing.Point(7, 52)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(123, 17)
        Me.Label34.TabIndex = 151
        Me.Label34.Text = "Capital Interest% :"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Label47.Location = New System.Drawing.Point(7, 80)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(140, 17)
        Me.Label47.TabIndex = 156
        Me.Label47.Text = "Drawings Interest% :"
        '
        'txtCpIn
        '
        Me.txtCpIn.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCpIn.Location = New System.Drawing.Point(146, 50)
        Me.txtCpIn.Name = "txtCpIn"
        Me.txtCpIn.Size = New System.Drawing.Size(94, 25)
        Me.txtCpIn.TabIndex = 152
        '
        'lblCpIn
        '
        Me.lblCpIn.AutoSize = True
        Me.lblCpIn.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCpIn.ForeColor = System.Drawing.Color.SaddleBrown
        Me.lblCpIn.Location = New System.Drawing.Point(246, 54)
        Me.lblCpIn.Name = "lblCpIn"
        Me.lblCpIn.Size = New System.Drawing.Size(13, 15)
        Me.lblCpIn.TabIndex = 155
        Me.lblCpIn.Text = "*"
        '
        'txtDpIn
        '
        Me.txtDpIn.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDpIn.Location = New System.Drawing.Point(146, 23)
        Me.txtDpIn.Name = "txtDpIn"
        Me.txtDpIn.Size = New System.Drawing.Size(94, 25)
        Me.txtDpIn.TabIndex = 153
        '
        'lblDpn
        '
        Me.lblDpn.AutoSize = True
        Me.lblDpn.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDpn.ForeColor = System.Drawing.Color.SaddleBrown
        Me.lblDpn.Location = New System.Drawing.Point(246, 28)
        Me.lblDpn.Name = "lblDpn"
        Me.lblDpn.Size = New System.Drawing.Size(13, 15)
        Me.lblDpn.TabIndex = 154
        Me.lblDpn.Text = "*"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.ForeColor = System.Drawing.Color.Red
        Me.Label64.Location = New System.Drawing.Point(379, 318)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(54, 17)
        Me.Label64.TabIndex = 202
        Me.Label64.Text = "+ Stock"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.ForeColor = System.Drawing.Color.Red
        Me.Label65.Location = New System.Drawing.Point(455, 318)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(51, 17)
        Me.Label65.TabIndex = 204
        Me.Label65.Text = "- Stock"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(285, 72)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(162, 17)
        Me.Label10.TabIndex = 16
        Me.Label10.Text = "Duplicate for sales Entry"
        '
        'CompanySettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightGray
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(990, 617)
        Me.Controls.Add(Me.btnFinish)
        Me.Controls.Add(Me.gbxcopystock)
        Me.Controls.Add(Me.lbldbpath2)
        Me.Controls.Add(Me.lbldatabasetype)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.btnSubmit)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.Name = "CompanySettings"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CompanySettings"
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.gbxcopystock.ResumeLayout(False)
        Me.gbxcopystock.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ExpandablePanel2.ResumeLayout(False)
        Me.ExpandablePanel2.PerformLayout()
        Me.ExpandablePanel1.ResumeLayout(False)
        Me.ExpandablePanel1.PerformLayout()
        Me.gpBox1.ResumeLayout(False)
        Me.gpBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
