Partial Class MangoSales
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txtmt2 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.btnprint = New System.Windows.Forms.Button
        Me.txtremarks = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.btnclear = New System.Windows.Forms.Button
        Me.btnGrid = New System.Windows.Forms.Button
        Me.txtTotalBal = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtmt1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtNetamt = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtCashpaid = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.chkExpChecker = New System.Windows.Forms.CheckBox
        Me.dtp = New System.Windows.Forms.DateTimePicker
        Me.Label8 = New System.Windows.Forms.Label
        Me.lblPurchaseno = New System.Windows.Forms.Label
        Me.lblMessage = New System.Windows.Forms.Label
        Me.txtmt3 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.btnDelete = New System.Windows.Forms.Button
        Me.btnModify = New System.Windows.Forms.Button
        Me.btnSubmit = New System.Windows.Forms.Button
        Me.lblPurchase = New System.Windows.Forms.Label
        Me.btnSearch = New System.Windows.Forms.Button
        Me.Search = New System.Windows.Forms.TextBox
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.lblTotalQty = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtMTV7 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtMTV6 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtMTV5 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtMTV4 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtMTV3 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtMTV2 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtMTV1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtmt7 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtmt6 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtmt5 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtmt4 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.lblLoadedDate = New System.Windows.Forms.Label
        Me.lblLoadSlno = New System.Windows.Forms.Label
        Me.lblStatus = New System.Windows.Forms.Label
        Me.TextBoxX14 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtOldBal = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TextBoxX13 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtTotal = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TextBoxX12 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtExpense = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TextBoxX11 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtDis = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TextBoxX10 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TextBoxX9 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TextBoxX8 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.btnAdd = New System.Windows.Forms.Button
        Me.Label7 = New System.Windows.Forms.Label
        Me.Quantity = New System.Windows.Forms.TextBox
        Me.dgv = New System.Windows.Forms.DataGridView
        Me.Slno = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Description = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Grade = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Qty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colUnit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colContainer = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colpcs = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Rate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Total = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colbtnRemove = New System.Windows.Forms.DataGridViewButtonColumn
        Me.ItemRate = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.TXTPCS = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.chkContainer = New System.Windows.Forms.CheckBox
        Me.Unit = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Item_Grade = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Item_Description = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Address1 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Party1 = New System.Windows.Forms.TextBox
        Me.Phone1 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.VehicleNo = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Pkgs = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtmt2
        '
        Me.txtmt2.Location = New System.Drawing.Point(4, 55)
        Me.txtmt2.Margin = New System.Windows.Forms.Padding(4)
        Me.txtmt2.Name = "txtmt2"
        Me.txtmt2.Size = New System.Drawing.Size(175, 16)
        Me.txtmt2.TabIndex = 2
        Me.txtmt2.WatermarkText = "Purpose2"
        '
        'btnprint
        '
        Me.btnprint.Location = New System.Drawing.Point(1034, 600)
        Me.btnprint.Margin = New System.Windows.Forms.Padding(4)
        Me.btnprint.Name = "btnprint"
        Me.btnprint.Size = New System.Drawing.Size(77, 27)
        Me.btnprint.TabIndex = 48
        Me.btnprint.Text = "Print"
        Me.btnprint.UseVisualStyleBackColor = True
        '
        'txtremarks
        '
        Me.txtremarks.Location = New System.Drawing.Point(567, 79)
        Me.txtremarks.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.txtremarks.Multiline = True
        Me.txtremarks.Name = "txtremarks"
        Me.txtremarks.Size = New System.Drawing.Size(355, 40)
        Me.txtremarks.TabIndex = 3
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(462, 92)
        Me.Label10.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(81, 18)
        Me.Label10.TabIndex = 46
        Me.Label10.Text = "Remarks:"
        '
        'btnclear
        '
        Me.btnclear.Location = New System.Drawing.Point(1116, 600)
        Me.btnclear.Margin = New System.Windows.Forms.Padding(4)
        Me.btnclear.Name = "btnclear"
        Me.btnclear.Size = New System.Drawing.Size(83, 27)
        Me.btnclear.TabIndex = 45
        Me.btnclear.Text = "Clear"
        Me.btnclear.UseVisualStyleBackColor = True
        '
        'btnGrid
        '
        Me.btnGrid.Location = New System.Drawing.Point(414, 32)
        Me.btnGrid.Margin = New System.Windows.Forms.Padding(4)
        Me.btnGrid.Name = "btnGrid"
        Me.btnGrid.Size = New System.Drawing.Size(40, 25)
        Me.btnGrid.TabIndex = 33
        Me.btnGrid.Text = "---"
        Me.btnGrid.UseVisualStyleBackColor = True
        '
        'txtTotalBal
        '
        Me.txtTotalBal.Border.Class = "TextBoxBorder"
        Me.txtTotalBal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalBal.Location = New System.Drawing.Point(131, 249)
        Me.txtTotalBal.Margin = New System.Windows.Forms.Padding(4)
        Me.txtTotalBal.Name = "txtTotalBal"
        Me.txtTotalBal.ReadOnly = True
        Me.txtTotalBal.Size = New System.Drawing.Size(95, 22)
        Me.txtTotalBal.TabIndex = 6
        Me.txtTotalBal.WatermarkText = "0"
        '
        'txtmt1
        '
        Me.txtmt1.Border.Class = "TextBoxBorder"
        Me.txtmt1.Location = New System.Drawing.Point(4, 17)
        Me.txtmt1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtmt1.Name = "txtmt1"
        Me.txtmt1.Size = New System.Drawing.Size(175, 23)
        Me.txtmt1.TabIndex = 0
        Me.txtmt1.WatermarkText = "Purpose1"
        '
        'txtNetamt
        '
        Me.txtNetamt.Border.Class = "TextBoxBorder"
        Me.txtNetamt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNetamt.Location = New System.Drawing.Point(131, 17)
        Me.txtNetamt.Margin = New System.Windows.Forms.Padding(4)
        Me.txtNetamt.Name = "txtNetamt"
        Me.txtNetamt.ReadOnly = True
        Me.txtNetamt.Size = New System.Drawing.Size(95, 22)
        Me.txtNetamt.TabIndex = 0
        Me.txtNetamt.WatermarkText = "0"
        '
        'txtCashpaid
        '
        Me.txtCashpaid.Border.Class = "TextBoxBorder"
        Me.txtCashpaid.Location = New System.Drawing.Point(131, 210)
        Me.txtCashpaid.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCashpaid.Name = "txtCashpaid"
        Me.txtCashpaid.Size = New System.Drawing.Size(95, 23)
        Me.txtCashpaid.TabIndex = 5
        Me.txtCashpaid.WatermarkText = "0"
        '
        'chkExpChecker
        '
        Me.chkExpChecker.AutoSize = True
        Me.chkExpChecker.Location = New System.Drawing.Point(817, 173)
        Me.chkExpChecker.Margin = New System.Windows.Forms.Padding(4)
        Me.chkExpChecker.Name = "chkExpChecker"
        Me.chkExpChecker.Size = New System.Drawing.Size(115, 22)
        Me.chkExpChecker.TabIndex = 44
        Me.chkExpChecker.Text = "Less Expence"
        Me.chkExpChecker.UseVisualStyleBackColor = True
        '
        'dtp
        '
        Me.dtp.Location = New System.Drawing.Point(1004, 15)
        Me.dtp.Margin = New System.Windows.Forms.Padding(4)
        Me.dtp.Name = "dtp"
        Me.dtp.Size = New System.Drawing.Size(179, 23)
        Me.dtp.TabIndex = 4
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(934, 20)
        Me.Label8.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(59, 18)
        Me.Label8.TabIndex = 42
        Me.Label8.Text = "BDate:"
        '
        'lblPurchaseno
        '
        Me.lblPurchaseno.AutoSize = True
        Me.lblPurchaseno.Location = New System.Drawing.Point(5, 9)
        Me.lblPurchaseno.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPurchaseno.Name = "lblPurchaseno"
        Me.lblPurchaseno.Size = New System.Drawing.Size(12, 18)
        Me.lblPurchaseno.TabIndex = 41
        Me.lblPurchaseno.Text = "."
        '
        'lblMessage
        '
        Me.lblMessage.AutoSize = True
        Me.lblMessage.Location = New System.Drawing.Point(5, 647)
        Me.lblMessage.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.Size = New System.Drawing.Size(12, 18)
        Me.lblMessage.TabIndex = 40
        Me.lblMessage.Text = "."
        '
        'txtmt3
        '
        Me.txtmt3.Location = New System.Drawing.Point(4, 94)
        Me.txtmt3.Margin = New System.Windows.Forms.Padding(4)
        Me.txtmt3.Name = "txtmt3"
        Me.txtmt3.Size = New System.Drawing.Size(175, 16)
        Me.txtmt3.TabIndex = 4
        Me.txtmt3.WatermarkText = "Purpose3"
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(951, 600)
        Me.btnDelete.Margin = New System.Windows.Forms.Padding(4)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(80, 27)
        Me.btnDelete.TabIndex = 39
        Me.btnDelete.Text = "Delete"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'btnModify
        '
        Me.btnModify.Location = New System.Drawing.Point(858, 600)
        Me.btnModify.Margin = New System.Windows.Forms.Padding(4)
        Me.btnModify.Name = "btnModify"
        Me.btnModify.Size = New System.Drawing.Size(89, 27)
        Me.btnModify.TabIndex = 38
        Me.btnModify.Text = "Modify"
        Me.btnModify.UseVisualStyleBackColor = True
        '
        'btnSubmit
        '
        Me.btnSubmit.Location = New System.Drawing.Point(758, 600)
        Me.btnSubmit.Margin = New System.Windows.Forms.Padding(4)
        Me.btnSubmit.Name = "btnSubmit"
        Me.btnSubmit.Size = New System.Drawing.Size(100, 27)
        Me.btnSubmit.TabIndex = 29
        Me.btnSubmit.Text = "Submit"
        Me.btnSubmit.UseVisualStyleBackColor = True
        '
        'lblPurchase
        '
        Me.lblPurchase.AutoSize = True
        Me.lblPurchase.Location = New System.Drawing.Point(1072, 108)
        Me.lblPurchase.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPurchase.Name = "lblPurchase"
        Me.lblPurchase.Size = New System.Drawing.Size(12, 18)
        Me.lblPurchase.TabIndex = 37
        Me.lblPurchase.Text = "."
        '
        'btnSearch
        '
        Me.btnSearch.Location = New System.Drawing.Point(1083, 53)
        Me.btnSearch.Margin = New System.Windows.Forms.Padding(4)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(100, 27)
        Me.btnSearch.TabIndex = 36
        Me.btnSearch.Text = "Search"
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'Search
        '
        Me.Search.Location = New System.Drawing.Point(937, 53)
        Me.Search.Margin = New System.Windows.Forms.Padding(4)
        Me.Search.Name = "Search"
        Me.Search.Size = New System.Drawing.Size(138, 23)
        Me.Search.TabIndex = 35
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Location = New System.Drawing.Point(728, 203)
        Me.SplitContainer1.Margin = New System.Windows.Forms.Padding(4)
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
        Me.SplitContainer1.Panel2.Controls.Add(Me.lblLoadedDate)
        Me.SplitContainer1.Panel2.Controls.Add(Me.lblLoadSlno)
        Me.SplitContainer1.Panel2.Controls.Add(Me.lblStatus)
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
        Me.SplitContainer1.Panel2.Controls.Add(Me.TextBoxX10)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TextBoxX9)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TextBoxX8)
        Me.SplitContainer1.Size = New System.Drawing.Size(518, 388)
        Me.SplitContainer1.SplitterDistance = 278
        Me.SplitContainer1.SplitterWidth = 5
        Me.SplitContainer1.TabIndex = 34
        '
        'lblTotalQty
        '
        Me.lblTotalQty.AutoSize = True
        Me.lblTotalQty.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalQty.Location = New System.Drawing.Point(127, 328)
        Me.lblTotalQty.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTotalQty.Name = "lblTotalQty"
        Me.lblTotalQty.Size = New System.Drawing.Size(13, 18)
        Me.lblTotalQty.TabIndex = 441
        Me.lblTotalQty.Text = "."
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(12, 328)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(82, 18)
        Me.Label9.TabIndex = 440
        Me.Label9.Text = "Total Qty:"
        '
        'txtMTV7
        '
        Me.txtMTV7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMTV7.Location = New System.Drawing.Point(191, 249)
        Me.txtMTV7.Margin = New System.Windows.Forms.Padding(4)
        Me.txtMTV7.Name = "txtMTV7"
        Me.txtMTV7.ReadOnly = True
        Me.txtMTV7.Size = New System.Drawing.Size(68, 15)
        Me.txtMTV7.TabIndex = 439
        Me.txtMTV7.WatermarkText = "0"
        '
        'txtMTV6
        '
        Me.txtMTV6.Location = New System.Drawing.Point(191, 210)
        Me.txtMTV6.Margin = New System.Windows.Forms.Padding(4)
        Me.txtMTV6.Name = "txtMTV6"
        Me.txtMTV6.Size = New System.Drawing.Size(68, 16)
        Me.txtMTV6.TabIndex = 11
        Me.txtMTV6.WatermarkText = "0"
        '
        'txtMTV5
        '
        Me.txtMTV5.Location = New System.Drawing.Point(191, 172)
        Me.txtMTV5.Margin = New System.Windows.Forms.Padding(4)
        Me.txtMTV5.Name = "txtMTV5"
        Me.txtMTV5.Size = New System.Drawing.Size(68, 16)
        Me.txtMTV5.TabIndex = 9
        Me.txtMTV5.WatermarkText = "0"
        '
        'txtMTV4
        '
        Me.txtMTV4.Location = New System.Drawing.Point(191, 133)
        Me.txtMTV4.Margin = New System.Windows.Forms.Padding(4)
        Me.txtMTV4.Name = "txtMTV4"
        Me.txtMTV4.Size = New System.Drawing.Size(68, 16)
        Me.txtMTV4.TabIndex = 7
        Me.txtMTV4.WatermarkText = "0"
        '
        'txtMTV3
        '
        Me.txtMTV3.Location = New System.Drawing.Point(191, 94)
        Me.txtMTV3.Margin = New System.Windows.Forms.Padding(4)
        Me.txtMTV3.Name = "txtMTV3"
        Me.txtMTV3.Size = New System.Drawing.Size(68, 16)
        Me.txtMTV3.TabIndex = 5
        Me.txtMTV3.WatermarkText = "0"
        '
        'txtMTV2
        '
        Me.txtMTV2.Location = New System.Drawing.Point(191, 55)
        Me.txtMTV2.Margin = New System.Windows.Forms.Padding(4)
        Me.txtMTV2.Name = "txtMTV2"
        Me.txtMTV2.Size = New System.Drawing.Size(68, 16)
        Me.txtMTV2.TabIndex = 3
        Me.txtMTV2.WatermarkText = "0"
        '
        'txtMTV1
        '
        Me.txtMTV1.Location = New System.Drawing.Point(191, 21)
        Me.txtMTV1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtMTV1.Name = "txtMTV1"
        Me.txtMTV1.Size = New System.Drawing.Size(68, 16)
        Me.txtMTV1.TabIndex = 1
        Me.txtMTV1.WatermarkText = "0"
        '
        'txtmt7
        '
        Me.txtmt7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtmt7.Location = New System.Drawing.Point(4, 249)
        Me.txtmt7.Margin = New System.Windows.Forms.Padding(4)
        Me.txtmt7.Name = "txtmt7"
        Me.txtmt7.ReadOnly = True
        Me.txtmt7.Size = New System.Drawing.Size(175, 15)
        Me.txtmt7.TabIndex = 432
        Me.txtmt7.Text = "Total Expense"
        Me.txtmt7.WatermarkText = "Total Expense"
        '
        'txtmt6
        '
        Me.txtmt6.Location = New System.Drawing.Point(4, 210)
        Me.txtmt6.Margin = New System.Windows.Forms.Padding(4)
        Me.txtmt6.Name = "txtmt6"
        Me.txtmt6.Size = New System.Drawing.Size(175, 16)
        Me.txtmt6.TabIndex = 10
        Me.txtmt6.WatermarkText = "Purpose6"
        '
        'txtmt5
        '
        Me.txtmt5.Location = New System.Drawing.Point(4, 172)
        Me.txtmt5.Margin = New System.Windows.Forms.Padding(4)
        Me.txtmt5.Name = "txtmt5"
        Me.txtmt5.Size = New System.Drawing.Size(175, 16)
        Me.txtmt5.TabIndex = 8
        Me.txtmt5.WatermarkText = "Purpose5"
        '
        'txtmt4
        '
        Me.txtmt4.Location = New System.Drawing.Point(4, 133)
        Me.txtmt4.Margin = New System.Windows.Forms.Padding(4)
        Me.txtmt4.Name = "txtmt4"
        Me.txtmt4.Size = New System.Drawing.Size(175, 16)
        Me.txtmt4.TabIndex = 6
        Me.txtmt4.WatermarkText = "Purpose4"
        '
        'lblLoadedDate
        '
        Me.lblLoadedDate.AutoSize = True
        Me.lblLoadedDate.Location = New System.Drawing.Point(13, 359)
        Me.lblLoadedDate.Name = "lblLoadedDate"
        Me.lblLoadedDate.Size = New System.Drawing.Size(13, 18)
        Me.lblLoadedDate.TabIndex = 449
        Me.lblLoadedDate.Text = "-"
        '
        'lblLoadSlno
        '
        Me.lblLoadSlno.AutoSize = True
        Me.lblLoadSlno.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblLoadSlno.Location = New System.Drawing.Point(145, 328)
        Me.lblLoadSlno.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLoadSlno.Name = "lblLoadSlno"
        Me.lblLoadSlno.Size = New System.Drawing.Size(28, 18)
        Me.lblLoadSlno.TabIndex = 448
        Me.lblLoadSlno.Text = "NO"
        '
        'lblStatus
        '
        Me.lblStatus.AutoSize = True
        Me.lblStatus.ForeColor = System.Drawing.Color.Red
        Me.lblStatus.Location = New System.Drawing.Point(13, 328)
        Me.lblStatus.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(28, 18)
        Me.lblStatus.TabIndex = 447
        Me.lblStatus.Text = "NO"
        '
        'TextBoxX14
        '
        Me.TextBoxX14.Border.Class = "TextBoxBorder"
        Me.TextBoxX14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxX14.Location = New System.Drawing.Point(11, 17)
        Me.TextBoxX14.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxX14.Name = "TextBoxX14"
        Me.TextBoxX14.ReadOnly = True
        Me.TextBoxX14.Size = New System.Drawing.Size(110, 22)
        Me.TextBoxX14.TabIndex = 440
        Me.TextBoxX14.Text = "Net Amount"
        Me.TextBoxX14.WatermarkText = "Net Amount"
        '
        'txtOldBal
        '
        Me.txtOldBal.Border.Class = "TextBoxBorder"
        Me.txtOldBal.Location = New System.Drawing.Point(131, 172)
        Me.txtOldBal.Margin = New System.Windows.Forms.Padding(4)
        Me.txtOldBal.Name = "txtOldBal"
        Me.txtOldBal.ReadOnly = True
        Me.txtOldBal.Size = New System.Drawing.Size(95, 23)
        Me.txtOldBal.TabIndex = 4
        Me.txtOldBal.WatermarkText = "0"
        '
        'TextBoxX13
        '
        Me.TextBoxX13.Border.Class = "TextBoxBorder"
        Me.TextBoxX13.Location = New System.Drawing.Point(11, 55)
        Me.TextBoxX13.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxX13.Name = "TextBoxX13"
        Me.TextBoxX13.ReadOnly = True
        Me.TextBoxX13.Size = New System.Drawing.Size(110, 23)
        Me.TextBoxX13.TabIndex = 441
        Me.TextBoxX13.Text = "Discount"
        Me.TextBoxX13.WatermarkText = "Discount"
        '
        'txtTotal
        '
        Me.txtTotal.Border.Class = "TextBoxBorder"
        Me.txtTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotal.Location = New System.Drawing.Point(131, 133)
        Me.txtTotal.Margin = New System.Windows.Forms.Padding(4)
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.ReadOnly = True
        Me.txtTotal.Size = New System.Drawing.Size(95, 22)
        Me.txtTotal.TabIndex = 3
        Me.txtTotal.WatermarkText = "0"
        '
        'TextBoxX12
        '
        Me.TextBoxX12.Border.Class = "TextBoxBorder"
        Me.TextBoxX12.Location = New System.Drawing.Point(11, 94)
        Me.TextBoxX12.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxX12.Name = "TextBoxX12"
        Me.TextBoxX12.ReadOnly = True
        Me.TextBoxX12.Size = New System.Drawing.Size(110, 23)
        Me.TextBoxX12.TabIndex = 442
        Me.TextBoxX12.Text = "Expenses"
        Me.TextBoxX12.WatermarkText = "Expenses"
        '
        'txtExpense
        '
        Me.txtExpense.Border.Class = "TextBoxBorder"
        Me.txtExpense.Location = New System.Drawing.Point(131, 94)
        Me.txtExpense.Margin = New System.Windows.Forms.Padding(4)
        Me.txtExpense.Name = "txtExpense"
        Me.txtExpense.ReadOnly = True
        Me.txtExpense.Size = New System.Drawing.Size(95, 23)
        Me.txtExpense.TabIndex = 2
        Me.txtExpense.WatermarkText = "0"
        '
        'TextBoxX11
        '
        Me.TextBoxX11.Border.Class = "TextBoxBorder"
        Me.TextBoxX11.Location = New System.Drawing.Point(11, 133)
        Me.TextBoxX11.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxX11.Name = "TextBoxX11"
        Me.TextBoxX11.ReadOnly = True
        Me.TextBoxX11.Size = New System.Drawing.Size(110, 23)
        Me.TextBoxX11.TabIndex = 443
        Me.TextBoxX11.Text = "Bill Value"
        Me.TextBoxX11.WatermarkText = "Total"
        '
        'txtDis
        '
        Me.txtDis.Border.Class = "TextBoxBorder"
        Me.txtDis.Location = New System.Drawing.Point(131, 55)
        Me.txtDis.Margin = New System.Windows.Forms.Padding(4)
        Me.txtDis.Name = "txtDis"
        Me.txtDis.Size = New System.Drawing.Size(95, 23)
        Me.txtDis.TabIndex = 1
        Me.txtDis.WatermarkText = "0"
        '
        'TextBoxX10
        '
        Me.TextBoxX10.Border.Class = "TextBoxBorder"
        Me.TextBoxX10.Location = New System.Drawing.Point(11, 172)
        Me.TextBoxX10.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxX10.Name = "TextBoxX10"
        Me.TextBoxX10.ReadOnly = True
        Me.TextBoxX10.Size = New System.Drawing.Size(110, 23)
        Me.TextBoxX10.TabIndex = 444
        Me.TextBoxX10.Text = "Old Balance"
        Me.TextBoxX10.WatermarkText = "Old Balance"
        '
        'TextBoxX9
        '
        Me.TextBoxX9.Border.Class = "TextBoxBorder"
        Me.TextBoxX9.Location = New System.Drawing.Point(11, 210)
        Me.TextBoxX9.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxX9.Name = "TextBoxX9"
        Me.TextBoxX9.ReadOnly = True
        Me.TextBoxX9.Size = New System.Drawing.Size(110, 23)
        Me.TextBoxX9.TabIndex = 445
        Me.TextBoxX9.Text = "Cash Paid"
        Me.TextBoxX9.WatermarkText = "Cash Paid"
        '
        'TextBoxX8
        '
        Me.TextBoxX8.Border.Class = "TextBoxBorder"
        Me.TextBoxX8.Location = New System.Drawing.Point(11, 249)
        Me.TextBoxX8.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxX8.Name = "TextBoxX8"
        Me.TextBoxX8.ReadOnly = True
        Me.TextBoxX8.Size = New System.Drawing.Size(110, 23)
        Me.TextBoxX8.TabIndex = 446
        Me.TextBoxX8.Text = "Total Balance"
        Me.TextBoxX8.WatermarkText = "Total Balance"
        '
        'btnAdd
        '
        Me.btnAdd.Location = New System.Drawing.Point(716, 30)
        Me.btnAdd.Margin = New System.Windows.Forms.Padding(4)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(47, 26)
        Me.btnAdd.TabIndex = 6
        Me.btnAdd.Text = "Add"
        Me.btnAdd.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(617, 6)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(38, 18)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Rate"
        '
        'Quantity
        '
        Me.Quantity.Location = New System.Drawing.Point(317, 33)
        Me.Quantity.Margin = New System.Windows.Forms.Padding(4)
        Me.Quantity.Name = "Quantity"
        Me.Quantity.Size = New System.Drawing.Size(81, 23)
        Me.Quantity.TabIndex = 2
        Me.Quantity.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'dgv
        '
        Me.dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgv.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Slno, Me.Description, Me.Grade, Me.Qty, Me.colUnit, Me.colContainer, Me.colpcs, Me.Rate, Me.Total, Me.colbtnRemove})
        Me.dgv.Location = New System.Drawing.Point(8, 204)
        Me.dgv.Margin = New System.Windows.Forms.Padding(4)
        Me.dgv.Name = "dgv"
        Me.dgv.Size = New System.Drawing.Size(712, 394)
        Me.dgv.TabIndex = 32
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
        'colUnit
        '
        Me.colUnit.HeaderText = "Unit"
        Me.colUnit.Name = "colUnit"
        Me.colUnit.ReadOnly = True
        '
        'colContainer
        '
        Me.colContainer.HeaderText = "Container"
        Me.colContainer.Name = "colContainer"
        Me.colContainer.ReadOnly = True
        '
        'colpcs
        '
        Me.colpcs.HeaderText = "Pcs"
        Me.colpcs.Name = "colpcs"
        '
        'Rate
        '
        Me.Rate.HeaderText = "Rate"
        Me.Rate.Name = "Rate"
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
        Me.colbtnRemove.Text = "Remove"
        Me.colbtnRemove.UseColumnTextForButtonValue = True
        '
        'ItemRate
        '
        Me.ItemRate.Location = New System.Drawing.Point(616, 33)
        Me.ItemRate.Margin = New System.Windows.Forms.Padding(4)
        Me.ItemRate.Name = "ItemRate"
        Me.ItemRate.Size = New System.Drawing.Size(95, 23)
        Me.ItemRate.TabIndex = 5
        Me.ItemRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(19, 72)
        Me.Label1.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(81, 18)
        Me.Label1.TabIndex = 24
        Me.Label1.Text = "Bill From:"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.TXTPCS)
        Me.Panel1.Controls.Add(Me.Label15)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.chkContainer)
        Me.Panel1.Controls.Add(Me.Unit)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.btnAdd)
        Me.Panel1.Controls.Add(Me.ItemRate)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Quantity)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Item_Grade)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Item_Description)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Location = New System.Drawing.Point(8, 130)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(772, 65)
        Me.Panel1.TabIndex = 31
        '
        'TXTPCS
        '
        Me.TXTPCS.Location = New System.Drawing.Point(554, 33)
        Me.TXTPCS.Margin = New System.Windows.Forms.Padding(4)
        Me.TXTPCS.Name = "TXTPCS"
        Me.TXTPCS.Size = New System.Drawing.Size(56, 23)
        Me.TXTPCS.TabIndex = 11
        Me.TXTPCS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(564, 8)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(30, 18)
        Me.Label15.TabIndex = 12
        Me.Label15.Text = "Pcs"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(478, 3)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(75, 18)
        Me.Label12.TabIndex = 10
        Me.Label12.Text = "Container"
        '
        'chkContainer
        '
        Me.chkContainer.AutoSize = True
        Me.chkContainer.Location = New System.Drawing.Point(487, 36)
        Me.chkContainer.Margin = New System.Windows.Forms.Padding(4)
        Me.chkContainer.Name = "chkContainer"
        Me.chkContainer.Size = New System.Drawing.Size(50, 22)
        Me.chkContainer.TabIndex = 4
        Me.chkContainer.Text = "Box"
        Me.chkContainer.UseVisualStyleBackColor = True
        '
        'Unit
        '
        Me.Unit.Location = New System.Drawing.Point(406, 33)
        Me.Unit.Margin = New System.Windows.Forms.Padding(4)
        Me.Unit.Name = "Unit"
        Me.Unit.Size = New System.Drawing.Size(76, 23)
        Me.Unit.TabIndex = 3
        Me.Unit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(411, 6)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(37, 18)
        Me.Label11.TabIndex = 7
        Me.Label11.Text = "Unit"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(321, 6)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(65, 18)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "Quantity"
        '
        'Item_Grade
        '
        Me.Item_Grade.Location = New System.Drawing.Point(243, 33)
        Me.Item_Grade.Margin = New System.Windows.Forms.Padding(4)
        Me.Item_Grade.Name = "Item_Grade"
        Me.Item_Grade.Size = New System.Drawing.Size(64, 23)
        Me.Item_Grade.TabIndex = 1
        Me.Item_Grade.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(247, 6)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(47, 18)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Grade"
        '
        'Item_Description
        '
        Me.Item_Description.Location = New System.Drawing.Point(9, 33)
        Me.Item_Description.Margin = New System.Windows.Forms.Padding(4)
        Me.Item_Description.Name = "Item_Description"
        Me.Item_Description.Size = New System.Drawing.Size(227, 23)
        Me.Item_Description.TabIndex = 0
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(5, 6)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(84, 18)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Description"
        '
        'Address1
        '
        Me.Address1.Location = New System.Drawing.Point(566, 18)
        Me.Address1.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.Address1.Multiline = True
        Me.Address1.Name = "Address1"
        Me.Address1.Size = New System.Drawing.Size(355, 58)
        Me.Address1.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(457, 32)
        Me.Label2.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(74, 18)
        Me.Label2.TabIndex = 28
        Me.Label2.Text = "Address:"
        '
        'Party1
        '
        Me.Party1.Location = New System.Drawing.Point(136, 73)
        Me.Party1.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.Party1.Name = "Party1"
        Me.Party1.Size = New System.Drawing.Size(316, 23)
        Me.Party1.TabIndex = 1
        '
        'Phone1
        '
        Me.Phone1.Location = New System.Drawing.Point(136, 34)
        Me.Phone1.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.Phone1.Name = "Phone1"
        Me.Phone1.Size = New System.Drawing.Size(272, 23)
        Me.Phone1.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(46, 36)
        Me.Label3.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(61, 18)
        Me.Label3.TabIndex = 30
        Me.Label3.Text = "Phone:"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(934, 93)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(87, 18)
        Me.Label13.TabIndex = 49
        Me.Label13.Text = "Vehicle No.:"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(934, 124)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(43, 18)
        Me.Label14.TabIndex = 50
        Me.Label14.Text = "Pkgs:"
        '
        'VehicleNo
        '
        Me.VehicleNo.Border.Class = "TextBoxBorder"
        Me.VehicleNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VehicleNo.Location = New System.Drawing.Point(1029, 93)
        Me.VehicleNo.Margin = New System.Windows.Forms.Padding(4)
        Me.VehicleNo.Name = "VehicleNo"
        Me.VehicleNo.Size = New System.Drawing.Size(154, 22)
        Me.VehicleNo.TabIndex = 447
        Me.VehicleNo.WatermarkText = "0"
        '
        'Pkgs
        '
        Me.Pkgs.Border.Class = "TextBoxBorder"
        Me.Pkgs.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pkgs.Location = New System.Drawing.Point(1029, 123)
        Me.Pkgs.Margin = New System.Windows.Forms.Padding(4)
        Me.Pkgs.Name = "Pkgs"
        Me.Pkgs.Size = New System.Drawing.Size(154, 22)
        Me.Pkgs.TabIndex = 448
        Me.Pkgs.WatermarkText = "0"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 633)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Padding = New System.Windows.Forms.Padding(1, 0, 19, 0)
        Me.StatusStrip1.Size = New System.Drawing.Size(1259, 22)
        Me.StatusStrip1.TabIndex = 449
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(121, 17)
        Me.ToolStripStatusLabel1.Text = "ToolStripStatusLabel1"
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
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "Rate"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.Width = 65
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "Total"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Width = 66
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "Total"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Width = 67
        '
        'MangoSales
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1259, 655)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.Pkgs)
        Me.Controls.Add(Me.VehicleNo)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.SplitContainer1)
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
        Me.Controls.Add(Me.dgv)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Address1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Party1)
        Me.Controls.Add(Me.Phone1)
        Me.Controls.Add(Me.Label3)
        Me.Font = New System.Drawing.Font("Bookman Old Style", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "MangoSales"
        Me.Text = ":: MANGO SALES ::"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
