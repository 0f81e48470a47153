<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class otherstationreport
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
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dtpFrom = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dtpTo = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cbostation = New System.Windows.Forms.ComboBox()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.btnExport = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.dgv = New System.Windows.Forms.DataGridView()
        Me.colPdate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colstation = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colitemcode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colcompany = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colitem = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colqty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.dgv1 = New System.Windows.Forms.DataGridView()
        Me.colPdate1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colstation1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colcompany1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colqty1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colremain = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(12, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "From :"
        '
        'dtpFrom
        '
        Me.dtpFrom.CustomFormat = "dd/MM/yyyy"
        Me.dtpFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFrom.Location = New System.Drawing.Point(55, 12)
        Me.dtpFrom.Name = "dtpFrom"
        Me.dtpFrom.Size = New System.Drawing.Size(110, 20)
        Me.dtpFrom.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(175, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "To :"
        '
        'dtpTo
        '
        Me.dtpTo.CustomFormat = "dd/MM/yyyy"
        Me.dtpTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpTo.Location = New System.Drawing.Point(205, 12)
        Me.dtpTo.Name = "dtpTo"
        Me.dtpTo.Size = New System.Drawing.Size(110, 20)
        Me.dtpTo.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(325, 15)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Station :"
        '
        'cbostation
        '
        Me.cbostation.FormattingEnabled = True
        Me.cbostation.Location = New System.Drawing.Point(380, 12)
        Me.cbostation.Name = "cbostation"
        Me.cbostation.Size = New System.Drawing.Size(170, 21)
        Me.cbostation.TabIndex = 5
        '
        'btnSearch
        '
        Me.btnSearch.Location = New System.Drawing.Point(565, 8)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(90, 28)
        Me.btnSearch.TabIndex = 6
        Me.btnSearch.Text = "Search"
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'btnExport
        '
        Me.btnExport.Location = New System.Drawing.Point(660, 8)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(90, 28)
        Me.btnExport.TabIndex = 7
        Me.btnExport.Text = "Export"
        Me.btnExport.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(12, 50)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Stock sent to the station"
        '
        'dgv
        '
        Me.dgv.AllowUserToAddRows = False
        Me.dgv.AllowUserToDeleteRows = False
        Me.dgv.BackgroundColor = System.Drawing.Color.White
        Me.dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colPdate, Me.colstation, Me.colitemcode, Me.colcompany, Me.colitem, Me.colqty})
        Me.dgv.ReadOnly = True
        Me.dgv.RowHeadersVisible = False
        Me.dgv.Location = New System.Drawing.Point(12, 68)
        Me.dgv.Name = "dgv"
        Me.dgv.Size = New System.Drawing.Size(985, 250)
        Me.dgv.TabIndex = 9
        '
        'colPdate
        '
        Me.colPdate.HeaderText = "Date"
        Me.colPdate.Name = "colPdate"
        Me.colPdate.DefaultCellStyle.Format = "dd/MM/yyyy"
        Me.colPdate.Width = 90
        '
        'colstation
        '
        Me.colstation.HeaderText = "Station"
        Me.colstation.Name = "colstation"
        Me.colstation.Width = 180
        '
        'colitemcode
        '
        Me.colitemcode.HeaderText = "Item Code"
        Me.colitemcode.Name = "colitemcode"
        Me.colitemcode.Width = 100
        '
        'colcompany
        '
        Me.colcompany.HeaderText = "Company"
        Me.colcompany.Name = "colcompany"
        Me.colcompany.Width = 170
        '
        'colitem
        '
        Me.colitem.HeaderText = "Item"
        Me.colitem.Name = "colitem"
        Me.colitem.Width = 250
        '
        'colqty
        '
        Me.colqty.HeaderText = "Qty"
        Me.colqty.Name = "colqty"
        Me.colqty.Width = 90
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(12, 328)
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Station entries"
        '
        'dgv1
        '
        Me.dgv1.AllowUserToAddRows = False
        Me.dgv1.AllowUserToDeleteRows = False
        Me.dgv1.BackgroundColor = System.Drawing.Color.White
        Me.dgv1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colPdate1, Me.colstation1, Me.colcompany1, Me.colqty1, Me.colremain})
        Me.dgv1.ReadOnly = True
        Me.dgv1.RowHeadersVisible = False
        Me.dgv1.Location = New System.Drawing.Point(12, 346)
        Me.dgv1.Name = "dgv1"
        Me.dgv1.Size = New System.Drawing.Size(985, 200)
        Me.dgv1.TabIndex = 11
        '
        'colPdate1
        '
        Me.colPdate1.HeaderText = "Date"
        Me.colPdate1.Name = "colPdate1"
        Me.colPdate1.DefaultCellStyle.Format = "dd/MM/yyyy"
        Me.colPdate1.Width = 90
        '
        'colstation1
        '
        Me.colstation1.HeaderText = "Station"
        Me.colstation1.Name = "colstation1"
        Me.colstation1.Width = 200
        '
        'colcompany1
        '
        Me.colcompany1.HeaderText = "Company"
        Me.colcompany1.Name = "colcompany1"
        Me.colcompany1.Width = 200
        '
        'colqty1
        '
        Me.colqty1.HeaderText = "Qty"
        Me.colqty1.Name = "colqty1"
        Me.colqty1.Width = 100
        '
        'colremain
        '
        Me.colremain.HeaderText = "Remaining"
        Me.colremain.Name = "colremain"
        Me.colremain.Width = 100
        '
        'otherstationreport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1010, 560)
        Me.Controls.Add(Me.dgv1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.dgv)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.btnExport)
        Me.Controls.Add(Me.btnSearch)
        Me.Controls.Add(Me.cbostation)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.dtpTo)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.dtpFrom)
        Me.Controls.Add(Me.Label2)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "otherstationreport"
        Me.Text = "Other Station Report"
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgv1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dtpFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dtpTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cbostation As System.Windows.Forms.ComboBox
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents btnExport As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents dgv As System.Windows.Forms.DataGridView
    Friend WithEvents colPdate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colstation As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colitemcode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colcompany As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colitem As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colqty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents dgv1 As System.Windows.Forms.DataGridView
    Friend WithEvents colPdate1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colstation1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colcompany1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colqty1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colremain As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
