Partial Class MangoPurchase
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Party = New System.Windows.Forms.TextBox()
        Me.PartyAddress = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Phone = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.ItemRate = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Quantity = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Item_Grade = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Item_Description = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.dgv = New System.Windows.Forms.DataGridView()
        Me.Slno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Description = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Grade = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Qty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Rate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Total = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colbtnRemove = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.lblTotalQty = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtMTV7 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtMTV6 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtMTV5 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtMTV4 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtMTV3 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtMTV2 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtMTV1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtmt7 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtmt6 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtmt5 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtmt4 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtmt3 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtmt2 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtmt1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtTotalBal = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtNetamt = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtCashpaid = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBoxX14 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtOldBal = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBoxX13 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtTotal = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBoxX12 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtExpense = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBoxX11 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtDis = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblLease = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBoxX9 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBoxX8 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.Search = New System.Windows.Forms.TextBox()
        Me.lblPurchase = New System.Windows.Forms.Label()
        Me.btnSubmit = New System.Windows.Forms.Button()
        Me.btnModify = New System.Windows.Forms.Button()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.lblMessage = New System.Windows.Forms.Label()
        Me.lblPurchaseno = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.dtp = New System.Windows.Forms.DateTimePicker()
        Me.chkExpChecker = New System.Windows.Forms.CheckBox()
        Me.btnGrid = New System.Windows.Forms.Button()
        Me.btnclear = New System.Windows.Forms.Button()
        Me.txtremarks = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.btnprint = New System.Windows.Forms.Button()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.pANEL2 = New System.Windows.Forms.GroupBox()
        Me.chkPartyAdvance = New System.Windows.Forms.RadioButton()
        Me.chkLease = New System.Windows.Forms.RadioButton()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lblVendorType = New System.Windows.Forms.Label()
        Me.lblVendorDescription = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lblPartyId = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.pANEL2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Bookman Old Style", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 70)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(140, 18)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Purchased From:"
        '
        'Party
        '
        Me.Party.Location = New System.Drawing.Point(157, 69)
        Me.Party.Margin = New System.Windows.Forms.Padding(4)
        Me.Party.Name = "Party"
        Me.Party.Size = New System.Drawing.Size(299, 22)
        Me.Party.TabIndex = 1
        '
        'PartyAddress
        '
        Me.PartyAddress.Location = New System.Drawing.Point(546, 7)
        Me.PartyAddress.Margin = New System.Windows.Forms.Padding(4)
        Me.PartyAddress.Multiline = True
        Me.PartyAddress.Name = "PartyAddress"
        Me.PartyAddress.Size = New System.Drawing.Size(306, 48)
        Me.PartyAddress.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Bookman Old Style", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(464, 17)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(74, 18)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Address:"
        '
        'Phone
        '
        Me.Phone.Location = New System.Drawing.Point(157, 41)
        Me.Phone.Margin = New System.Windows.Forms.Padding(4)
        Me.Phone.Name = "Phone"
        Me.Phone.Size = New System.Drawing.Size(266, 22)
        Me.Phone.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Bookman Old Style", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(89, 42)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(61, 18)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Phone:"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnAdd)
        Me.Panel1.Controls.Add(Me.ItemRate)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Quantity)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Item_Grade)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Item_Description)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Location = New System.Drawing.Point(12, 101)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(595, 56)
        Me.Panel1.TabIndex = 6
        '
        'btnAdd
        '
        Me.btnAdd.Location = New System.Drawing.Point(481, 22)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(75, 23)
        Me.btnAdd.TabIndex = 4
        Me.btnAdd.Text = "Add"
        Me.btnAdd.UseVisualStyleBackColor = True
        '
        'ItemRate
        '
        Me.ItemRate.Location = New System.Drawing.Point(402, 24)
        Me.ItemRate.Name = "ItemRate"
        Me.ItemRate.Size = New System.Drawing.Size(72, 22)
        Me.ItemRate.TabIndex = 3
        Me.ItemRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(405, 4)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(37, 16)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Rate"
        '
        'Quantity
        '
        Me.Quantity.Location = New System.Drawing.Point(320, 24)
        Me.Quantity.Name = "Quantity"
        Me.Quantity.Size = New System.Drawing.Size(76, 22)
        Me.Quantity.TabIndex = 2
        Me.Quantity.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(323, 4)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(56, 16)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "Quantity"
        '
        'Item_Grade
        '
        Me.Item_Grade.Location = New System.Drawing.Point(265, 24)
        Me.Item_Grade.Name = "Item_Grade"
        Me.Item_Grade.Size = New System.Drawing.Size(49, 22)
        Me.Item_Grade.TabIndex = 1
        Me.Item_Grade.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(268, 4)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(46, 16)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Grade"
        '
        'Item_Description
        '
        Me.Item_Description.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.Item_Description.Location = New System.Drawing.Point(17, 24)
        Me.Item_Description.Name = "Item_Description"
        Me.Item_Description.Size = New System.Drawing.Size(242, 22)
        Me.Item_Description.TabIndex = 0
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(14, 4)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(76, 16)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Description"
        '
        'dgv
        '
        Me.dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgv.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Slno, Me.Description, Me.Grade, Me.Qty, Me.Rate, Me.Total, Me.colbtnRemove})
        Me.dgv.Location = New System.Drawing.Point(12, 165)
        Me.dgv.Name = "dgv"
        Me.dgv.ReadOnly = True
        Me.dgv.Size = New System.Drawing.Size(595, 296)
        Me.dgv.TabIndex = 7
        '
        'Slno
        '
        Me.Slno.HeaderText = "Slno"
        Me.Slno.Name = "Slno"
        Me.Slno.ReadOnly = True
        '
        'Description
        '
        Me.Description.HeaderText = "Description"
        Me.Description.Name = "Description"
        Me.Description.ReadOnly = True
        '
        'Grade
        '
        Me.Grade.HeaderText = "Grade"
        Me.Grade.Name = "Grade"
        Me.Grade.ReadOnly = True
        '
        'Qty
        '
        Me.Qty.HeaderText = "Quantity"
        Me.Qty.Name = "Qty"
        Me.Qty.ReadOnly = True
        '
        'Rate
        '
        Me.Rate.HeaderText = "Rate"
        Me.Rate.Name = "Rate"
        Me.Rate.ReadOnly = True
        '
        'Total
        '
        Me.Total.HeaderText = "Total"
        Me.Total.Name = "Total"
        Me.Total.ReadOnly = True
        '
        'colbtnRemove
        '
        Me.colbtnRemove.HeaderText = ""
        Me.colbtnRemove.Name = "colbtnRemove"
        Me.colbtnRemove.ReadOnly = True
        Me.colbtnRemove.Text = "Remove"
        Me.colbtnRemove.UseColumnTextForButtonValue = True
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Location = New System.Drawing.Point(613, 136)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.lblTotalQty)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label9)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txtMTV7)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txtMTV6)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txtMTV5)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txtMTV4)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txtMTV3)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txtMTV2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txtMTV1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txtmt7)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txtmt6)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txtmt5)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txtmt4)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txtmt3)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txtmt2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txtmt1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.txtTotalBal)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txtNetamt)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txtCashpaid)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TextBoxX14)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txtOldBal)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TextBoxX13)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txtTotal)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TextBoxX12)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txtExpense)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TextBoxX11)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txtDis)
        Me.SplitContainer1.Panel2.Controls.Add(Me.lblLease)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TextBoxX9)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TextBoxX8)
        Me.SplitContainer1.Size = New System.Drawing.Size(480, 309)
        Me.SplitContainer1.SplitterDistance = 241
        Me.SplitContainer1.TabIndex = 8
        '
        'lblTotalQty
        '
        Me.lblTotalQty.AutoSize = True
        Me.lblTotalQty.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalQty.Location = New System.Drawing.Point(95, 237)
        Me.lblTotalQty.Name = "lblTotalQty"
        Me.lblTotalQty.Size = New System.Drawing.Size(13, 18)
        Me.lblTotalQty.TabIndex = 441
        Me.lblTotalQty.Text = "."
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(9, 237)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(82, 18)
        Me.Label9.TabIndex = 440
        Me.Label9.Text = "Total Qty:"
        '
        'txtMTV7
        '
        Me.txtMTV7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMTV7.Location = New System.Drawing.Point(158, 180)
        Me.txtMTV7.Name = "txtMTV7"
        Me.txtMTV7.ReadOnly = True
        Me.txtMTV7.Size = New System.Drawing.Size(80, 22)
        Me.txtMTV7.TabIndex = 439
        Me.txtMTV7.WatermarkText = "0"
        '
        'txtMTV6
        '
        Me.txtMTV6.Location = New System.Drawing.Point(158, 152)
        Me.txtMTV6.Name = "txtMTV6"
        Me.txtMTV6.Size = New System.Drawing.Size(80, 15)
        Me.txtMTV6.TabIndex = 11
        Me.txtMTV6.WatermarkText = "0"
        '
        'txtMTV5
        '
        Me.txtMTV5.Location = New System.Drawing.Point(158, 124)
        Me.txtMTV5.Name = "txtMTV5"
        Me.txtMTV5.Size = New System.Drawing.Size(80, 15)
        Me.txtMTV5.TabIndex = 9
        Me.txtMTV5.WatermarkText = "0"
        '
        'txtMTV4
        '
        Me.txtMTV4.Location = New System.Drawing.Point(158, 96)
        Me.txtMTV4.Name = "txtMTV4"
        Me.txtMTV4.Size = New System.Drawing.Size(80, 15)
        Me.txtMTV4.TabIndex = 7
        Me.txtMTV4.WatermarkText = "0"
        '
        'txtMTV3
        '
        Me.txtMTV3.Location = New System.Drawing.Point(158, 68)
        Me.txtMTV3.Name = "txtMTV3"
        Me.txtMTV3.Size = New System.Drawing.Size(80, 15)
        Me.txtMTV3.TabIndex = 5
        Me.txtMTV3.WatermarkText = "0"
        '
        'txtMTV2
        '
        Me.txtMTV2.Location = New System.Drawing.Point(158, 40)
        Me.txtMTV2.Name = "txtMTV2"
        Me.txtMTV2.Size = New System.Drawing.Size(80, 15)
        Me.txtMTV2.TabIndex = 3
        Me.txtMTV2.WatermarkText = "0"
        '
        'txtMTV1
        '
        Me.txtMTV1.Location = New System.Drawing.Point(158, 15)
        Me.txtMTV1.Name = "txtMTV1"
        Me.txtMTV1.Size = New System.Drawing.Size(80, 15)
        Me.txtMTV1.TabIndex = 1
        Me.txtMTV1.WatermarkText = "0"
        '
        'txtmt7
        '
        Me.txtmt7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtmt7.Location = New System.Drawing.Point(3, 180)
        Me.txtmt7.Name = "txtmt7"
        Me.txtmt7.ReadOnly = True
        Me.txtmt7.Size = New System.Drawing.Size(149, 22)
        Me.txtmt7.TabIndex = 432
        Me.txtmt7.Text = "Total Expense"
        Me.txtmt7.WatermarkText = "Total Expense"
        '
        'txtmt6
        '
        Me.txtmt6.Location = New System.Drawing.Point(3, 152)
        Me.txtmt6.Name = "txtmt6"
        Me.txtmt6.Size = New System.Drawing.Size(149, 15)
        Me.txtmt6.TabIndex = 10
        Me.txtmt6.WatermarkText = "Purpose6"
        '
        'txtmt5
        '
        Me.txtmt5.Location = New System.Drawing.Point(3, 124)
        Me.txtmt5.Name = "txtmt5"
        Me.txtmt5.Size = New System.Drawing.Size(149, 15)
        Me.txtmt5.TabIndex = 8
        Me.txtmt5.WatermarkText = "Purpose5"
        '
        'txtmt4
        '
        Me.txtmt4.Location = New System.Drawing.Point(3, 96)
        Me.txtmt4.Name = "txtmt4"
        Me.txtmt4.Size = New System.Drawing.Size(149, 15)
        Me.txtmt4.TabIndex = 6
        Me.txtmt4.WatermarkText = "Purpose4"
        '
        'txtmt3
        '
        Me.txtmt3.Location = New System.Drawing.Point(3, 68)
        Me.txtmt3.Name = "txtmt3"
        Me.txtmt3.Size = New System.Drawing.Size(149, 15)
        Me.txtmt3.TabIndex = 4
        Me.txtmt3.WatermarkText = "Purpose3"
        '
        'txtmt2
        '
        Me.txtmt2.Location = New System.Drawing.Point(3, 40)
        Me.txtmt2.Name = "txtmt2"
        Me.txtmt2.Size = New System.Drawing.Size(149, 15)
        Me.txtmt2.TabIndex = 2
        Me.txtmt2.WatermarkText = "Purpose2"
        '
        'txtmt1
        '
        '
        '
        '
        Me.txtmt1.Border.Class = "TextBoxBorder"
        Me.txtmt1.Location = New System.Drawing.Point(3, 12)
        Me.txtmt1.Name = "txtmt1"
        Me.txtmt1.Size = New System.Drawing.Size(149, 22)
        Me.txtmt1.TabIndex = 0
        Me.txtmt1.WatermarkText = "Purpose1"
        '
        'txtTotalBal
        '
        '
        '
        '
        Me.txtTotalBal.Border.Class = "TextBoxBorder"
        Me.txtTotalBal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalBal.Location = New System.Drawing.Point(119, 180)
        Me.txtTotalBal.Name = "txtTotalBal"
        Me.txtTotalBal.ReadOnly = True
        Me.txtTotalBal.Size = New System.Drawing.Size(113, 22)
        Me.txtTotalBal.TabIndex = 6
        Me.txtTotalBal.WatermarkText = "0"
        '
        'txtNetamt
        '
        '
        '
        '
        Me.txtNetamt.Border.Class = "TextBoxBorder"
        Me.txtNetamt.Enabled = False
        Me.txtNetamt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNetamt.Location = New System.Drawing.Point(119, 12)
        Me.txtNetamt.Name = "txtNetamt"
        Me.txtNetamt.Size = New System.Drawing.Size(113, 22)
        Me.txtNetamt.TabIndex = 0
        Me.txtNetamt.WatermarkText = "0"
        '
        'txtCashpaid
        '
        '
        '
        '
        Me.txtCashpaid.Border.Class = "TextBoxBorder"
        Me.txtCashpaid.Location = New System.Drawing.Point(119, 152)
        Me.txtCashpaid.Name = "txtCashpaid"
        Me.txtCashpaid.Size = New System.Drawing.Size(113, 22)
        Me.txtCashpaid.TabIndex = 5
        Me.txtCashpaid.Text = "0"
        Me.txtCashpaid.WatermarkText = "0"
        '
        'TextBoxX14
        '
        '
        '
        '
        Me.TextBoxX14.Border.Class = "TextBoxBorder"
        Me.TextBoxX14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxX14.Location = New System.Drawing.Point(3, 12)
        Me.TextBoxX14.Name = "TextBoxX14"
        Me.TextBoxX14.ReadOnly = True
        Me.TextBoxX14.Size = New System.Drawing.Size(110, 22)
        Me.TextBoxX14.TabIndex = 440
        Me.TextBoxX14.Text = "Net Amount"
        Me.TextBoxX14.WatermarkText = "Net Amount"
        '
        'txtOldBal
        '
        '
        '
        '
        Me.txtOldBal.Border.Class = "TextBoxBorder"
        Me.txtOldBal.Location = New System.Drawing.Point(119, 124)
        Me.txtOldBal.Name = "txtOldBal"
        Me.txtOldBal.ReadOnly = True
        Me.txtOldBal.Size = New System.Drawing.Size(113, 22)
        Me.txtOldBal.TabIndex = 4
        Me.txtOldBal.WatermarkText = "0"
        '
        'TextBoxX13
        '
        '
        '
        '
        Me.TextBoxX13.Border.Class = "TextBoxBorder"
        Me.TextBoxX13.Location = New System.Drawing.Point(3, 40)
        Me.TextBoxX13.Name = "TextBoxX13"
        Me.TextBoxX13.ReadOnly = True
        Me.TextBoxX13.Size = New System.Drawing.Size(110, 22)
        Me.TextBoxX13.TabIndex = 441
        Me.TextBoxX13.Text = "Discount"
        Me.TextBoxX13.WatermarkText = "Discount"
        '
        'txtTotal
        '
        '
        '
        '
        Me.txtTotal.Border.Class = "TextBoxBorder"
        Me.txtTotal.Enabled = False
        Me.txtTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotal.Location = New System.Drawing.Point(119, 96)
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.Size = New System.Drawing.Size(113, 22)
        Me.txtTotal.TabIndex = 3
        Me.txtTotal.WatermarkText = "0"
        '
        'TextBoxX12
        '
        '
        '
        '
        Me.TextBoxX12.Border.Class = "TextBoxBorder"
        Me.TextBoxX12.Location = New System.Drawing.Point(3, 68)
        Me.TextBoxX12.Name = "TextBoxX12"
        Me.TextBoxX12.ReadOnly = True
        Me.TextBoxX12.Size = New System.Drawing.Size(110, 22)
        Me.TextBoxX12.TabIndex = 442
        Me.TextBoxX12.Text = "Expenses"
        Me.TextBoxX12.WatermarkText = "Expenses"
        '
        'txtExpense
        '
        '
        '
        '
        Me.txtExpense.Border.Class = "TextBoxBorder"
        Me.txtExpense.Enabled = False
        Me.txtExpense.Location = New System.Drawing.Point(119, 68)
        Me.txtExpense.Name = "txtExpense"
        Me.txtExpense.Size = New System.Drawing.Size(113, 22)
        Me.txtExpense.TabIndex = 2
        Me.txtExpense.WatermarkText = "0"
        '
        'TextBoxX11
        '
        '
        '
        '
        Me.TextBoxX11.Border.Class = "TextBoxBorder"
        Me.TextBoxX11.Location = New System.Drawing.Point(3, 96)
        Me.TextBoxX11.Name = "TextBoxX11"
        Me.TextBoxX11.ReadOnly = True
        Me.TextBoxX11.Size = New System.Drawing.Size(110, 22)
        Me.TextBoxX11.TabIndex = 443
        Me.TextBoxX11.Text = "Total"
        Me.TextBoxX11.WatermarkText = "Total"
        '
        'txtDis
        '
        '
        '
        '
        Me.txtDis.Border.Class = "TextBoxBorder"
        Me.txtDis.Location = New System.Drawing.Point(119, 40)
        Me.txtDis.Name = "txtDis"
        Me.txtDis.Size = New System.Drawing.Size(113, 22)
        Me.txtDis.TabIndex = 1
        Me.txtDis.WatermarkText = "0"
        '
        'lblLease
        '
        '
        '
        '
        Me.lblLease.Border.Class = "TextBoxBorder"
        Me.lblLease.Location = New System.Drawing.Point(3, 124)
        Me.lblLease.Name = "lblLease"
        Me.lblLease.ReadOnly = True
        Me.lblLease.Size = New System.Drawing.Size(110, 22)
        Me.lblLease.TabIndex = 444
        Me.lblLease.Text = "Old Balance"
        Me.lblLease.WatermarkText = "Old Balance"
        '
        'TextBoxX9
        '
        '
        '
        '
        Me.TextBoxX9.Border.Class = "TextBoxBorder"
        Me.TextBoxX9.Location = New System.Drawing.Point(3, 152)
        Me.TextBoxX9.Name = "TextBoxX9"
        Me.TextBoxX9.ReadOnly = True
        Me.TextBoxX9.Size = New System.Drawing.Size(110, 22)
        Me.TextBoxX9.TabIndex = 445
        Me.TextBoxX9.Text = "Cash Paid"
        Me.TextBoxX9.WatermarkText = "Cash Paid"
        '
        'TextBoxX8
        '
        '
        '
        '
        Me.TextBoxX8.Border.Class = "TextBoxBorder"
        Me.TextBoxX8.Location = New System.Drawing.Point(3, 180)
        Me.TextBoxX8.Name = "TextBoxX8"
        Me.TextBoxX8.ReadOnly = True
        Me.TextBoxX8.Size = New System.Drawing.Size(110, 22)
        Me.TextBoxX8.TabIndex = 446
        Me.TextBoxX8.Text = "Total Balance"
        Me.TextBoxX8.WatermarkText = "Total Balance"
        '
        'btnSearch
        '
        Me.btnSearch.Location = New System.Drawing.Point(1018, 31)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(75, 23)
        Me.btnSearch.TabIndex = 10
        Me.btnSearch.Text = "Search"
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'Search
        '
        Me.Search.Location = New System.Drawing.Point(887, 31)
        Me.Search.Name = "Search"
        Me.Search.Size = New System.Drawing.Size(125, 22)
        Me.Search.TabIndex = 9
        '
        'lblPurchase
        '
        Me.lblPurchase.AutoSize = True
        Me.lblPurchase.Location = New System.Drawing.Point(889, 61)
        Me.lblPurchase.Name = "lblPurchase"
        Me.lblPurchase.Size = New System.Drawing.Size(11, 16)
        Me.lblPurchase.TabIndex = 11
        Me.lblPurchase.Text = "."
        '
        'btnSubmit
        '
        Me.btnSubmit.Location = New System.Drawing.Point(763, 451)
        Me.btnSubmit.Name = "btnSubmit"
        Me.btnSubmit.Size = New System.Drawing.Size(75, 23)
        Me.btnSubmit.TabIndex = 3
        Me.btnSubmit.Text = "Submit"
        Me.btnSubmit.UseVisualStyleBackColor = True
        '
        'btnModify
        '
        Me.btnModify.Location = New System.Drawing.Point(838, 451)
        Me.btnModify.Name = "btnModify"
        Me.btnModify.Size = New System.Drawing.Size(67, 23)
        Me.btnModify.TabIndex = 13
        Me.btnModify.Text = "Modify"
        Me.btnModify.UseVisualStyleBackColor = True
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(908, 451)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(60, 23)
        Me.btnDelete.TabIndex = 14
        Me.btnDelete.Text = "Delete"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'lblMessage
        '
        Me.lblMessage.AutoSize = True
        Me.lblMessage.Location = New System.Drawing.Point(16, 467)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.Size = New System.Drawing.Size(11, 16)
        Me.lblMessage.TabIndex = 15
        Me.lblMessage.Text = "."
        '
        'lblPurchaseno
        '
        Me.lblPurchaseno.AutoSize = True
        Me.lblPurchaseno.Location = New System.Drawing.Point(15, 2)
        Me.lblPurchaseno.Name = "lblPurchaseno"
        Me.lblPurchaseno.Size = New System.Drawing.Size(11, 16)
        Me.lblPurchaseno.TabIndex = 16
        Me.lblPurchaseno.Text = "."
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(905, 7)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(59, 18)
        Me.Label8.TabIndex = 17
        Me.Label8.Text = "PDate:"
        '
        'dtp
        '
        Me.dtp.Location = New System.Drawing.Point(974, 3)
        Me.dtp.Name = "dtp"
        Me.dtp.Size = New System.Drawing.Size(116, 22)
        Me.dtp.TabIndex = 18
        '
        'chkExpChecker
        '
        Me.chkExpChecker.AutoSize = True
        Me.chkExpChecker.Location = New System.Drawing.Point(616, 108)
        Me.chkExpChecker.Name = "chkExpChecker"
        Me.chkExpChecker.Size = New System.Drawing.Size(112, 20)
        Me.chkExpChecker.TabIndex = 19
        Me.chkExpChecker.Text = "Less Expence"
        Me.chkExpChecker.UseVisualStyleBackColor = True
        '
        'btnGrid
        '
        Me.btnGrid.Location = New System.Drawing.Point(424, 40)
        Me.btnGrid.Name = "btnGrid"
        Me.btnGrid.Size = New System.Drawing.Size(30, 23)
        Me.btnGrid.TabIndex = 7
        Me.btnGrid.Text = "---"
        Me.btnGrid.UseVisualStyleBackColor = True
        '
        'btnclear
        '
        Me.btnclear.Location = New System.Drawing.Point(1030, 451)
        Me.btnclear.Name = "btnclear"
        Me.btnclear.Size = New System.Drawing.Size(62, 23)
        Me.btnclear.TabIndex = 20
        Me.btnclear.Text = "Clear"
        Me.btnclear.UseVisualStyleBackColor = True
        '
        'txtremarks
        '
        Me.txtremarks.Location = New System.Drawing.Point(545, 58)
        Me.txtremarks.Margin = New System.Windows.Forms.Padding(4)
        Me.txtremarks.Multiline = True
        Me.txtremarks.Name = "txtremarks"
        Me.txtremarks.Size = New System.Drawing.Size(306, 30)
        Me.txtremarks.TabIndex = 22
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Bookman Old Style", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(463, 63)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(83, 18)
        Me.Label10.TabIndex = 21
        Me.Label10.Text = "Remarks:"
        '
        'btnprint
        '
        Me.btnprint.Location = New System.Drawing.Point(970, 451)
        Me.btnprint.Name = "btnprint"
        Me.btnprint.Size = New System.Drawing.Size(58, 23)
        Me.btnprint.TabIndex = 23
        Me.btnprint.Text = "Print"
        Me.btnprint.UseVisualStyleBackColor = True
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 479)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1098, 25)
        Me.StatusStrip1.TabIndex = 215
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Font = New System.Drawing.Font("Bookman Old Style", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(184, 20)
        Me.ToolStripStatusLabel1.Text = "ToolStripStatusLabel1"
        '
        'pANEL2
        '
        Me.pANEL2.Controls.Add(Me.chkPartyAdvance)
        Me.pANEL2.Controls.Add(Me.chkLease)
        Me.pANEL2.Location = New System.Drawing.Point(157, -2)
        Me.pANEL2.Name = "pANEL2"
        Me.pANEL2.Size = New System.Drawing.Size(297, 40)
        Me.pANEL2.TabIndex = 216
        Me.pANEL2.TabStop = False
        '
        'chkPartyAdvance
        '
        Me.chkPartyAdvance.AutoSize = True
        Me.chkPartyAdvance.Location = New System.Drawing.Point(126, 15)
        Me.chkPartyAdvance.Name = "chkPartyAdvance"
        Me.chkPartyAdvance.Size = New System.Drawing.Size(114, 20)
        Me.chkPartyAdvance.TabIndex = 1
        Me.chkPartyAdvance.TabStop = True
        Me.chkPartyAdvance.Text = "Party Advance"
        Me.chkPartyAdvance.UseVisualStyleBackColor = True
        Me.chkPartyAdvance.Visible = False
        '
        'chkLease
        '
        Me.chkLease.AutoSize = True
        Me.chkLease.Location = New System.Drawing.Point(7, 15)
        Me.chkLease.Name = "chkLease"
        Me.chkLease.Size = New System.Drawing.Size(64, 20)
        Me.chkLease.TabIndex = 0
        Me.chkLease.TabStop = True
        Me.chkLease.Text = "Lease"
        Me.chkLease.UseVisualStyleBackColor = True
        Me.chkLease.Visible = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Bookman Old Style", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Green
        Me.Label11.Location = New System.Drawing.Point(854, 69)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(140, 18)
        Me.Label11.TabIndex = 217
        Me.Label11.Text = "Selected Vendor:"
        '
        'lblVendorType
        '
        Me.lblVendorType.AutoSize = True
        Me.lblVendorType.Font = New System.Drawing.Font("Bookman Old Style", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVendorType.ForeColor = System.Drawing.Color.Green
        Me.lblVendorType.Location = New System.Drawing.Point(999, 70)
        Me.lblVendorType.Name = "lblVendorType"
        Me.lblVendorType.Size = New System.Drawing.Size(13, 18)
        Me.lblVendorType.TabIndex = 218
        Me.lblVendorType.Text = "-"
        '
        'lblVendorDescription
        '
        Me.lblVendorDescription.AutoSize = True
        Me.lblVendorDescription.Font = New System.Drawing.Font("Bookman Old Style", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVendorDescription.ForeColor = System.Drawing.Color.Green
        Me.lblVendorDescription.Location = New System.Drawing.Point(858, 110)
        Me.lblVendorDescription.Name = "lblVendorDescription"
        Me.lblVendorDescription.Size = New System.Drawing.Size(13, 18)
        Me.lblVendorDescription.TabIndex = 219
        Me.lblVendorDescription.Text = "-"
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Slno"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 79
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Description"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 79
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Grade"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 79
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Quantity"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 78
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "Rate"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 79
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "Total"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 79
        '
        'lblPartyId
        '
        Me.lblPartyId.AutoSize = True
        Me.lblPartyId.Font = New System.Drawing.Font("Bookman Old Style", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPartyId.ForeColor = System.Drawing.Color.Green
        Me.lblPartyId.Location = New System.Drawing.Point(858, 87)
        Me.lblPartyId.Name = "lblPartyId"
        Me.lblPartyId.Size = New System.Drawing.Size(13, 18)
        Me.lblPartyId.TabIndex = 220
        Me.lblPartyId.Text = "-"
        Me.lblPartyId.Visible = False
        '
        'MangoPurchase
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1098, 504)
        Me.Controls.Add(Me.lblPartyId)
        Me.Controls.Add(Me.lblVendorDescription)
        Me.Controls.Add(Me.lblVendorType)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.pANEL2)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.btnprint)
        Me.Controls.Add(Me.txtremarks)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.btnclear)
        Me.Controls.Add(Me.btnGrid)
        Me.Controls.Add(Me.chkExpChecker)
        Me.Controls.Add(Me.dtp)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.lblPurchaseno)
        Me.Controls.Add(Me.lblMessage)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.btnModify)
        Me.Controls.Add(Me.btnSubmit)
        Me.Controls.Add(Me.lblPurchase)
        Me.Controls.Add(Me.btnSearch)
        Me.Controls.Add(Me.Search)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.dgv)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Phone)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.PartyAddress)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Party)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "MangoPurchase"
        Me.Text = "PURCHASE WITH LESS EXPENCE"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.pANEL2.ResumeLayout(False)
        Me.pANEL2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
