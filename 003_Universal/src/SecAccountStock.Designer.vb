<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SecAccountStock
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
        Me.txtitem = New System.Windows.Forms.TextBox()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.dgv = New System.Windows.Forms.DataGridView()
        Me.colcheck = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.colitemcode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colcompany = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colitem = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colsubcat = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colbcode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colrack = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colqty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colpprice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colsprice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colmrp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.coltax = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.btnTransfer = New System.Windows.Forms.Button()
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
        Me.Label3.Text = "Item :"
        '
        'txtitem
        '
        Me.txtitem.Location = New System.Drawing.Point(575, 12)
        Me.txtitem.Name = "txtitem"
        Me.txtitem.Size = New System.Drawing.Size(160, 20)
        Me.txtitem.TabIndex = 5
        '
        'btnSearch
        '
        Me.btnSearch.Location = New System.Drawing.Point(750, 8)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(90, 28)
        Me.btnSearch.TabIndex = 6
        Me.btnSearch.Text = "Search"
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'dgv
        '
        Me.dgv.AllowUserToAddRows = False
        Me.dgv.AllowUserToDeleteRows = False
        Me.dgv.BackgroundColor = System.Drawing.Color.White
        Me.dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colcheck, Me.colitemcode, Me.colcompany, Me.colitem, Me.colsubcat, Me.colbcode, Me.colrack, Me.colqty, Me.colpprice, Me.colsprice, Me.colmrp, Me.coltax})
        Me.dgv.RowHeadersVisible = False
        Me.dgv.Location = New System.Drawing.Point(12, 45)
        Me.dgv.Name = "dgv"
        Me.dgv.Size = New System.Drawing.Size(985, 460)
        Me.dgv.TabIndex = 7
        '
        'colcheck
        '
        Me.colcheck.HeaderText = ""
        Me.colcheck.Name = "colcheck"
        Me.colcheck.ReadOnly = False
        Me.colcheck.Width = 30
        '
        'colitemcode
        '
        Me.colitemcode.HeaderText = "Item Code"
        Me.colitemcode.Name = "colitemcode"
        Me.colitemcode.ReadOnly = True
        Me.colitemcode.Width = 80
        '
        'colcompany
        '
        Me.colcompany.HeaderText = "Company"
        Me.colcompany.Name = "colcompany"
        Me.colcompany.ReadOnly = True
        Me.colcompany.Width = 120
        '
        'colitem
        '
        Me.colitem.HeaderText = "Item"
        Me.colitem.Name = "colitem"
        Me.colitem.ReadOnly = True
        Me.colitem.Width = 170
        '
        'colsubcat
        '
        Me.colsubcat.HeaderText = "Sub Category"
        Me.colsubcat.Name = "colsubcat"
        Me.colsubcat.ReadOnly = True
        Me.colsubcat.Width = 100
        '
        'colbcode
        '
        Me.colbcode.HeaderText = "Batch Code"
        Me.colbcode.Name = "colbcode"
        Me.colbcode.ReadOnly = True
        Me.colbcode.Width = 90
        '
        'colrack
        '
        Me.colrack.HeaderText = "Rack"
        Me.colrack.Name = "colrack"
        Me.colrack.ReadOnly = True
        Me.colrack.Width = 55
        '
        'colqty
        '
        Me.colqty.HeaderText = "Qty"
        Me.colqty.Name = "colqty"
        Me.colqty.ReadOnly = False
        Me.colqty.Width = 60
        '
        'colpprice
        '
        Me.colpprice.HeaderText = "P.Price"
        Me.colpprice.Name = "colpprice"
        Me.colpprice.ReadOnly = True
        Me.colpprice.Width = 70
        '
        'colsprice
        '
        Me.colsprice.HeaderText = "S.Price"
        Me.colsprice.Name = "colsprice"
        Me.colsprice.ReadOnly = True
        Me.colsprice.Width = 70
        '
        'colmrp
        '
        Me.colmrp.HeaderText = "MRP"
        Me.colmrp.Name = "colmrp"
        Me.colmrp.ReadOnly = True
        Me.colmrp.Width = 65
        '
        'coltax
        '
        Me.coltax.HeaderText = "Tax %"
        Me.coltax.Name = "coltax"
        Me.coltax.ReadOnly = True
        Me.coltax.Width = 50
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(150, 522)
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Tick the rows and set the quantity to move."
        '
        'btnTransfer
        '
        Me.btnTransfer.Location = New System.Drawing.Point(12, 515)
        Me.btnTransfer.Name = "btnTransfer"
        Me.btnTransfer.Size = New System.Drawing.Size(120, 28)
        Me.btnTransfer.TabIndex = 9
        Me.btnTransfer.Text = "Transfer"
        Me.btnTransfer.UseVisualStyleBackColor = True
        '
        'SecAccountStock
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1010, 560)
        Me.Controls.Add(Me.btnTransfer)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.dgv)
        Me.Controls.Add(Me.btnSearch)
        Me.Controls.Add(Me.txtitem)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cboTodb)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cboFromdb)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "SecAccountStock"
        Me.Text = "Secondary Account Stock"
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboFromdb As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cboTodb As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtitem As System.Windows.Forms.TextBox
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents dgv As System.Windows.Forms.DataGridView
    Friend WithEvents colcheck As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents colitemcode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colcompany As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colitem As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colsubcat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colbcode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colrack As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colqty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colpprice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colsprice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colmrp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents coltax As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents btnTransfer As System.Windows.Forms.Button
End Class
