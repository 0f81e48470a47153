<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class chequedetailsNew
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
        Me.lblParty = New System.Windows.Forms.Label()
        Me.cboDistributer = New System.Windows.Forms.ComboBox()
        Me.lblstatus = New System.Windows.Forms.Label()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.btnExport = New System.Windows.Forms.Button()
        Me.dgv = New System.Windows.Forms.DataGridView()
        Me.colchdate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colchno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colbank = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colbranch = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPdate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colbillno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colparty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colamount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txttotal = New System.Windows.Forms.TextBox()
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'lblParty
        '
        Me.lblParty.AutoSize = True
        Me.lblParty.BackColor = System.Drawing.Color.Transparent
        Me.lblParty.Location = New System.Drawing.Point(325, 15)
        Me.lblParty.Name = "lblParty"
        Me.lblParty.TabIndex = 4
        Me.lblParty.Text = "Party :"
        '
        'cboDistributer
        '
        Me.cboDistributer.FormattingEnabled = True
        Me.cboDistributer.Location = New System.Drawing.Point(375, 12)
        Me.cboDistributer.Name = "cboDistributer"
        Me.cboDistributer.Size = New System.Drawing.Size(170, 21)
        Me.cboDistributer.TabIndex = 5
        '
        'lblstatus
        '
        Me.lblstatus.AutoSize = True
        Me.lblstatus.BackColor = System.Drawing.Color.Transparent
        Me.lblstatus.Location = New System.Drawing.Point(560, 15)
        Me.lblstatus.Name = "lblstatus"
        Me.lblstatus.TabIndex = 6
        Me.lblstatus.Text = "1"
        '
        'btnSearch
        '
        Me.btnSearch.Location = New System.Drawing.Point(600, 8)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(90, 28)
        Me.btnSearch.TabIndex = 7
        Me.btnSearch.Text = "Search"
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'btnExport
        '
        Me.btnExport.Location = New System.Drawing.Point(695, 8)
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
        Me.dgv.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colchdate, Me.colchno, Me.colbank, Me.colbranch, Me.colPdate, Me.colbillno, Me.colparty, Me.colamount})
        Me.dgv.ReadOnly = True
        Me.dgv.RowHeadersVisible = False
        Me.dgv.Location = New System.Drawing.Point(12, 45)
        Me.dgv.Name = "dgv"
        Me.dgv.Size = New System.Drawing.Size(985, 440)
        Me.dgv.TabIndex = 9
        '
        'colchdate
        '
        Me.colchdate.HeaderText = "Cheque Date"
        Me.colchdate.Name = "colchdate"
        Me.colchdate.DefaultCellStyle.Format = "dd/MM/yyyy"
        Me.colchdate.Width = 90
        '
        'colchno
        '
        Me.colchno.HeaderText = "Cheque No"
        Me.colchno.Name = "colchno"
        Me.colchno.Width = 100
        '
        'colbank
        '
        Me.colbank.HeaderText = "Bank"
        Me.colbank.Name = "colbank"
        Me.colbank.Width = 160
        '
        'colbranch
        '
        Me.colbranch.HeaderText = "Branch"
        Me.colbranch.Name = "colbranch"
        Me.colbranch.Width = 120
        '
        'colPdate
        '
        Me.colPdate.HeaderText = "Date"
        Me.colPdate.Name = "colPdate"
        Me.colPdate.DefaultCellStyle.Format = "dd/MM/yyyy"
        Me.colPdate.Width = 85
        '
        'colbillno
        '
        Me.colbillno.HeaderText = "Bill No"
        Me.colbillno.Name = "colbillno"
        Me.colbillno.Width = 90
        '
        'colparty
        '
        Me.colparty.HeaderText = "Party"
        Me.colparty.Name = "colparty"
        Me.colparty.Width = 200
        '
        'colamount
        '
        Me.colamount.HeaderText = "Amount"
        Me.colamount.Name = "colamount"
        Me.colamount.Width = 100
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(800, 503)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Total :"
        '
        'txttotal
        '
        Me.txttotal.Location = New System.Drawing.Point(850, 500)
        Me.txttotal.Name = "txttotal"
        Me.txttotal.ReadOnly = True
        Me.txttotal.Size = New System.Drawing.Size(130, 20)
        Me.txttotal.TabIndex = 11
        '
        'chequedetailsNew
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1010, 560)
        Me.Controls.Add(Me.txttotal)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.dgv)
        Me.Controls.Add(Me.btnExport)
        Me.Controls.Add(Me.btnSearch)
        Me.Controls.Add(Me.lblstatus)
        Me.Controls.Add(Me.cboDistributer)
        Me.Controls.Add(Me.lblParty)
        Me.Controls.Add(Me.dtpTo)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.dtpFrom)
        Me.Controls.Add(Me.Label2)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "chequedetailsNew"
        Me.Text = "Cheque Details"
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dtpFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dtpTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblParty As System.Windows.Forms.Label
    Friend WithEvents cboDistributer As System.Windows.Forms.ComboBox
    Friend WithEvents lblstatus As System.Windows.Forms.Label
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents btnExport As System.Windows.Forms.Button
    Friend WithEvents dgv As System.Windows.Forms.DataGridView
    Friend WithEvents colchdate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colchno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colbank As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colbranch As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colPdate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colbillno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colparty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colamount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txttotal As System.Windows.Forms.TextBox
End Class
