<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PurchaseSaleOrder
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
        Me.lblpno = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dtp = New System.Windows.Forms.DateTimePicker()
        Me.lblParty = New System.Windows.Forms.Label()
        Me.cmbDist = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtnarration = New System.Windows.Forms.TextBox()
        Me.lblCategory = New System.Windows.Forms.Label()
        Me.cmbCatgeory = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cbocompany = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cboitem = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cbosubcat = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtqty = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtrate = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txttax = New System.Windows.Forms.TextBox()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.dgv = New System.Windows.Forms.DataGridView()
        Me.colcompany = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colitem = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colsubcat = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colqty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colrate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.coltaxper = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colamount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colremove = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txttotal = New System.Windows.Forms.TextBox()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnClear = New System.Windows.Forms.Button()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.txtName = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.dgvorders = New System.Windows.Forms.DataGridView()
        Me.colopen = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.colpno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colpdate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colparty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnProcess = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvorders, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Order No :"
        '
        'lblpno
        '
        Me.lblpno.AutoSize = True
        Me.lblpno.BackColor = System.Drawing.Color.Transparent
        Me.lblpno.Location = New System.Drawing.Point(80, 15)
        Me.lblpno.Name = "lblpno"
        Me.lblpno.TabIndex = 1
        Me.lblpno.Text = ""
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
        'lblParty
        '
        Me.lblParty.AutoSize = True
        Me.lblParty.BackColor = System.Drawing.Color.Transparent
        Me.lblParty.Location = New System.Drawing.Point(335, 15)
        Me.lblParty.Name = "lblParty"
        Me.lblParty.TabIndex = 4
        Me.lblParty.Text = "Distributor :"
        '
        'cmbDist
        '
        Me.cmbDist.FormattingEnabled = True
        Me.cmbDist.Location = New System.Drawing.Point(410, 12)
        Me.cmbDist.Name = "cmbDist"
        Me.cmbDist.Size = New System.Drawing.Size(200, 21)
        Me.cmbDist.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(625, 15)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Narration :"
        '
        'txtnarration
        '
        Me.txtnarration.Location = New System.Drawing.Point(690, 12)
        Me.txtnarration.Name = "txtnarration"
        Me.txtnarration.Size = New System.Drawing.Size(310, 20)
        Me.txtnarration.TabIndex = 7
        '
        'lblCategory
        '
        Me.lblCategory.AutoSize = True
        Me.lblCategory.BackColor = System.Drawing.Color.Transparent
        Me.lblCategory.Location = New System.Drawing.Point(12, 48)
        Me.lblCategory.Name = "lblCategory"
        Me.lblCategory.TabIndex = 8
        Me.lblCategory.Text = "Category :"
        Me.lblCategory.Visible = False
        '
        'cmbCatgeory
        '
        Me.cmbCatgeory.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCatgeory.FormattingEnabled = True
        Me.cmbCatgeory.Location = New System.Drawing.Point(75, 45)
        Me.cmbCatgeory.Name = "cmbCatgeory"
        Me.cmbCatgeory.Size = New System.Drawing.Size(110, 21)
        Me.cmbCatgeory.TabIndex = 9
        Me.cmbCatgeory.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(195, 48)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Company"
        '
        'cbocompany
        '
        Me.cbocompany.FormattingEnabled = True
        Me.cbocompany.Location = New System.Drawing.Point(250, 45)
        Me.cbocompany.Name = "cbocompany"
        Me.cbocompany.Size = New System.Drawing.Size(130, 21)
        Me.cbocompany.TabIndex = 11
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(390, 48)
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "Item"
        '
        'cboitem
        '
        Me.cboitem.FormattingEnabled = True
        Me.cboitem.Location = New System.Drawing.Point(420, 45)
        Me.cboitem.Name = "cboitem"
        Me.cboitem.Size = New System.Drawing.Size(170, 21)
        Me.cboitem.TabIndex = 13
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(600, 48)
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "Sub Category"
        '
        'cbosubcat
        '
        Me.cbosubcat.FormattingEnabled = True
        Me.cbosubcat.Location = New System.Drawing.Point(680, 45)
        Me.cbosubcat.Name = "cbosubcat"
        Me.cbosubcat.Size = New System.Drawing.Size(110, 21)
        Me.cbosubcat.TabIndex = 15
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(12, 80)
        Me.Label7.Name = "Label7"
        Me.Label7.TabIndex = 16
        Me.Label7.Text = "Qty"
        '
        'txtqty
        '
        Me.txtqty.Location = New System.Drawing.Point(40, 77)
        Me.txtqty.Name = "txtqty"
        Me.txtqty.Size = New System.Drawing.Size(70, 20)
        Me.txtqty.TabIndex = 17
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(125, 80)
        Me.Label8.Name = "Label8"
        Me.Label8.TabIndex = 18
        Me.Label8.Text = "Rate"
        '
        'txtrate
        '
        Me.txtrate.Location = New System.Drawing.Point(160, 77)
        Me.txtrate.Name = "txtrate"
        Me.txtrate.Size = New System.Drawing.Size(80, 20)
        Me.txtrate.TabIndex = 19
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(255, 80)
        Me.Label9.Name = "Label9"
        Me.Label9.TabIndex = 20
        Me.Label9.Text = "Tax %"
        '
        'txttax
        '
        Me.txttax.Location = New System.Drawing.Point(295, 77)
        Me.txttax.Name = "txttax"
        Me.txttax.Size = New System.Drawing.Size(50, 20)
        Me.txttax.TabIndex = 21
        '
        'btnAdd
        '
        Me.btnAdd.Location = New System.Drawing.Point(360, 73)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(90, 28)
        Me.btnAdd.TabIndex = 22
        Me.btnAdd.Text = "Add"
        Me.btnAdd.UseVisualStyleBackColor = True
        '
        'dgv
        '
        Me.dgv.AllowUserToAddRows = False
        Me.dgv.AllowUserToDeleteRows = False
        Me.dgv.BackgroundColor = System.Drawing.Color.White
        Me.dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colcompany, Me.colitem, Me.colsubcat, Me.colqty, Me.colrate, Me.coltaxper, Me.colamount, Me.colremove})
        Me.dgv.ReadOnly = True
        Me.dgv.RowHeadersVisible = False
        Me.dgv.Location = New System.Drawing.Point(12, 110)
        Me.dgv.Name = "dgv"
        Me.dgv.Size = New System.Drawing.Size(640, 350)
        Me.dgv.TabIndex = 23
        '
        'colcompany
        '
        Me.colcompany.HeaderText = "Company"
        Me.colcompany.Name = "colcompany"
        Me.colcompany.Width = 110
        '
        'colitem
        '
        Me.colitem.HeaderText = "Item"
        Me.colitem.Name = "colitem"
        Me.colitem.Width = 150
        '
        'colsubcat
        '
        Me.colsubcat.HeaderText = "Sub Category"
        Me.colsubcat.Name = "colsubcat"
        Me.colsubcat.Width = 90
        '
        'colqty
        '
        Me.colqty.HeaderText = "Qty"
        Me.colqty.Name = "colqty"
        Me.colqty.Width = 55
        '
        'colrate
        '
        Me.colrate.HeaderText = "Rate"
        Me.colrate.Name = "colrate"
        Me.colrate.Width = 65
        '
        'coltaxper
        '
        Me.coltaxper.HeaderText = "Tax %"
        Me.coltaxper.Name = "coltaxper"
        Me.coltaxper.Width = 45
        '
        'colamount
        '
        Me.colamount.HeaderText = "Amount"
        Me.colamount.Name = "colamount"
        Me.colamount.Width = 70
        '
        'colremove
        '
        Me.colremove.HeaderText = ""
        Me.colremove.Name = "colremove"
        Me.colremove.Text = "Remove"
        Me.colremove.UseColumnTextForButtonValue = True
        Me.colremove.Width = 50
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(470, 475)
        Me.Label10.Name = "Label10"
        Me.Label10.TabIndex = 24
        Me.Label10.Text = "Total :"
        '
        'txttotal
        '
        Me.txttotal.Location = New System.Drawing.Point(520, 472)
        Me.txttotal.Name = "txttotal"
        Me.txttotal.ReadOnly = True
        Me.txttotal.Size = New System.Drawing.Size(130, 20)
        Me.txttotal.TabIndex = 25
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(12, 505)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(90, 28)
        Me.btnSave.TabIndex = 26
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnClear
        '
        Me.btnClear.Location = New System.Drawing.Point(112, 505)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(90, 28)
        Me.btnClear.TabIndex = 27
        Me.btnClear.Text = "Clear"
        Me.btnClear.UseVisualStyleBackColor = True
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(212, 505)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(90, 28)
        Me.btnPrint.TabIndex = 28
        Me.btnPrint.Text = "Print"
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'txtName
        '
        Me.txtName.Border.Class = "TextBoxBorder"
        Me.txtName.Location = New System.Drawing.Point(665, 77)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(335, 20)
        Me.txtName.TabIndex = 29
        Me.txtName.WatermarkText = "Customer Name"
        '
        'dgvorders
        '
        Me.dgvorders.AllowUserToAddRows = False
        Me.dgvorders.AllowUserToDeleteRows = False
        Me.dgvorders.BackgroundColor = System.Drawing.Color.White
        Me.dgvorders.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvorders.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colopen, Me.colpno, Me.colpdate, Me.colparty})
        Me.dgvorders.ReadOnly = True
        Me.dgvorders.RowHeadersVisible = False
        Me.dgvorders.Location = New System.Drawing.Point(665, 110)
        Me.dgvorders.Name = "dgvorders"
        Me.dgvorders.Size = New System.Drawing.Size(335, 350)
        Me.dgvorders.TabIndex = 30
        '
        'colopen
        '
        Me.colopen.HeaderText = ""
        Me.colopen.Name = "colopen"
        Me.colopen.Text = "Open"
        Me.colopen.UseColumnTextForButtonValue = True
        Me.colopen.Width = 55
        '
        'colpno
        '
        Me.colpno.HeaderText = "Order No"
        Me.colpno.Name = "colpno"
        Me.colpno.Width = 75
        '
        'colpdate
        '
        Me.colpdate.HeaderText = "Date"
        Me.colpdate.Name = "colpdate"
        Me.colpdate.DefaultCellStyle.Format = "dd/MM/yyyy"
        Me.colpdate.Width = 75
        '
        'colparty
        '
        Me.colparty.HeaderText = "Party"
        Me.colparty.Name = "colparty"
        Me.colparty.Width = 125
        '
        'btnProcess
        '
        Me.btnProcess.Location = New System.Drawing.Point(810, 472)
        Me.btnProcess.Name = "btnProcess"
        Me.btnProcess.Size = New System.Drawing.Size(90, 28)
        Me.btnProcess.TabIndex = 31
        Me.btnProcess.Text = "Process"
        Me.btnProcess.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(910, 472)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(90, 28)
        Me.btnCancel.TabIndex = 32
        Me.btnCancel.Text = "Cancel Order"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'PurchaseSaleOrder
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1010, 560)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnProcess)
        Me.Controls.Add(Me.dgvorders)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.btnClear)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.txttotal)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.dgv)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.txttax)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.txtrate)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txtqty)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.cbosubcat)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.cboitem)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.cbocompany)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.cmbCatgeory)
        Me.Controls.Add(Me.lblCategory)
        Me.Controls.Add(Me.txtnarration)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cmbDist)
        Me.Controls.Add(Me.lblParty)
        Me.Controls.Add(Me.dtp)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblpno)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "PurchaseSaleOrder"
        Me.Text = "Order"
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvorders, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblpno As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dtp As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblParty As System.Windows.Forms.Label
    Friend WithEvents cmbDist As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtnarration As System.Windows.Forms.TextBox
    Friend WithEvents lblCategory As System.Windows.Forms.Label
    Friend WithEvents cmbCatgeory As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cbocompany As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cboitem As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cbosubcat As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtqty As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtrate As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txttax As System.Windows.Forms.TextBox
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents dgv As System.Windows.Forms.DataGridView
    Friend WithEvents colcompany As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colitem As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colsubcat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colqty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colrate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents coltaxper As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colamount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colremove As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txttotal As System.Windows.Forms.TextBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents txtName As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents dgvorders As System.Windows.Forms.DataGridView
    Friend WithEvents colopen As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents colpno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colpdate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colparty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnProcess As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class
