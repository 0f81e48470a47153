<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class StockReport_By_Item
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
        Me.cbocompany = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cboitem = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cbosubcat = New System.Windows.Forms.ComboBox()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.btnExport = New System.Windows.Forms.Button()
        Me.dgv = New System.Windows.Forms.DataGridView()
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
        Me.colexpiry = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txttotal = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtlimit = New System.Windows.Forms.TextBox()
        Me.btnFewStock = New System.Windows.Forms.Button()
        Me.btnPrintFew = New System.Windows.Forms.Button()
        Me.dgvfew = New System.Windows.Forms.DataGridView()
        Me.colfitemcode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colfcompany = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colfitem = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colfsubcat = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colfqty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvfew, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Company"
        '
        'cbocompany
        '
        Me.cbocompany.FormattingEnabled = True
        Me.cbocompany.Location = New System.Drawing.Point(70, 12)
        Me.cbocompany.Name = "cbocompany"
        Me.cbocompany.Size = New System.Drawing.Size(150, 21)
        Me.cbocompany.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(235, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Item"
        '
        'cboitem
        '
        Me.cboitem.FormattingEnabled = True
        Me.cboitem.Location = New System.Drawing.Point(270, 12)
        Me.cboitem.Name = "cboitem"
        Me.cboitem.Size = New System.Drawing.Size(170, 21)
        Me.cboitem.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(455, 15)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Sub Category"
        '
        'cbosubcat
        '
        Me.cbosubcat.FormattingEnabled = True
        Me.cbosubcat.Location = New System.Drawing.Point(535, 12)
        Me.cbosubcat.Name = "cbosubcat"
        Me.cbosubcat.Size = New System.Drawing.Size(130, 21)
        Me.cbosubcat.TabIndex = 5
        '
        'btnSearch
        '
        Me.btnSearch.Location = New System.Drawing.Point(680, 8)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(90, 28)
        Me.btnSearch.TabIndex = 6
        Me.btnSearch.Text = "Search"
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(780, 8)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(90, 28)
        Me.btnPrint.TabIndex = 7
        Me.btnPrint.Text = "Print"
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'btnExport
        '
        Me.btnExport.Location = New System.Drawing.Point(880, 8)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(90, 28)
        Me.btnExport.TabIndex = 8
        Me.btnExport.Text = "Export"
        Me.btnExport.UseVisualStyleBackColor = True
        '
        'dgv
        '
        Me.dgv.AllowUserToAddRows = False
        Me.dgv.AllowUserToDeleteRows = False
        Me.dgv.BackgroundColor = System.Drawing.Color.White
        Me.dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colitemcode, Me.colcompany, Me.colitem, Me.colsubcat, Me.colbcode, Me.colrack, Me.colqty, Me.colpprice, Me.colsprice, Me.colmrp, Me.colexpiry})
        Me.dgv.ReadOnly = True
        Me.dgv.RowHeadersVisible = False
        Me.dgv.Location = New System.Drawing.Point(12, 45)
        Me.dgv.Name = "dgv"
        Me.dgv.Size = New System.Drawing.Size(985, 300)
        Me.dgv.TabIndex = 9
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
        Me.colitem.Width = 170
        '
        'colsubcat
        '
        Me.colsubcat.HeaderText = "Sub Category"
        Me.colsubcat.Name = "colsubcat"
        Me.colsubcat.Width = 110
        '
        'colbcode
        '
        Me.colbcode.HeaderText = "Batch Code"
        Me.colbcode.Name = "colbcode"
        Me.colbcode.Width = 90
        '
        'colrack
        '
        Me.colrack.HeaderText = "Rack"
        Me.colrack.Name = "colrack"
        Me.colrack.Width = 60
        '
        'colqty
        '
        Me.colqty.HeaderText = "Qty"
        Me.colqty.Name = "colqty"
        Me.colqty.Width = 70
        '
        'colpprice
        '
        Me.colpprice.HeaderText = "P.Price"
        Me.colpprice.Name = "colpprice"
        Me.colpprice.Width = 70
        '
        'colsprice
        '
        Me.colsprice.HeaderText = "S.Price"
        Me.colsprice.Name = "colsprice"
        Me.colsprice.Width = 70
        '
        'colmrp
        '
        Me.colmrp.HeaderText = "MRP"
        Me.colmrp.Name = "colmrp"
        Me.colmrp.Width = 70
        '
        'colexpiry
        '
        Me.colexpiry.HeaderText = "Expiry"
        Me.colexpiry.Name = "colexpiry"
        Me.colexpiry.Width = 80
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(780, 352)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Total Qty :"
        '
        'txttotal
        '
        Me.txttotal.Location = New System.Drawing.Point(850, 349)
        Me.txttotal.Name = "txttotal"
        Me.txttotal.ReadOnly = True
        Me.txttotal.Size = New System.Drawing.Size(100, 20)
        Me.txttotal.TabIndex = 11
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(12, 385)
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "Items with stock at or below"
        '
        'txtlimit
        '
        Me.txtlimit.Location = New System.Drawing.Point(175, 382)
        Me.txtlimit.Name = "txtlimit"
        Me.txtlimit.Size = New System.Drawing.Size(60, 20)
        Me.txtlimit.TabIndex = 13
        Me.txtlimit.Text = "5"
        '
        'btnFewStock
        '
        Me.btnFewStock.Location = New System.Drawing.Point(245, 378)
        Me.btnFewStock.Name = "btnFewStock"
        Me.btnFewStock.Size = New System.Drawing.Size(90, 28)
        Me.btnFewStock.TabIndex = 14
        Me.btnFewStock.Text = "Show"
        Me.btnFewStock.UseVisualStyleBackColor = True
        '
        'btnPrintFew
        '
        Me.btnPrintFew.Location = New System.Drawing.Point(345, 378)
        Me.btnPrintFew.Name = "btnPrintFew"
        Me.btnPrintFew.Size = New System.Drawing.Size(90, 28)
        Me.btnPrintFew.TabIndex = 15
        Me.btnPrintFew.Text = "Print"
        Me.btnPrintFew.UseVisualStyleBackColor = True
        '
        'dgvfew
        '
        Me.dgvfew.AllowUserToAddRows = False
        Me.dgvfew.AllowUserToDeleteRows = False
        Me.dgvfew.BackgroundColor = System.Drawing.Color.White
        Me.dgvfew.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvfew.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colfitemcode, Me.colfcompany, Me.colfitem, Me.colfsubcat, Me.colfqty})
        Me.dgvfew.ReadOnly = True
        Me.dgvfew.RowHeadersVisible = False
        Me.dgvfew.Location = New System.Drawing.Point(12, 415)
        Me.dgvfew.Name = "dgvfew"
        Me.dgvfew.Size = New System.Drawing.Size(985, 175)
        Me.dgvfew.TabIndex = 16
        '
        'colfitemcode
        '
        Me.colfitemcode.HeaderText = "Item Code"
        Me.colfitemcode.Name = "colfitemcode"
        Me.colfitemcode.Width = 100
        '
        'colfcompany
        '
        Me.colfcompany.HeaderText = "Company"
        Me.colfcompany.Name = "colfcompany"
        Me.colfcompany.Width = 180
        '
        'colfitem
        '
        Me.colfitem.HeaderText = "Item"
        Me.colfitem.Name = "colfitem"
        Me.colfitem.Width = 250
        '
        'colfsubcat
        '
        Me.colfsubcat.HeaderText = "Sub Category"
        Me.colfsubcat.Name = "colfsubcat"
        Me.colfsubcat.Width = 150
        '
        'colfqty
        '
        Me.colfqty.HeaderText = "Qty"
        Me.colfqty.Name = "colfqty"
        Me.colfqty.Width = 90
        '
        'StockReport_By_Item
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1010, 600)
        Me.Controls.Add(Me.dgvfew)
        Me.Controls.Add(Me.btnPrintFew)
        Me.Controls.Add(Me.btnFewStock)
        Me.Controls.Add(Me.txtlimit)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txttotal)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.dgv)
        Me.Controls.Add(Me.btnExport)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.btnSearch)
        Me.Controls.Add(Me.cbosubcat)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cboitem)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cbocompany)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "StockReport_By_Item"
        Me.Text = "Item Stock Report"
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvfew, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cbocompany As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cboitem As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cbosubcat As System.Windows.Forms.ComboBox
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents btnExport As System.Windows.Forms.Button
    Friend WithEvents dgv As System.Windows.Forms.DataGridView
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
    Friend WithEvents colexpiry As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txttotal As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtlimit As System.Windows.Forms.TextBox
    Friend WithEvents btnFewStock As System.Windows.Forms.Button
    Friend WithEvents btnPrintFew As System.Windows.Forms.Button
    Friend WithEvents dgvfew As System.Windows.Forms.DataGridView
    Friend WithEvents colfitemcode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colfcompany As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colfitem As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colfsubcat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colfqty As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
