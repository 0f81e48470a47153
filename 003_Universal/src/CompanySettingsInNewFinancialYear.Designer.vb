<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CompanySettingsInNewFinancialYear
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
        Me.gbxcopystock = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cboFromdb = New System.Windows.Forms.ComboBox()
        Me.cboTodb = New System.Windows.Forms.ComboBox()
        Me.btnset = New System.Windows.Forms.Button()
        Me.btnUpdate = New System.Windows.Forms.Button()
        Me.lblMsg = New System.Windows.Forms.Label()
        Me.gbxcopystock.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbxcopystock
        '
        Me.gbxcopystock.Controls.Add(Me.Label1)
        Me.gbxcopystock.Controls.Add(Me.cboFromdb)
        Me.gbxcopystock.Controls.Add(Me.Label2)
        Me.gbxcopystock.Controls.Add(Me.cboTodb)
        Me.gbxcopystock.Controls.Add(Me.btnset)
        Me.gbxcopystock.Controls.Add(Me.btnUpdate)
        Me.gbxcopystock.Location = New System.Drawing.Point(12, 12)
        Me.gbxcopystock.Name = "gbxcopystock"
        Me.gbxcopystock.Size = New System.Drawing.Size(420, 130)
        Me.gbxcopystock.TabIndex = 0
        Me.gbxcopystock.TabStop = False
        Me.gbxcopystock.Text = "Copy Masters From Last Financial Year"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "From"
        '
        'cboFromdb
        '
        Me.cboFromdb.Location = New System.Drawing.Point(60, 27)
        Me.cboFromdb.Name = "cboFromdb"
        Me.cboFromdb.Size = New System.Drawing.Size(340, 21)
        Me.cboFromdb.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 62)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "To"
        '
        'cboTodb
        '
        Me.cboTodb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTodb.Location = New System.Drawing.Point(60, 59)
        Me.cboTodb.Name = "cboTodb"
        Me.cboTodb.Size = New System.Drawing.Size(340, 21)
        Me.cboTodb.TabIndex = 2
        '
        'btnset
        '
        Me.btnset.Location = New System.Drawing.Point(60, 92)
        Me.btnset.Name = "btnset"
        Me.btnset.Size = New System.Drawing.Size(160, 26)
        Me.btnset.TabIndex = 3
        Me.btnset.Text = "Copy Masters"
        Me.btnset.UseVisualStyleBackColor = True
        '
        'btnUpdate
        '
        Me.btnUpdate.Location = New System.Drawing.Point(240, 92)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(160, 26)
        Me.btnUpdate.TabIndex = 4
        Me.btnUpdate.Text = "Copy Settings"
        Me.btnUpdate.UseVisualStyleBackColor = True
        '
        'lblMsg
        '
        Me.lblMsg.Location = New System.Drawing.Point(12, 152)
        Me.lblMsg.Name = "lblMsg"
        Me.lblMsg.Size = New System.Drawing.Size(420, 20)
        '
        'CompanySettingsInNewFinancialYear
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(444, 184)
        Me.Controls.Add(Me.gbxcopystock)
        Me.Controls.Add(Me.lblMsg)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "CompanySettingsInNewFinancialYear"
        Me.Text = "Company Settings For New Financial Year"
        Me.gbxcopystock.ResumeLayout(False)
        Me.gbxcopystock.PerformLayout()
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
