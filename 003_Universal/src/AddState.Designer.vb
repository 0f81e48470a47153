<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AddState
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
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.txtstatecode = New System.Windows.Forms.TextBox()
        Me.cmbcode = New System.Windows.Forms.ComboBox()
        Me.btnsearch = New System.Windows.Forms.Button()
        Me.btnmodify = New System.Windows.Forms.Button()
        Me.btnrefresh = New System.Windows.Forms.Button()
        Me.txtfyear = New System.Windows.Forms.TextBox()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.dgv = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.txtstate = New System.Windows.Forms.TextBox()
        Me.rb3both = New System.Windows.Forms.RadioButton()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.rb2sale = New System.Windows.Forms.RadioButton()
        Me.rb1purc = New System.Windows.Forms.RadioButton()
        Me.colbtnSelect = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.colslno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colcategory = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colItem = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.COLitemcode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colstatein = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colbtnCancel = New System.Windows.Forms.DataGridViewButtonColumn()
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtstatecode
        '
        Me.txtstatecode.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtstatecode.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtstatecode.Location = New System.Drawing.Point(339, 12)
        Me.txtstatecode.Name = "txtstatecode"
        Me.txtstatecode.Size = New System.Drawing.Size(187, 26)
        Me.txtstatecode.TabIndex = 294
        '
        'cmbcode
        '
        Me.cmbcode.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cmbcode.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbcode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbcode.FormattingEnabled = True
        Me.cmbcode.Location = New System.Drawing.Point(290, 168)
        Me.cmbcode.Name = "cmbcode"
        Me.cmbcode.Size = New System.Drawing.Size(28, 26)
        Me.cmbcode.TabIndex = 292
        Me.cmbcode.Visible = False
        '
        'btnsearch
        '
        Me.btnsearch.Location = New System.Drawing.Point(324, 167)
        Me.btnsearch.Name = "btnsearch"
        Me.btnsearch.Size = New System.Drawing.Size(25, 27)
        Me.btnsearch.TabIndex = 291
        Me.btnsearch.Text = "Search"
        Me.btnsearch.UseVisualStyleBackColor = True
        Me.btnsearch.Visible = False
        '
        'btnmodify
        '
        Me.btnmodify.Enabled = False
        Me.btnmodify.Location = New System.Drawing.Point(465, 40)
        Me.btnmodify.Name = "btnmodify"
        Me.btnmodify.Size = New System.Drawing.Size(61, 27)
        Me.btnmodify.TabIndex = 290
        Me.btnmodify.Text = "Modify"
        Me.btnmodify.UseVisualStyleBackColor = True
        '
        'btnrefresh
        '
        Me.btnrefresh.Location = New System.Drawing.Point(410, 40)
        Me.btnrefresh.Name = "btnrefresh"
        Me.btnrefresh.Size = New System.Drawing.Size(49, 27)
        Me.btnrefresh.TabIndex = 289
        Me.btnrefresh.Text = "Clear"
        Me.btnrefresh.UseVisualStyleBackColor = True
        '
        'txtfyear
        '
        Me.txtfyear.Location = New System.Drawing.Point(261, 169)
        Me.txtfyear.Name = "txtfyear"
        Me.txtfyear.Size = New System.Drawing.Size(23, 26)
        Me.txtfyear.TabIndex = 287
        Me.txtfyear.Visible = False
        '
        'btnAdd
        '
        Me.btnAdd.Location = New System.Drawing.Point(327, 40)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(77, 26)
        Me.btnAdd.TabIndex = 286
        Me.btnAdd.Text = "Save"
        Me.btnAdd.UseVisualStyleBackColor = True
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.Location = New System.Drawing.Point(259, 15)
        Me.Label38.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(82, 18)
        Me.Label38.TabIndex = 285
        Me.Label38.Text = "State Code :"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(5, 15)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(47, 18)
        Me.Label6.TabIndex = 283
        Me.Label6.Text = "State :"
        '
        'dgv
        '
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.Silver
        Me.dgv.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle4
        Me.dgv.BackgroundColor = System.Drawing.Color.White
        Me.dgv.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SunkenHorizontal
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Calibri", 11.25!)
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgv.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colbtnSelect, Me.colslno, Me.colcategory, Me.colItem, Me.COLitemcode, Me.colstatein, Me.colbtnCancel})
        Me.dgv.Location = New System.Drawing.Point(-1, 69)
        Me.dgv.Name = "dgv"
        Me.dgv.ReadOnly = True
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Calibri", 11.25!)
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgv.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.dgv.RowHeadersVisible = False
        Me.dgv.Size = New System.Drawing.Size(538, 250)
        Me.dgv.TabIndex = 12
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Slno"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "State"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 230
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.FillWeight = 202.7087!
        Me.DataGridViewTextBoxColumn3.HeaderText = "State Code"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 160
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.FillWeight = 47.37866!
        Me.DataGridViewTextBoxColumn4.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Visible = False
        Me.DataGridViewTextBoxColumn4.Width = 90
        '
        'txtstate
        '
        Me.txtstate.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtstate.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtstate.Location = New System.Drawing.Point(59, 14)
        Me.txtstate.Name = "txtstate"
        Me.txtstate.Size = New System.Drawing.Size(193, 26)
        Me.txtstate.TabIndex = 296
        '
        'rb3both
        '
        Me.rb3both.AutoSize = True
        Me.rb3both.Location = New System.Drawing.Point(195, 45)
        Me.rb3both.Name = "rb3both"
        Me.rb3both.Size = New System.Drawing.Size(55, 22)
        Me.rb3both.TabIndex = 299
        Me.rb3both.TabStop = True
        Me.rb3both.Text = "Both"
        Me.rb3both.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Location = New System.Drawing.Point(5, 45)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(55, 18)
        Me.Label24.TabIndex = 300
        Me.Label24.Text = "State in"
        '
        'rb2sale
        '
        Me.rb2sale.AutoSize = True
        Me.rb2sale.Location = New System.Drawing.Point(143, 44)
        Me.rb2sale.Name = "rb2sale"
        Me.rb2sale.Size = New System.Drawing.Size(52, 22)
        Me.rb2sale.TabIndex = 298
        Me.rb2sale.TabStop = True
        Me.rb2sale.Text = "Sale"
        Me.rb2sale.UseVisualStyleBackColor = True
        '
        'rb1purc
        '
        Me.rb1purc.AutoSize = True
        Me.rb1purc.Location = New System.Drawing.Point(64, 44)
        Me.rb1purc.Name = "rb1purc"
        Me.rb1purc.Size = New System.Drawing.Size(82, 22)
        Me.rb1purc.TabIndex = 297
        Me.rb1purc.TabStop = True
        Me.rb1purc.Text = "Purchase"
        Me.rb1purc.UseVisualStyleBackColor = True
        '
        'colbtnSelect
        '
        Me.colbtnSelect.FillWeight = 43.85965!
        Me.colbtnSelect.HeaderText = ""
        Me.colbtnSelect.Name = "colbtnSelect"
        Me.colbtnSelect.ReadOnly = True
        Me.colbtnSelect.Text = "Select"
        Me.colbtnSelect.UseColumnTextForButtonValue = True
        Me.colbtnSelect.Width = 60
        '
        'colslno
        '
        Me.colslno.HeaderText = "Slno"
        Me.colslno.Name = "colslno"
        Me.colslno.ReadOnly = True
        '
        'colcategory
        '
        Me.colcategory.HeaderText = "State"
        Me.colcategory.Name = "colcategory"
        Me.colcategory.ReadOnly = True
        Me.colcategory.Width = 200
        '
        'colItem
        '
        Me.colItem.FillWeight = 202.7087!
        Me.colItem.HeaderText = "State Code"
        Me.colItem.Name = "colItem"
        Me.colItem.ReadOnly = True
        '
        'COLitemcode
        '
        Me.COLitemcode.FillWeight = 47.37866!
        Me.COLitemcode.HeaderText = "ID"
        Me.COLitemcode.Name = "COLitemcode"
        Me.COLitemcode.ReadOnly = True
        Me.COLitemcode.Visible = False
        Me.COLitemcode.Width = 90
        '
        'colstatein
        '
        Me.colstatein.HeaderText = "State In"
        Me.colstatein.Name = "colstatein"
        Me.colstatein.ReadOnly = True
        '
        'colbtnCancel
        '
        Me.colbtnCancel.HeaderText = ""
        Me.colbtnCancel.Name = "colbtnCancel"
        Me.colbtnCancel.ReadOnly = True
        Me.colbtnCancel.Text = "Cancel"
        Me.colbtnCancel.UseColumnTextForButtonValue = True
        Me.colbtnCancel.Visible = False
        '
        'AddState
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.ClientSize = New System.Drawing.Size(538, 319)
        Me.Controls.Add(Me.rb3both)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.rb2sale)
        Me.Controls.Add(Me.rb1purc)
        Me.Controls.Add(Me.txtstate)
        Me.Controls.Add(Me.txtstatecode)
        Me.Controls.Add(Me.dgv)
        Me.Controls.Add(Me.cmbcode)
        Me.Controls.Add(Me.btnmodify)
        Me.Controls.Add(Me.btnsearch)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.btnrefresh)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.txtfyear)
        Me.Font = New System.Drawing.Font("Calibri", 11.25!)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AddState"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "AddState"
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents txtfyear As System.Windows.Forms.TextBox
    Friend WithEvents btnsearch As System.Windows.Forms.Button
    Friend WithEvents btnmodify As System.Windows.Forms.Button
    Friend WithEvents btnrefresh As System.Windows.Forms.Button
    Friend WithEvents cmbcode As System.Windows.Forms.ComboBox
    Friend WithEvents dgv As System.Windows.Forms.DataGridView
    Friend WithEvents txtstatecode As System.Windows.Forms.TextBox
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtstate As System.Windows.Forms.TextBox
    Friend WithEvents rb3both As System.Windows.Forms.RadioButton
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents rb2sale As System.Windows.Forms.RadioButton
    Friend WithEvents rb1purc As System.Windows.Forms.RadioButton
    Friend WithEvents colbtnSelect As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents colslno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colcategory As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colItem As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents COLitemcode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colstatein As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colbtnCancel As System.Windows.Forms.DataGridViewButtonColumn
End Class
