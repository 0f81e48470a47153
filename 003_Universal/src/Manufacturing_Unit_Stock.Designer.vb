<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Manufacturing_Unit_Stock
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
        Me.btnRefresh = New System.Windows.Forms.Button()
        Me.btnExport = New System.Windows.Forms.Button()
        Me.dgv = New System.Windows.Forms.DataGridView()
        Me.colSelect = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.colmfid = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colmake = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colproduct = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colsubcat = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunits = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dgv1 = New System.Windows.Forms.DataGridView()
        Me.colitemcode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colcompany = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colitem = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colsubcat1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colperunit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colstock = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunits1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(12, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Products and the units their raw material in stock makes"
        '
        'btnRefresh
        '
        Me.btnRefresh.Location = New System.Drawing.Point(800, 6)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(90, 28)
        Me.btnRefresh.TabIndex = 1
        Me.btnRefresh.Text = "Refresh"
        Me.btnRefresh.UseVisualStyleBackColor = True
        '
        'btnExport
        '
        Me.btnExport.Location = New System.Drawing.Point(900, 6)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(90, 28)
        Me.btnExport.TabIndex = 2
        Me.btnExport.Text = "Export"
        Me.btnExport.UseVisualStyleBackColor = True
        '
        'dgv
        '
        Me.dgv.AllowUserToAddRows = False
        Me.dgv.AllowUserToDeleteRows = False
        Me.dgv.BackgroundColor = System.Drawing.Color.White
        Me.dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colSelect, Me.colmfid, Me.colmake, Me.colproduct, Me.colsubcat, Me.colunits})
        Me.dgv.ReadOnly = True
        Me.dgv.RowHeadersVisible = False
        Me.dgv.Location = New System.Drawing.Point(12, 35)
        Me.dgv.Name = "dgv"
        Me.dgv.Size = New System.Drawing.Size(985, 220)
        Me.dgv.TabIndex = 3
        '
        'colSelect
        '
        Me.colSelect.HeaderText = ""
        Me.colSelect.Name = "colSelect"
        Me.colSelect.Text = "Show"
        Me.colSelect.UseColumnTextForButtonValue = True
        Me.colSelect.Width = 65
        '
        'colmfid
        '
        Me.colmfid.HeaderText = "Product ID"
        Me.colmfid.Name = "colmfid"
        Me.colmfid.Width = 90
        '
        'colmake
        '
        Me.colmake.HeaderText = "Company"
        Me.colmake.Name = "colmake"
        Me.colmake.Width = 170
        '
        'colproduct
        '
        Me.colproduct.HeaderText = "Product"
        Me.colproduct.Name = "colproduct"
        Me.colproduct.Width = 250
        '
        'colsubcat
        '
        Me.colsubcat.HeaderText = "Sub Category"
        Me.colsubcat.Name = "colsubcat"
        Me.colsubcat.Width = 150
        '
        'colunits
        '
        Me.colunits.HeaderText = "Units Possible"
        Me.colunits.Name = "colunits"
        Me.colunits.Width = 110
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(12, 265)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Raw material of the product"
        '
        'dgv1
        '
        Me.dgv1.AllowUserToAddRows = False
        Me.dgv1.AllowUserToDeleteRows = False
        Me.dgv1.BackgroundColor = System.Drawing.Color.White
        Me.dgv1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colitemcode, Me.colcompany, Me.colitem, Me.colsubcat1, Me.colperunit, Me.colstock, Me.colunits1})
        Me.dgv1.ReadOnly = True
        Me.dgv1.RowHeadersVisible = False
        Me.dgv1.Location = New System.Drawing.Point(12, 285)
        Me.dgv1.Name = "dgv1"
        Me.dgv1.Size = New System.Drawing.Size(985, 260)
        Me.dgv1.TabIndex = 5
        '
        'colitemcode
        '
        Me.colitemcode.HeaderText = "Item Code"
        Me.colitemcode.Name = "colitemcode"
        Me.colitemcode.Width = 90
        '
        'colcompany
        '
        Me.colcompany.HeaderText = "Company"
        Me.colcompany.Name = "colcompany"
        Me.colcompany.Width = 160
        '
        'colitem
        '
        Me.colitem.HeaderText = "Item"
        Me.colitem.Name = "colitem"
        Me.colitem.Width = 230
        '
        'colsubcat1
        '
        Me.colsubcat1.HeaderText = "Sub Category"
        Me.colsubcat1.Name = "colsubcat1"
        Me.colsubcat1.Width = 140
        '
        'colperunit
        '
        Me.colperunit.HeaderText = "Qty per Unit"
        Me.colperunit.Name = "colperunit"
        Me.colperunit.Width = 100
        '
        'colstock
        '
        Me.colstock.HeaderText = "In Stock"
        Me.colstock.Name = "colstock"
        Me.colstock.Width = 100
        '
        'colunits1
        '
        Me.colunits1.HeaderText = "Units Possible"
        Me.colunits1.Name = "colunits1"
        Me.colunits1.Width = 110
        '
        'Manufacturing_Unit_Stock
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1010, 560)
        Me.Controls.Add(Me.dgv1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.dgv)
        Me.Controls.Add(Me.btnExport)
        Me.Controls.Add(Me.btnRefresh)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "Manufacturing_Unit_Stock"
        Me.Text = "Raw Material Details"
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgv1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnRefresh As System.Windows.Forms.Button
    Friend WithEvents btnExport As System.Windows.Forms.Button
    Friend WithEvents dgv As System.Windows.Forms.DataGridView
    Friend WithEvents colSelect As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents colmfid As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colmake As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colproduct As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colsubcat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunits As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dgv1 As System.Windows.Forms.DataGridView
    Friend WithEvents colitemcode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colcompany As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colitem As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colsubcat1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colperunit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colstock As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunits1 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
