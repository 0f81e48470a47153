<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FxPurchase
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
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.lblhead = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtno = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dtpdate = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtinvno = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtdist = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtplace = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtphone = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txttin = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtnarration = New System.Windows.Forms.TextBox()
        Me.txtfyear = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtitem = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtcompany = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtqty = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtprice = New System.Windows.Forms.TextBox()
        Me.btnadd = New System.Windows.Forms.Button()
        Me.btnremove = New System.Windows.Forms.Button()
        Me.dgvitems = New System.Windows.Forms.DataGridView()
        Me.colslno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colitem = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colcompany = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colqty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colprice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.coltotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtsubtotal = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtextra = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtdiscount = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtnet = New System.Windows.Forms.TextBox()
        Me.btnsave = New System.Windows.Forms.Button()
        Me.btnclear = New System.Windows.Forms.Button()
        Me.btnprint = New System.Windows.Forms.Button()
        Me.dgv = New System.Windows.Forms.DataGridView()
        Me.colpno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.coldate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colinvno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.coldist = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colnarration = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colnet = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dgvitems, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblhead
        '
        Me.lblhead.AutoSize = True
        Me.lblhead.Font = New System.Drawing.Font("Cambria", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblhead.ForeColor = System.Drawing.Color.Red
        Me.lblhead.Location = New System.Drawing.Point(15, 11)
        Me.lblhead.Name = "lblhead"
        Me.lblhead.TabIndex = 0
        Me.lblhead.Text = "Purchase Of Fixed Assets"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(15, 53)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Bill No :"
        '
        'txtno
        '
        Me.txtno.Location = New System.Drawing.Point(120, 50)
        Me.txtno.Name = "txtno"
        Me.txtno.ReadOnly = True
        Me.txtno.Size = New System.Drawing.Size(200, 20)
        Me.txtno.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(380, 53)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Date :"
        '
        'dtpdate
        '
        Me.dtpdate.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpdate.Location = New System.Drawing.Point(485, 50)
        Me.dtpdate.Name = "dtpdate"
        Me.dtpdate.Size = New System.Drawing.Size(200, 20)
        Me.dtpdate.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(15, 83)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Invoice No :"
        '
        'txtinvno
        '
        Me.txtinvno.Location = New System.Drawing.Point(120, 80)
        Me.txtinvno.Name = "txtinvno"
        Me.txtinvno.Size = New System.Drawing.Size(200, 20)
        Me.txtinvno.TabIndex = 6
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(380, 83)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Dealer :"
        '
        'txtdist
        '
        Me.txtdist.Location = New System.Drawing.Point(485, 80)
        Me.txtdist.Name = "txtdist"
        Me.txtdist.Size = New System.Drawing.Size(200, 20)
        Me.txtdist.TabIndex = 8
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(15, 113)
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Place :"
        '
        'txtplace
        '
        Me.txtplace.Location = New System.Drawing.Point(120, 110)
        Me.txtplace.Name = "txtplace"
        Me.txtplace.Size = New System.Drawing.Size(200, 20)
        Me.txtplace.TabIndex = 10
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(380, 113)
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Phone :"
        '
        'txtphone
        '
        Me.txtphone.Location = New System.Drawing.Point(485, 110)
        Me.txtphone.Name = "txtphone"
        Me.txtphone.Size = New System.Drawing.Size(200, 20)
        Me.txtphone.TabIndex = 12
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(15, 143)
        Me.Label7.Name = "Label7"
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "TIN / GSTIN :"
        '
        'txttin
        '
        Me.txttin.Location = New System.Drawing.Point(120, 140)
        Me.txttin.Name = "txttin"
        Me.txttin.Size = New System.Drawing.Size(200, 20)
        Me.txttin.TabIndex = 14
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(380, 143)
        Me.Label8.Name = "Label8"
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "Narration :"
        '
        'txtnarration
        '
        Me.txtnarration.Location = New System.Drawing.Point(485, 140)
        Me.txtnarration.Name = "txtnarration"
        Me.txtnarration.Size = New System.Drawing.Size(200, 20)
        Me.txtnarration.TabIndex = 16
        '
        'txtfyear
        '
        Me.txtfyear.Location = New System.Drawing.Point(700, 11)
        Me.txtfyear.Name = "txtfyear"
        Me.txtfyear.Size = New System.Drawing.Size(200, 20)
        Me.txtfyear.TabIndex = 17
        Me.txtfyear.Visible = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(15, 178)
        Me.Label9.Name = "Label9"
        Me.Label9.TabIndex = 18
        Me.Label9.Text = "Asset :"
        '
        'txtitem
        '
        Me.txtitem.Location = New System.Drawing.Point(60, 175)
        Me.txtitem.Name = "txtitem"
        Me.txtitem.Size = New System.Drawing.Size(170, 20)
        Me.txtitem.TabIndex = 19
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(240, 178)
        Me.Label10.Name = "Label10"
        Me.Label10.TabIndex = 20
        Me.Label10.Text = "Make :"
        '
        'txtcompany
        '
        Me.txtcompany.Location = New System.Drawing.Point(285, 175)
        Me.txtcompany.Name = "txtcompany"
        Me.txtcompany.Size = New System.Drawing.Size(110, 20)
        Me.txtcompany.TabIndex = 21
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(405, 178)
        Me.Label11.Name = "Label11"
        Me.Label11.TabIndex = 22
        Me.Label11.Text = "Qty :"
        '
        'txtqty
        '
        Me.txtqty.Location = New System.Drawing.Point(438, 175)
        Me.txtqty.Name = "txtqty"
        Me.txtqty.Size = New System.Drawing.Size(60, 20)
        Me.txtqty.TabIndex = 23
        Me.txtqty.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(508, 178)
        Me.Label12.Name = "Label12"
        Me.Label12.TabIndex = 24
        Me.Label12.Text = "Price :"
        '
        'txtprice
        '
        Me.txtprice.Location = New System.Drawing.Point(550, 175)
        Me.txtprice.Name = "txtprice"
        Me.txtprice.Size = New System.Drawing.Size(80, 20)
        Me.txtprice.TabIndex = 25
        Me.txtprice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnadd
        '
        Me.btnadd.Location = New System.Drawing.Point(640, 173)
        Me.btnadd.Name = "btnadd"
        Me.btnadd.Size = New System.Drawing.Size(60, 27)
        Me.btnadd.TabIndex = 26
        Me.btnadd.Text = "&Add"
        Me.btnadd.UseVisualStyleBackColor = True
        '
        'btnremove
        '
        Me.btnremove.Location = New System.Drawing.Point(705, 173)
        Me.btnremove.Name = "btnremove"
        Me.btnremove.Size = New System.Drawing.Size(70, 27)
        Me.btnremove.TabIndex = 27
        Me.btnremove.Text = "&Remove"
        Me.btnremove.UseVisualStyleBackColor = True
        '
        'dgvitems
        '
        Me.dgvitems.AllowUserToAddRows = False
        Me.dgvitems.AllowUserToDeleteRows = False
        Me.dgvitems.BackgroundColor = System.Drawing.Color.White
        Me.dgvitems.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvitems.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colslno, Me.colitem, Me.colcompany, Me.colqty, Me.colprice, Me.coltotal})
        Me.dgvitems.Location = New System.Drawing.Point(15, 205)
        Me.dgvitems.Name = "dgvitems"
        Me.dgvitems.ReadOnly = True
        Me.dgvitems.RowHeadersVisible = False
        Me.dgvitems.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvitems.Size = New System.Drawing.Size(760, 150)
        Me.dgvitems.TabIndex = 28
        '
        'colslno
        '
        Me.colslno.HeaderText = "Stock"
        Me.colslno.Name = "colslno"
        Me.colslno.Visible = False
        Me.colslno.Width = 50
        '
        'colitem
        '
        Me.colitem.HeaderText = "Asset"
        Me.colitem.Name = "colitem"
        Me.colitem.Width = 220
        '
        'colcompany
        '
        Me.colcompany.HeaderText = "Make"
        Me.colcompany.Name = "colcompany"
        Me.colcompany.Width = 150
        '
        'colqty
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.colqty.DefaultCellStyle = DataGridViewCellStyle1
        Me.colqty.HeaderText = "Qty"
        Me.colqty.Name = "colqty"
        Me.colqty.Width = 70
        '
        'colprice
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.Format = "N2"
        Me.colprice.DefaultCellStyle = DataGridViewCellStyle2
        Me.colprice.HeaderText = "Price"
        Me.colprice.Name = "colprice"
        Me.colprice.Width = 100
        '
        'coltotal
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.Format = "N2"
        Me.coltotal.DefaultCellStyle = DataGridViewCellStyle3
        Me.coltotal.HeaderText = "Total"
        Me.coltotal.Name = "coltotal"
        Me.coltotal.Width = 120
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(15, 367)
        Me.Label13.Name = "Label13"
        Me.Label13.TabIndex = 29
        Me.Label13.Text = "Sub Total :"
        '
        'txtsubtotal
        '
        Me.txtsubtotal.Location = New System.Drawing.Point(90, 365)
        Me.txtsubtotal.Name = "txtsubtotal"
        Me.txtsubtotal.ReadOnly = True
        Me.txtsubtotal.Size = New System.Drawing.Size(100, 20)
        Me.txtsubtotal.TabIndex = 30
        Me.txtsubtotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(205, 367)
        Me.Label14.Name = "Label14"
        Me.Label14.TabIndex = 31
        Me.Label14.Text = "Extra :"
        '
        'txtextra
        '
        Me.txtextra.Location = New System.Drawing.Point(250, 365)
        Me.txtextra.Name = "txtextra"
        Me.txtextra.Size = New System.Drawing.Size(80, 20)
        Me.txtextra.TabIndex = 32
        Me.txtextra.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(345, 367)
        Me.Label15.Name = "Label15"
        Me.Label15.TabIndex = 33
        Me.Label15.Text = "Discount :"
        '
        'txtdiscount
        '
        Me.txtdiscount.Location = New System.Drawing.Point(410, 365)
        Me.txtdiscount.Name = "txtdiscount"
        Me.txtdiscount.Size = New System.Drawing.Size(80, 20)
        Me.txtdiscount.TabIndex = 34
        Me.txtdiscount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(505, 367)
        Me.Label16.Name = "Label16"
        Me.Label16.TabIndex = 35
        Me.Label16.Text = "Net Amount :"
        '
        'txtnet
        '
        Me.txtnet.Location = New System.Drawing.Point(590, 365)
        Me.txtnet.Name = "txtnet"
        Me.txtnet.ReadOnly = True
        Me.txtnet.Size = New System.Drawing.Size(110, 20)
        Me.txtnet.TabIndex = 36
        Me.txtnet.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnsave
        '
        Me.btnsave.Location = New System.Drawing.Point(15, 395)
        Me.btnsave.Name = "btnsave"
        Me.btnsave.Size = New System.Drawing.Size(85, 27)
        Me.btnsave.TabIndex = 37
        Me.btnsave.Text = "&Save"
        Me.btnsave.UseVisualStyleBackColor = True
        '
        'btnclear
        '
        Me.btnclear.Location = New System.Drawing.Point(108, 395)
        Me.btnclear.Name = "btnclear"
        Me.btnclear.Size = New System.Drawing.Size(85, 27)
        Me.btnclear.TabIndex = 38
        Me.btnclear.Text = "&Clear"
        Me.btnclear.UseVisualStyleBackColor = True
        '
        'btnprint
        '
        Me.btnprint.Location = New System.Drawing.Point(201, 395)
        Me.btnprint.Name = "btnprint"
        Me.btnprint.Size = New System.Drawing.Size(85, 27)
        Me.btnprint.TabIndex = 39
        Me.btnprint.Text = "&Print"
        Me.btnprint.UseVisualStyleBackColor = True
        '
        'dgv
        '
        Me.dgv.AllowUserToAddRows = False
        Me.dgv.AllowUserToDeleteRows = False
        Me.dgv.BackgroundColor = System.Drawing.Color.White
        Me.dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colpno, Me.coldate, Me.colinvno, Me.coldist, Me.colnarration, Me.colnet})
        Me.dgv.Location = New System.Drawing.Point(15, 425)
        Me.dgv.Name = "dgv"
        Me.dgv.ReadOnly = True
        Me.dgv.RowHeadersVisible = False
        Me.dgv.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv.Size = New System.Drawing.Size(760, 160)
        Me.dgv.TabIndex = 40
        '
        'colpno
        '
        Me.colpno.HeaderText = "Bill No"
        Me.colpno.Name = "colpno"
        Me.colpno.Width = 70
        '
        'coldate
        '
        Me.coldate.HeaderText = "Date"
        Me.coldate.Name = "coldate"
        Me.coldate.Width = 85
        '
        'colinvno
        '
        Me.colinvno.HeaderText = "Invoice No"
        Me.colinvno.Name = "colinvno"
        Me.colinvno.Width = 90
        '
        'coldist
        '
        Me.coldist.HeaderText = "Dealer"
        Me.coldist.Name = "coldist"
        Me.coldist.Width = 200
        '
        'colnarration
        '
        Me.colnarration.HeaderText = "Narration"
        Me.colnarration.Name = "colnarration"
        Me.colnarration.Width = 170
        '
        'colnet
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.Format = "N2"
        Me.colnet.DefaultCellStyle = DataGridViewCellStyle4
        Me.colnet.HeaderText = "Net Amount"
        Me.colnet.Name = "colnet"
        Me.colnet.Width = 120
        '
        'FxPurchase
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(790, 605)
        Me.Controls.Add(Me.dgv)
        Me.Controls.Add(Me.btnprint)
        Me.Controls.Add(Me.btnclear)
        Me.Controls.Add(Me.btnsave)
        Me.Controls.Add(Me.txtnet)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.txtdiscount)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.txtextra)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.txtsubtotal)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.dgvitems)
        Me.Controls.Add(Me.btnremove)
        Me.Controls.Add(Me.btnadd)
        Me.Controls.Add(Me.txtprice)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.txtqty)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.txtcompany)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txtitem)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.txtfyear)
        Me.Controls.Add(Me.txtnarration)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txttin)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtphone)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtplace)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtdist)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtinvno)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.dtpdate)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtno)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblhead)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "FxPurchase"
        Me.Text = "Purchase"
        CType(Me.dgvitems, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblhead As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtno As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dtpdate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtinvno As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtdist As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtplace As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtphone As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txttin As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtnarration As System.Windows.Forms.TextBox
    Friend WithEvents txtfyear As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtitem As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtcompany As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtqty As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtprice As System.Windows.Forms.TextBox
    Friend WithEvents btnadd As System.Windows.Forms.Button
    Friend WithEvents btnremove As System.Windows.Forms.Button
    Friend WithEvents dgvitems As System.Windows.Forms.DataGridView
    Friend WithEvents colslno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colitem As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colcompany As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colqty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colprice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents coltotal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtsubtotal As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtextra As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtdiscount As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtnet As System.Windows.Forms.TextBox
    Friend WithEvents btnsave As System.Windows.Forms.Button
    Friend WithEvents btnclear As System.Windows.Forms.Button
    Friend WithEvents btnprint As System.Windows.Forms.Button
    Friend WithEvents dgv As System.Windows.Forms.DataGridView
    Friend WithEvents colpno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents coldate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colinvno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents coldist As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colnarration As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colnet As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
