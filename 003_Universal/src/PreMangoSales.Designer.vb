<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PreMangoSales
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblPurchaseno = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dtp = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Party1 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Address1 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Phone1 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.VehicleNo = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtremarks = New System.Windows.Forms.TextBox()
        Me.chkExpChecker = New System.Windows.Forms.CheckBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Search = New System.Windows.Forms.TextBox()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Item_Description = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Item_Grade = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtunit = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cbocontainer = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtpcs = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtqty = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtrate = New System.Windows.Forms.TextBox()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.dgv = New System.Windows.Forms.DataGridView()
        Me.colparticulars = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colgrade = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colUnit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colContainer = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPcs = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colQty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colremove = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.lblTotalQty = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Pkgs = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtmt1 = New System.Windows.Forms.TextBox()
        Me.txtMTV1 = New System.Windows.Forms.TextBox()
        Me.txtmt2 = New System.Windows.Forms.TextBox()
        Me.txtMTV2 = New System.Windows.Forms.TextBox()
        Me.txtmt3 = New System.Windows.Forms.TextBox()
        Me.txtMTV3 = New System.Windows.Forms.TextBox()
        Me.txtmt4 = New System.Windows.Forms.TextBox()
        Me.txtMTV4 = New System.Windows.Forms.TextBox()
        Me.txtmt5 = New System.Windows.Forms.TextBox()
        Me.txtMTV5 = New System.Windows.Forms.TextBox()
        Me.txtmt6 = New System.Windows.Forms.TextBox()
        Me.txtMTV6 = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtMTV7 = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtNetamt = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtExpense = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtDis = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtTotal = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txtOldBal = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txtCashpaid = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.txtTotalBal = New System.Windows.Forms.TextBox()
        Me.btnSubmit = New System.Windows.Forms.Button()
        Me.btnModify = New System.Windows.Forms.Button()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.btnclear = New System.Windows.Forms.Button()
        Me.btnprint = New System.Windows.Forms.Button()
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Bill No :"
        '
        'lblPurchaseno
        '
        Me.lblPurchaseno.AutoSize = True
        Me.lblPurchaseno.BackColor = System.Drawing.Color.Transparent
        Me.lblPurchaseno.Location = New System.Drawing.Point(70, 15)
        Me.lblPurchaseno.Name = "lblPurchaseno"
        Me.lblPurchaseno.TabIndex = 1
        Me.lblPurchaseno.Text = ""
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(150, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Date :"
        '
        'dtp
        '
        Me.dtp.CustomFormat = "dd/MM/yyyy"
        Me.dtp.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp.Location = New System.Drawing.Point(190, 12)
        Me.dtp.Name = "dtp"
        Me.dtp.Size = New System.Drawing.Size(110, 20)
        Me.dtp.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(315, 15)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Party :"
        '
        'Party1
        '
        Me.Party1.Location = New System.Drawing.Point(360, 12)
        Me.Party1.Name = "Party1"
        Me.Party1.Size = New System.Drawing.Size(200, 20)
        Me.Party1.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(575, 15)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Address :"
        '
        'Address1
        '
        Me.Address1.Location = New System.Drawing.Point(635, 12)
        Me.Address1.Name = "Address1"
        Me.Address1.Size = New System.Drawing.Size(180, 20)
        Me.Address1.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(825, 15)
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Phone :"
        '
        'Phone1
        '
        Me.Phone1.Location = New System.Drawing.Point(870, 12)
        Me.Phone1.Name = "Phone1"
        Me.Phone1.Size = New System.Drawing.Size(130, 20)
        Me.Phone1.TabIndex = 9
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(12, 45)
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Vehicle No :"
        '
        'VehicleNo
        '
        Me.VehicleNo.Location = New System.Drawing.Point(85, 42)
        Me.VehicleNo.Name = "VehicleNo"
        Me.VehicleNo.Size = New System.Drawing.Size(110, 20)
        Me.VehicleNo.TabIndex = 11
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(210, 45)
        Me.Label7.Name = "Label7"
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Remarks :"
        '
        'txtremarks
        '
        Me.txtremarks.Location = New System.Drawing.Point(270, 42)
        Me.txtremarks.Name = "txtremarks"
        Me.txtremarks.Size = New System.Drawing.Size(290, 20)
        Me.txtremarks.TabIndex = 13
        '
        'chkExpChecker
        '
        Me.chkExpChecker.AutoSize = True
        Me.chkExpChecker.Location = New System.Drawing.Point(575, 44)
        Me.chkExpChecker.Name = "chkExpChecker"
        Me.chkExpChecker.TabIndex = 14
        Me.chkExpChecker.Text = "Add Expence"
        Me.chkExpChecker.Checked = True
        Me.chkExpChecker.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(700, 45)
        Me.Label8.Name = "Label8"
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "Search Bill :"
        '
        'Search
        '
        Me.Search.Location = New System.Drawing.Point(770, 42)
        Me.Search.Name = "Search"
        Me.Search.Size = New System.Drawing.Size(110, 20)
        Me.Search.TabIndex = 16
        '
        'btnSearch
        '
        Me.btnSearch.Location = New System.Drawing.Point(890, 38)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(90, 28)
        Me.btnSearch.TabIndex = 17
        Me.btnSearch.Text = "Search"
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(12, 78)
        Me.Label9.Name = "Label9"
        Me.Label9.TabIndex = 18
        Me.Label9.Text = "Particulars"
        '
        'Item_Description
        '
        Me.Item_Description.Location = New System.Drawing.Point(12, 95)
        Me.Item_Description.Name = "Item_Description"
        Me.Item_Description.Size = New System.Drawing.Size(170, 20)
        Me.Item_Description.TabIndex = 19
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(190, 78)
        Me.Label10.Name = "Label10"
        Me.Label10.TabIndex = 20
        Me.Label10.Text = "Grade"
        '
        'Item_Grade
        '
        Me.Item_Grade.Location = New System.Drawing.Point(190, 95)
        Me.Item_Grade.Name = "Item_Grade"
        Me.Item_Grade.Size = New System.Drawing.Size(90, 20)
        Me.Item_Grade.TabIndex = 21
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(290, 78)
        Me.Label11.Name = "Label11"
        Me.Label11.TabIndex = 22
        Me.Label11.Text = "Unit"
        '
        'txtunit
        '
        Me.txtunit.Location = New System.Drawing.Point(290, 95)
        Me.txtunit.Name = "txtunit"
        Me.txtunit.Size = New System.Drawing.Size(60, 20)
        Me.txtunit.TabIndex = 23
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Location = New System.Drawing.Point(360, 78)
        Me.Label12.Name = "Label12"
        Me.Label12.TabIndex = 24
        Me.Label12.Text = "Container"
        '
        'cbocontainer
        '
        Me.cbocontainer.Items.AddRange(New Object() {"Box", "Crate", "Bag", "Loose"})
        Me.cbocontainer.FormattingEnabled = True
        Me.cbocontainer.Location = New System.Drawing.Point(360, 95)
        Me.cbocontainer.Name = "cbocontainer"
        Me.cbocontainer.Size = New System.Drawing.Size(90, 21)
        Me.cbocontainer.TabIndex = 25
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Location = New System.Drawing.Point(460, 78)
        Me.Label13.Name = "Label13"
        Me.Label13.TabIndex = 26
        Me.Label13.Text = "Pcs"
        '
        'txtpcs
        '
        Me.txtpcs.Location = New System.Drawing.Point(460, 95)
        Me.txtpcs.Name = "txtpcs"
        Me.txtpcs.Size = New System.Drawing.Size(55, 20)
        Me.txtpcs.TabIndex = 27
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Location = New System.Drawing.Point(525, 78)
        Me.Label14.Name = "Label14"
        Me.Label14.TabIndex = 28
        Me.Label14.Text = "Qty"
        '
        'txtqty
        '
        Me.txtqty.Location = New System.Drawing.Point(525, 95)
        Me.txtqty.Name = "txtqty"
        Me.txtqty.Size = New System.Drawing.Size(65, 20)
        Me.txtqty.TabIndex = 29
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Location = New System.Drawing.Point(600, 78)
        Me.Label15.Name = "Label15"
        Me.Label15.TabIndex = 30
        Me.Label15.Text = "Rate"
        '
        'txtrate
        '
        Me.txtrate.Location = New System.Drawing.Point(600, 95)
        Me.txtrate.Name = "txtrate"
        Me.txtrate.Size = New System.Drawing.Size(70, 20)
        Me.txtrate.TabIndex = 31
        '
        'btnAdd
        '
        Me.btnAdd.Location = New System.Drawing.Point(680, 91)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(90, 28)
        Me.btnAdd.TabIndex = 32
        Me.btnAdd.Text = "Add"
        Me.btnAdd.UseVisualStyleBackColor = True
        '
        'dgv
        '
        Me.dgv.AllowUserToAddRows = False
        Me.dgv.AllowUserToDeleteRows = False
        Me.dgv.BackgroundColor = System.Drawing.Color.White
        Me.dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colparticulars, Me.colgrade, Me.colUnit, Me.colContainer, Me.colPcs, Me.colQty, Me.colRate, Me.colTotal, Me.colremove})
        Me.dgv.ReadOnly = True
        Me.dgv.RowHeadersVisible = False
        Me.dgv.Location = New System.Drawing.Point(12, 125)
        Me.dgv.Name = "dgv"
        Me.dgv.Size = New System.Drawing.Size(660, 340)
        Me.dgv.TabIndex = 33
        '
        'colparticulars
        '
        Me.colparticulars.HeaderText = "Particulars"
        Me.colparticulars.Name = "colparticulars"
        Me.colparticulars.Width = 140
        '
        'colgrade
        '
        Me.colgrade.HeaderText = "Grade"
        Me.colgrade.Name = "colgrade"
        Me.colgrade.Width = 70
        '
        'colUnit
        '
        Me.colUnit.HeaderText = "Unit"
        Me.colUnit.Name = "colUnit"
        Me.colUnit.Width = 50
        '
        'colContainer
        '
        Me.colContainer.HeaderText = "Container"
        Me.colContainer.Name = "colContainer"
        Me.colContainer.Width = 70
        '
        'colPcs
        '
        Me.colPcs.HeaderText = "Pcs"
        Me.colPcs.Name = "colPcs"
        Me.colPcs.Width = 45
        '
        'colQty
        '
        Me.colQty.HeaderText = "Qty"
        Me.colQty.Name = "colQty"
        Me.colQty.Width = 55
        '
        'colRate
        '
        Me.colRate.HeaderText = "Rate"
        Me.colRate.Name = "colRate"
        Me.colRate.Width = 60
        '
        'colTotal
        '
        Me.colTotal.HeaderText = "Total"
        Me.colTotal.Name = "colTotal"
        Me.colTotal.Width = 75
        '
        'colremove
        '
        Me.colremove.HeaderText = ""
        Me.colremove.Name = "colremove"
        Me.colremove.Text = "Remove"
        Me.colremove.UseColumnTextForButtonValue = True
        Me.colremove.Width = 55
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Location = New System.Drawing.Point(12, 478)
        Me.Label16.Name = "Label16"
        Me.Label16.TabIndex = 34
        Me.Label16.Text = "Total Qty :"
        '
        'lblTotalQty
        '
        Me.lblTotalQty.AutoSize = True
        Me.lblTotalQty.BackColor = System.Drawing.Color.Transparent
        Me.lblTotalQty.Location = New System.Drawing.Point(80, 478)
        Me.lblTotalQty.Name = "lblTotalQty"
        Me.lblTotalQty.TabIndex = 35
        Me.lblTotalQty.Text = "0"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Location = New System.Drawing.Point(150, 478)
        Me.Label17.Name = "Label17"
        Me.Label17.TabIndex = 36
        Me.Label17.Text = "Pkgs :"
        '
        'Pkgs
        '
        Me.Pkgs.Location = New System.Drawing.Point(190, 475)
        Me.Pkgs.Name = "Pkgs"
        Me.Pkgs.Size = New System.Drawing.Size(80, 20)
        Me.Pkgs.TabIndex = 37
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Location = New System.Drawing.Point(690, 128)
        Me.Label18.Name = "Label18"
        Me.Label18.TabIndex = 38
        Me.Label18.Text = "Expenses"
        '
        'txtmt1
        '
        Me.txtmt1.Location = New System.Drawing.Point(690, 148)
        Me.txtmt1.Name = "txtmt1"
        Me.txtmt1.Size = New System.Drawing.Size(160, 20)
        Me.txtmt1.TabIndex = 39
        '
        'txtMTV1
        '
        Me.txtMTV1.Location = New System.Drawing.Point(860, 148)
        Me.txtMTV1.Name = "txtMTV1"
        Me.txtMTV1.Size = New System.Drawing.Size(130, 20)
        Me.txtMTV1.TabIndex = 40
        '
        'txtmt2
        '
        Me.txtmt2.Location = New System.Drawing.Point(690, 173)
        Me.txtmt2.Name = "txtmt2"
        Me.txtmt2.Size = New System.Drawing.Size(160, 20)
        Me.txtmt2.TabIndex = 41
        '
        'txtMTV2
        '
        Me.txtMTV2.Location = New System.Drawing.Point(860, 173)
        Me.txtMTV2.Name = "txtMTV2"
        Me.txtMTV2.Size = New System.Drawing.Size(130, 20)
        Me.txtMTV2.TabIndex = 42
        '
        'txtmt3
        '
        Me.txtmt3.Location = New System.Drawing.Point(690, 198)
        Me.txtmt3.Name = "txtmt3"
        Me.txtmt3.Size = New System.Drawing.Size(160, 20)
        Me.txtmt3.TabIndex = 43
        '
        'txtMTV3
        '
        Me.txtMTV3.Location = New System.Drawing.Point(860, 198)
        Me.txtMTV3.Name = "txtMTV3"
        Me.txtMTV3.Size = New System.Drawing.Size(130, 20)
        Me.txtMTV3.TabIndex = 44
        '
        'txtmt4
        '
        Me.txtmt4.Location = New System.Drawing.Point(690, 223)
        Me.txtmt4.Name = "txtmt4"
        Me.txtmt4.Size = New System.Drawing.Size(160, 20)
        Me.txtmt4.TabIndex = 45
        '
        'txtMTV4
        '
        Me.txtMTV4.Location = New System.Drawing.Point(860, 223)
        Me.txtMTV4.Name = "txtMTV4"
        Me.txtMTV4.Size = New System.Drawing.Size(130, 20)
        Me.txtMTV4.TabIndex = 46
        '
        'txtmt5
        '
        Me.txtmt5.Location = New System.Drawing.Point(690, 248)
        Me.txtmt5.Name = "txtmt5"
        Me.txtmt5.Size = New System.Drawing.Size(160, 20)
        Me.txtmt5.TabIndex = 47
        '
        'txtMTV5
        '
        Me.txtMTV5.Location = New System.Drawing.Point(860, 248)
        Me.txtMTV5.Name = "txtMTV5"
        Me.txtMTV5.Size = New System.Drawing.Size(130, 20)
        Me.txtMTV5.TabIndex = 48
        '
        'txtmt6
        '
        Me.txtmt6.Location = New System.Drawing.Point(690, 273)
        Me.txtmt6.Name = "txtmt6"
        Me.txtmt6.Size = New System.Drawing.Size(160, 20)
        Me.txtmt6.TabIndex = 49
        '
        'txtMTV6
        '
        Me.txtMTV6.Location = New System.Drawing.Point(860, 273)
        Me.txtMTV6.Name = "txtMTV6"
        Me.txtMTV6.Size = New System.Drawing.Size(130, 20)
        Me.txtMTV6.TabIndex = 50
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Location = New System.Drawing.Point(690, 301)
        Me.Label19.Name = "Label19"
        Me.Label19.TabIndex = 51
        Me.Label19.Text = "Total Expense"
        '
        'txtMTV7
        '
        Me.txtMTV7.Location = New System.Drawing.Point(860, 298)
        Me.txtMTV7.Name = "txtMTV7"
        Me.txtMTV7.ReadOnly = True
        Me.txtMTV7.Size = New System.Drawing.Size(130, 20)
        Me.txtMTV7.TabIndex = 52
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Location = New System.Drawing.Point(690, 331)
        Me.Label20.Name = "Label20"
        Me.Label20.TabIndex = 53
        Me.Label20.Text = "Net Amount"
        '
        'txtNetamt
        '
        Me.txtNetamt.Location = New System.Drawing.Point(860, 328)
        Me.txtNetamt.Name = "txtNetamt"
        Me.txtNetamt.ReadOnly = True
        Me.txtNetamt.Size = New System.Drawing.Size(130, 20)
        Me.txtNetamt.TabIndex = 54
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Location = New System.Drawing.Point(690, 356)
        Me.Label21.Name = "Label21"
        Me.Label21.TabIndex = 55
        Me.Label21.Text = "Expense"
        '
        'txtExpense
        '
        Me.txtExpense.Location = New System.Drawing.Point(860, 353)
        Me.txtExpense.Name = "txtExpense"
        Me.txtExpense.ReadOnly = True
        Me.txtExpense.Size = New System.Drawing.Size(130, 20)
        Me.txtExpense.TabIndex = 56
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Location = New System.Drawing.Point(690, 381)
        Me.Label22.Name = "Label22"
        Me.Label22.TabIndex = 57
        Me.Label22.Text = "Discount"
        '
        'txtDis
        '
        Me.txtDis.Location = New System.Drawing.Point(860, 378)
        Me.txtDis.Name = "txtDis"
        Me.txtDis.Size = New System.Drawing.Size(130, 20)
        Me.txtDis.TabIndex = 58
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Location = New System.Drawing.Point(690, 406)
        Me.Label23.Name = "Label23"
        Me.Label23.TabIndex = 59
        Me.Label23.Text = "Total"
        '
        'txtTotal
        '
        Me.txtTotal.Location = New System.Drawing.Point(860, 403)
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.ReadOnly = True
        Me.txtTotal.Size = New System.Drawing.Size(130, 20)
        Me.txtTotal.TabIndex = 60
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Location = New System.Drawing.Point(690, 431)
        Me.Label24.Name = "Label24"
        Me.Label24.TabIndex = 61
        Me.Label24.Text = "Old Balance"
        '
        'txtOldBal
        '
        Me.txtOldBal.Location = New System.Drawing.Point(860, 428)
        Me.txtOldBal.Name = "txtOldBal"
        Me.txtOldBal.Size = New System.Drawing.Size(130, 20)
        Me.txtOldBal.TabIndex = 62
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Location = New System.Drawing.Point(690, 456)
        Me.Label25.Name = "Label25"
        Me.Label25.TabIndex = 63
        Me.Label25.Text = "Cash Paid"
        '
        'txtCashpaid
        '
        Me.txtCashpaid.Location = New System.Drawing.Point(860, 453)
        Me.txtCashpaid.Name = "txtCashpaid"
        Me.txtCashpaid.Size = New System.Drawing.Size(130, 20)
        Me.txtCashpaid.TabIndex = 64
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Location = New System.Drawing.Point(690, 481)
        Me.Label26.Name = "Label26"
        Me.Label26.TabIndex = 65
        Me.Label26.Text = "Balance"
        '
        'txtTotalBal
        '
        Me.txtTotalBal.Location = New System.Drawing.Point(860, 478)
        Me.txtTotalBal.Name = "txtTotalBal"
        Me.txtTotalBal.ReadOnly = True
        Me.txtTotalBal.Size = New System.Drawing.Size(130, 20)
        Me.txtTotalBal.TabIndex = 66
        '
        'btnSubmit
        '
        Me.btnSubmit.Location = New System.Drawing.Point(12, 540)
        Me.btnSubmit.Name = "btnSubmit"
        Me.btnSubmit.Size = New System.Drawing.Size(90, 28)
        Me.btnSubmit.TabIndex = 67
        Me.btnSubmit.Text = "Submit"
        Me.btnSubmit.UseVisualStyleBackColor = True
        '
        'btnModify
        '
        Me.btnModify.Location = New System.Drawing.Point(112, 540)
        Me.btnModify.Name = "btnModify"
        Me.btnModify.Size = New System.Drawing.Size(90, 28)
        Me.btnModify.TabIndex = 68
        Me.btnModify.Text = "Modify"
        Me.btnModify.UseVisualStyleBackColor = True
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(212, 540)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(90, 28)
        Me.btnDelete.TabIndex = 69
        Me.btnDelete.Text = "Delete"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'btnclear
        '
        Me.btnclear.Location = New System.Drawing.Point(312, 540)
        Me.btnclear.Name = "btnclear"
        Me.btnclear.Size = New System.Drawing.Size(90, 28)
        Me.btnclear.TabIndex = 70
        Me.btnclear.Text = "Clear"
        Me.btnclear.UseVisualStyleBackColor = True
        '
        'btnprint
        '
        Me.btnprint.Location = New System.Drawing.Point(412, 540)
        Me.btnprint.Name = "btnprint"
        Me.btnprint.Size = New System.Drawing.Size(90, 28)
        Me.btnprint.TabIndex = 71
        Me.btnprint.Text = "Print"
        Me.btnprint.UseVisualStyleBackColor = True
        '
        'PreMangoSales
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1010, 600)
        Me.Controls.Add(Me.btnprint)
        Me.Controls.Add(Me.btnclear)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.btnModify)
        Me.Controls.Add(Me.btnSubmit)
        Me.Controls.Add(Me.txtTotalBal)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.txtCashpaid)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.txtOldBal)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.txtTotal)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.txtDis)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.txtExpense)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.txtNetamt)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.txtMTV7)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.txtMTV6)
        Me.Controls.Add(Me.txtmt6)
        Me.Controls.Add(Me.txtMTV5)
        Me.Controls.Add(Me.txtmt5)
        Me.Controls.Add(Me.txtMTV4)
        Me.Controls.Add(Me.txtmt4)
        Me.Controls.Add(Me.txtMTV3)
        Me.Controls.Add(Me.txtmt3)
        Me.Controls.Add(Me.txtMTV2)
        Me.Controls.Add(Me.txtmt2)
        Me.Controls.Add(Me.txtMTV1)
        Me.Controls.Add(Me.txtmt1)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Pkgs)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.lblTotalQty)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.dgv)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.txtrate)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.txtqty)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.txtpcs)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.cbocontainer)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.txtunit)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Item_Grade)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Item_Description)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.btnSearch)
        Me.Controls.Add(Me.Search)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.chkExpChecker)
        Me.Controls.Add(Me.txtremarks)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.VehicleNo)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Phone1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Address1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Party1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.dtp)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblPurchaseno)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "PreMangoSales"
        Me.Text = "Pre Sales"
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblPurchaseno As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dtp As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Party1 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Address1 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Phone1 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents VehicleNo As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtremarks As System.Windows.Forms.TextBox
    Friend WithEvents chkExpChecker As System.Windows.Forms.CheckBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Search As System.Windows.Forms.TextBox
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Item_Description As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Item_Grade As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtunit As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cbocontainer As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtpcs As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtqty As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtrate As System.Windows.Forms.TextBox
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents dgv As System.Windows.Forms.DataGridView
    Friend WithEvents colparticulars As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colgrade As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colUnit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colContainer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colPcs As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colRate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTotal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colremove As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents lblTotalQty As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Pkgs As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtmt1 As System.Windows.Forms.TextBox
    Friend WithEvents txtMTV1 As System.Windows.Forms.TextBox
    Friend WithEvents txtmt2 As System.Windows.Forms.TextBox
    Friend WithEvents txtMTV2 As System.Windows.Forms.TextBox
    Friend WithEvents txtmt3 As System.Windows.Forms.TextBox
    Friend WithEvents txtMTV3 As System.Windows.Forms.TextBox
    Friend WithEvents txtmt4 As System.Windows.Forms.TextBox
    Friend WithEvents txtMTV4 As System.Windows.Forms.TextBox
    Friend WithEvents txtmt5 As System.Windows.Forms.TextBox
    Friend WithEvents txtMTV5 As System.Windows.Forms.TextBox
    Friend WithEvents txtmt6 As System.Windows.Forms.TextBox
    Friend WithEvents txtMTV6 As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtMTV7 As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txtNetamt As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtExpense As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txtDis As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txtTotal As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents txtOldBal As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents txtCashpaid As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents txtTotalBal As System.Windows.Forms.TextBox
    Friend WithEvents btnSubmit As System.Windows.Forms.Button
    Friend WithEvents btnModify As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents btnclear As System.Windows.Forms.Button
    Friend WithEvents btnprint As System.Windows.Forms.Button
End Class
