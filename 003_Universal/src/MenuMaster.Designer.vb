<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MenuMaster
  Inherits DevComponents.DotNetBar.Office2007Form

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
    Me.BtnSave = New DevComponents.DotNetBar.ButtonX()
    Me.Dgv = New System.Windows.Forms.DataGridView()
    Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.Label1 = New System.Windows.Forms.Label()
    Me.BtnCancel = New DevComponents.DotNetBar.ButtonX()
    Me.colSlno = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.colMenu = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.colID = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.colBronze = New System.Windows.Forms.DataGridViewCheckBoxColumn()
    Me.colSilver = New System.Windows.Forms.DataGridViewCheckBoxColumn()
    Me.colGold = New System.Windows.Forms.DataGridViewCheckBoxColumn()
    Me.colDiamond = New System.Windows.Forms.DataGridViewCheckBoxColumn()
    Me.colService = New System.Windows.Forms.DataGridViewCheckBoxColumn()
    Me.colManufact = New System.Windows.Forms.DataGridViewCheckBoxColumn()
    CType(Me.Dgv, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'BtnSave
    '
    Me.BtnSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
    Me.BtnSave.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
    Me.BtnSave.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.BtnSave.Location = New System.Drawing.Point(277, 492)
    Me.BtnSave.Name = "BtnSave"
    Me.BtnSave.Size = New System.Drawing.Size(75, 23)
    Me.BtnSave.TabIndex = 12
    Me.BtnSave.Text = "&Save"
    '
    'Dgv
    '
    Me.Dgv.AllowUserToAddRows = False
    Me.Dgv.AllowUserToDeleteRows = False
    Me.Dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
    Me.Dgv.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colSlno, Me.colMenu, Me.colID, Me.colBronze, Me.colSilver, Me.colGold, Me.colDiamond, Me.colService, Me.colManufact})
    Me.Dgv.Location = New System.Drawing.Point(12, 49)
    Me.Dgv.Name = "Dgv"
    Me.Dgv.RowHeadersVisible = False
    Me.Dgv.Size = New System.Drawing.Size(845, 437)
    Me.Dgv.TabIndex = 15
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
    'Label1
    '
    Me.Label1.AutoSize = True
    Me.Label1.Font = New System.Drawing.Font("Cambria", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label1.ForeColor = System.Drawing.Color.Red
    Me.Label1.Location = New System.Drawing.Point(12, 14)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(170, 23)
    Me.Label1.TabIndex = 16
    Me.Label1.Text = "Menus && Packages"
    '
    'BtnCancel
    '
    Me.BtnCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
    Me.BtnCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
    Me.BtnCancel.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.BtnCancel.Location = New System.Drawing.Point(357, 492)
    Me.BtnCancel.Name = "BtnCancel"
    Me.BtnCancel.Size = New System.Drawing.Size(75, 23)
    Me.BtnCancel.TabIndex = 14
    Me.BtnCancel.Text = "&Cancel"
    '
    'colSlno
    '
    Me.colSlno.HeaderText = "SlNo"
    Me.colSlno.Name = "colSlno"
    Me.colSlno.ReadOnly = True
    Me.colSlno.Width = 40
    '
    'colMenu
    '
    Me.colMenu.HeaderText = "Menu"
    Me.colMenu.Name = "colMenu"
    Me.colMenu.ReadOnly = True
    Me.colMenu.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
    Me.colMenu.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    Me.colMenu.Width = 300
    '
    'colID
    '
    Me.colID.HeaderText = "ID"
    Me.colID.Name = "colID"
    Me.colID.ReadOnly = True
    Me.colID.Visible = False
    '
    'colBronze
    '
    Me.colBronze.HeaderText = "Bronze"
    Me.colBronze.Name = "colBronze"
    Me.colBronze.Width = 80
    '
    'colSilver
    '
    Me.colSilver.HeaderText = "Silver"
    Me.colSilver.Name = "colSilver"
    Me.colSilver.Width = 80
    '
    'colGold
    '
    Me.colGold.HeaderText = "Gold"
    Me.colGold.Name = "colGold"
    Me.colGold.Width = 80
    '
    'colDiamond
    '
    Me.colDiamond.HeaderText = "Diamond"
    Me.colDiamond.Name = "colDiamond"
    '
    'colService
    '
    Me.colService.HeaderText = "Service"
    Me.colService.Name = "colService"
    Me.colService.Width = 80
    '
    'colManufact
    '
    Me.colManufact.HeaderText = "ManuFact"
    Me.colManufact.Name = "colManufact"
    Me.colManufact.Width = 80
    '
    'MenuMaster
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(862, 527)
    Me.Controls.Add(Me.Label1)
    Me.Controls.Add(Me.BtnCancel)
    Me.Controls.Add(Me.BtnSave)
    Me.Controls.Add(Me.Dgv)
    Me.DoubleBuffered = True
    Me.Font = New System.Drawing.Font("Cambria", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Name = "MenuMaster"
    Me.Text = "UserMenuMaster"
    CType(Me.Dgv, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Friend WithEvents BtnSave As DevComponents.DotNetBar.ButtonX
  Friend WithEvents Dgv As System.Windows.Forms.DataGridView
  Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents Label1 As System.Windows.Forms.Label
  Friend WithEvents BtnCancel As DevComponents.DotNetBar.ButtonX
  Friend WithEvents colSlno As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents colMenu As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents colID As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents colBronze As System.Windows.Forms.DataGridViewCheckBoxColumn
  Friend WithEvents colSilver As System.Windows.Forms.DataGridViewCheckBoxColumn
  Friend WithEvents colGold As System.Windows.Forms.DataGridViewCheckBoxColumn
  Friend WithEvents colDiamond As System.Windows.Forms.DataGridViewCheckBoxColumn
  Friend WithEvents colService As System.Windows.Forms.DataGridViewCheckBoxColumn
  Friend WithEvents colManufact As System.Windows.Forms.DataGridViewCheckBoxColumn
End Class
