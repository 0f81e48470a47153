<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Serv_Work_Changeing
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbCmpNo = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtEngineer = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmbEngineer = New System.Windows.Forms.ComboBox()
        Me.btnChange = New System.Windows.Forms.Button()
        Me.dgv = New System.Windows.Forms.DataGridView()
        Me.colCmpNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colComplaint = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colEmpId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colEngineer = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox1.SuspendLayout()
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.cmbCmpNo)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txtEngineer)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.cmbEngineer)
        Me.GroupBox1.Controls.Add(Me.btnChange)
        Me.GroupBox1.ForeColor = System.Drawing.Color.White
        Me.GroupBox1.Location = New System.Drawing.Point(12, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(616, 90)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.Text = "Change Engineer"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(20, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "CmpNo :"
        '
        'cmbCmpNo
        '
        Me.cmbCmpNo.FormattingEnabled = True
        Me.cmbCmpNo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCmpNo.Location = New System.Drawing.Point(100, 25)
        Me.cmbCmpNo.Name = "cmbCmpNo"
        Me.cmbCmpNo.Size = New System.Drawing.Size(110, 23)
        Me.cmbCmpNo.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(230, 28)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 15)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Engineer :"
        '
        'txtEngineer
        '
        Me.txtEngineer.ReadOnly = True
        Me.txtEngineer.Location = New System.Drawing.Point(310, 25)
        Me.txtEngineer.Name = "txtEngineer"
        Me.txtEngineer.Size = New System.Drawing.Size(180, 23)
        Me.txtEngineer.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(230, 60)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(60, 15)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Change To :"
        '
        'cmbEngineer
        '
        Me.cmbEngineer.FormattingEnabled = True
        Me.cmbEngineer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEngineer.Location = New System.Drawing.Point(310, 57)
        Me.cmbEngineer.Name = "cmbEngineer"
        Me.cmbEngineer.Size = New System.Drawing.Size(180, 23)
        Me.cmbEngineer.TabIndex = 5
        '
        'btnChange
        '
        Me.btnChange.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnChange.Location = New System.Drawing.Point(505, 56)
        Me.btnChange.Name = "btnChange"
        Me.btnChange.Size = New System.Drawing.Size(90, 25)
        Me.btnChange.TabIndex = 6
        Me.btnChange.Text = "C&hange"
        Me.btnChange.UseVisualStyleBackColor = True
        '
        'dgv
        '
        Me.dgv.AllowUserToAddRows = False
        Me.dgv.AllowUserToDeleteRows = False
        Me.dgv.BackgroundColor = System.Drawing.Color.White
        Me.dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colCmpNo, Me.colName, Me.colComplaint, Me.colEmpId, Me.colEngineer})
        Me.dgv.RowHeadersVisible = False
        Me.dgv.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv.Location = New System.Drawing.Point(12, 104)
        Me.dgv.Name = "dgv"
        Me.dgv.Size = New System.Drawing.Size(616, 324)
        Me.dgv.TabIndex = 1
        '
        'colCmpNo
        '
        Me.colCmpNo.HeaderText = "CmpNo"
        Me.colCmpNo.Name = "colCmpNo"
        Me.colCmpNo.ReadOnly = True
        Me.colCmpNo.Width = 70
        '
        'colName
        '
        Me.colName.HeaderText = "Name"
        Me.colName.Name = "colName"
        Me.colName.ReadOnly = True
        Me.colName.Width = 150
        '
        'colComplaint
        '
        Me.colComplaint.HeaderText = "Complaint"
        Me.colComplaint.Name = "colComplaint"
        Me.colComplaint.ReadOnly = True
        Me.colComplaint.Width = 200
        '
        'colEmpId
        '
        Me.colEmpId.HeaderText = "EID"
        Me.colEmpId.Name = "colEmpId"
        Me.colEmpId.ReadOnly = True
        Me.colEmpId.Width = 60
        '
        'colEngineer
        '
        Me.colEngineer.HeaderText = "Engineer"
        Me.colEngineer.Name = "colEngineer"
        Me.colEngineer.ReadOnly = True
        Me.colEngineer.Width = 130
        '
        'Serv_Work_Changeing
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.ClientSize = New System.Drawing.Size(640, 440)
        Me.Controls.Add(Me.dgv)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "Serv_Work_Changeing"
        Me.Text = "Work Changing"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbCmpNo As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtEngineer As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmbEngineer As System.Windows.Forms.ComboBox
    Friend WithEvents btnChange As System.Windows.Forms.Button
    Friend WithEvents dgv As System.Windows.Forms.DataGridView
    Friend WithEvents colCmpNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colComplaint As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colEmpId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colEngineer As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
