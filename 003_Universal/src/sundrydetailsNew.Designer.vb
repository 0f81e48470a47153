Partial Class sundrydetailsNew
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
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.GRPPAYMODE = New System.Windows.Forms.GroupBox()
        Me.rdoPartyAdvance = New System.Windows.Forms.RadioButton()
        Me.rdoLease = New System.Windows.Forms.RadioButton()
        Me.lblDate = New System.Windows.Forms.Label()
        Me.btncustomodi = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.txtCreditLimit = New System.Windows.Forms.TextBox()
        Me.lblLimit = New System.Windows.Forms.Label()
        Me.dtpdate = New System.Windows.Forms.DateTimePicker()
        Me.txtfyear = New System.Windows.Forms.TextBox()
        Me.btnprintdebitors = New System.Windows.Forms.Button()
        Me.btnprintcreditors = New System.Windows.Forms.Button()
        Me.lblid = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cb1 = New System.Windows.Forms.CheckBox()
        Me.lblno = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtLocation = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtsearch = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txttotalcreditors = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txttotaldebtors = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.dgvcreditor = New System.Windows.Forms.DataGridView()
        Me.colselect1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.colName1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colbal1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colslno1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCreditLimit1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colLocation = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colcbal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colbillamt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colBtnEdit = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.colbtnDirection = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dgvdebitor = New System.Windows.Forms.DataGridView()
        Me.colselect = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.colname = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colbalance = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colslno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCreditLimit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colEntryDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colEdit = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.btnclear = New System.Windows.Forms.Button()
        Me.btnmodify = New System.Windows.Forms.Button()
        Me.bnEnter = New System.Windows.Forms.Button()
        Me.cboCD = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtname = New System.Windows.Forms.TextBox()
        Me.txtBalance = New System.Windows.Forms.TextBox()
        Me.LBLBALMANGO = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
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
        Me.Panel2.SuspendLayout()
        Me.GRPPAYMODE.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.dgvcreditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvdebitor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.GRPPAYMODE)
        Me.Panel2.Controls.Add(Me.lblDate)
        Me.Panel2.Controls.Add(Me.btncustomodi)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.Label19)
        Me.Panel2.Controls.Add(Me.GroupBox2)
        Me.Panel2.Controls.Add(Me.txtCreditLimit)
        Me.Panel2.Controls.Add(Me.lblLimit)
        Me.Panel2.Controls.Add(Me.dtpdate)
        Me.Panel2.Controls.Add(Me.txtfyear)
        Me.Panel2.Controls.Add(Me.btnprintdebitors)
        Me.Panel2.Controls.Add(Me.btnprintcreditors)
        Me.Panel2.Controls.Add(Me.lblid)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.cb1)
        Me.Panel2.Controls.Add(Me.lblno)
        Me.Panel2.Controls.Add(Me.GroupBox1)
        Me.Panel2.Controls.Add(Me.txttotalcreditors)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.txttotaldebtors)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.dgvcreditor)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.dgvdebitor)
        Me.Panel2.Controls.Add(Me.btnclear)
        Me.Panel2.Controls.Add(Me.btnmodify)
        Me.Panel2.Controls.Add(Me.bnEnter)
        Me.Panel2.Controls.Add(Me.cboCD)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.txtname)
        Me.Panel2.Controls.Add(Me.txtBalance)
        Me.Panel2.Controls.Add(Me.LBLBALMANGO)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel2.Location = New System.Drawing.Point(1, 1)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1097, 566)
        Me.Panel2.TabIndex = 6
        '
        'GRPPAYMODE
        '
        Me.GRPPAYMODE.Controls.Add(Me.rdoPartyAdvance)
        Me.GRPPAYMODE.Controls.Add(Me.rdoLease)
        Me.GRPPAYMODE.Location = New System.Drawing.Point(11, 76)
        Me.GRPPAYMODE.Name = "GRPPAYMODE"
        Me.GRPPAYMODE.Size = New System.Drawing.Size(337, 47)
        Me.GRPPAYMODE.TabIndex = 217
        Me.GRPPAYMODE.TabStop = False
        Me.GRPPAYMODE.Text = "Advance Type"
        Me.GRPPAYMODE.Visible = False
        '
        'rdoPartyAdvance
        '
        Me.rdoPartyAdvance.AutoSize = True
        Me.rdoPartyAdvance.Location = New System.Drawing.Point(125, 20)
        Me.rdoPartyAdvance.Name = "rdoPartyAdvance"
        Me.rdoPartyAdvance.Size = New System.Drawing.Size(118, 21)
        Me.rdoPartyAdvance.TabIndex = 1
        Me.rdoPartyAdvance.TabStop = True
        Me.rdoPartyAdvance.Text = "Party Advance"
        Me.rdoPartyAdvance.UseVisualStyleBackColor = True
        '
        'rdoLease
        '
        Me.rdoLease.AutoSize = True
        Me.rdoLease.Location = New System.Drawing.Point(6, 20)
        Me.rdoLease.Name = "rdoLease"
        Me.rdoLease.Size = New System.Drawing.Size(61, 21)
        Me.rdoLease.TabIndex = 0
        Me.rdoLease.TabStop = True
        Me.rdoLease.Text = "Lease"
        Me.rdoLease.UseVisualStyleBackColor = True
        '
        'lblDate
        '
        Me.lblDate.AutoSize = True
        Me.lblDate.BackColor = System.Drawing.Color.Transparent
        Me.lblDate.Location = New System.Drawing.Point(377, 82)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(41, 17)
        Me.lblDate.TabIndex = 216
        Me.lblDate.Text = "Date:"
        '
        'btncustomodi
        '
        Me.btncustomodi.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btncustomodi.Location = New System.Drawing.Point(858, 109)
        Me.btncustomodi.Name = "btncustomodi"
        Me.btncustomodi.Size = New System.Drawing.Size(230, 29)
        Me.btncustomodi.TabIndex = 215
        Me.btncustomodi.Text = "Modify Customer/Vendor"
        Me.btncustomodi.UseVisualStyleBackColor = True
        Me.btncustomodi.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Cambria", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Maroon
        Me.Label1.Location = New System.Drawing.Point(786, 126)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(66, 19)
        Me.Label1.TabIndex = 97
        Me.Label1.Text = "Debtors"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Cambria", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Red
        Me.Label19.Location = New System.Drawing.Point(542, 10)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(470, 14)
        Me.Label19.TabIndex = 214
        Me.Label19.Text = "* Click Select Button corresponding to the record  to Modify Before Any Transacti" & _
    "on"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Button1)
        Me.GroupBox2.Controls.Add(Me.ComboBox1)
        Me.GroupBox2.Location = New System.Drawing.Point(621, 206)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(175, 47)
        Me.GroupBox2.TabIndex = 198
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Select Area"
        Me.GroupBox2.Visible = False
        '
        'Button1
        '
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.Location = New System.Drawing.Point(95, 17)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(71, 29)
        Me.Button1.TabIndex = 5
        Me.Button1.Text = "Show Area wise List"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(6, 20)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(102, 25)
        Me.ComboBox1.TabIndex = 0
        '
        'txtCreditLimit
        '
        Me.txtCreditLimit.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCreditLimit.Location = New System.Drawing.Point(648, 49)
        Me.txtCreditLimit.Name = "txtCreditLimit"
        Me.txtCreditLimit.Size = New System.Drawing.Size(147, 25)
        Me.txtCreditLimit.TabIndex = 196
        '
        'lblLimit
        '
        Me.lblLimit.AutoSize = True
        Me.lblLimit.BackColor = System.Drawing.Color.Transparent
        Me.lblLimit.Location = New System.Drawing.Point(558, 52)
        Me.lblLimit.Name = "lblLimit"
        Me.lblLimit.Size = New System.Drawing.Size(89, 17)
        Me.lblLimit.TabIndex = 197
        Me.lblLimit.Text = "Credit Limit :"
        '
        'dtpdate
        '
        Me.dtpdate.Location = New System.Drawing.Point(424, 76)
        Me.dtpdate.Name = "dtpdate"
        Me.dtpdate.Size = New System.Drawing.Size(135, 25)
        Me.dtpdate.TabIndex = 8
        Me.dtpdate.Visible = False
        '
        'txtfyear
        '
        Me.txtfyear.Enabled = False
        Me.txtfyear.Location = New System.Drawing.Point(1018, 3)
        Me.txtfyear.Name = "txtfyear"
        Me.txtfyear.Size = New System.Drawing.Size(70, 25)
        Me.txtfyear.TabIndex = 195
        Me.txtfyear.Visible = False
        '
        'btnprintdebitors
        '
        Me.btnprintdebitors.Location = New System.Drawing.Point(65, 534)
        Me.btnprintdebitors.Name = "btnprintdebitors"
        Me.btnprintdebitors.Size = New System.Drawing.Size(109, 25)
        Me.btnprintdebitors.TabIndex = 111
        Me.btnprintdebitors.Text = "Print creditors"
        Me.btnprintdebitors.UseVisualStyleBackColor = True
        '
        'btnprintcreditors
        '
        Me.btnprintcreditors.Location = New System.Drawing.Point(650, 534)
        Me.btnprintcreditors.Name = "btnprintcreditors"
        Me.btnprintcreditors.Size = New System.Drawing.Size(115, 24)
        Me.btnprintcreditors.TabIndex = 110
        Me.btnprintcreditors.Text = "Print debitors"
        Me.btnprintcreditors.UseVisualStyleBackColor = True
        '
        'lblid
        '
        Me.lblid.AutoSize = True
        Me.lblid.Location = New System.Drawing.Point(167, 2)
        Me.lblid.Name = "lblid"
        Me.lblid.Size = New System.Drawing.Size(16, 17)
        Me.lblid.TabIndex = 109
        Me.lblid.Text = "0"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Cambria", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Red
        Me.Label6.Location = New System.Drawing.Point(5, -3)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(156, 25)
        Me.Label6.TabIndex = 108
        Me.Label6.Text = "Sundry Details"
        '
        'cb1
        '
        Me.cb1.AutoSize = True
        Me.cb1.Location = New System.Drawing.Point(671, 2)
        Me.cb1.Name = "cb1"
        Me.cb1.Size = New System.Drawing.Size(15, 14)
        Me.cb1.TabIndex = 106
        Me.cb1.UseVisualStyleBackColor = True
        Me.cb1.Visible = False
        '
        'lblno
        '
        Me.lblno.AutoSize = True
        Me.lblno.BackColor = System.Drawing.Color.Transparent
        Me.lblno.Location = New System.Drawing.Point(383, 37)
        Me.lblno.Name = "lblno"
        Me.lblno.Size = New System.Drawing.Size(0, 17)
        Me.lblno.TabIndex = 107
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.txtLocation)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.txtsearch)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox1.Location = New System.Drawing.Point(817, 27)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(275, 78)
        Me.GroupBox1.TabIndex = 7
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Search By"
        '
        'txtLocation
        '
        Me.txtLocation.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtLocation.Location = New System.Drawing.Point(106, 46)
        Me.txtLocation.Name = "txtLocation"
        Me.txtLocation.Size = New System.Drawing.Size(159, 25)
        Me.txtLocation.TabIndex = 19
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(10, 49)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(72, 17)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "Location:"
        '
        'txtsearch
        '
        Me.txtsearch.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtsearch.Location = New System.Drawing.Point(106, 18)
        Me.txtsearch.Name = "txtsearch"
        Me.txtsearch.Size = New System.Drawing.Size(159, 25)
        Me.txtsearch.TabIndex = 0
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(10, 20)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(54, 17)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "Name :"
        '
        'txttotalcreditors
        '
        Me.txttotalcreditors.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txttotalcreditors.Location = New System.Drawing.Point(276, 536)
        Me.txttotalcreditors.Name = "txttotalcreditors"
        Me.txttotalcreditors.ReadOnly = True
        Me.txttotalcreditors.Size = New System.Drawing.Size(197, 25)
        Me.txttotalcreditors.TabIndex = 105
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(225, 539)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(47, 17)
        Me.Label5.TabIndex = 104
        Me.Label5.Text = "Total :"
        '
        'txttotaldebtors
        '
        Me.txttotaldebtors.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txttotaldebtors.Location = New System.Drawing.Point(854, 534)
        Me.txttotaldebtors.Name = "txttotaldebtors"
        Me.txttotaldebtors.ReadOnly = True
        Me.txttotaldebtors.Size = New System.Drawing.Size(164, 25)
        Me.txttotaldebtors.TabIndex = 103
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(801, 538)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(47, 17)
        Me.Label3.TabIndex = 102
        Me.Label3.Text = "Total :"
        '
        'dgvcreditor
        '
        Me.dgvcreditor.BackgroundColor = System.Drawing.Color.White
        Me.dgvcreditor.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvcreditor.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colselect1, Me.colName1, Me.colbal1, Me.colslno1, Me.colCreditLimit1, Me.colLocation, Me.colcbal, Me.colbillamt, Me.colBtnEdit, Me.colbtnDirection})
        Me.dgvcreditor.Location = New System.Drawing.Point(488, 148)
        Me.dgvcreditor.Name = "dgvcreditor"
        Me.dgvcreditor.ReadOnly = True
        Me.dgvcreditor.RowHeadersVisible = False
        Me.dgvcreditor.Size = New System.Drawing.Size(600, 382)
        Me.dgvcreditor.TabIndex = 6
        '
        'colselect1
        '
        Me.colselect1.DataPropertyName = "colselect1"
        Me.colselect1.HeaderText = ""
        Me.colselect1.Name = "colselect1"
        Me.colselect1.ReadOnly = True
        Me.colselect1.Text = "Select"
        Me.colselect1.UseColumnTextForButtonValue = True
        Me.colselect1.Width = 65
        '
        'colName1
        '
        Me.colName1.HeaderText = "Name"
        Me.colName1.Name = "colName1"
        Me.colName1.ReadOnly = True
        Me.colName1.Width = 225
        '
        'colbal1
        '
        DataGridViewCellStyle1.Format = "N2"
        DataGridViewCellStyle1.NullValue = Nothing
        Me.colbal1.DefaultCellStyle = DataGridViewCellStyle1
        Me.colbal1.HeaderText = "Balance"
        Me.colbal1.Name = "colbal1"
        Me.colbal1.ReadOnly = True
        Me.colbal1.Width = 85
        '
        'colslno1
        '
        Me.colslno1.HeaderText = "Slno"
        Me.colslno1.Name = "colslno1"
        Me.colslno1.ReadOnly = True
        Me.colslno1.Visible = False
        Me.colslno1.Width = 5
        '
        'colCreditLimit1
        '
        DataGridViewCellStyle2.Format = "N2"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.colCreditLimit1.DefaultCellStyle = DataGridViewCellStyle2
        Me.colCreditLimit1.HeaderText = "CreditLimit"
        Me.colCreditLimit1.Name = "colCreditLimit1"
        Me.colCreditLimit1.ReadOnly = True
        Me.colCreditLimit1.Width = 80
        '
        'colLocation
        '
        Me.colLocation.HeaderText = "Location"
        Me.colLocation.Name = "colLocation"
        Me.colLocation.ReadOnly = True
        '
        'colcbal
        '
        Me.colcbal.HeaderText = "Last bal"
        Me.colcbal.Name = "colcbal"
        Me.colcbal.ReadOnly = True
        '
        'colbillamt
        '
        Me.colbillamt.HeaderText = "Bill bal"
        Me.colbillamt.Name = "colbillamt"
        Me.colbillamt.ReadOnly = True
        '
        'colBtnEdit
        '
        Me.colBtnEdit.HeaderText = ""
        Me.colBtnEdit.Name = "colBtnEdit"
        Me.colBtnEdit.ReadOnly = True
        Me.colBtnEdit.Text = "Edit"
        Me.colBtnEdit.UseColumnTextForButtonValue = True
        Me.colBtnEdit.Width = 45
        '
        'colbtnDirection
        '
        Me.colbtnDirection.HeaderText = ""
        Me.colbtnDirection.Name = "colbtnDirection"
        Me.colbtnDirection.ReadOnly = True
        Me.colbtnDirection.Text = "Direction"
        Me.colbtnDirection.ToolTipText = "Direction"
        Me.colbtnDirection.UseColumnTextForButtonValue = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Cambria", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Maroon
        Me.Label2.Location = New System.Drawing.Point(150, 126)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(76, 19)
        Me.Label2.TabIndex = 98
        Me.Label2.Text = "Creditors"
        '
        'dgvdebitor
        '
        Me.dgvdebitor.BackgroundColor = System.Drawing.Color.White
        Me.dgvdebitor.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvdebitor.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colselect, Me.colname, Me.colbalance, Me.colslno, Me.colCreditLimit, Me.colEntryDate, Me.colEdit})
        Me.dgvdebitor.Location = New System.Drawing.Point(3, 148)
        Me.dgvdebitor.Name = "dgvdebitor"
        Me.dgvdebitor.ReadOnly = True
        Me.dgvdebitor.RowHeadersVisible = False
        Me.dgvdebitor.Size = New System.Drawing.Size(479, 382)
        Me.dgvdebitor.TabIndex = 5
        '
        'colselect
        '
        Me.colselect.HeaderText = ""
        Me.colselect.Name = "colselect"
        Me.colselect.ReadOnly = True
        Me.colselect.Text = "Select"
        Me.colselect.UseColumnTextForButtonValue = True
        Me.colselect.Width = 70
        '
        'colname
        '
        Me.colname.HeaderText = "Name"
        Me.colname.Name = "colname"
        Me.colname.ReadOnly = True
        Me.colname.Width = 250
        '
        'colbalance
        '
        DataGridViewCellStyle3.Format = "N2"
        DataGridViewCellStyle3.NullValue = Nothing
        Me.colbalance.DefaultCellStyle = DataGridViewCellStyle3
        Me.colbalance.HeaderText = "Balance"
        Me.colbalance.Name = "colbalance"
        Me.colbalance.ReadOnly = True
        Me.colbalance.Width = 200
        '
        'colslno
        '
        Me.colslno.HeaderText = "Slno"
        Me.colslno.Name = "colslno"
        Me.colslno.ReadOnly = True
        Me.colslno.Visible = False
        Me.colslno.Width = 5
        '
        'colCreditLimit
        '
        Me.colCreditLimit.HeaderText = "CreditLimit"
        Me.colCreditLimit.Name = "colCreditLimit"
        Me.colCreditLimit.ReadOnly = True
        Me.colCreditLimit.Visible = False
        Me.colCreditLimit.Width = 80
        '
        'colEntryDate
        '
        Me.colEntryDate.HeaderText = "EntryDate"
        Me.colEntryDate.Name = "colEntryDate"
        Me.colEntryDate.ReadOnly = True
        '
        'colEdit
        '
        Me.colEdit.HeaderText = ""
        Me.colEdit.Name = "colEdit"
        Me.colEdit.ReadOnly = True
        Me.colEdit.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.colEdit.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.colEdit.Text = "Edit"
        Me.colEdit.UseColumnTextForButtonValue = True
        Me.colEdit.Visible = False
        Me.colEdit.Width = 44
        '
        'btnclear
        '
        Me.btnclear.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnclear.Location = New System.Drawing.Point(716, 80)
        Me.btnclear.Name = "btnclear"
        Me.btnclear.Size = New System.Drawing.Size(79, 29)
        Me.btnclear.TabIndex = 4
        Me.btnclear.Text = "Show List"
        Me.btnclear.UseVisualStyleBackColor = True
        '
        'btnmodify
        '
        Me.btnmodify.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnmodify.Location = New System.Drawing.Point(642, 80)
        Me.btnmodify.Name = "btnmodify"
        Me.btnmodify.Size = New System.Drawing.Size(75, 29)
        Me.btnmodify.TabIndex = 3
        Me.btnmodify.Text = "Modify"
        Me.btnmodify.UseVisualStyleBackColor = True
        '
        'bnEnter
        '
        Me.bnEnter.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.bnEnter.Location = New System.Drawing.Point(568, 80)
        Me.bnEnter.Name = "bnEnter"
        Me.bnEnter.Size = New System.Drawing.Size(75, 29)
        Me.bnEnter.TabIndex = 2
        Me.bnEnter.Text = "Submit"
        Me.bnEnter.UseVisualStyleBackColor = False
        '
        'cboCD
        '
        Me.cboCD.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cboCD.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboCD.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCD.FormattingEnabled = True
        Me.cboCD.Items.AddRange(New Object() {"Debtor", "Creditor"})
        Me.cboCD.Location = New System.Drawing.Point(154, 20)
        Me.cboCD.Name = "cboCD"
        Me.cboCD.Size = New System.Drawing.Size(150, 25)
        Me.cboCD.TabIndex = 91
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(8, 24)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(146, 17)
        Me.Label8.TabIndex = 90
        Me.Label8.Text = " (Creditor /Debtor):"
        '
        'txtname
        '
        Me.txtname.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtname.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtname.Location = New System.Drawing.Point(60, 49)
        Me.txtname.Name = "txtname"
        Me.txtname.Size = New System.Drawing.Size(288, 25)
        Me.txtname.TabIndex = 0
        '
        'txtBalance
        '
        Me.txtBalance.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtBalance.Location = New System.Drawing.Point(424, 48)
        Me.txtBalance.Name = "txtBalance"
        Me.txtBalance.Size = New System.Drawing.Size(135, 25)
        Me.txtBalance.TabIndex = 1
        '
        'LBLBALMANGO
        '
        Me.LBLBALMANGO.AutoSize = True
        Me.LBLBALMANGO.BackColor = System.Drawing.Color.Transparent
        Me.LBLBALMANGO.Location = New System.Drawing.Point(354, 52)
        Me.LBLBALMANGO.Name = "LBLBALMANGO"
        Me.LBLBALMANGO.Size = New System.Drawing.Size(64, 17)
        Me.LBLBALMANGO.TabIndex = 27
        Me.LBLBALMANGO.Text = "Balance :"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(5, 52)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(51, 17)
        Me.Label4.TabIndex = 21
        Me.Label4.Text = "Name :"
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle4.Format = "d"
        DataGridViewCellStyle4.NullValue = Nothing
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn1.HeaderText = "Distributer"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 167
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle5.Format = "d"
        DataGridViewCellStyle5.NullValue = Nothing
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn2.HeaderText = "Pay Date"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 166
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle6.Format = "C1"
        DataGridViewCellStyle6.NullValue = Nothing
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn3.HeaderText = "Payment"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Visible = False
        Me.DataGridViewTextBoxColumn3.Width = 167
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle7.Format = "C1"
        DataGridViewCellStyle7.NullValue = Nothing
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn4.HeaderText = "Balance"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 166
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "Name"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 220
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle8.Format = "N2"
        DataGridViewCellStyle8.NullValue = Nothing
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn6.HeaderText = "Balance"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 200
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "Slno"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Visible = False
        Me.DataGridViewTextBoxColumn7.Width = 5
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "CreditLimit"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Visible = False
        Me.DataGridViewTextBoxColumn8.Width = 80
        '
        'DataGridViewTextBoxColumn9
        '
        DataGridViewCellStyle9.Format = "N2"
        DataGridViewCellStyle9.NullValue = Nothing
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewTextBoxColumn9.HeaderText = "Balance"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.Width = 200
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "Slno"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.Visible = False
        Me.DataGridViewTextBoxColumn10.Width = 5
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.HeaderText = "CreditLimit"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.Visible = False
        Me.DataGridViewTextBoxColumn11.Width = 80
        '
        'sundrydetailsNew
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1102, 569)
        Me.Controls.Add(Me.Panel2)
        Me.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "sundrydetailsNew"
        Me.Text = ":: :: :: :: SUNDRY DEBITORS/CREDITORS :: :: :: ::"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GRPPAYMODE.ResumeLayout(False)
        Me.GRPPAYMODE.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.dgvcreditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvdebitor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
