<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SalesReturnList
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.cb1 = New System.Windows.Forms.CheckBox
        Me.dgv = New System.Windows.Forms.DataGridView
        Me.dtp2 = New System.Windows.Forms.DateTimePicker
        Me.dtp1 = New System.Windows.Forms.DateTimePicker
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.btnsearch = New System.Windows.Forms.Button
        Me.txtfyear = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colpno = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.coldealer = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colrdate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colsale_mode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btnselect = New System.Windows.Forms.DataGridViewButtonColumn
        Me.colbtnReuse = New System.Windows.Forms.DataGridViewButtonColumn
        Me.colbtnmodify = New System.Windows.Forms.DataGridViewButtonColumn
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cb1
        '
        Me.cb1.AutoSize = True
        Me.cb1.Location = New System.Drawing.Point(519, 12)
        Me.cb1.Name = "cb1"
        Me.cb1.Size = New System.Drawing.Size(15, 14)
        Me.cb1.TabIndex = 11
        Me.cb1.UseVisualStyleBackColor = True
        Me.cb1.Visible = False
        '
        'dgv
        '
        Me.dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colpno, Me.coldealer, Me.colrdate, Me.colsale_mode, Me.btnselect, Me.colbtnReuse, Me.colbtnmodify})
        Me.dgv.Location = New System.Drawing.Point(2, 64)
        Me.dgv.Name = "dgv"
        Me.dgv.RowHeadersVisible = False
        Me.dgv.Size = New System.Drawing.Size(840, 546)
        Me.dgv.TabIndex = 10
        '
        'dtp2
        '
        Me.dtp2.Location = New System.Drawing.Point(315, 32)
        Me.dtp2.Name = "dtp2"
        Me.dtp2.Size = New System.Drawing.Size(112, 27)
        Me.dtp2.TabIndex = 9
        '
        'dtp1
        '
        Me.dtp1.Location = New System.Drawing.Point(147, 32)
        Me.dtp1.Name = "dtp1"
        Me.dtp1.Size = New System.Drawing.Size(119, 27)
        Me.dtp1.TabIndex = 8
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(279, 35)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(34, 20)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "To :"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(92, 35)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 20)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "From :"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label7.Font = New System.Drawing.Font("Cambria", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Red
        Me.Label7.Location = New System.Drawing.Point(2, 2)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(158, 25)
        Me.Label7.TabIndex = 47
        Me.Label7.Text = "Sales Return List"
        '
        'btnsearch
        '
        Me.btnsearch.Location = New System.Drawing.Point(448, 32)
        Me.btnsearch.Name = "btnsearch"
        Me.btnsearch.Size = New System.Drawing.Size(76, 27)
        Me.btnsearch.TabIndex = 48
        Me.btnsearch.Text = "Search"
        Me.btnsearch.UseVisualStyleBackColor = True
        '
        'txtfyear
        '
        Me.txtfyear.Enabled = False
        Me.txtfyear.Location = New System.Drawing.Point(236, 3)
        Me.txtfyear.Name = "txtfyear"
        Me.txtfyear.Size = New System.Drawing.Size(256, 27)
        Me.txtfyear.TabIndex = 195
        Me.txtfyear.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.Location = New System.Drawing.Point(27, 34)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(63, 20)
        Me.Label3.TabIndex = 196
        Me.Label3.Text = "SELECT"
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.FillWeight = 56.84417!
        Me.DataGridViewTextBoxColumn1.HeaderText = "Sales No."
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 150
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.FillWeight = 228.4264!
        Me.DataGridViewTextBoxColumn2.HeaderText = "Dealer"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 300
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle1.Format = "d"
        DataGridViewCellStyle1.NullValue = Nothing
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewTextBoxColumn3.FillWeight = 75.87238!
        Me.DataGridViewTextBoxColumn3.HeaderText = "Return Date"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 150
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Sale Mode"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Visible = False
        '
        'colpno
        '
        Me.colpno.FillWeight = 57.06497!
        Me.colpno.HeaderText = "Invoice No."
        Me.colpno.Name = "colpno"
        Me.colpno.ReadOnly = True
        '
        'coldealer
        '
        Me.coldealer.FillWeight = 229.3137!
        Me.coldealer.HeaderText = "Customer"
        Me.coldealer.Name = "coldealer"
        Me.coldealer.ReadOnly = True
        '
        'colrdate
        '
        DataGridViewCellStyle2.Format = "d"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.colrdate.DefaultCellStyle = DataGridViewCellStyle2
        Me.colrdate.FillWeight = 76.1671!
        Me.colrdate.HeaderText = "Return Date"
        Me.colrdate.Name = "colrdate"
        Me.colrdate.ReadOnly = True
        '
        'colsale_mode
        '
        Me.colsale_mode.HeaderText = "Sale Mode"
        Me.colsale_mode.Name = "colsale_mode"
        Me.colsale_mode.Visible = False
        '
        'btnselect
        '
        Me.btnselect.FillWeight = 79.63618!
        Me.btnselect.HeaderText = ""
        Me.btnselect.Name = "btnselect"
        Me.btnselect.ReadOnly = True
        Me.btnselect.Text = "View Bill"
        Me.btnselect.UseColumnTextForButtonValue = True
        '
        'colbtnReuse
        '
        Me.colbtnReuse.FillWeight = 76.14214!
        Me.colbtnReuse.HeaderText = ""
        Me.colbtnReuse.Name = "colbtnReuse"
        Me.colbtnReuse.Text = "Reuse InvoiceNo"
        Me.colbtnReuse.UseColumnTextForButtonValue = True
        '
        'colbtnmodify
        '
        Me.colbtnmodify.FillWeight = 81.67594!
        Me.colbtnmodify.HeaderText = ""
        Me.colbtnmodify.Name = "colbtnmodify"
        Me.colbtnmodify.Text = "Modify "
        Me.colbtnmodify.UseColumnTextForButtonValue = True
        '
        'SalesReturnList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.ClientSize = New System.Drawing.Size(840, 609)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtfyear)
        Me.Controls.Add(Me.btnsearch)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.cb1)
        Me.Controls.Add(Me.dgv)
        Me.Controls.Add(Me.dtp2)
        Me.Controls.Add(Me.dtp1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MaximizeBox = False
        Me.Name = "SalesReturnList"
        Me.Text = "SalesReturnList"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cb1 As System.Windows.Forms.CheckBox
    Friend WithEvents dgv As System.Windows.Forms.DataGridView
    Friend WithEvents dtp2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents btnsearch As System.Windows.Forms.Button
    Friend WithEvents txtfyear As System.Windows.Forms.TextBox
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents colpno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents coldealer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colrdate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colsale_mode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnselect As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents colbtnReuse As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents colbtnmodify As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
