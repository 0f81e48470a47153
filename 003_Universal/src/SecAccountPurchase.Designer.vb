<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SecAccountPurchase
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
        Me.cboFromdb = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cboTodb = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.dtpFrom = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.dtpTo = New System.Windows.Forms.DateTimePicker()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.dgv = New System.Windows.Forms.DataGridView()
        Me.colslno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colSelect = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.colPdate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colpno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colinvoiceno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.coldealer = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.coltotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgviewitem = New System.Windows.Forms.DataGridView()
        Me.colcheck = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.colItemSlno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colcompany = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colitem = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colsubcat = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colbcode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colrack = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colqty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colup = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.coltax = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.coltaxamt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.coltotal1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colsp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colmrp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnTransfer = New System.Windows.Forms.Button()
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgviewitem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "From Company :"
        '
        'cboFromdb
        '
        Me.cboFromdb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFromdb.FormattingEnabled = True
        Me.cboFromdb.Location = New System.Drawing.Point(105, 12)
        Me.cboFromdb.Name = "cboFromdb"
        Me.cboFromdb.Size = New System.Drawing.Size(160, 21)
        Me.cboFromdb.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(280, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "To Company :"
        '
        'cboTodb
        '
        Me.cboTodb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTodb.FormattingEnabled = True
        Me.cboTodb.Location = New System.Drawing.Point(360, 12)
        Me.cboTodb.Name = "cboTodb"
        Me.cboTodb.Size = New System.Drawing.Size(160, 21)
        Me.cboTodb.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(535, 15)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "From :"
        '
        'dtpFrom
        '
        Me.dtpFrom.CustomFormat = "dd/MM/yyyy"
        Me.dtpFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFrom.Location = New System.Drawing.Point(575, 12)
        Me.dtpFrom.Name = "dtpFrom"
        Me.dtpFrom.Size = New System.Drawing.Size(110, 20)
        Me.dtpFrom.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(695, 15)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "To :"
        '
        'dtpTo
        '
        Me.dtpTo.CustomFormat = "dd/MM/yyyy"
        Me.dtpTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpTo.Location = New System.Drawing.Point(725, 12)
        Me.dtpTo.Name = "dtpTo"
        Me.dtpTo.Size = New System.Drawing.Size(110, 20)
        Me.dtpTo.TabIndex = 7
        '
        'btnSearch
        '
        Me.btnSearch.Location = New System.Drawing.Point(845, 8)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(90, 28)
        Me.btnSearch.TabIndex = 8
        Me.btnSearch.Text = "Search"
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'dgv
        '
        Me.dgv.AllowUserToAddRows = False
        Me.dgv.AllowUserToDeleteRows = False
        Me.dgv.BackgroundColor = System.Drawing.Color.White
        Me.dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colslno, Me.colSelect, Me.colPdate, Me.colpno, Me.colinvoiceno, Me.coldealer, Me.coltotal})
        Me.dgv.ReadOnly = True
        Me.dgv.RowHeadersVisible = False
        Me.dgv.Location = New System.Drawing.Point(12, 45)
        Me.dgv.Name = "dgv"
        Me.dgv.Size = New System.Drawing.Size(985, 200)
        Me.dgv.TabIndex = 9
        '
        'colslno
        '
        Me.colslno.HeaderText = "Slno"
        Me.colslno.Name = "colslno"
        Me.colslno.Width = 45
        '
        'colSelect
        '
        Me.colSelect.HeaderText = ""
        Me.colSelect.Name = "colSelect"
        Me.colSelect.Text = "Select"
        Me.colSelect.UseColumnTextForButtonValue = True
        Me.colSelect.Width = 70
        '
        'colPdate
        '
        Me.colPdate.HeaderText = "Date"
        Me.colPdate.Name = "colPdate"
        Me.colPdate.DefaultCellStyle.Format = "dd/MM/yyyy"
        Me.colPdate.Width = 85
        '
        'colpno
        '
        Me.colpno.HeaderText = "Purchase No"
        Me.colpno.Name = "colpno"
        Me.colpno.Width = 90
        '
        'colinvoiceno
        '
        Me.colinvoiceno.HeaderText = "Invoice No"
        Me.colinvoiceno.Name = "colinvoiceno"
        Me.colinvoiceno.Width = 100
        '
        'coldealer
        '
        Me.coldealer.HeaderText = "Distributor"
        Me.coldealer.Name = "coldealer"
        Me.coldealer.Width = 250
        '
        'coltotal
        '
        Me.coltotal.HeaderText = "Total Amt"
        Me.coltotal.Name = "coltotal"
        Me.coltotal.Width = 110
        '
        'dgviewitem
        '
        Me.dgviewitem.AllowUserToAddRows = False
        Me.dgviewitem.AllowUserToDeleteRows = False
        Me.dgviewitem.BackgroundColor = System.Drawing.Color.White
        Me.dgviewitem.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgviewitem.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colcheck, Me.colItemSlno, Me.colcompany, Me.colitem, Me.colsubcat, Me.colbcode, Me.colrack, Me.colqty, Me.colup, Me.coltax, Me.coltaxamt, Me.coltotal1, Me.colsp, Me.colmrp})
        Me.dgviewitem.RowHeadersVisible = False
        Me.dgviewitem.Location = New System.Drawing.Point(12, 255)
        Me.dgviewitem.Name = "dgviewitem"
        Me.dgviewitem.Size = New System.Drawing.Size(985, 250)
        Me.dgviewitem.TabIndex = 10
        '
        'colcheck
        '
        Me.colcheck.HeaderText = ""
        Me.colcheck.Name = "colcheck"
        Me.colcheck.ReadOnly = False
        Me.colcheck.Width = 30
        '
        'colItemSlno
        '
        Me.colItemSlno.HeaderText = "Slno"
        Me.colItemSlno.Name = "colItemSlno"
        Me.colItemSlno.ReadOnly = True
        Me.colItemSlno.Width = 40
        '
        'colcompany
        '
        Me.colcompany.HeaderText = "Company"
        Me.colcompany.Name = "colcompany"
        Me.colcompany.ReadOnly = True
        Me.colcompany.Width = 110
        '
        'colitem
        '
        Me.colitem.HeaderText = "Item"
        Me.colitem.Name = "colitem"
        Me.colitem.ReadOnly = True
        Me.colitem.Width = 150
        '
        'colsubcat
        '
        Me.colsubcat.HeaderText = "Sub Category"
        Me.colsubcat.Name = "colsubcat"
        Me.colsubcat.ReadOnly = True
        Me.colsubcat.Width = 90
        '
        'colbcode
        '
        Me.colbcode.HeaderText = "Batch Code"
        Me.colbcode.Name = "colbcode"
        Me.colbcode.ReadOnly = True
        Me.colbcode.Width = 80
        '
        'colrack
        '
        Me.colrack.HeaderText = "Rack"
        Me.colrack.Name = "colrack"
        Me.colrack.ReadOnly = True
        Me.colrack.Width = 50
        '
        'colqty
        '
        Me.colqty.HeaderText = "Qty"
        Me.colqty.Name = "colqty"
        Me.colqty.ReadOnly = True
        Me.colqty.Width = 55
        '
        'colup
        '
        Me.colup.HeaderText = "Rate"
        Me.colup.Name = "colup"
        Me.colup.ReadOnly = True
        Me.colup.Width = 65
        '
        'coltax
        '
        Me.coltax.HeaderText = "Tax %"
        Me.coltax.Name = "coltax"
        Me.coltax.ReadOnly = True
        Me.coltax.Width = 45
        '
        'coltaxamt
        '
        Me.coltaxamt.HeaderText = "Tax Amt"
        Me.coltaxamt.Name = "coltaxamt"
        Me.coltaxamt.ReadOnly = True
        Me.coltaxamt.Width = 65
        '
        'coltotal1
        '
        Me.coltotal1.HeaderText = "Total"
        Me.coltotal1.Name = "coltotal1"
        Me.coltotal1.ReadOnly = True
        Me.coltotal1.Width = 75
        '
        'colsp
        '
        Me.colsp.HeaderText = "S.Price"
        Me.colsp.Name = "colsp"
        Me.colsp.ReadOnly = True
        Me.colsp.Width = 65
        '
        'colmrp
        '
        Me.colmrp.HeaderText = "MRP"
        Me.colmrp.Name = "colmrp"
        Me.colmrp.ReadOnly = True
        Me.colmrp.Width = 60
        '
        'btnTransfer
        '
        Me.btnTransfer.Location = New System.Drawing.Point(12, 515)
        Me.btnTransfer.Name = "btnTransfer"
        Me.btnTransfer.Size = New System.Drawing.Size(120, 28)
        Me.btnTransfer.TabIndex = 11
        Me.btnTransfer.Text = "Transfer"
        Me.btnTransfer.UseVisualStyleBackColor = True
        '
        'SecAccountPurchase
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1010, 560)
        Me.Controls.Add(Me.btnTransfer)
        Me.Controls.Add(Me.dgviewitem)
        Me.Controls.Add(Me.dgv)
        Me.Controls.Add(Me.btnSearch)
        Me.Controls.Add(Me.dtpTo)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.dtpFrom)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cboTodb)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cboFromdb)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "SecAccountPurchase"
        Me.Text = "Secondary Account Purchase"
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgviewitem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboFromdb As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cboTodb As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dtpFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents dtpTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents dgv As System.Windows.Forms.DataGridView
    Friend WithEvents colslno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSelect As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents colPdate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colpno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colinvoiceno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents coldealer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents coltotal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgviewitem As System.Windows.Forms.DataGridView
    Friend WithEvents colcheck As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents colItemSlno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colcompany As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colitem As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colsubcat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colbcode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colrack As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colqty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colup As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents coltax As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents coltaxamt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents coltotal1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colsp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colmrp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnTransfer As System.Windows.Forms.Button
End Class
