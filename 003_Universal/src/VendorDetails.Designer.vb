<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VendorDetails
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
        Me.cboVendor = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtMob = New System.Windows.Forms.TextBox()
        Me.btnMobile = New System.Windows.Forms.Button()
        Me.txtfyear = New System.Windows.Forms.TextBox()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.Dgv1 = New Universal.dgv()
        Me.colItemcode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colcompany = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colitem = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colsubcategory = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colqty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colreqty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.Dgv1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Modern No. 20", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(13, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(199, 18)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Add More Vendor Details"
        '
        'cboVendor
        '
        Me.cboVendor.FormattingEnabled = True
        Me.cboVendor.Location = New System.Drawing.Point(218, 40)
        Me.cboVendor.Name = "cboVendor"
        Me.cboVendor.Size = New System.Drawing.Size(261, 21)
        Me.cboVendor.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(223, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(83, 15)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Select Vendor"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(488, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(92, 15)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Add Mobile No."
        '
        'txtMob
        '
        Me.txtMob.Location = New System.Drawing.Point(485, 41)
        Me.txtMob.Name = "txtMob"
        Me.txtMob.Size = New System.Drawing.Size(158, 20)
        Me.txtMob.TabIndex = 5
        '
        'btnMobile
        '
        Me.btnMobile.Location = New System.Drawing.Point(650, 38)
        Me.btnMobile.Name = "btnMobile"
        Me.btnMobile.Size = New System.Drawing.Size(75, 23)
        Me.btnMobile.TabIndex = 6
        Me.btnMobile.Text = "Save Mobile"
        Me.btnMobile.UseVisualStyleBackColor = True
        '
        'txtfyear
        '
        Me.txtfyear.BackColor = System.Drawing.Color.Gainsboro
        Me.txtfyear.Location = New System.Drawing.Point(507, 2)
        Me.txtfyear.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.txtfyear.Name = "txtfyear"
        Me.txtfyear.ReadOnly = True
        Me.txtfyear.Size = New System.Drawing.Size(225, 20)
        Me.txtfyear.TabIndex = 12
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(628, 411)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(204, 32)
        Me.btnSave.TabIndex = 14
        Me.btnSave.Text = "Save Mobile and ReOrder List"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'Dgv1
        '
        Me.Dgv1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Dgv1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colItemcode, Me.colcompany, Me.colitem, Me.colsubcategory, Me.colqty, Me.colreqty})
        Me.Dgv1.Location = New System.Drawing.Point(12, 67)
        Me.Dgv1.Name = "Dgv1"
        Me.Dgv1.Size = New System.Drawing.Size(820, 338)
        Me.Dgv1.TabIndex = 15
        '
        'colItemcode
        '
        Me.colItemcode.HeaderText = "Item Code"
        Me.colItemcode.Name = "colItemcode"
        Me.colItemcode.ReadOnly = True
        Me.colItemcode.Width = 90
        '
        'colcompany
        '
        Me.colcompany.HeaderText = "Company"
        Me.colcompany.Name = "colcompany"
        Me.colcompany.ReadOnly = True
        Me.colcompany.Width = 180
        '
        'colitem
        '
        Me.colitem.HeaderText = "Item"
        Me.colitem.Name = "colitem"
        Me.colitem.ReadOnly = True
        Me.colitem.Width = 220
        '
        'colsubcategory
        '
        Me.colsubcategory.HeaderText = "Subcategoy"
        Me.colsubcategory.Name = "colsubcategory"
        Me.colsubcategory.ReadOnly = True
        '
        'colqty
        '
        Me.colqty.HeaderText = "Qty"
        Me.colqty.Name = "colqty"
        Me.colqty.ReadOnly = True
        Me.colqty.Width = 90
        '
        'colreqty
        '
        Me.colreqty.HeaderText = "Re-Order"
        Me.colreqty.Name = "colreqty"
        '
        'VendorDetails
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(846, 446)
        Me.Controls.Add(Me.Dgv1)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.txtfyear)
        Me.Controls.Add(Me.btnMobile)
        Me.Controls.Add(Me.txtMob)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cboVendor)
        Me.Controls.Add(Me.Label1)
        Me.KeyPreview = True
        Me.Name = "VendorDetails"
        Me.Text = "VendorDetails"
        CType(Me.Dgv1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboVendor As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtMob As System.Windows.Forms.TextBox
    Friend WithEvents btnMobile As System.Windows.Forms.Button
    Friend WithEvents txtfyear As System.Windows.Forms.TextBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents Dgv1 As Universal.dgv
    Friend WithEvents colItemcode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colcompany As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colitem As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colsubcategory As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colqty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colreqty As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
