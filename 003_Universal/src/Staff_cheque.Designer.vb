<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Staff_cheque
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
        Me.rbPending = New System.Windows.Forms.RadioButton()
        Me.rbPassed = New System.Windows.Forms.RadioButton()
        Me.rbCancelled = New System.Windows.Forms.RadioButton()
        Me.btnPass = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.dgv = New System.Windows.Forms.DataGridView()
        Me.colId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colBank = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colBranch = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colAcc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCheque = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colChDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'rbPending
        '
        Me.rbPending.AutoSize = True
        Me.rbPending.ForeColor = System.Drawing.Color.White
        Me.rbPending.TabStop = True
        Me.rbPending.Location = New System.Drawing.Point(16, 14)
        Me.rbPending.Name = "rbPending"
        Me.rbPending.Size = New System.Drawing.Size(90, 19)
        Me.rbPending.TabIndex = 0
        Me.rbPending.Text = "Pending"
        Me.rbPending.UseVisualStyleBackColor = True
        '
        'rbPassed
        '
        Me.rbPassed.AutoSize = True
        Me.rbPassed.ForeColor = System.Drawing.Color.White
        Me.rbPassed.Location = New System.Drawing.Point(116, 14)
        Me.rbPassed.Name = "rbPassed"
        Me.rbPassed.Size = New System.Drawing.Size(90, 19)
        Me.rbPassed.TabIndex = 1
        Me.rbPassed.Text = "Passed"
        Me.rbPassed.UseVisualStyleBackColor = True
        '
        'rbCancelled
        '
        Me.rbCancelled.AutoSize = True
        Me.rbCancelled.ForeColor = System.Drawing.Color.White
        Me.rbCancelled.Location = New System.Drawing.Point(216, 14)
        Me.rbCancelled.Name = "rbCancelled"
        Me.rbCancelled.Size = New System.Drawing.Size(100, 19)
        Me.rbCancelled.TabIndex = 2
        Me.rbCancelled.Text = "Cancelled"
        Me.rbCancelled.UseVisualStyleBackColor = True
        '
        'btnPass
        '
        Me.btnPass.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnPass.Location = New System.Drawing.Point(560, 10)
        Me.btnPass.Name = "btnPass"
        Me.btnPass.Size = New System.Drawing.Size(130, 25)
        Me.btnPass.TabIndex = 3
        Me.btnPass.Text = "&Pass Cheque"
        Me.btnPass.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnCancel.Location = New System.Drawing.Point(700, 10)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(130, 25)
        Me.btnCancel.TabIndex = 4
        Me.btnCancel.Text = "&Cancel Cheque"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'dgv
        '
        Me.dgv.AllowUserToAddRows = False
        Me.dgv.AllowUserToDeleteRows = False
        Me.dgv.BackgroundColor = System.Drawing.Color.White
        Me.dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colId, Me.colNo, Me.colDate, Me.colName, Me.colBank, Me.colBranch, Me.colAcc, Me.colCheque, Me.colChDate, Me.colAmount})
        Me.dgv.RowHeadersVisible = False
        Me.dgv.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv.Location = New System.Drawing.Point(12, 44)
        Me.dgv.Name = "dgv"
        Me.dgv.Size = New System.Drawing.Size(836, 414)
        Me.dgv.TabIndex = 5
        '
        'colId
        '
        Me.colId.Visible = False
        Me.colId.HeaderText = "Id"
        Me.colId.Name = "colId"
        Me.colId.ReadOnly = True
        Me.colId.Width = 40
        '
        'colNo
        '
        Me.colNo.HeaderText = "Entry No"
        Me.colNo.Name = "colNo"
        Me.colNo.ReadOnly = True
        Me.colNo.Width = 80
        '
        'colDate
        '
        Me.colDate.DefaultCellStyle.Format = "d"
        Me.colDate.HeaderText = "Date"
        Me.colDate.Name = "colDate"
        Me.colDate.ReadOnly = True
        Me.colDate.Width = 85
        '
        'colName
        '
        Me.colName.HeaderText = "Name"
        Me.colName.Name = "colName"
        Me.colName.ReadOnly = True
        Me.colName.Width = 150
        '
        'colBank
        '
        Me.colBank.HeaderText = "Bank"
        Me.colBank.Name = "colBank"
        Me.colBank.ReadOnly = True
        Me.colBank.Width = 110
        '
        'colBranch
        '
        Me.colBranch.HeaderText = "Branch"
        Me.colBranch.Name = "colBranch"
        Me.colBranch.ReadOnly = True
        Me.colBranch.Width = 90
        '
        'colAcc
        '
        Me.colAcc.HeaderText = "Account No."
        Me.colAcc.Name = "colAcc"
        Me.colAcc.ReadOnly = True
        Me.colAcc.Width = 90
        '
        'colCheque
        '
        Me.colCheque.HeaderText = "Cheque"
        Me.colCheque.Name = "colCheque"
        Me.colCheque.ReadOnly = True
        Me.colCheque.Width = 80
        '
        'colChDate
        '
        Me.colChDate.DefaultCellStyle.Format = "d"
        Me.colChDate.HeaderText = "ChequeDate"
        Me.colChDate.Name = "colChDate"
        Me.colChDate.ReadOnly = True
        Me.colChDate.Width = 85
        '
        'colAmount
        '
        Me.colAmount.HeaderText = "Amount"
        Me.colAmount.Name = "colAmount"
        Me.colAmount.ReadOnly = True
        Me.colAmount.Width = 80
        '
        'Staff_cheque
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.ClientSize = New System.Drawing.Size(860, 470)
        Me.Controls.Add(Me.dgv)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnPass)
        Me.Controls.Add(Me.rbCancelled)
        Me.Controls.Add(Me.rbPassed)
        Me.Controls.Add(Me.rbPending)
        Me.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "Staff_cheque"
        Me.Text = "Salary Cheque"
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents rbPending As System.Windows.Forms.RadioButton
    Friend WithEvents rbPassed As System.Windows.Forms.RadioButton
    Friend WithEvents rbCancelled As System.Windows.Forms.RadioButton
    Friend WithEvents btnPass As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents dgv As System.Windows.Forms.DataGridView
    Friend WithEvents colId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colBank As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colBranch As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colAcc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCheque As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colChDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colAmount As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
