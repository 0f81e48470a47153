Partial Class PaymentExpense
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.toolStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.PartyAdvance = New System.Windows.Forms.TabPage()
        Me.btnClear = New System.Windows.Forms.Button()
        Me.btnPrintAdv = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.DTPPartyadvPaydate = New System.Windows.Forms.DateTimePicker()
        Me.txtPA_AdvanceSearch = New System.Windows.Forms.TextBox()
        Me.lblPartyPayDate = New System.Windows.Forms.Label()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.btnPASearch = New System.Windows.Forms.Button()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.txtPASearch = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.btnPADelete = New System.Windows.Forms.Button()
        Me.btnPAModify = New System.Windows.Forms.Button()
        Me.btnPASave = New System.Windows.Forms.Button()
        Me.dgvPA = New System.Windows.Forms.DataGridView()
        Me.txtPARemarks = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtAdvanceamt = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtAddress = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtMobile = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtPartyname = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.LABOURSALARY = New System.Windows.Forms.TabPage()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.dtpLabSalEntry = New System.Windows.Forms.DateTimePicker()
        Me.lblLabEntryDate = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.dgvLabSal = New System.Windows.Forms.DataGridView()
        Me.txtLabSalRemarks = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtLabSalAmt = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.LABOURADITIONALCASH = New System.Windows.Forms.TabPage()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.dgvAddLab = New System.Windows.Forms.DataGridView()
        Me.btnAddLabDelete = New System.Windows.Forms.Button()
        Me.btnAddLabModify = New System.Windows.Forms.Button()
        Me.btnAddLabSave = New System.Windows.Forms.Button()
        Me.dtpAddLabCash = New System.Windows.Forms.DateTimePicker()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.txtAddLabRemarks = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtAddLabCash = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.THOTTAMEXPENCE = New System.Windows.Forms.TabPage()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.dgvThottam = New System.Windows.Forms.DataGridView()
        Me.btnThottamDelete = New System.Windows.Forms.Button()
        Me.btnThottamModify = New System.Windows.Forms.Button()
        Me.btnThottamSave = New System.Windows.Forms.Button()
        Me.txtThottamRemarks = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtThottamExp = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.SHEDEXPENCE = New System.Windows.Forms.TabPage()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.dgvShed = New System.Windows.Forms.DataGridView()
        Me.btnShedDelete = New System.Windows.Forms.Button()
        Me.btnShedModify = New System.Windows.Forms.Button()
        Me.btnShedSave = New System.Windows.Forms.Button()
        Me.txtShedRemarks = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtShedExp = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.VEHICLE_FUEL = New System.Windows.Forms.TabPage()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.dgvOwnFuel = New System.Windows.Forms.DataGridView()
        Me.btnOwnFuelDelete = New System.Windows.Forms.Button()
        Me.btnOwnFuelModify = New System.Windows.Forms.Button()
        Me.btnOwnFuelSave = New System.Windows.Forms.Button()
        Me.txtOwnVehiclFuelRemarks = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtOwnVehFuel = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.VHICLEEXPENCE = New System.Windows.Forms.TabPage()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.dgvOwnVehExp = New System.Windows.Forms.DataGridView()
        Me.btnOwnVehExpDelete = New System.Windows.Forms.Button()
        Me.btnOwnVehExpModify = New System.Windows.Forms.Button()
        Me.btnOwnVehExpSave = New System.Windows.Forms.Button()
        Me.txtOwnVehExpRemarks = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtOwnVehiExp = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.OTHERVEHICLEFUEL = New System.Windows.Forms.TabPage()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.dgvOther = New System.Windows.Forms.DataGridView()
        Me.btnOtherDelete = New System.Windows.Forms.Button()
        Me.btnOtherModify = New System.Windows.Forms.Button()
        Me.btnOtherSave = New System.Windows.Forms.Button()
        Me.txtOtherFuelRemarks = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtOtherFuelexp = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.PELTEREN_GARDETEC_EXPENCE = New System.Windows.Forms.TabPage()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.dgvPelteren = New System.Windows.Forms.DataGridView()
        Me.btnPelterenDelete = New System.Windows.Forms.Button()
        Me.btnPelterenModify = New System.Windows.Forms.Button()
        Me.btnPelterenSave = New System.Windows.Forms.Button()
        Me.txtPelterenRemarks = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txtshajiexp = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.KH_EXPENCE = New System.Windows.Forms.TabPage()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.dgvKh = New System.Windows.Forms.DataGridView()
        Me.btnKhDelete = New System.Windows.Forms.Button()
        Me.btnKhModify = New System.Windows.Forms.Button()
        Me.btnKhSave = New System.Windows.Forms.Button()
        Me.txtKhremarks = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.txtKhExp = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.LEASE = New System.Windows.Forms.TabPage()
        Me.txtLeasePartyName1 = New System.Windows.Forms.TextBox()
        Me.lblAgrementFor = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.txtBalanceLeaseTobePaid = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.txtTotalLeasePaid = New System.Windows.Forms.TextBox()
        Me.txtLeaseTakenAmt = New System.Windows.Forms.TextBox()
        Me.btnLeaseClear = New System.Windows.Forms.Button()
        Me.btnLeasePrint = New System.Windows.Forms.Button()
        Me.btnLeaseGridLoadAll = New System.Windows.Forms.Button()
        Me.txtLeaseGridSearch = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.btnLeaseDelete = New System.Windows.Forms.Button()
        Me.btnLeaseModify = New System.Windows.Forms.Button()
        Me.btnLeaseSave = New System.Windows.Forms.Button()
        Me.dgvLease = New System.Windows.Forms.DataGridView()
        Me.txtLeasePartyRemarks = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.txtLeasePartyAmt = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.txtLeasePArtyAddress = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.txtLeasePArtyMob = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dtpexpdate = New System.Windows.Forms.DateTimePicker()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtPayId = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.dgvExpence = New System.Windows.Forms.DataGridView()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Cachedtmr_8eprint1 = New Universal.Cachedtmr_8eprint()
        Me.btnPrintAll = New System.Windows.Forms.Button()
        Me.lblNumericMessage = New System.Windows.Forms.Label()
        Me.pnlPartyAdvance = New System.Windows.Forms.Panel()
        Me.btnprintnew = New System.Windows.Forms.Button()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.btnMaster = New System.Windows.Forms.Button()
        Me.txtCashBal = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.chkLock = New System.Windows.Forms.CheckBox()
        Me.StatusStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.PartyAdvance.SuspendLayout()
        CType(Me.dgvPA, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LABOURSALARY.SuspendLayout()
        CType(Me.dgvLabSal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LABOURADITIONALCASH.SuspendLayout()
        CType(Me.dgvAddLab, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.THOTTAMEXPENCE.SuspendLayout()
        CType(Me.dgvThottam, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SHEDEXPENCE.SuspendLayout()
        CType(Me.dgvShed, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.VEHICLE_FUEL.SuspendLayout()
        CType(Me.dgvOwnFuel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.VHICLEEXPENCE.SuspendLayout()
        CType(Me.dgvOwnVehExp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OTHERVEHICLEFUEL.SuspendLayout()
        CType(Me.dgvOther, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PELTEREN_GARDETEC_EXPENCE.SuspendLayout()
        CType(Me.dgvPelteren, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KH_EXPENCE.SuspendLayout()
        CType(Me.dgvKh, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LEASE.SuspendLayout()
        CType(Me.dgvLease, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvExpence, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.toolStatus})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 557)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1234, 22)
        Me.StatusStrip1.TabIndex = 0
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'toolStatus
        '
        Me.toolStatus.Name = "toolStatus"
        Me.toolStatus.Size = New System.Drawing.Size(38, 17)
        Me.toolStatus.Text = "status"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Bookman Old Style", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Green
        Me.Label1.Location = New System.Drawing.Point(13, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(133, 19)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Expense Entry"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.PartyAdvance)
        Me.TabControl1.Controls.Add(Me.LABOURSALARY)
        Me.TabControl1.Controls.Add(Me.LABOURADITIONALCASH)
        Me.TabControl1.Controls.Add(Me.THOTTAMEXPENCE)
        Me.TabControl1.Controls.Add(Me.SHEDEXPENCE)
        Me.TabControl1.Controls.Add(Me.VEHICLE_FUEL)
        Me.TabControl1.Controls.Add(Me.VHICLEEXPENCE)
        Me.TabControl1.Controls.Add(Me.OTHERVEHICLEFUEL)
        Me.TabControl1.Controls.Add(Me.PELTEREN_GARDETEC_EXPENCE)
        Me.TabControl1.Controls.Add(Me.KH_EXPENCE)
        Me.TabControl1.Controls.Add(Me.LEASE)
        Me.TabControl1.Font = New System.Drawing.Font("Bookman Old Style", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(12, 31)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1210, 266)
        Me.TabControl1.TabIndex = 0
        '
        'PartyAdvance
        '
        Me.PartyAdvance.Controls.Add(Me.chkLock)
        Me.PartyAdvance.Controls.Add(Me.btnClear)
        Me.PartyAdvance.Controls.Add(Me.btnPrintAdv)
        Me.PartyAdvance.Controls.Add(Me.Button6)
        Me.PartyAdvance.Controls.Add(Me.Button2)
        Me.PartyAdvance.Controls.Add(Me.DTPPartyadvPaydate)
        Me.PartyAdvance.Controls.Add(Me.txtPA_AdvanceSearch)
        Me.PartyAdvance.Controls.Add(Me.lblPartyPayDate)
        Me.PartyAdvance.Controls.Add(Me.RadioButton2)
        Me.PartyAdvance.Controls.Add(Me.btnPASearch)
        Me.PartyAdvance.Controls.Add(Me.RadioButton1)
        Me.PartyAdvance.Controls.Add(Me.txtPASearch)
        Me.PartyAdvance.Controls.Add(Me.Label29)
        Me.PartyAdvance.Controls.Add(Me.btnPADelete)
        Me.PartyAdvance.Controls.Add(Me.btnPAModify)
        Me.PartyAdvance.Controls.Add(Me.btnPASave)
        Me.PartyAdvance.Controls.Add(Me.dgvPA)
        Me.PartyAdvance.Controls.Add(Me.txtPARemarks)
        Me.PartyAdvance.Controls.Add(Me.Label10)
        Me.PartyAdvance.Controls.Add(Me.txtAdvanceamt)
        Me.PartyAdvance.Controls.Add(Me.Label6)
        Me.PartyAdvance.Controls.Add(Me.txtAddress)
        Me.PartyAdvance.Controls.Add(Me.Label5)
        Me.PartyAdvance.Controls.Add(Me.txtMobile)
        Me.PartyAdvance.Controls.Add(Me.Label4)
        Me.PartyAdvance.Controls.Add(Me.txtPartyname)
        Me.PartyAdvance.Controls.Add(Me.Label3)
        Me.PartyAdvance.Location = New System.Drawing.Point(4, 27)
        Me.PartyAdvance.Name = "PartyAdvance"
        Me.PartyAdvance.Padding = New System.Windows.Forms.Padding(3)
        Me.PartyAdvance.Size = New System.Drawing.Size(1202, 235)
        Me.PartyAdvance.TabIndex = 0
        Me.PartyAdvance.Text = "Party Advance"
        Me.PartyAdvance.UseVisualStyleBackColor = True
        '
        'btnClear
        '
        Me.btnClear.Location = New System.Drawing.Point(1023, 196)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(74, 28)
        Me.btnClear.TabIndex = 20
        Me.btnClear.Text = "Clear"
        Me.btnClear.UseVisualStyleBackColor = True
        '
        'btnPrintAdv
        '
        Me.btnPrintAdv.Location = New System.Drawing.Point(1103, 194)
        Me.btnPrintAdv.Name = "btnPrintAdv"
        Me.btnPrintAdv.Size = New System.Drawing.Size(93, 28)
        Me.btnPrintAdv.TabIndex = 19
        Me.btnPrintAdv.Text = "Print"
        Me.btnPrintAdv.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(940, 197)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(77, 28)
        Me.Button6.TabIndex = 18
        Me.Button6.Text = "Load All"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(856, 196)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(77, 28)
        Me.Button2.TabIndex = 17
        Me.Button2.Text = "Search"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'DTPPartyadvPaydate
        '
        Me.DTPPartyadvPaydate.Location = New System.Drawing.Point(147, 197)
        Me.DTPPartyadvPaydate.Name = "DTPPartyadvPaydate"
        Me.DTPPartyadvPaydate.Size = New System.Drawing.Size(203, 23)
        Me.DTPPartyadvPaydate.TabIndex = 16
        Me.DTPPartyadvPaydate.Visible = False
        '
        'txtPA_AdvanceSearch
        '
        Me.txtPA_AdvanceSearch.Location = New System.Drawing.Point(665, 197)
        Me.txtPA_AdvanceSearch.Name = "txtPA_AdvanceSearch"
        Me.txtPA_AdvanceSearch.Size = New System.Drawing.Size(187, 23)
        Me.txtPA_AdvanceSearch.TabIndex = 15
        '
        'lblPartyPayDate
        '
        Me.lblPartyPayDate.AutoSize = True
        Me.lblPartyPayDate.Location = New System.Drawing.Point(58, 200)
        Me.lblPartyPayDate.Name = "lblPartyPayDate"
        Me.lblPartyPayDate.Size = New System.Drawing.Size(82, 18)
        Me.lblPartyPayDate.TabIndex = 15
        Me.lblPartyPayDate.Text = "Entry Date:"
        Me.lblPartyPayDate.Visible = False
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(492, 200)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(163, 22)
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.Text = "Search by Mobile No."
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'btnPASearch
        '
        Me.btnPASearch.Location = New System.Drawing.Point(1103, 59)
        Me.btnPASearch.Name = "btnPASearch"
        Me.btnPASearch.Size = New System.Drawing.Size(93, 28)
        Me.btnPASearch.TabIndex = 8
        Me.btnPASearch.Text = "Search"
        Me.btnPASearch.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Location = New System.Drawing.Point(356, 200)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(134, 22)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Search by Name"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'txtPASearch
        '
        Me.txtPASearch.Location = New System.Drawing.Point(1103, 36)
        Me.txtPASearch.Name = "txtPASearch"
        Me.txtPASearch.Size = New System.Drawing.Size(93, 23)
        Me.txtPASearch.TabIndex = 14
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(1101, 3)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(93, 18)
        Me.Label29.TabIndex = 14
        Me.Label29.Text = "Search by Id:"
        '
        'btnPADelete
        '
        Me.btnPADelete.Location = New System.Drawing.Point(1103, 160)
        Me.btnPADelete.Name = "btnPADelete"
        Me.btnPADelete.Size = New System.Drawing.Size(93, 28)
        Me.btnPADelete.TabIndex = 7
        Me.btnPADelete.Text = "Delete"
        Me.btnPADelete.UseVisualStyleBackColor = True
        '
        'btnPAModify
        '
        Me.btnPAModify.Location = New System.Drawing.Point(1103, 126)
        Me.btnPAModify.Name = "btnPAModify"
        Me.btnPAModify.Size = New System.Drawing.Size(93, 28)
        Me.btnPAModify.TabIndex = 6
        Me.btnPAModify.Text = "Modify"
        Me.btnPAModify.UseVisualStyleBackColor = True
        '
        'btnPASave
        '
        Me.btnPASave.Location = New System.Drawing.Point(1103, 92)
        Me.btnPASave.Name = "btnPASave"
        Me.btnPASave.Size = New System.Drawing.Size(93, 28)
        Me.btnPASave.TabIndex = 5
        Me.btnPASave.Text = "Save"
        Me.btnPASave.UseVisualStyleBackColor = True
        '
        'dgvPA
        '
        Me.dgvPA.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvPA.Location = New System.Drawing.Point(356, 28)
        Me.dgvPA.Name = "dgvPA"
        Me.dgvPA.Size = New System.Drawing.Size(739, 161)
        Me.dgvPA.TabIndex = 10
        '
        'txtPARemarks
        '
        Me.txtPARemarks.Location = New System.Drawing.Point(147, 168)
        Me.txtPARemarks.Name = "txtPARemarks"
        Me.txtPARemarks.Size = New System.Drawing.Size(203, 23)
        Me.txtPARemarks.TabIndex = 4
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(64, 168)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(72, 18)
        Me.Label10.TabIndex = 8
        Me.Label10.Text = "Remarks:"
        '
        'txtAdvanceamt
        '
        Me.txtAdvanceamt.Location = New System.Drawing.Point(147, 139)
        Me.txtAdvanceamt.Name = "txtAdvanceamt"
        Me.txtAdvanceamt.Size = New System.Drawing.Size(203, 23)
        Me.txtAdvanceamt.TabIndex = 3
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(13, 139)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(123, 18)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "Advance Amount:"
        '
        'txtAddress
        '
        Me.txtAddress.Location = New System.Drawing.Point(147, 57)
        Me.txtAddress.Multiline = True
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.ReadOnly = True
        Me.txtAddress.Size = New System.Drawing.Size(203, 47)
        Me.txtAddress.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(52, 57)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(63, 18)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Address:"
        '
        'txtMobile
        '
        Me.txtMobile.Location = New System.Drawing.Point(147, 110)
        Me.txtMobile.Name = "txtMobile"
        Me.txtMobile.ReadOnly = True
        Me.txtMobile.Size = New System.Drawing.Size(203, 23)
        Me.txtMobile.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(56, 110)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(76, 18)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Mobile No:"
        '
        'txtPartyname
        '
        Me.txtPartyname.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtPartyname.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtPartyname.Location = New System.Drawing.Point(147, 28)
        Me.txtPartyname.Name = "txtPartyname"
        Me.txtPartyname.Size = New System.Drawing.Size(203, 23)
        Me.txtPartyname.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(52, 28)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(89, 18)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Party Name:"
        '
        'LABOURSALARY
        '
        Me.LABOURSALARY.Controls.Add(Me.Button7)
        Me.LABOURSALARY.Controls.Add(Me.dtpLabSalEntry)
        Me.LABOURSALARY.Controls.Add(Me.lblLabEntryDate)
        Me.LABOURSALARY.Controls.Add(Me.Button3)
        Me.LABOURSALARY.Controls.Add(Me.Button4)
        Me.LABOURSALARY.Controls.Add(Me.Button5)
        Me.LABOURSALARY.Controls.Add(Me.dgvLabSal)
        Me.LABOURSALARY.Controls.Add(Me.txtLabSalRemarks)
        Me.LABOURSALARY.Controls.Add(Me.Label11)
        Me.LABOURSALARY.Controls.Add(Me.txtLabSalAmt)
        Me.LABOURSALARY.Controls.Add(Me.Label12)
        Me.LABOURSALARY.Location = New System.Drawing.Point(4, 27)
        Me.LABOURSALARY.Name = "LABOURSALARY"
        Me.LABOURSALARY.Padding = New System.Windows.Forms.Padding(3)
        Me.LABOURSALARY.Size = New System.Drawing.Size(1202, 222)
        Me.LABOURSALARY.TabIndex = 1
        Me.LABOURSALARY.Text = "Labour Salary"
        Me.LABOURSALARY.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(342, 157)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(85, 28)
        Me.Button7.TabIndex = 21
        Me.Button7.Text = "Clear"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'dtpLabSalEntry
        '
        Me.dtpLabSalEntry.Location = New System.Drawing.Point(136, 119)
        Me.dtpLabSalEntry.Name = "dtpLabSalEntry"
        Me.dtpLabSalEntry.Size = New System.Drawing.Size(291, 23)
        Me.dtpLabSalEntry.TabIndex = 19
        Me.dtpLabSalEntry.Visible = False
        '
        'lblLabEntryDate
        '
        Me.lblLabEntryDate.AutoSize = True
        Me.lblLabEntryDate.Location = New System.Drawing.Point(49, 122)
        Me.lblLabEntryDate.Name = "lblLabEntryDate"
        Me.lblLabEntryDate.Size = New System.Drawing.Size(82, 18)
        Me.lblLabEntryDate.TabIndex = 18
        Me.lblLabEntryDate.Text = "Entry Date:"
        Me.lblLabEntryDate.Visible = False
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(277, 157)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(59, 28)
        Me.Button3.TabIndex = 17
        Me.Button3.Text = "Delete"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(204, 157)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(67, 28)
        Me.Button4.TabIndex = 16
        Me.Button4.Text = "Modify"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(136, 157)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(62, 28)
        Me.Button5.TabIndex = 15
        Me.Button5.Text = "Save"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'dgvLabSal
        '
        Me.dgvLabSal.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvLabSal.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvLabSal.Location = New System.Drawing.Point(469, 23)
        Me.dgvLabSal.Name = "dgvLabSal"
        Me.dgvLabSal.Size = New System.Drawing.Size(701, 162)
        Me.dgvLabSal.TabIndex = 14
        '
        'txtLabSalRemarks
        '
        Me.txtLabSalRemarks.Location = New System.Drawing.Point(136, 52)
        Me.txtLabSalRemarks.Multiline = True
        Me.txtLabSalRemarks.Name = "txtLabSalRemarks"
        Me.txtLabSalRemarks.Size = New System.Drawing.Size(291, 64)
        Me.txtLabSalRemarks.TabIndex = 13
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(59, 52)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(72, 18)
        Me.Label11.TabIndex = 12
        Me.Label11.Text = "Remarks:"
        '
        'txtLabSalAmt
        '
        Me.txtLabSalAmt.Location = New System.Drawing.Point(136, 23)
        Me.txtLabSalAmt.Name = "txtLabSalAmt"
        Me.txtLabSalAmt.Size = New System.Drawing.Size(291, 23)
        Me.txtLabSalAmt.TabIndex = 11
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(21, 23)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(110, 18)
        Me.Label12.TabIndex = 10
        Me.Label12.Text = "Salary Amount:"
        '
        'LABOURADITIONALCASH
        '
        Me.LABOURADITIONALCASH.Controls.Add(Me.Button8)
        Me.LABOURADITIONALCASH.Controls.Add(Me.dgvAddLab)
        Me.LABOURADITIONALCASH.Controls.Add(Me.btnAddLabDelete)
        Me.LABOURADITIONALCASH.Controls.Add(Me.btnAddLabModify)
        Me.LABOURADITIONALCASH.Controls.Add(Me.btnAddLabSave)
        Me.LABOURADITIONALCASH.Controls.Add(Me.dtpAddLabCash)
        Me.LABOURADITIONALCASH.Controls.Add(Me.Label30)
        Me.LABOURADITIONALCASH.Controls.Add(Me.txtAddLabRemarks)
        Me.LABOURADITIONALCASH.Controls.Add(Me.Label13)
        Me.LABOURADITIONALCASH.Controls.Add(Me.txtAddLabCash)
        Me.LABOURADITIONALCASH.Controls.Add(Me.Label14)
        Me.LABOURADITIONALCASH.Location = New System.Drawing.Point(4, 27)
        Me.LABOURADITIONALCASH.Name = "LABOURADITIONALCASH"
        Me.LABOURADITIONALCASH.Size = New System.Drawing.Size(1202, 222)
        Me.LABOURADITIONALCASH.TabIndex = 2
        Me.LABOURADITIONALCASH.Text = "Labour Add Cash"
        Me.LABOURADITIONALCASH.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(351, 155)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(85, 28)
        Me.Button8.TabIndex = 26
        Me.Button8.Text = "Clear"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'dgvAddLab
        '
        Me.dgvAddLab.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvAddLab.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvAddLab.Location = New System.Drawing.Point(461, 17)
        Me.dgvAddLab.Name = "dgvAddLab"
        Me.dgvAddLab.Size = New System.Drawing.Size(701, 162)
        Me.dgvAddLab.TabIndex = 25
        '
        'btnAddLabDelete
        '
        Me.btnAddLabDelete.Location = New System.Drawing.Point(274, 155)
        Me.btnAddLabDelete.Name = "btnAddLabDelete"
        Me.btnAddLabDelete.Size = New System.Drawing.Size(62, 28)
        Me.btnAddLabDelete.TabIndex = 24
        Me.btnAddLabDelete.Text = "Delete"
        Me.btnAddLabDelete.UseVisualStyleBackColor = True
        '
        'btnAddLabModify
        '
        Me.btnAddLabModify.Location = New System.Drawing.Point(209, 155)
        Me.btnAddLabModify.Name = "btnAddLabModify"
        Me.btnAddLabModify.Size = New System.Drawing.Size(59, 28)
        Me.btnAddLabModify.TabIndex = 23
        Me.btnAddLabModify.Text = "Modify"
        Me.btnAddLabModify.UseVisualStyleBackColor = True
        '
        'btnAddLabSave
        '
        Me.btnAddLabSave.Location = New System.Drawing.Point(145, 155)
        Me.btnAddLabSave.Name = "btnAddLabSave"
        Me.btnAddLabSave.Size = New System.Drawing.Size(58, 28)
        Me.btnAddLabSave.TabIndex = 22
        Me.btnAddLabSave.Text = "Save"
        Me.btnAddLabSave.UseVisualStyleBackColor = True
        '
        'dtpAddLabCash
        '
        Me.dtpAddLabCash.Location = New System.Drawing.Point(145, 126)
        Me.dtpAddLabCash.Name = "dtpAddLabCash"
        Me.dtpAddLabCash.Size = New System.Drawing.Size(291, 23)
        Me.dtpAddLabCash.TabIndex = 21
        Me.dtpAddLabCash.Visible = False
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(58, 129)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(82, 18)
        Me.Label30.TabIndex = 20
        Me.Label30.Text = "Entry Date:"
        Me.Label30.Visible = False
        '
        'txtAddLabRemarks
        '
        Me.txtAddLabRemarks.Location = New System.Drawing.Point(145, 46)
        Me.txtAddLabRemarks.Multiline = True
        Me.txtAddLabRemarks.Name = "txtAddLabRemarks"
        Me.txtAddLabRemarks.Size = New System.Drawing.Size(291, 74)
        Me.txtAddLabRemarks.TabIndex = 17
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(68, 46)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(72, 18)
        Me.Label13.TabIndex = 16
        Me.Label13.Text = "Remarks:"
        '
        'txtAddLabCash
        '
        Me.txtAddLabCash.Location = New System.Drawing.Point(145, 17)
        Me.txtAddLabCash.Name = "txtAddLabCash"
        Me.txtAddLabCash.Size = New System.Drawing.Size(291, 23)
        Me.txtAddLabCash.TabIndex = 15
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(24, 17)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(116, 18)
        Me.Label14.TabIndex = 14
        Me.Label14.Text = "Labour Advance:"
        '
        'THOTTAMEXPENCE
        '
        Me.THOTTAMEXPENCE.Controls.Add(Me.Button9)
        Me.THOTTAMEXPENCE.Controls.Add(Me.dgvThottam)
        Me.THOTTAMEXPENCE.Controls.Add(Me.btnThottamDelete)
        Me.THOTTAMEXPENCE.Controls.Add(Me.btnThottamModify)
        Me.THOTTAMEXPENCE.Controls.Add(Me.btnThottamSave)
        Me.THOTTAMEXPENCE.Controls.Add(Me.txtThottamRemarks)
        Me.THOTTAMEXPENCE.Controls.Add(Me.Label15)
        Me.THOTTAMEXPENCE.Controls.Add(Me.txtThottamExp)
        Me.THOTTAMEXPENCE.Controls.Add(Me.Label16)
        Me.THOTTAMEXPENCE.Location = New System.Drawing.Point(4, 27)
        Me.THOTTAMEXPENCE.Name = "THOTTAMEXPENCE"
        Me.THOTTAMEXPENCE.Size = New System.Drawing.Size(1202, 222)
        Me.THOTTAMEXPENCE.TabIndex = 3
        Me.THOTTAMEXPENCE.Text = "Tottam Exp"
        Me.THOTTAMEXPENCE.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(345, 152)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(85, 28)
        Me.Button9.TabIndex = 29
        Me.Button9.Text = "Clear"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'dgvThottam
        '
        Me.dgvThottam.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvThottam.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvThottam.Location = New System.Drawing.Point(478, 18)
        Me.dgvThottam.Name = "dgvThottam"
        Me.dgvThottam.Size = New System.Drawing.Size(701, 162)
        Me.dgvThottam.TabIndex = 28
        '
        'btnThottamDelete
        '
        Me.btnThottamDelete.Location = New System.Drawing.Point(277, 152)
        Me.btnThottamDelete.Name = "btnThottamDelete"
        Me.btnThottamDelete.Size = New System.Drawing.Size(62, 28)
        Me.btnThottamDelete.TabIndex = 27
        Me.btnThottamDelete.Text = "Delete"
        Me.btnThottamDelete.UseVisualStyleBackColor = True
        '
        'btnThottamModify
        '
        Me.btnThottamModify.Location = New System.Drawing.Point(211, 152)
        Me.btnThottamModify.Name = "btnThottamModify"
        Me.btnThottamModify.Size = New System.Drawing.Size(60, 28)
        Me.btnThottamModify.TabIndex = 26
        Me.btnThottamModify.Text = "Modify"
        Me.btnThottamModify.UseVisualStyleBackColor = True
        '
        'btnThottamSave
        '
        Me.btnThottamSave.Location = New System.Drawing.Point(142, 152)
        Me.btnThottamSave.Name = "btnThottamSave"
        Me.btnThottamSave.Size = New System.Drawing.Size(63, 28)
        Me.btnThottamSave.TabIndex = 25
        Me.btnThottamSave.Text = "Save"
        Me.btnThottamSave.UseVisualStyleBackColor = True
        '
        'txtThottamRemarks
        '
        Me.txtThottamRemarks.Location = New System.Drawing.Point(142, 47)
        Me.txtThottamRemarks.Multiline = True
        Me.txtThottamRemarks.Name = "txtThottamRemarks"
        Me.txtThottamRemarks.Size = New System.Drawing.Size(291, 85)
        Me.txtThottamRemarks.TabIndex = 21
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(55, 47)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(72, 18)
        Me.Label15.TabIndex = 20
        Me.Label15.Text = "Remarks:"
        '
        'txtThottamExp
        '
        Me.txtThottamExp.Location = New System.Drawing.Point(142, 18)
        Me.txtThottamExp.Name = "txtThottamExp"
        Me.txtThottamExp.Size = New System.Drawing.Size(291, 23)
        Me.txtThottamExp.TabIndex = 19
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(10, 18)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(117, 18)
        Me.Label16.TabIndex = 18
        Me.Label16.Text = "Tottam Expence:"
        '
        'SHEDEXPENCE
        '
        Me.SHEDEXPENCE.Controls.Add(Me.Button10)
        Me.SHEDEXPENCE.Controls.Add(Me.dgvShed)
        Me.SHEDEXPENCE.Controls.Add(Me.btnShedDelete)
        Me.SHEDEXPENCE.Controls.Add(Me.btnShedModify)
        Me.SHEDEXPENCE.Controls.Add(Me.btnShedSave)
        Me.SHEDEXPENCE.Controls.Add(Me.txtShedRemarks)
        Me.SHEDEXPENCE.Controls.Add(Me.Label17)
        Me.SHEDEXPENCE.Controls.Add(Me.txtShedExp)
        Me.SHEDEXPENCE.Controls.Add(Me.Label18)
        Me.SHEDEXPENCE.Location = New System.Drawing.Point(4, 27)
        Me.SHEDEXPENCE.Name = "SHEDEXPENCE"
        Me.SHEDEXPENCE.Size = New System.Drawing.Size(1202, 222)
        Me.SHEDEXPENCE.TabIndex = 4
        Me.SHEDEXPENCE.Text = "Shed Exp"
        Me.SHEDEXPENCE.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(374, 161)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(69, 28)
        Me.Button10.TabIndex = 32
        Me.Button10.Text = "Clear"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'dgvShed
        '
        Me.dgvShed.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvShed.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvShed.Location = New System.Drawing.Point(465, 21)
        Me.dgvShed.Name = "dgvShed"
        Me.dgvShed.Size = New System.Drawing.Size(701, 168)
        Me.dgvShed.TabIndex = 31
        '
        'btnShedDelete
        '
        Me.btnShedDelete.Location = New System.Drawing.Point(303, 161)
        Me.btnShedDelete.Name = "btnShedDelete"
        Me.btnShedDelete.Size = New System.Drawing.Size(65, 28)
        Me.btnShedDelete.TabIndex = 30
        Me.btnShedDelete.Text = "Delete"
        Me.btnShedDelete.UseVisualStyleBackColor = True
        '
        'btnShedModify
        '
        Me.btnShedModify.Location = New System.Drawing.Point(224, 161)
        Me.btnShedModify.Name = "btnShedModify"
        Me.btnShedModify.Size = New System.Drawing.Size(73, 28)
        Me.btnShedModify.TabIndex = 29
        Me.btnShedModify.Text = "Modify"
        Me.btnShedModify.UseVisualStyleBackColor = True
        '
        'btnShedSave
        '
        Me.btnShedSave.Location = New System.Drawing.Point(152, 161)
        Me.btnShedSave.Name = "btnShedSave"
        Me.btnShedSave.Size = New System.Drawing.Size(66, 28)
        Me.btnShedSave.TabIndex = 28
        Me.btnShedSave.Text = "Save"
        Me.btnShedSave.UseVisualStyleBackColor = True
        '
        'txtShedRemarks
        '
        Me.txtShedRemarks.Location = New System.Drawing.Point(152, 50)
        Me.txtShedRemarks.Multiline = True
        Me.txtShedRemarks.Name = "txtShedRemarks"
        Me.txtShedRemarks.Size = New System.Drawing.Size(291, 94)
        Me.txtShedRemarks.TabIndex = 25
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(65, 50)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(72, 18)
        Me.Label17.TabIndex = 24
        Me.Label17.Text = "Remarks:"
        '
        'txtShedExp
        '
        Me.txtShedExp.Location = New System.Drawing.Point(152, 21)
        Me.txtShedExp.Name = "txtShedExp"
        Me.txtShedExp.Size = New System.Drawing.Size(291, 23)
        Me.txtShedExp.TabIndex = 23
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(34, 21)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(103, 18)
        Me.Label18.TabIndex = 22
        Me.Label18.Text = "Shed Expence:"
        '
        'VEHICLE_FUEL
        '
        Me.VEHICLE_FUEL.Controls.Add(Me.Button11)
        Me.VEHICLE_FUEL.Controls.Add(Me.dgvOwnFuel)
        Me.VEHICLE_FUEL.Controls.Add(Me.btnOwnFuelDelete)
        Me.VEHICLE_FUEL.Controls.Add(Me.btnOwnFuelModify)
        Me.VEHICLE_FUEL.Controls.Add(Me.btnOwnFuelSave)
        Me.VEHICLE_FUEL.Controls.Add(Me.txtOwnVehiclFuelRemarks)
        Me.VEHICLE_FUEL.Controls.Add(Me.Label19)
        Me.VEHICLE_FUEL.Controls.Add(Me.txtOwnVehFuel)
        Me.VEHICLE_FUEL.Controls.Add(Me.Label20)
        Me.VEHICLE_FUEL.Location = New System.Drawing.Point(4, 27)
        Me.VEHICLE_FUEL.Name = "VEHICLE_FUEL"
        Me.VEHICLE_FUEL.Size = New System.Drawing.Size(1202, 222)
        Me.VEHICLE_FUEL.TabIndex = 5
        Me.VEHICLE_FUEL.Text = "Vehicle Fuel"
        Me.VEHICLE_FUEL.UseVisualStyleBackColor = True
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(380, 165)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(69, 28)
        Me.Button11.TabIndex = 35
        Me.Button11.Text = "Clear"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'dgvOwnFuel
        '
        Me.dgvOwnFuel.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvOwnFuel.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvOwnFuel.Location = New System.Drawing.Point(464, 25)
        Me.dgvOwnFuel.Name = "dgvOwnFuel"
        Me.dgvOwnFuel.Size = New System.Drawing.Size(701, 168)
        Me.dgvOwnFuel.TabIndex = 34
        '
        'btnOwnFuelDelete
        '
        Me.btnOwnFuelDelete.Location = New System.Drawing.Point(296, 165)
        Me.btnOwnFuelDelete.Name = "btnOwnFuelDelete"
        Me.btnOwnFuelDelete.Size = New System.Drawing.Size(67, 28)
        Me.btnOwnFuelDelete.TabIndex = 33
        Me.btnOwnFuelDelete.Text = "Delete"
        Me.btnOwnFuelDelete.UseVisualStyleBackColor = True
        '
        'btnOwnFuelModify
        '
        Me.btnOwnFuelModify.Location = New System.Drawing.Point(224, 165)
        Me.btnOwnFuelModify.Name = "btnOwnFuelModify"
        Me.btnOwnFuelModify.Size = New System.Drawing.Size(66, 28)
        Me.btnOwnFuelModify.TabIndex = 32
        Me.btnOwnFuelModify.Text = "Modify"
        Me.btnOwnFuelModify.UseVisualStyleBackColor = True
        '
        'btnOwnFuelSave
        '
        Me.btnOwnFuelSave.Location = New System.Drawing.Point(158, 165)
        Me.btnOwnFuelSave.Name = "btnOwnFuelSave"
        Me.btnOwnFuelSave.Size = New System.Drawing.Size(60, 28)
        Me.btnOwnFuelSave.TabIndex = 31
        Me.btnOwnFuelSave.Text = "Save"
        Me.btnOwnFuelSave.UseVisualStyleBackColor = True
        '
        'txtOwnVehiclFuelRemarks
        '
        Me.txtOwnVehiclFuelRemarks.Location = New System.Drawing.Point(158, 54)
        Me.txtOwnVehiclFuelRemarks.Multiline = True
        Me.txtOwnVehiclFuelRemarks.Name = "txtOwnVehiclFuelRemarks"
        Me.txtOwnVehiclFuelRemarks.Size = New System.Drawing.Size(291, 97)
        Me.txtOwnVehiclFuelRemarks.TabIndex = 25
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(71, 54)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(72, 18)
        Me.Label19.TabIndex = 24
        Me.Label19.Text = "Remarks:"
        '
        'txtOwnVehFuel
        '
        Me.txtOwnVehFuel.Location = New System.Drawing.Point(158, 25)
        Me.txtOwnVehFuel.Name = "txtOwnVehFuel"
        Me.txtOwnVehFuel.Size = New System.Drawing.Size(291, 23)
        Me.txtOwnVehFuel.TabIndex = 23
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(15, 25)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(128, 18)
        Me.Label20.TabIndex = 22
        Me.Label20.Text = "Own Vehicle Fuel:"
        '
        'VHICLEEXPENCE
        '
        Me.VHICLEEXPENCE.Controls.Add(Me.Button12)
        Me.VHICLEEXPENCE.Controls.Add(Me.dgvOwnVehExp)
        Me.VHICLEEXPENCE.Controls.Add(Me.btnOwnVehExpDelete)
        Me.VHICLEEXPENCE.Controls.Add(Me.btnOwnVehExpModify)
        Me.VHICLEEXPENCE.Controls.Add(Me.btnOwnVehExpSave)
        Me.VHICLEEXPENCE.Controls.Add(Me.txtOwnVehExpRemarks)
        Me.VHICLEEXPENCE.Controls.Add(Me.Label21)
        Me.VHICLEEXPENCE.Controls.Add(Me.txtOwnVehiExp)
        Me.VHICLEEXPENCE.Controls.Add(Me.Label22)
        Me.VHICLEEXPENCE.Location = New System.Drawing.Point(4, 27)
        Me.VHICLEEXPENCE.Name = "VHICLEEXPENCE"
        Me.VHICLEEXPENCE.Size = New System.Drawing.Size(1202, 222)
        Me.VHICLEEXPENCE.TabIndex = 6
        Me.VHICLEEXPENCE.Text = "Vehicle Exp"
        Me.VHICLEEXPENCE.UseVisualStyleBackColor = True
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(380, 162)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(69, 28)
        Me.Button12.TabIndex = 38
        Me.Button12.Text = "Clear"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'dgvOwnVehExp
        '
        Me.dgvOwnVehExp.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvOwnVehExp.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvOwnVehExp.Location = New System.Drawing.Point(472, 22)
        Me.dgvOwnVehExp.Name = "dgvOwnVehExp"
        Me.dgvOwnVehExp.Size = New System.Drawing.Size(701, 168)
        Me.dgvOwnVehExp.TabIndex = 37
        '
        'btnOwnVehExpDelete
        '
        Me.btnOwnVehExpDelete.Location = New System.Drawing.Point(300, 162)
        Me.btnOwnVehExpDelete.Name = "btnOwnVehExpDelete"
        Me.btnOwnVehExpDelete.Size = New System.Drawing.Size(70, 28)
        Me.btnOwnVehExpDelete.TabIndex = 36
        Me.btnOwnVehExpDelete.Text = "Delete"
        Me.btnOwnVehExpDelete.UseVisualStyleBackColor = True
        '
        'btnOwnVehExpModify
        '
        Me.btnOwnVehExpModify.Location = New System.Drawing.Point(224, 162)
        Me.btnOwnVehExpModify.Name = "btnOwnVehExpModify"
        Me.btnOwnVehExpModify.Size = New System.Drawing.Size(70, 28)
        Me.btnOwnVehExpModify.TabIndex = 35
        Me.btnOwnVehExpModify.Text = "Modify"
        Me.btnOwnVehExpModify.UseVisualStyleBackColor = True
        '
        'btnOwnVehExpSave
        '
        Me.btnOwnVehExpSave.Location = New System.Drawing.Point(158, 162)
        Me.btnOwnVehExpSave.Name = "btnOwnVehExpSave"
        Me.btnOwnVehExpSave.Size = New System.Drawing.Size(60, 28)
        Me.btnOwnVehExpSave.TabIndex = 34
        Me.btnOwnVehExpSave.Text = "Save"
        Me.btnOwnVehExpSave.UseVisualStyleBackColor = True
        '
        'txtOwnVehExpRemarks
        '
        Me.txtOwnVehExpRemarks.Location = New System.Drawing.Point(158, 51)
        Me.txtOwnVehExpRemarks.Multiline = True
        Me.txtOwnVehExpRemarks.Name = "txtOwnVehExpRemarks"
        Me.txtOwnVehExpRemarks.Size = New System.Drawing.Size(291, 97)
        Me.txtOwnVehExpRemarks.TabIndex = 25
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(71, 51)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(72, 18)
        Me.Label21.TabIndex = 24
        Me.Label21.Text = "Remarks:"
        '
        'txtOwnVehiExp
        '
        Me.txtOwnVehiExp.Location = New System.Drawing.Point(158, 22)
        Me.txtOwnVehiExp.Name = "txtOwnVehiExp"
        Me.txtOwnVehiExp.Size = New System.Drawing.Size(291, 23)
        Me.txtOwnVehiExp.TabIndex = 23
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(7, 22)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(136, 18)
        Me.Label22.TabIndex = 22
        Me.Label22.Text = "Own Vehicle Expse:"
        '
        'OTHERVEHICLEFUEL
        '
        Me.OTHERVEHICLEFUEL.Controls.Add(Me.Button13)
        Me.OTHERVEHICLEFUEL.Controls.Add(Me.dgvOther)
        Me.OTHERVEHICLEFUEL.Controls.Add(Me.btnOtherDelete)
        Me.OTHERVEHICLEFUEL.Controls.Add(Me.btnOtherModify)
        Me.OTHERVEHICLEFUEL.Controls.Add(Me.btnOtherSave)
        Me.OTHERVEHICLEFUEL.Controls.Add(Me.txtOtherFuelRemarks)
        Me.OTHERVEHICLEFUEL.Controls.Add(Me.Label23)
        Me.OTHERVEHICLEFUEL.Controls.Add(Me.txtOtherFuelexp)
        Me.OTHERVEHICLEFUEL.Controls.Add(Me.Label24)
        Me.OTHERVEHICLEFUEL.Location = New System.Drawing.Point(4, 27)
        Me.OTHERVEHICLEFUEL.Name = "OTHERVEHICLEFUEL"
        Me.OTHERVEHICLEFUEL.Size = New System.Drawing.Size(1202, 222)
        Me.OTHERVEHICLEFUEL.TabIndex = 7
        Me.OTHERVEHICLEFUEL.Text = "Other Vehicle Fuel"
        Me.OTHERVEHICLEFUEL.UseVisualStyleBackColor = True
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(375, 163)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(69, 28)
        Me.Button13.TabIndex = 41
        Me.Button13.Text = "Clear"
        Me.Button13.UseVisualStyleBackColor = True
        '
        'dgvOther
        '
        Me.dgvOther.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvOther.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvOther.Location = New System.Drawing.Point(482, 23)
        Me.dgvOther.Name = "dgvOther"
        Me.dgvOther.Size = New System.Drawing.Size(701, 168)
        Me.dgvOther.TabIndex = 40
        '
        'btnOtherDelete
        '
        Me.btnOtherDelete.Location = New System.Drawing.Point(299, 163)
        Me.btnOtherDelete.Name = "btnOtherDelete"
        Me.btnOtherDelete.Size = New System.Drawing.Size(70, 28)
        Me.btnOtherDelete.TabIndex = 39
        Me.btnOtherDelete.Text = "Delete"
        Me.btnOtherDelete.UseVisualStyleBackColor = True
        '
        'btnOtherModify
        '
        Me.btnOtherModify.Location = New System.Drawing.Point(224, 163)
        Me.btnOtherModify.Name = "btnOtherModify"
        Me.btnOtherModify.Size = New System.Drawing.Size(69, 28)
        Me.btnOtherModify.TabIndex = 38
        Me.btnOtherModify.Text = "Modify"
        Me.btnOtherModify.UseVisualStyleBackColor = True
        '
        'btnOtherSave
        '
        Me.btnOtherSave.Location = New System.Drawing.Point(156, 163)
        Me.btnOtherSave.Name = "btnOtherSave"
        Me.btnOtherSave.Size = New System.Drawing.Size(62, 28)
        Me.btnOtherSave.TabIndex = 37
        Me.btnOtherSave.Text = "Save"
        Me.btnOtherSave.UseVisualStyleBackColor = True
        '
        'txtOtherFuelRemarks
        '
        Me.txtOtherFuelRemarks.Location = New System.Drawing.Point(156, 52)
        Me.txtOtherFuelRemarks.Multiline = True
        Me.txtOtherFuelRemarks.Name = "txtOtherFuelRemarks"
        Me.txtOtherFuelRemarks.Size = New System.Drawing.Size(291, 91)
        Me.txtOtherFuelRemarks.TabIndex = 29
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(69, 52)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(72, 18)
        Me.Label23.TabIndex = 28
        Me.Label23.Text = "Remarks:"
        '
        'txtOtherFuelexp
        '
        Me.txtOtherFuelexp.Location = New System.Drawing.Point(156, 23)
        Me.txtOtherFuelexp.Name = "txtOtherFuelexp"
        Me.txtOtherFuelexp.Size = New System.Drawing.Size(291, 23)
        Me.txtOtherFuelexp.TabIndex = 27
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(11, 23)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(130, 18)
        Me.Label24.TabIndex = 26
        Me.Label24.Text = "Rent Vehicle Fuel:"
        '
        'PELTEREN_GARDETEC_EXPENCE
        '
        Me.PELTEREN_GARDETEC_EXPENCE.Controls.Add(Me.Button14)
        Me.PELTEREN_GARDETEC_EXPENCE.Controls.Add(Me.dgvPelteren)
        Me.PELTEREN_GARDETEC_EXPENCE.Controls.Add(Me.btnPelterenDelete)
        Me.PELTEREN_GARDETEC_EXPENCE.Controls.Add(Me.btnPelterenModify)
        Me.PELTEREN_GARDETEC_EXPENCE.Controls.Add(Me.btnPelterenSave)
        Me.PELTEREN_GARDETEC_EXPENCE.Controls.Add(Me.txtPelterenRemarks)
        Me.PELTEREN_GARDETEC_EXPENCE.Controls.Add(Me.Label25)
        Me.PELTEREN_GARDETEC_EXPENCE.Controls.Add(Me.txtshajiexp)
        Me.PELTEREN_GARDETEC_EXPENCE.Controls.Add(Me.Label26)
        Me.PELTEREN_GARDETEC_EXPENCE.Location = New System.Drawing.Point(4, 27)
        Me.PELTEREN_GARDETEC_EXPENCE.Name = "PELTEREN_GARDETEC_EXPENCE"
        Me.PELTEREN_GARDETEC_EXPENCE.Size = New System.Drawing.Size(1202, 222)
        Me.PELTEREN_GARDETEC_EXPENCE.TabIndex = 8
        Me.PELTEREN_GARDETEC_EXPENCE.Text = "Pelteren Gardetec Exp"
        Me.PELTEREN_GARDETEC_EXPENCE.UseVisualStyleBackColor = True
        '
        'Button14
        '
        Me.Button14.Location = New System.Drawing.Point(404, 166)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(55, 28)
        Me.Button14.TabIndex = 44
        Me.Button14.Text = "Clear"
        Me.Button14.UseVisualStyleBackColor = True
        '
        'dgvPelteren
        '
        Me.dgvPelteren.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvPelteren.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvPelteren.Location = New System.Drawing.Point(479, 22)
        Me.dgvPelteren.Name = "dgvPelteren"
        Me.dgvPelteren.Size = New System.Drawing.Size(701, 172)
        Me.dgvPelteren.TabIndex = 43
        '
        'btnPelterenDelete
        '
        Me.btnPelterenDelete.Location = New System.Drawing.Point(318, 166)
        Me.btnPelterenDelete.Name = "btnPelterenDelete"
        Me.btnPelterenDelete.Size = New System.Drawing.Size(79, 28)
        Me.btnPelterenDelete.TabIndex = 42
        Me.btnPelterenDelete.Text = "Delete"
        Me.btnPelterenDelete.UseVisualStyleBackColor = True
        '
        'btnPelterenModify
        '
        Me.btnPelterenModify.Location = New System.Drawing.Point(249, 166)
        Me.btnPelterenModify.Name = "btnPelterenModify"
        Me.btnPelterenModify.Size = New System.Drawing.Size(63, 28)
        Me.btnPelterenModify.TabIndex = 41
        Me.btnPelterenModify.Text = "Modify"
        Me.btnPelterenModify.UseVisualStyleBackColor = True
        '
        'btnPelterenSave
        '
        Me.btnPelterenSave.Location = New System.Drawing.Point(170, 166)
        Me.btnPelterenSave.Name = "btnPelterenSave"
        Me.btnPelterenSave.Size = New System.Drawing.Size(73, 28)
        Me.btnPelterenSave.TabIndex = 40
        Me.btnPelterenSave.Text = "Save"
        Me.btnPelterenSave.UseVisualStyleBackColor = True
        '
        'txtPelterenRemarks
        '
        Me.txtPelterenRemarks.Location = New System.Drawing.Point(168, 51)
        Me.txtPelterenRemarks.Multiline = True
        Me.txtPelterenRemarks.Name = "txtPelterenRemarks"
        Me.txtPelterenRemarks.Size = New System.Drawing.Size(291, 100)
        Me.txtPelterenRemarks.TabIndex = 29
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(81, 51)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(72, 18)
        Me.Label25.TabIndex = 28
        Me.Label25.Text = "Remarks:"
        '
        'txtshajiexp
        '
        Me.txtshajiexp.Location = New System.Drawing.Point(168, 22)
        Me.txtshajiexp.Name = "txtshajiexp"
        Me.txtshajiexp.Size = New System.Drawing.Size(291, 23)
        Me.txtshajiexp.TabIndex = 27
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(26, 22)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(127, 18)
        Me.Label26.TabIndex = 26
        Me.Label26.Text = "Partners Expence:"
        '
        'KH_EXPENCE
        '
        Me.KH_EXPENCE.Controls.Add(Me.Button15)
        Me.KH_EXPENCE.Controls.Add(Me.dgvKh)
        Me.KH_EXPENCE.Controls.Add(Me.btnKhDelete)
        Me.KH_EXPENCE.Controls.Add(Me.btnKhModify)
        Me.KH_EXPENCE.Controls.Add(Me.btnKhSave)
        Me.KH_EXPENCE.Controls.Add(Me.txtKhremarks)
        Me.KH_EXPENCE.Controls.Add(Me.Label27)
        Me.KH_EXPENCE.Controls.Add(Me.txtKhExp)
        Me.KH_EXPENCE.Controls.Add(Me.Label28)
        Me.KH_EXPENCE.Location = New System.Drawing.Point(4, 27)
        Me.KH_EXPENCE.Name = "KH_EXPENCE"
        Me.KH_EXPENCE.Size = New System.Drawing.Size(1202, 222)
        Me.KH_EXPENCE.TabIndex = 9
        Me.KH_EXPENCE.Text = "Kh Exp"
        Me.KH_EXPENCE.UseVisualStyleBackColor = True
        '
        'Button15
        '
        Me.Button15.Location = New System.Drawing.Point(340, 167)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(65, 28)
        Me.Button15.TabIndex = 47
        Me.Button15.Text = "Clear"
        Me.Button15.UseVisualStyleBackColor = True
        '
        'dgvKh
        '
        Me.dgvKh.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvKh.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvKh.Location = New System.Drawing.Point(444, 23)
        Me.dgvKh.Name = "dgvKh"
        Me.dgvKh.Size = New System.Drawing.Size(701, 172)
        Me.dgvKh.TabIndex = 46
        '
        'btnKhDelete
        '
        Me.btnKhDelete.Location = New System.Drawing.Point(249, 167)
        Me.btnKhDelete.Name = "btnKhDelete"
        Me.btnKhDelete.Size = New System.Drawing.Size(75, 28)
        Me.btnKhDelete.TabIndex = 45
        Me.btnKhDelete.Text = "Delete"
        Me.btnKhDelete.UseVisualStyleBackColor = True
        '
        'btnKhModify
        '
        Me.btnKhModify.Location = New System.Drawing.Point(181, 167)
        Me.btnKhModify.Name = "btnKhModify"
        Me.btnKhModify.Size = New System.Drawing.Size(62, 28)
        Me.btnKhModify.TabIndex = 44
        Me.btnKhModify.Text = "Modify"
        Me.btnKhModify.UseVisualStyleBackColor = True
        '
        'btnKhSave
        '
        Me.btnKhSave.Location = New System.Drawing.Point(114, 167)
        Me.btnKhSave.Name = "btnKhSave"
        Me.btnKhSave.Size = New System.Drawing.Size(62, 28)
        Me.btnKhSave.TabIndex = 43
        Me.btnKhSave.Text = "Save"
        Me.btnKhSave.UseVisualStyleBackColor = True
        '
        'txtKhremarks
        '
        Me.txtKhremarks.Location = New System.Drawing.Point(114, 52)
        Me.txtKhremarks.Multiline = True
        Me.txtKhremarks.Name = "txtKhremarks"
        Me.txtKhremarks.Size = New System.Drawing.Size(291, 92)
        Me.txtKhremarks.TabIndex = 29
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(27, 52)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(72, 18)
        Me.Label27.TabIndex = 28
        Me.Label27.Text = "Remarks:"
        '
        'txtKhExp
        '
        Me.txtKhExp.Location = New System.Drawing.Point(114, 23)
        Me.txtKhExp.Name = "txtKhExp"
        Me.txtKhExp.Size = New System.Drawing.Size(291, 23)
        Me.txtKhExp.TabIndex = 27
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(11, 23)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(88, 18)
        Me.Label28.TabIndex = 26
        Me.Label28.Text = "Kh Expence:"
        '
        'LEASE
        '
        Me.LEASE.Controls.Add(Me.txtLeasePartyName1)
        Me.LEASE.Controls.Add(Me.lblAgrementFor)
        Me.LEASE.Controls.Add(Me.Label40)
        Me.LEASE.Controls.Add(Me.Label39)
        Me.LEASE.Controls.Add(Me.Label38)
        Me.LEASE.Controls.Add(Me.txtBalanceLeaseTobePaid)
        Me.LEASE.Controls.Add(Me.Label32)
        Me.LEASE.Controls.Add(Me.txtTotalLeasePaid)
        Me.LEASE.Controls.Add(Me.txtLeaseTakenAmt)
        Me.LEASE.Controls.Add(Me.btnLeaseClear)
        Me.LEASE.Controls.Add(Me.btnLeasePrint)
        Me.LEASE.Controls.Add(Me.btnLeaseGridLoadAll)
        Me.LEASE.Controls.Add(Me.txtLeaseGridSearch)
        Me.LEASE.Controls.Add(Me.Label31)
        Me.LEASE.Controls.Add(Me.btnLeaseDelete)
        Me.LEASE.Controls.Add(Me.btnLeaseModify)
        Me.LEASE.Controls.Add(Me.btnLeaseSave)
        Me.LEASE.Controls.Add(Me.dgvLease)
        Me.LEASE.Controls.Add(Me.txtLeasePartyRemarks)
        Me.LEASE.Controls.Add(Me.Label33)
        Me.LEASE.Controls.Add(Me.txtLeasePartyAmt)
        Me.LEASE.Controls.Add(Me.Label34)
        Me.LEASE.Controls.Add(Me.txtLeasePArtyAddress)
        Me.LEASE.Controls.Add(Me.Label35)
        Me.LEASE.Controls.Add(Me.txtLeasePArtyMob)
        Me.LEASE.Controls.Add(Me.Label36)
        Me.LEASE.Controls.Add(Me.Label37)
        Me.LEASE.Location = New System.Drawing.Point(4, 27)
        Me.LEASE.Name = "LEASE"
        Me.LEASE.Padding = New System.Windows.Forms.Padding(3)
        Me.LEASE.Size = New System.Drawing.Size(1202, 222)
        Me.LEASE.TabIndex = 10
        Me.LEASE.Text = "Lease Entry"
        Me.LEASE.UseVisualStyleBackColor = True
        '
        'txtLeasePartyName1
        '
        Me.txtLeasePartyName1.Location = New System.Drawing.Point(144, 26)
        Me.txtLeasePartyName1.Name = "txtLeasePartyName1"
        Me.txtLeasePartyName1.Size = New System.Drawing.Size(203, 23)
        Me.txtLeasePartyName1.TabIndex = 55
        '
        'lblAgrementFor
        '
        Me.lblAgrementFor.AutoSize = True
        Me.lblAgrementFor.Location = New System.Drawing.Point(146, 5)
        Me.lblAgrementFor.Name = "lblAgrementFor"
        Me.lblAgrementFor.Size = New System.Drawing.Size(16, 18)
        Me.lblAgrementFor.TabIndex = 54
        Me.lblAgrementFor.Text = "0"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(38, 5)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(102, 18)
        Me.Label40.TabIndex = 53
        Me.Label40.Text = "Agrement For:"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(841, 189)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(59, 18)
        Me.Label39.TabIndex = 52
        Me.Label39.Text = "Search:"
        Me.Label39.Visible = False
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(585, 191)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(65, 18)
        Me.Label38.TabIndex = 51
        Me.Label38.Text = "Balance:"
        '
        'txtBalanceLeaseTobePaid
        '
        Me.txtBalanceLeaseTobePaid.Location = New System.Drawing.Point(653, 186)
        Me.txtBalanceLeaseTobePaid.Name = "txtBalanceLeaseTobePaid"
        Me.txtBalanceLeaseTobePaid.ReadOnly = True
        Me.txtBalanceLeaseTobePaid.Size = New System.Drawing.Size(136, 23)
        Me.txtBalanceLeaseTobePaid.TabIndex = 50
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(354, 191)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(77, 18)
        Me.Label32.TabIndex = 49
        Me.Label32.Text = "Total Paid:"
        '
        'txtTotalLeasePaid
        '
        Me.txtTotalLeasePaid.Location = New System.Drawing.Point(435, 186)
        Me.txtTotalLeasePaid.Name = "txtTotalLeasePaid"
        Me.txtTotalLeasePaid.ReadOnly = True
        Me.txtTotalLeasePaid.Size = New System.Drawing.Size(145, 23)
        Me.txtTotalLeasePaid.TabIndex = 48
        '
        'txtLeaseTakenAmt
        '
        Me.txtLeaseTakenAmt.Location = New System.Drawing.Point(144, 186)
        Me.txtLeaseTakenAmt.Name = "txtLeaseTakenAmt"
        Me.txtLeaseTakenAmt.ReadOnly = True
        Me.txtLeaseTakenAmt.Size = New System.Drawing.Size(203, 23)
        Me.txtLeaseTakenAmt.TabIndex = 47
        '
        'btnLeaseClear
        '
        Me.btnLeaseClear.Location = New System.Drawing.Point(1100, 157)
        Me.btnLeaseClear.Name = "btnLeaseClear"
        Me.btnLeaseClear.Size = New System.Drawing.Size(93, 28)
        Me.btnLeaseClear.TabIndex = 46
        Me.btnLeaseClear.Text = "Clear"
        Me.btnLeaseClear.UseVisualStyleBackColor = True
        '
        'btnLeasePrint
        '
        Me.btnLeasePrint.Location = New System.Drawing.Point(1100, 123)
        Me.btnLeasePrint.Name = "btnLeasePrint"
        Me.btnLeasePrint.Size = New System.Drawing.Size(93, 28)
        Me.btnLeasePrint.TabIndex = 45
        Me.btnLeasePrint.Text = "Print"
        Me.btnLeasePrint.UseVisualStyleBackColor = True
        '
        'btnLeaseGridLoadAll
        '
        Me.btnLeaseGridLoadAll.Location = New System.Drawing.Point(1100, 191)
        Me.btnLeaseGridLoadAll.Name = "btnLeaseGridLoadAll"
        Me.btnLeaseGridLoadAll.Size = New System.Drawing.Size(93, 28)
        Me.btnLeaseGridLoadAll.TabIndex = 44
        Me.btnLeaseGridLoadAll.Text = "Load All"
        Me.btnLeaseGridLoadAll.UseVisualStyleBackColor = True
        '
        'txtLeaseGridSearch
        '
        Me.txtLeaseGridSearch.Location = New System.Drawing.Point(905, 186)
        Me.txtLeaseGridSearch.Name = "txtLeaseGridSearch"
        Me.txtLeaseGridSearch.Size = New System.Drawing.Size(187, 23)
        Me.txtLeaseGridSearch.TabIndex = 40
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(32, 191)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(107, 18)
        Me.Label31.TabIndex = 41
        Me.Label31.Text = "Lease Amount:"
        '
        'btnLeaseDelete
        '
        Me.btnLeaseDelete.Location = New System.Drawing.Point(1100, 89)
        Me.btnLeaseDelete.Name = "btnLeaseDelete"
        Me.btnLeaseDelete.Size = New System.Drawing.Size(93, 28)
        Me.btnLeaseDelete.TabIndex = 34
        Me.btnLeaseDelete.Text = "Delete"
        Me.btnLeaseDelete.UseVisualStyleBackColor = True
        '
        'btnLeaseModify
        '
        Me.btnLeaseModify.Location = New System.Drawing.Point(1100, 55)
        Me.btnLeaseModify.Name = "btnLeaseModify"
        Me.btnLeaseModify.Size = New System.Drawing.Size(93, 28)
        Me.btnLeaseModify.TabIndex = 32
        Me.btnLeaseModify.Text = "Modify"
        Me.btnLeaseModify.UseVisualStyleBackColor = True
        '
        'btnLeaseSave
        '
        Me.btnLeaseSave.Location = New System.Drawing.Point(1100, 21)
        Me.btnLeaseSave.Name = "btnLeaseSave"
        Me.btnLeaseSave.Size = New System.Drawing.Size(93, 28)
        Me.btnLeaseSave.TabIndex = 31
        Me.btnLeaseSave.Text = "Save"
        Me.btnLeaseSave.UseVisualStyleBackColor = True
        '
        'dgvLease
        '
        Me.dgvLease.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvLease.Location = New System.Drawing.Point(353, 19)
        Me.dgvLease.Name = "dgvLease"
        Me.dgvLease.Size = New System.Drawing.Size(739, 161)
        Me.dgvLease.TabIndex = 37
        '
        'txtLeasePartyRemarks
        '
        Me.txtLeasePartyRemarks.Location = New System.Drawing.Point(144, 159)
        Me.txtLeasePartyRemarks.Name = "txtLeasePartyRemarks"
        Me.txtLeasePartyRemarks.Size = New System.Drawing.Size(203, 23)
        Me.txtLeasePartyRemarks.TabIndex = 29
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(61, 159)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(72, 18)
        Me.Label33.TabIndex = 35
        Me.Label33.Text = "Remarks:"
        '
        'txtLeasePartyAmt
        '
        Me.txtLeasePartyAmt.Location = New System.Drawing.Point(144, 130)
        Me.txtLeasePartyAmt.Name = "txtLeasePartyAmt"
        Me.txtLeasePartyAmt.Size = New System.Drawing.Size(203, 23)
        Me.txtLeasePartyAmt.TabIndex = 28
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(34, 134)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(104, 18)
        Me.Label34.TabIndex = 33
        Me.Label34.Text = "Enter Amount:"
        '
        'txtLeasePArtyAddress
        '
        Me.txtLeasePArtyAddress.Location = New System.Drawing.Point(144, 55)
        Me.txtLeasePArtyAddress.Multiline = True
        Me.txtLeasePArtyAddress.Name = "txtLeasePArtyAddress"
        Me.txtLeasePArtyAddress.ReadOnly = True
        Me.txtLeasePArtyAddress.Size = New System.Drawing.Size(203, 40)
        Me.txtLeasePArtyAddress.TabIndex = 24
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(49, 60)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(63, 18)
        Me.Label35.TabIndex = 30
        Me.Label35.Text = "Address:"
        '
        'txtLeasePArtyMob
        '
        Me.txtLeasePArtyMob.Location = New System.Drawing.Point(144, 101)
        Me.txtLeasePArtyMob.Name = "txtLeasePArtyMob"
        Me.txtLeasePArtyMob.ReadOnly = True
        Me.txtLeasePArtyMob.Size = New System.Drawing.Size(203, 23)
        Me.txtLeasePArtyMob.TabIndex = 26
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(53, 101)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(76, 18)
        Me.Label36.TabIndex = 27
        Me.Label36.Text = "Mobile No:"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(8, 29)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(132, 18)
        Me.Label37.TabIndex = 23
        Me.Label37.Text = "Lease Party Name:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(514, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(82, 18)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Entry Date:"
        '
        'dtpexpdate
        '
        Me.dtpexpdate.Location = New System.Drawing.Point(603, 3)
        Me.dtpexpdate.Name = "dtpexpdate"
        Me.dtpexpdate.Size = New System.Drawing.Size(142, 23)
        Me.dtpexpdate.TabIndex = 4
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(304, 6)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(63, 18)
        Me.Label7.TabIndex = 5
        Me.Label7.Text = "Entry Id:"
        '
        'txtPayId
        '
        Me.txtPayId.Location = New System.Drawing.Point(373, 3)
        Me.txtPayId.Name = "txtPayId"
        Me.txtPayId.Size = New System.Drawing.Size(126, 23)
        Me.txtPayId.TabIndex = 6
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(764, 5)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(93, 18)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "Search by Id:"
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(859, 3)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(142, 23)
        Me.TextBox6.TabIndex = 8
        '
        'dgvExpence
        '
        Me.dgvExpence.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvExpence.Location = New System.Drawing.Point(12, 349)
        Me.dgvExpence.Name = "dgvExpence"
        Me.dgvExpence.Size = New System.Drawing.Size(1210, 188)
        Me.dgvExpence.TabIndex = 9
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(14, 323)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(117, 18)
        Me.Label9.TabIndex = 10
        Me.Label9.Text = "Payment Details"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(1007, 3)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 28)
        Me.Button1.TabIndex = 13
        Me.Button1.Text = "Search"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'btnPrintAll
        '
        Me.btnPrintAll.Location = New System.Drawing.Point(1117, 301)
        Me.btnPrintAll.Name = "btnPrintAll"
        Me.btnPrintAll.Size = New System.Drawing.Size(93, 28)
        Me.btnPrintAll.TabIndex = 19
        Me.btnPrintAll.Text = "Print All"
        Me.btnPrintAll.UseVisualStyleBackColor = True
        '
        'lblNumericMessage
        '
        Me.lblNumericMessage.AutoSize = True
        Me.lblNumericMessage.ForeColor = System.Drawing.Color.Red
        Me.lblNumericMessage.Location = New System.Drawing.Point(16, 291)
        Me.lblNumericMessage.Name = "lblNumericMessage"
        Me.lblNumericMessage.Size = New System.Drawing.Size(13, 18)
        Me.lblNumericMessage.TabIndex = 20
        Me.lblNumericMessage.Text = "-"
        '
        'pnlPartyAdvance
        '
        Me.pnlPartyAdvance.Location = New System.Drawing.Point(423, 301)
        Me.pnlPartyAdvance.Name = "pnlPartyAdvance"
        Me.pnlPartyAdvance.Size = New System.Drawing.Size(200, 28)
        Me.pnlPartyAdvance.TabIndex = 21
        '
        'btnprintnew
        '
        Me.btnprintnew.Location = New System.Drawing.Point(956, 301)
        Me.btnprintnew.Name = "btnprintnew"
        Me.btnprintnew.Size = New System.Drawing.Size(155, 28)
        Me.btnprintnew.TabIndex = 22
        Me.btnprintnew.Text = "Monthly Print"
        Me.btnprintnew.UseVisualStyleBackColor = True
        '
        'btnMaster
        '
        Me.btnMaster.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMaster.Location = New System.Drawing.Point(152, 2)
        Me.btnMaster.Name = "btnMaster"
        Me.btnMaster.Size = New System.Drawing.Size(117, 26)
        Me.btnMaster.TabIndex = 23
        Me.btnMaster.Text = "Masters"
        Me.btnMaster.UseVisualStyleBackColor = True
        '
        'txtCashBal
        '
        Me.txtCashBal.Location = New System.Drawing.Point(163, 303)
        Me.txtCashBal.Name = "txtCashBal"
        Me.txtCashBal.ReadOnly = True
        Me.txtCashBal.Size = New System.Drawing.Size(203, 23)
        Me.txtCashBal.TabIndex = 24
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(45, 303)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(107, 18)
        Me.Label41.TabIndex = 21
        Me.Label41.Text = "Cash Balance :"
        '
        'chkLock
        '
        Me.chkLock.AutoSize = True
        Me.chkLock.Location = New System.Drawing.Point(149, 3)
        Me.chkLock.Name = "chkLock"
        Me.chkLock.Size = New System.Drawing.Size(58, 22)
        Me.chkLock.TabIndex = 21
        Me.chkLock.Text = "Lock"
        Me.chkLock.UseVisualStyleBackColor = True
        '
        'PaymentExpense
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1234, 579)
        Me.Controls.Add(Me.Label41)
        Me.Controls.Add(Me.txtCashBal)
        Me.Controls.Add(Me.btnMaster)
        Me.Controls.Add(Me.btnprintnew)
        Me.Controls.Add(Me.pnlPartyAdvance)
        Me.Controls.Add(Me.lblNumericMessage)
        Me.Controls.Add(Me.btnPrintAll)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.dgvExpence)
        Me.Controls.Add(Me.TextBox6)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txtPayId)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.dtpexpdate)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Font = New System.Drawing.Font("Bookman Old Style", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "PaymentExpense"
        Me.Text = "PaymentExpense"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.PartyAdvance.ResumeLayout(False)
        Me.PartyAdvance.PerformLayout()
        CType(Me.dgvPA, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LABOURSALARY.ResumeLayout(False)
        Me.LABOURSALARY.PerformLayout()
        CType(Me.dgvLabSal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LABOURADITIONALCASH.ResumeLayout(False)
        Me.LABOURADITIONALCASH.PerformLayout()
        CType(Me.dgvAddLab, System.ComponentModel.ISupportInitialize).EndInit()
        Me.THOTTAMEXPENCE.ResumeLayout(False)
        Me.THOTTAMEXPENCE.PerformLayout()
        CType(Me.dgvThottam, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SHEDEXPENCE.ResumeLayout(False)
        Me.SHEDEXPENCE.PerformLayout()
        CType(Me.dgvShed, System.ComponentModel.ISupportInitialize).EndInit()
        Me.VEHICLE_FUEL.ResumeLayout(False)
        Me.VEHICLE_FUEL.PerformLayout()
        CType(Me.dgvOwnFuel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.VHICLEEXPENCE.ResumeLayout(False)
        Me.VHICLEEXPENCE.PerformLayout()
        CType(Me.dgvOwnVehExp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OTHERVEHICLEFUEL.ResumeLayout(False)
        Me.OTHERVEHICLEFUEL.PerformLayout()
        CType(Me.dgvOther, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PELTEREN_GARDETEC_EXPENCE.ResumeLayout(False)
        Me.PELTEREN_GARDETEC_EXPENCE.PerformLayout()
        CType(Me.dgvPelteren, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KH_EXPENCE.ResumeLayout(False)
        Me.KH_EXPENCE.PerformLayout()
        CType(Me.dgvKh, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LEASE.ResumeLayout(False)
        Me.LEASE.PerformLayout()
        CType(Me.dgvLease, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvExpence, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
