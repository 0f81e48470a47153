<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FxBalanceSheet
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public Sub New()
        InitializeComponent()
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dtpFromdate = New System.Windows.Forms.DateTimePicker()
        Me.dtpTodate = New System.Windows.Forms.DateTimePicker()
        Me.bntSearch = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.dgv = New System.Windows.Forms.DataGridView()
        Me.colLiability = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colLAmt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colAsset = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colAAmt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "From :"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(210, 18)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "To :"
        '
        'dtpFromdate
        '
        Me.dtpFromdate.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpFromdate.Location = New System.Drawing.Point(60, 14)
        Me.dtpFromdate.Name = "dtpFromdate"
        Me.dtpFromdate.Size = New System.Drawing.Size(120, 20)
        Me.dtpFromdate.TabIndex = 1
        '
        'dtpTodate
        '
        Me.dtpTodate.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpTodate.Location = New System.Drawing.Point(240, 14)
        Me.dtpTodate.Name = "dtpTodate"
        Me.dtpTodate.Size = New System.Drawing.Size(120, 20)
        Me.dtpTodate.TabIndex = 2
        '
        'bntSearch
        '
        Me.bntSearch.Location = New System.Drawing.Point(400, 12)
        Me.bntSearch.Name = "bntSearch"
        Me.bntSearch.Size = New System.Drawing.Size(100, 26)
        Me.bntSearch.TabIndex = 3
        Me.bntSearch.Text = "Search"
        Me.bntSearch.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(510, 12)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(100, 26)
        Me.Button1.TabIndex = 4
        Me.Button1.Text = "Detailed"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(620, 12)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(100, 26)
        Me.btnPrint.TabIndex = 5
        Me.btnPrint.Text = "Print"
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'dgv
        '
        Me.dgv.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgv.BackgroundColor = System.Drawing.Color.White
        Me.dgv.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colLiability, Me.colLAmt, Me.colAsset, Me.colAAmt})
        Me.dgv.Location = New System.Drawing.Point(12, 50)
        Me.dgv.Name = "dgv"
        Me.dgv.ReadOnly = True
        Me.dgv.RowHeadersVisible = False
        Me.dgv.Size = New System.Drawing.Size(860, 500)
        Me.dgv.TabIndex = 20
        '
        'colLiability
        '
        Me.colLiability.HeaderText = "Liabilities"
        Me.colLiability.Name = "colLiability"
        Me.colLiability.ReadOnly = True
        '
        'colLAmt
        '
        Me.colLAmt.HeaderText = "Amount"
        Me.colLAmt.Name = "colLAmt"
        Me.colLAmt.ReadOnly = True
        '
        'colAsset
        '
        Me.colAsset.HeaderText = "Assets"
        Me.colAsset.Name = "colAsset"
        Me.colAsset.ReadOnly = True
        '
        'colAAmt
        '
        Me.colAAmt.HeaderText = "Amount"
        Me.colAAmt.Name = "colAAmt"
        Me.colAAmt.ReadOnly = True
        '
        'FxBalanceSheet
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(884, 562)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.dtpFromdate)
        Me.Controls.Add(Me.dtpTodate)
        Me.Controls.Add(Me.bntSearch)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.dgv)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "FxBalanceSheet"
        Me.Text = ":: :: BALANCE SHEET :: ::"
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents colAAmt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colAsset As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colLAmt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colLiability As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgv As System.Windows.Forms.DataGridView
End Class
