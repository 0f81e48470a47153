<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class QuotationEntry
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
        Me.lblentryno = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dtp = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtname = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtphone = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cbocaption = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtaddress = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtremarks = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cbocompany = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cboitem = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cbosubcat = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cbobatch = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtqty = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtprice = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtmrp = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txttax = New System.Windows.Forms.TextBox()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.dgv = New System.Windows.Forms.DataGridView()
        Me.colitemcode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colcompany = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colitem = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colsubcat = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colbatch = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colqty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colprice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colmrp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.coltax = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.coltotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colremove = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txttotal = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.cboentryno = New System.Windows.Forms.ComboBox()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnModify = New System.Windows.Forms.Button()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.btnClear = New System.Windows.Forms.Button()
        Me.btnPrint = New System.Windows.Forms.Button()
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
        Me.Label1.Text = "Entry No :"
        '
        'lblentryno
        '
        Me.lblentryno.AutoSize = True
        Me.lblentryno.BackColor = System.Drawing.Color.Transparent
        Me.lblentryno.Location = New System.Drawing.Point(80, 15)
        Me.lblentryno.Name = "lblentryno"
        Me.lblentryno.TabIndex = 1
        Me.lblentryno.Text = ""
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(170, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Date :"
        '
        'dtp
        '
        Me.dtp.CustomFormat = "dd/MM/yyyy"
        Me.dtp.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp.Location = New System.Drawing.Point(210, 12)
        Me.dtp.Name = "dtp"
        Me.dtp.Size = New System.Drawing.Size(110, 20)
        Me.dtp.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(335, 15)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Name :"
        '
        'txtname
        '
        Me.txtname.Location = New System.Drawing.Point(380, 12)
        Me.txtname.Name = "txtname"
        Me.txtname.Size = New System.Drawing.Size(200, 20)
        Me.txtname.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(595, 15)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Phone :"
        '
        'txtphone
        '
        Me.txtphone.Location = New System.Drawing.Point(640, 12)
        Me.txtphone.Name = "txtphone"
        Me.txtphone.Size = New System.Drawing.Size(130, 20)
        Me.txtphone.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(785, 15)
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Caption :"
        '
        'cbocaption
        '
        Me.cbocaption.Items.AddRange(New Object() {"QUOTATION", "ESTIMATE", "PROFORMA INVOICE"})
        Me.cbocaption.FormattingEnabled = True
        Me.cbocaption.Location = New System.Drawing.Point(845, 12)
        Me.cbocaption.Name = "cbocaption"
        Me.cbocaption.Size = New System.Drawing.Size(150, 21)
        Me.cbocaption.TabIndex = 9
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(12, 45)
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Address :"
        '
        'txtaddress
        '
        Me.txtaddress.Location = New System.Drawing.Point(80, 42)
        Me.txtaddress.Name = "txtaddress"
        Me.txtaddress.Size = New System.Drawing.Size(300, 20)
        Me.txtaddress.TabIndex = 11
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(395, 45)
        Me.Label7.Name = "Label7"
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Remarks :"
        '
        'txtremarks
        '
        Me.txtremarks.Location = New System.Drawing.Point(460, 42)
        Me.txtremarks.Name = "txtremarks"
        Me.txtremarks.Size = New System.Drawing.Size(320, 20)
        Me.txtremarks.TabIndex = 13
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(12, 78)
        Me.Label8.Name = "Label8"
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "Company"
        '
        'cbocompany
        '
        Me.cbocompany.FormattingEnabled = True
        Me.cbocompany.Location = New System.Drawing.Point(12, 95)
        Me.cbocompany.Name = "cbocompany"
        Me.cbocompany.Size = New System.Drawing.Size(130, 21)
        Me.cbocompany.TabIndex = 15
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(150, 78)
        Me.Label9.Name = "Label9"
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "Item"
        '
        'cboitem
        '
        Me.cboitem.FormattingEnabled = True
        Me.cboitem.Location = New System.Drawing.Point(150, 95)
        Me.cboitem.Name = "cboitem"
        Me.cboitem.Size = New System.Drawing.Size(170, 21)
        Me.cboitem.TabIndex = 17
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(328, 78)
        Me.Label10.Name = "Label10"
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "Sub Category"
        '
        'cbosubcat
        '
        Me.cbosubcat.FormattingEnabled = True
        Me.cbosubcat.Location = New System.Drawing.Point(328, 95)
        Me.cbosubcat.Name = "cbosubcat"
        Me.cbosubcat.Size = New System.Drawing.Size(110, 21)
        Me.cbosubcat.TabIndex = 19
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(446, 78)
        Me.Label11.Name = "Label11"
        Me.Label11.TabIndex = 20
        Me.Label11.Text = "Batch"
        '
        'cbobatch
        '
        Me.cbobatch.FormattingEnabled = True
        Me.cbobatch.Location = New System.Drawing.Point(446, 95)
        Me.cbobatch.Name = "cbobatch"
        Me.cbobatch.Size = New System.Drawing.Size(100, 21)
        Me.cbobatch.TabIndex = 21
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Location = New System.Drawing.Point(554, 78)
        Me.Label12.Name = "Label12"
        Me.Label12.TabIndex = 22
        Me.Label12.Text = "Qty"
        '
        'txtqty
        '
        Me.txtqty.Location = New System.Drawing.Point(554, 95)
        Me.txtqty.Name = "txtqty"
        Me.txtqty.Size = New System.Drawing.Size(60, 20)
        Me.txtqty.TabIndex = 23
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Location = New System.Drawing.Point(622, 78)
        Me.Label13.Name = "Label13"
        Me.Label13.TabIndex = 24
        Me.Label13.Text = "Price"
        '
        'txtprice
        '
        Me.txtprice.Location = New System.Drawing.Point(622, 95)
        Me.txtprice.Name = "txtprice"
        Me.txtprice.Size = New System.Drawing.Size(75, 20)
        Me.txtprice.TabIndex = 25
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Location = New System.Drawing.Point(705, 78)
        Me.Label14.Name = "Label14"
        Me.Label14.TabIndex = 26
        Me.Label14.Text = "MRP"
        '
        'txtmrp
        '
        Me.txtmrp.Location = New System.Drawing.Point(705, 95)
        Me.txtmrp.Name = "txtmrp"
        Me.txtmrp.Size = New System.Drawing.Size(70, 20)
        Me.txtmrp.TabIndex = 27
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Location = New System.Drawing.Point(783, 78)
        Me.Label15.Name = "Label15"
        Me.Label15.TabIndex = 28
        Me.Label15.Text = "Tax %"
        '
        'txttax
        '
        Me.txttax.Location = New System.Drawing.Point(783, 95)
        Me.txttax.Name = "txttax"
        Me.txttax.Size = New System.Drawing.Size(50, 20)
        Me.txttax.TabIndex = 29
        '
        'btnAdd
        '
        Me.btnAdd.Location = New System.Drawing.Point(845, 91)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(90, 28)
        Me.btnAdd.TabIndex = 30
        Me.btnAdd.Text = "Add"
        Me.btnAdd.UseVisualStyleBackColor = True
        '
        'dgv
        '
        Me.dgv.AllowUserToAddRows = False
        Me.dgv.AllowUserToDeleteRows = False
        Me.dgv.BackgroundColor = System.Drawing.Color.White
        Me.dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colitemcode, Me.colcompany, Me.colitem, Me.colsubcat, Me.colbatch, Me.colqty, Me.colprice, Me.colmrp, Me.coltax, Me.coltotal, Me.colremove})
        Me.dgv.ReadOnly = True
        Me.dgv.RowHeadersVisible = False
        Me.dgv.Location = New System.Drawing.Point(12, 125)
        Me.dgv.Name = "dgv"
        Me.dgv.Size = New System.Drawing.Size(985, 330)
        Me.dgv.TabIndex = 31
        '
        'colitemcode
        '
        Me.colitemcode.HeaderText = "Item Code"
        Me.colitemcode.Name = "colitemcode"
        Me.colitemcode.Width = 80
        '
        'colcompany
        '
        Me.colcompany.HeaderText = "Company"
        Me.colcompany.Name = "colcompany"
        Me.colcompany.Width = 120
        '
        'colitem
        '
        Me.colitem.HeaderText = "Item"
        Me.colitem.Name = "colitem"
        Me.colitem.Width = 180
        '
        'colsubcat
        '
        Me.colsubcat.HeaderText = "Sub Category"
        Me.colsubcat.Name = "colsubcat"
        Me.colsubcat.Width = 110
        '
        'colbatch
        '
        Me.colbatch.HeaderText = "Batch"
        Me.colbatch.Name = "colbatch"
        Me.colbatch.Width = 90
        '
        'colqty
        '
        Me.colqty.HeaderText = "Qty"
        Me.colqty.Name = "colqty"
        Me.colqty.Width = 60
        '
        'colprice
        '
        Me.colprice.HeaderText = "Price"
        Me.colprice.Name = "colprice"
        Me.colprice.Width = 80
        '
        'colmrp
        '
        Me.colmrp.HeaderText = "MRP"
        Me.colmrp.Name = "colmrp"
        Me.colmrp.Width = 75
        '
        'coltax
        '
        Me.coltax.HeaderText = "Tax %"
        Me.coltax.Name = "coltax"
        Me.coltax.Width = 55
        '
        'coltotal
        '
        Me.coltotal.HeaderText = "Total"
        Me.coltotal.Name = "coltotal"
        Me.coltotal.Width = 90
        '
        'colremove
        '
        Me.colremove.HeaderText = ""
        Me.colremove.Name = "colremove"
        Me.colremove.Text = "Remove"
        Me.colremove.UseColumnTextForButtonValue = True
        Me.colremove.Width = 60
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Location = New System.Drawing.Point(800, 470)
        Me.Label16.Name = "Label16"
        Me.Label16.TabIndex = 32
        Me.Label16.Text = "Total :"
        '
        'txttotal
        '
        Me.txttotal.Location = New System.Drawing.Point(850, 467)
        Me.txttotal.Name = "txttotal"
        Me.txttotal.ReadOnly = True
        Me.txttotal.Size = New System.Drawing.Size(145, 20)
        Me.txttotal.TabIndex = 33
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Location = New System.Drawing.Point(12, 470)
        Me.Label17.Name = "Label17"
        Me.Label17.TabIndex = 34
        Me.Label17.Text = "Entry No :"
        '
        'cboentryno
        '
        Me.cboentryno.FormattingEnabled = True
        Me.cboentryno.Location = New System.Drawing.Point(80, 467)
        Me.cboentryno.Name = "cboentryno"
        Me.cboentryno.Size = New System.Drawing.Size(120, 21)
        Me.cboentryno.TabIndex = 35
        '
        'btnSearch
        '
        Me.btnSearch.Location = New System.Drawing.Point(210, 463)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(90, 28)
        Me.btnSearch.TabIndex = 36
        Me.btnSearch.Text = "Search"
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(12, 510)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(90, 28)
        Me.btnSave.TabIndex = 37
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnModify
        '
        Me.btnModify.Location = New System.Drawing.Point(112, 510)
        Me.btnModify.Name = "btnModify"
        Me.btnModify.Size = New System.Drawing.Size(90, 28)
        Me.btnModify.TabIndex = 38
        Me.btnModify.Text = "Modify"
        Me.btnModify.UseVisualStyleBackColor = True
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(212, 510)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(90, 28)
        Me.btnDelete.TabIndex = 39
        Me.btnDelete.Text = "Delete"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'btnClear
        '
        Me.btnClear.Location = New System.Drawing.Point(312, 510)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(90, 28)
        Me.btnClear.TabIndex = 40
        Me.btnClear.Text = "Clear"
        Me.btnClear.UseVisualStyleBackColor = True
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(412, 510)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(90, 28)
        Me.btnPrint.TabIndex = 41
        Me.btnPrint.Text = "Print"
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'QuotationEntry
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1010, 560)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.btnClear)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.btnModify)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnSearch)
        Me.Controls.Add(Me.cboentryno)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.txttotal)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.dgv)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.txttax)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.txtmrp)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.txtprice)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.txtqty)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.cbobatch)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.cbosubcat)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.cboitem)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.cbocompany)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txtremarks)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtaddress)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.cbocaption)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtphone)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtname)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.dtp)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblentryno)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "QuotationEntry"
        Me.Text = "Quotation"
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblentryno As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dtp As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtname As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtphone As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cbocaption As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtaddress As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtremarks As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cbocompany As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cboitem As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents cbosubcat As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cbobatch As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtqty As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtprice As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtmrp As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txttax As System.Windows.Forms.TextBox
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents dgv As System.Windows.Forms.DataGridView
    Friend WithEvents colitemcode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colcompany As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colitem As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colsubcat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colbatch As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colqty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colprice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colmrp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents coltax As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents coltotal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colremove As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txttotal As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents cboentryno As System.Windows.Forms.ComboBox
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnModify As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents btnPrint As System.Windows.Forms.Button
End Class
