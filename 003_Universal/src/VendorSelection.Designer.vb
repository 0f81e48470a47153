<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VendorSelection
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tbLease = New System.Windows.Forms.TabPage()
        Me.tbParty = New System.Windows.Forms.TabPage()
        Me.tbNormal = New System.Windows.Forms.TabPage()
        Me.dgvLeaseVendor = New System.Windows.Forms.DataGridView()
        Me.dgvPArtyVendor = New System.Windows.Forms.DataGridView()
        Me.dgvNormalVendor = New System.Windows.Forms.DataGridView()
        Me.TabControl1.SuspendLayout()
        Me.tbLease.SuspendLayout()
        Me.tbParty.SuspendLayout()
        Me.tbNormal.SuspendLayout()
        CType(Me.dgvLeaseVendor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvPArtyVendor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvNormalVendor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Bookman Old Style", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(4, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(125, 19)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Select Vendor"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tbLease)
        Me.TabControl1.Controls.Add(Me.tbParty)
        Me.TabControl1.Controls.Add(Me.tbNormal)
        Me.TabControl1.Location = New System.Drawing.Point(8, 38)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(943, 281)
        Me.TabControl1.TabIndex = 1
        '
        'tbLease
        '
        Me.tbLease.Controls.Add(Me.dgvLeaseVendor)
        Me.tbLease.Location = New System.Drawing.Point(4, 27)
        Me.tbLease.Name = "tbLease"
        Me.tbLease.Padding = New System.Windows.Forms.Padding(3)
        Me.tbLease.Size = New System.Drawing.Size(935, 250)
        Me.tbLease.TabIndex = 0
        Me.tbLease.Text = "Lease Vendor"
        Me.tbLease.UseVisualStyleBackColor = True
        '
        'tbParty
        '
        Me.tbParty.Controls.Add(Me.dgvPArtyVendor)
        Me.tbParty.Location = New System.Drawing.Point(4, 27)
        Me.tbParty.Name = "tbParty"
        Me.tbParty.Padding = New System.Windows.Forms.Padding(3)
        Me.tbParty.Size = New System.Drawing.Size(935, 250)
        Me.tbParty.TabIndex = 1
        Me.tbParty.Text = "Party Vendor"
        Me.tbParty.UseVisualStyleBackColor = True
        '
        'tbNormal
        '
        Me.tbNormal.Controls.Add(Me.dgvNormalVendor)
        Me.tbNormal.Location = New System.Drawing.Point(4, 27)
        Me.tbNormal.Name = "tbNormal"
        Me.tbNormal.Size = New System.Drawing.Size(935, 250)
        Me.tbNormal.TabIndex = 2
        Me.tbNormal.Text = "Normal Vendor"
        Me.tbNormal.UseVisualStyleBackColor = True
        '
        'dgvLeaseVendor
        '
        Me.dgvLeaseVendor.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvLeaseVendor.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvLeaseVendor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvLeaseVendor.Location = New System.Drawing.Point(3, 3)
        Me.dgvLeaseVendor.Name = "dgvLeaseVendor"
        Me.dgvLeaseVendor.Size = New System.Drawing.Size(929, 244)
        Me.dgvLeaseVendor.TabIndex = 0
        '
        'dgvPArtyVendor
        '
        Me.dgvPArtyVendor.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvPArtyVendor.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvPArtyVendor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvPArtyVendor.Location = New System.Drawing.Point(3, 3)
        Me.dgvPArtyVendor.Name = "dgvPArtyVendor"
        Me.dgvPArtyVendor.Size = New System.Drawing.Size(929, 244)
        Me.dgvPArtyVendor.TabIndex = 1
        '
        'dgvNormalVendor
        '
        Me.dgvNormalVendor.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvNormalVendor.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvNormalVendor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvNormalVendor.Location = New System.Drawing.Point(0, 0)
        Me.dgvNormalVendor.Name = "dgvNormalVendor"
        Me.dgvNormalVendor.Size = New System.Drawing.Size(935, 250)
        Me.dgvNormalVendor.TabIndex = 1
        '
        'VendorSelection
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(963, 361)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Bookman Old Style", 11.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "VendorSelection"
        Me.Text = "VendorSelection"
        Me.TabControl1.ResumeLayout(False)
        Me.tbLease.ResumeLayout(False)
        Me.tbParty.ResumeLayout(False)
        Me.tbNormal.ResumeLayout(False)
        CType(Me.dgvLeaseVendor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvPArtyVendor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvNormalVendor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tbLease As System.Windows.Forms.TabPage
    Friend WithEvents tbParty As System.Windows.Forms.TabPage
    Friend WithEvents tbNormal As System.Windows.Forms.TabPage
    Friend WithEvents dgvLeaseVendor As System.Windows.Forms.DataGridView
    Friend WithEvents dgvPArtyVendor As System.Windows.Forms.DataGridView
    Friend WithEvents dgvNormalVendor As System.Windows.Forms.DataGridView
End Class
