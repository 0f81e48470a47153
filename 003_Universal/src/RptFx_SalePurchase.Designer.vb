<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RptFx_SalePurchase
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
        Me.lblCap = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dtpFromdate = New System.Windows.Forms.DateTimePicker()
        Me.dtpTodate = New System.Windows.Forms.DateTimePicker()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.dgv = New System.Windows.Forms.DataGridView()
        Me.colpno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.coldate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colinvno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.coldist = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colnarration = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colnet = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblCap
        '
        Me.lblCap.AutoSize = True
        Me.lblCap.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblCap.Location = New System.Drawing.Point(640, 18)
        Me.lblCap.Name = "lblCap"
        Me.lblCap.Text = "REPORT"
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
        'btnSearch
        '
        Me.btnSearch.Location = New System.Drawing.Point(400, 12)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(100, 26)
        Me.btnSearch.TabIndex = 3
        Me.btnSearch.Text = "Search"
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(510, 12)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(100, 26)
        Me.btnPrint.TabIndex = 4
        Me.btnPrint.Text = "Print"
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'dgv
        '
        Me.dgv.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgv.BackgroundColor = System.Drawing.Color.White
        Me.dgv.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colpno, Me.coldate, Me.colinvno, Me.coldist, Me.colnarration, Me.colnet})
        Me.dgv.Location = New System.Drawing.Point(12, 50)
        Me.dgv.Name = "dgv"
        Me.dgv.ReadOnly = True
        Me.dgv.RowHeadersVisible = False
        Me.dgv.Size = New System.Drawing.Size(860, 500)
        Me.dgv.TabIndex = 20
        '
        'colpno
        '
        Me.colpno.HeaderText = "No."
        Me.colpno.Name = "colpno"
        Me.colpno.ReadOnly = True
        '
        'coldate
        '
        Me.coldate.HeaderText = "Date"
        Me.coldate.Name = "coldate"
        Me.coldate.ReadOnly = True
        '
        'colinvno
        '
        Me.colinvno.HeaderText = "Invoice No"
        Me.colinvno.Name = "colinvno"
        Me.colinvno.ReadOnly = True
        '
        'coldist
        '
        Me.coldist.HeaderText = "Party"
        Me.coldist.Name = "coldist"
        Me.coldist.ReadOnly = True
        '
        'colnarration
        '
        Me.colnarration.HeaderText = "Narration"
        Me.colnarration.Name = "colnarration"
        Me.colnarration.ReadOnly = True
        '
        'colnet
        '
        Me.colnet.HeaderText = "Net Amount"
        Me.colnet.Name = "colnet"
        Me.colnet.ReadOnly = True
        '
        'RptFx_SalePurchase
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(884, 562)
        Me.Controls.Add(Me.lblCap)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.dtpFromdate)
        Me.Controls.Add(Me.dtpTodate)
        Me.Controls.Add(Me.btnSearch)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.dgv)
        Me.Name = "RptFx_SalePurchase"
        Me.Text = ":: :: FIXED ASSET REPORT :: ::"
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents lblCap As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dtpFromdate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpTodate As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents coldate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents coldist As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colinvno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colnarration As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colnet As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colpno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgv As System.Windows.Forms.DataGridView
End Class
