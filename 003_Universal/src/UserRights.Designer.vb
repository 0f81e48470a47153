<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserRights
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UserRights))
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx
        Me.RemoveRoleFromUser = New System.Windows.Forms.Button
        Me.txtRole = New System.Windows.Forms.TextBox
        Me.AddRoleToUser = New System.Windows.Forms.Button
        Me.lblUserID = New System.Windows.Forms.Label
        Me.cmbSearch = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.BtnCancel = New DevComponents.DotNetBar.ButtonX
        Me.btnDelete = New DevComponents.DotNetBar.ButtonX
        Me.BtnSave = New DevComponents.DotNetBar.ButtonX
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.chkShortcut = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.chkDelTran = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.chkModTran = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.chkAddTran = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.chkDel_Master = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.chkMod_Master = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.chkAddMaster = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.chkAdmin = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.txtConfirm = New System.Windows.Forms.TextBox
        Me.txtPass = New System.Windows.Forms.TextBox
        Me.txtUser = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Dgv = New System.Windows.Forms.DataGridView
        Me.colSlno = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colChk = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.colMenu = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colMenuName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PanelEx1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.Dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.Controls.Add(Me.RemoveRoleFromUser)
        Me.PanelEx1.Controls.Add(Me.txtRole)
        Me.PanelEx1.Controls.Add(Me.AddRoleToUser)
        Me.PanelEx1.Controls.Add(Me.lblUserID)
        Me.PanelEx1.Controls.Add(Me.cmbSearch)
        Me.PanelEx1.Controls.Add(Me.BtnCancel)
        Me.PanelEx1.Controls.Add(Me.btnDelete)
        Me.PanelEx1.Controls.Add(Me.BtnSave)
        Me.PanelEx1.Controls.Add(Me.GroupBox1)
        Me.PanelEx1.Controls.Add(Me.txtConfirm)
        Me.PanelEx1.Controls.Add(Me.txtPass)
        Me.PanelEx1.Controls.Add(Me.txtUser)
        Me.PanelEx1.Controls.Add(Me.Label3)
        Me.PanelEx1.Controls.Add(Me.Label2)
        Me.PanelEx1.Controls.Add(Me.Label1)
        Me.PanelEx1.Controls.Add(Me.Dgv)
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(646, 381)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = CType(0, DevComponents.DotNetBar.eColorSchemePart)
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = CType(1, DevComponents.DotNetBar.eColorSchemePart)
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = CType(8, DevComponents.DotNetBar.eColorSchemePart)
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = CType(40, DevComponents.DotNetBar.eColorSchemePart)
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 0
        '
        'RemoveRoleFromUser
        '
        Me.RemoveRoleFromUser.Location = New System.Drawing.Point(490, 341)
        Me.RemoveRoleFromUser.Name = "RemoveRoleFromUser"
        Me.RemoveRoleFromUser.Size = New System.Drawing.Size(144, 24)
        Me.RemoveRoleFromUser.TabIndex = 18
        Me.RemoveRoleFromUser.Text = "Remove Role From User"
        Me.RemoveRoleFromUser.UseVisualStyleBackColor = True
        Me.RemoveRoleFromUser.Visible = False
        '
        'txtRole
        '
        Me.txtRole.Location = New System.Drawing.Point(384, 341)
        Me.txtRole.Name = "txtRole"
        Me.txtRole.Size = New System.Drawing.Size(100, 22)
        Me.txtRole.TabIndex = 17
        Me.txtRole.Visible = False
        '
        'AddRoleToUser
        '
        Me.AddRoleToUser.Location = New System.Drawing.Point(260, 341)
        Me.AddRoleToUser.Name = "AddRoleToUser"
        Me.AddRoleToUser.Size = New System.Drawing.Size(118, 24)
        Me.AddRoleToUser.TabIndex = 16
        Me.AddRoleToUser.Text = "Add Role To User"
        Me.AddRoleToUser.UseVisualStyleBackColor = True
        Me.AddRoleToUser.Visible = False
        '
        'lblUserID
        '
        Me.lblUserID.AutoSize = True
        Me.lblUserID.Location = New System.Drawing.Point(286, 54)
        Me.lblUserID.Name = "lblUserID"
        Me.lblUserID.Size = New System.Drawing.Size(43, 14)
        Me.lblUserID.TabIndex = 15
        Me.lblUserID.Text = "Label4"
        Me.lblUserID.Visible = False
        '
        'cmbSearch
        '
        Me.cmbSearch.DisplayMember = "Text"
        Me.cmbSearch.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbSearch.FormattingEnabled = True
        Me.cmbSearch.ItemHeight = 16
        Me.cmbSearch.Location = New System.Drawing.Point(77, 20)
        Me.cmbSearch.Name = "cmbSearch"
        Me.cmbSearch.Size = New System.Drawing.Size(258, 22)
        Me.cmbSearch.TabIndex = 0
        Me.cmbSearch.Visible = False
        '
        'BtnCancel
        '
        Me.BtnCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnCancel.ColorTable = CType(3, DevComponents.DotNetBar.eButtonColor)
        Me.BtnCancel.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCancel.Location = New System.Drawing.Point(178, 342)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(75, 23)
        Me.BtnCancel.TabIndex = 5
        Me.BtnCancel.Text = "&Cancel"
        '
        'btnDelete
        '
        Me.btnDelete.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnDelete.ColorTable = CType(3, DevComponents.DotNetBar.eButtonColor)
        Me.btnDelete.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDelete.Location = New System.Drawing.Point(97, 342)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(75, 23)
        Me.btnDelete.TabIndex = 4
        Me.btnDelete.Text = "&Delete"
        '
        'BtnSave
        '
        Me.BtnSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnSave.ColorTable = CType(3, DevComponents.DotNetBar.eButtonColor)
        Me.BtnSave.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSave.Location = New System.Drawing.Point(14, 342)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(75, 23)
        Me.BtnSave.TabIndex = 3
        Me.BtnSave.Text = "&Save"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chkShortcut)
        Me.GroupBox1.Controls.Add(Me.chkDelTran)
        Me.GroupBox1.Controls.Add(Me.chkModTran)
        Me.GroupBox1.Controls.Add(Me.chkAddTran)
        Me.GroupBox1.Controls.Add(Me.chkDel_Master)
        Me.GroupBox1.Controls.Add(Me.chkMod_Master)
        Me.GroupBox1.Controls.Add(Me.chkAddMaster)
        Me.GroupBox1.Controls.Add(Me.chkAdmin)
        Me.GroupBox1.Location = New System.Drawing.Point(449, 97)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(147, 235)
        Me.GroupBox1.TabIndex = 10
        Me.GroupBox1.TabStop = False
        '
        'chkShortcut
        '
        Me.chkShortcut.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkShortcut.Location = New System.Drawing.Point(9, 206)
        Me.chkShortcut.Name = "chkShortcut"
        Me.chkShortcut.Size = New System.Drawing.Size(117, 23)
        Me.chkShortcut.TabIndex = 7
        Me.chkShortcut.Text = "View Shortcuts"
        '
        'chkDelTran
        '
        Me.chkDelTran.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDelTran.Location = New System.Drawing.Point(9, 179)
        Me.chkDelTran.Name = "chkDelTran"
        Me.chkDelTran.Size = New System.Drawing.Size(117, 23)
        Me.chkDelTran.TabIndex = 6
        Me.chkDelTran.Text = "Delete Transaction"
        '
        'chkModTran
        '
        Me.chkModTran.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkModTran.Location = New System.Drawing.Point(9, 150)
        Me.chkModTran.Name = "chkModTran"
        Me.chkModTran.Size = New System.Drawing.Size(117, 23)
        Me.chkModTran.TabIndex = 5
        Me.chkModTran.Text = "Modify Transaction"
        '
        'chkAddTran
        '
        Me.chkAddTran.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAddTran.Location = New System.Drawing.Point(9, 124)
        Me.chkAddTran.Name = "chkAddTran"
        Me.chkAddTran.Size = New System.Drawing.Size(117, 23)
        Me.chkAddTran.TabIndex = 4
        Me.chkAddTran.Text = "Add Transaction"
        '
        'chkDel_Master
        '
        Me.chkDel_Master.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDel_Master.Location = New System.Drawing.Point(9, 95)
        Me.chkDel_Master.Name = "chkDel_Master"
        Me.chkDel_Master.Size = New System.Drawing.Size(117, 23)
        Me.chkDel_Master.TabIndex = 3
        Me.chkDel_Master.Text = "Delete Master"
        '
        'chkMod_Master
        '
        Me.chkMod_Master.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMod_Master.Location = New System.Drawing.Point(9, 69)
        Me.chkMod_Master.Name = "chkMod_Master"
        Me.chkMod_Master.Size = New System.Drawing.Size(117, 23)
        Me.chkMod_Master.TabIndex = 2
        Me.chkMod_Master.Text = "Modify Master"
        '
        'chkAddMaster
        '
        Me.chkAddMaster.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAddMaster.Location = New System.Drawing.Point(9, 40)
        Me.chkAddMaster.Name = "chkAddMaster"
        Me.chkAddMaster.Size = New System.Drawing.Size(117, 23)
        Me.chkAddMaster.TabIndex = 1
        Me.chkAddMaster.Text = "Add Master"
        '
        'chkAdmin
        '
        Me.chkAdmin.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAdmin.Location = New System.Drawing.Point(9, 11)
        Me.chkAdmin.Name = "chkAdmin"
        Me.chkAdmin.Size = New System.Drawing.Size(117, 23)
        Me.chkAdmin.TabIndex = 0
        Me.chkAdmin.Text = "Administrator"
        '
        'txtConfirm
        '
        Me.txtConfirm.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtConfirm.Location = New System.Drawing.Point(77, 71)
        Me.txtConfirm.Name = "txtConfirm"
        Me.txtConfirm.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtConfirm.Size = New System.Drawing.Size(191, 23)
        Me.txtConfirm.TabIndex = 2
        '
        'txtPass
        '
        Me.txtPass.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPass.Location = New System.Drawing.Point(77, 46)
        Me.txtPass.Name = "txtPass"
        Me.txtPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPass.Size = New System.Drawing.Size(191, 23)
        Me.txtPass.TabIndex = 1
        '
        'txtUser
        '
        Me.txtUser.Location = New System.Drawing.Point(77, 20)
        Me.txtUser.Name = "txtUser"
        Me.txtUser.Size = New System.Drawing.Size(258, 22)
        Me.txtUser.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 74)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(46, 14)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "Confirm"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 49)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(54, 14)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Password"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(63, 14)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "User Name"
        '
        'Dgv
        '
        Me.Dgv.AllowUserToAddRows = False
        Me.Dgv.AllowUserToDeleteRows = False
        Me.Dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Dgv.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colSlno, Me.colChk, Me.colMenu, Me.colMenuName, Me.colID})
        Me.Dgv.Location = New System.Drawing.Point(12, 104)
        Me.Dgv.Name = "Dgv"
        Me.Dgv.RowHeadersVisible = False
        Me.Dgv.Size = New System.Drawing.Size(432, 232)
        Me.Dgv.TabIndex = 11
        '
        'colSlno
        '
        Me.colSlno.HeaderText = "SlNo"
        Me.colSlno.Name = "colSlno"
        Me.colSlno.ReadOnly = True
        Me.colSlno.Width = 40
        '
        'colChk
        '
        Me.colChk.HeaderText = ""
        Me.colChk.Name = "colChk"
        Me.colChk.Width = 50
        '
        'colMenu
        '
        Me.colMenu.HeaderText = "Menu"
        Me.colMenu.Name = "colMenu"
        Me.colMenu.ReadOnly = True
        Me.colMenu.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colMenu.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colMenu.Width = 350
        '
        'colMenuName
        '
        Me.colMenuName.HeaderText = "MenuName"
        Me.colMenuName.Name = "colMenuName"
        Me.colMenuName.ReadOnly = True
        Me.colMenuName.Visible = False
        '
        'colID
        '
        Me.colID.HeaderText = "ID"
        Me.colID.Name = "colID"
        Me.colID.ReadOnly = True
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "SlNo"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 40
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Menu"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn2.Width = 300
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "MenuName"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Visible = False
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Visible = False
        '
        'UserRights
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(646, 381)
        Me.Controls.Add(Me.PanelEx1)
        Me.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "UserRights"
        Me.Text = "User Creation"
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.Dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Dgv As System.Windows.Forms.DataGridView
    Friend WithEvents txtConfirm As System.Windows.Forms.TextBox
    Friend WithEvents txtPass As System.Windows.Forms.TextBox
    Friend WithEvents txtUser As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BtnCancel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnDelete As DevComponents.DotNetBar.ButtonX
    Friend WithEvents BtnSave As DevComponents.DotNetBar.ButtonX
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chkDelTran As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkModTran As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkAddTran As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkDel_Master As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkMod_Master As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkAddMaster As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkAdmin As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cmbSearch As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents chkShortcut As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents lblUserID As System.Windows.Forms.Label
    Friend WithEvents colSlno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colChk As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents colMenu As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colMenuName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RemoveRoleFromUser As System.Windows.Forms.Button
    Friend WithEvents txtRole As System.Windows.Forms.TextBox
    Friend WithEvents AddRoleToUser As System.Windows.Forms.Button
End Class
