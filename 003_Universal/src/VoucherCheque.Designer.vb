<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VoucherCheque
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.lblhead = New System.Windows.Forms.Label()
        Me.lblSelect = New System.Windows.Forms.Label()
        Me.cbomode = New System.Windows.Forms.ComboBox()
        Me.lblstatus = New System.Windows.Forms.Label()
        Me.btnpass = New System.Windows.Forms.Button()
        Me.btncancel = New System.Windows.Forms.Button()
        Me.btnprint = New System.Windows.Forms.Button()
        Me.dgv = New System.Windows.Forms.DataGridView()
        Me.colslno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.coldate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colpurpose = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colbank = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colbranch = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colaccno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colchno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colchdate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colamount = New System.Windows.Forms.DataGridViewTextBoxColumn()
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
        Me.lblhead.Text = "Voucher Cheques"
        '
        'lblSelect
        '
        Me.lblSelect.AutoSize = True
        Me.lblSelect.Location = New System.Drawing.Point(15, 53)
        Me.lblSelect.Name = "lblSelect"
        Me.lblSelect.TabIndex = 1
        Me.lblSelect.Text = "Select :"
        '
        'cbomode
        '
        Me.cbomode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbomode.FormattingEnabled = True
        Me.cbomode.Items.AddRange(New Object() {"Receipt", "Payment"})
        Me.cbomode.Location = New System.Drawing.Point(90, 50)
        Me.cbomode.Name = "cbomode"
        Me.cbomode.Size = New System.Drawing.Size(150, 21)
        Me.cbomode.TabIndex = 2
        '
        'lblstatus
        '
        Me.lblstatus.AutoSize = True
        Me.lblstatus.ForeColor = System.Drawing.Color.Green
        Me.lblstatus.Location = New System.Drawing.Point(260, 53)
        Me.lblstatus.Name = "lblstatus"
        Me.lblstatus.TabIndex = 3
        Me.lblstatus.Text = "Passed Cheques"
        Me.lblstatus.Visible = False
        '
        'btnpass
        '
        Me.btnpass.Location = New System.Drawing.Point(15, 85)
        Me.btnpass.Name = "btnpass"
        Me.btnpass.Size = New System.Drawing.Size(85, 27)
        Me.btnpass.TabIndex = 4
        Me.btnpass.Text = "&Pass"
        Me.btnpass.UseVisualStyleBackColor = True
        '
        'btncancel
        '
        Me.btncancel.Location = New System.Drawing.Point(108, 85)
        Me.btncancel.Name = "btncancel"
        Me.btncancel.Size = New System.Drawing.Size(110, 27)
        Me.btncancel.TabIndex = 5
        Me.btncancel.Text = "&Cancel Cheque"
        Me.btncancel.UseVisualStyleBackColor = True
        '
        'btnprint
        '
        Me.btnprint.Location = New System.Drawing.Point(226, 85)
        Me.btnprint.Name = "btnprint"
        Me.btnprint.Size = New System.Drawing.Size(85, 27)
        Me.btnprint.TabIndex = 6
        Me.btnprint.Text = "&Print"
        Me.btnprint.UseVisualStyleBackColor = True
        '
        'dgv
        '
        Me.dgv.AllowUserToAddRows = False
        Me.dgv.AllowUserToDeleteRows = False
        Me.dgv.BackgroundColor = System.Drawing.Color.White
        Me.dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colslno, Me.coldate, Me.colpurpose, Me.colbank, Me.colbranch, Me.colaccno, Me.colchno, Me.colchdate, Me.colamount})
        Me.dgv.Location = New System.Drawing.Point(15, 120)
        Me.dgv.Name = "dgv"
        Me.dgv.ReadOnly = True
        Me.dgv.RowHeadersVisible = False
        Me.dgv.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv.Size = New System.Drawing.Size(860, 300)
        Me.dgv.TabIndex = 7
        '
        'colslno
        '
        Me.colslno.HeaderText = "Sl No"
        Me.colslno.Name = "colslno"
        Me.colslno.Visible = False
        Me.colslno.Width = 50
        '
        'coldate
        '
        Me.coldate.HeaderText = "Date"
        Me.coldate.Name = "coldate"
        Me.coldate.Width = 85
        '
        'colpurpose
        '
        Me.colpurpose.HeaderText = "Particulars"
        Me.colpurpose.Name = "colpurpose"
        Me.colpurpose.Width = 200
        '
        'colbank
        '
        Me.colbank.HeaderText = "Bank"
        Me.colbank.Name = "colbank"
        Me.colbank.Width = 120
        '
        'colbranch
        '
        Me.colbranch.HeaderText = "Branch"
        Me.colbranch.Name = "colbranch"
        Me.colbranch.Width = 100
        '
        'colaccno
        '
        Me.colaccno.HeaderText = "Account No"
        Me.colaccno.Name = "colaccno"
        Me.colaccno.Width = 100
        '
        'colchno
        '
        Me.colchno.HeaderText = "Cheque No"
        Me.colchno.Name = "colchno"
        Me.colchno.Width = 90
        '
        'colchdate
        '
        Me.colchdate.HeaderText = "Cheque Date"
        Me.colchdate.Name = "colchdate"
        Me.colchdate.Width = 85
        '
        'colamount
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle1.Format = "N2"
        Me.colamount.DefaultCellStyle = DataGridViewCellStyle1
        Me.colamount.HeaderText = "Amount"
        Me.colamount.Name = "colamount"
        Me.colamount.Width = 100
        '
        'VoucherCheque
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(890, 440)
        Me.Controls.Add(Me.dgv)
        Me.Controls.Add(Me.btnprint)
        Me.Controls.Add(Me.btncancel)
        Me.Controls.Add(Me.btnpass)
        Me.Controls.Add(Me.lblstatus)
        Me.Controls.Add(Me.cbomode)
        Me.Controls.Add(Me.lblSelect)
        Me.Controls.Add(Me.lblhead)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "VoucherCheque"
        Me.Text = "Voucher Cheques"
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblhead As System.Windows.Forms.Label
    Friend WithEvents lblSelect As System.Windows.Forms.Label
    Friend WithEvents cbomode As System.Windows.Forms.ComboBox
    Friend WithEvents lblstatus As System.Windows.Forms.Label
    Friend WithEvents btnpass As System.Windows.Forms.Button
    Friend WithEvents btncancel As System.Windows.Forms.Button
    Friend WithEvents btnprint As System.Windows.Forms.Button
    Friend WithEvents dgv As System.Windows.Forms.DataGridView
    Friend WithEvents colslno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents coldate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colpurpose As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colbank As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colbranch As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colaccno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colchno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colchdate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colamount As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
