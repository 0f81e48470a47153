<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class STOCKRETURNREPORT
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
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cbopurpose = New System.Windows.Forms.ComboBox()
        Me.txtpamt = New System.Windows.Forms.TextBox()
        Me.txtsv = New System.Windows.Forms.TextBox()
        Me.txtpv = New System.Windows.Forms.TextBox()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.txtfyear = New System.Windows.Forms.TextBox()
        Me.bntremove = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.colpurpose = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnsearch = New System.Windows.Forms.Button()
        Me.colslno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgviewitem = New System.Windows.Forms.DataGridView()
        Me.coldate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colcompany = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colItem = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colqty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colrack = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colbcode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colSubcategory = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colpprice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colsprice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Dtp2 = New System.Windows.Forms.DateTimePicker()
        Me.dtp1 = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        CType(Me.dgviewitem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Company"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 250
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(560, 578)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(159, 20)
        Me.Label6.TabIndex = 281
        Me.Label6.Text = "Proposed Profit Amt"
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle1.Format = "d"
        DataGridViewCellStyle1.NullValue = Nothing
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewTextBoxColumn3.HeaderText = "Date"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 150
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "Item"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 230
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Purpose"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 200
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Slno"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 70
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(823, 14)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(81, 26)
        Me.Button1.TabIndex = 276
        Me.Button1.Text = "Print"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "Quantity"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 150
        '
        'cbopurpose
        '
        Me.cbopurpose.FormattingEnabled = True
        Me.cbopurpose.Location = New System.Drawing.Point(466, 13)
        Me.cbopurpose.Name = "cbopurpose"
        Me.cbopurpose.Size = New System.Drawing.Size(259, 28)
        Me.cbopurpose.TabIndex = 275
        '
        'txtpamt
        '
        Me.txtpamt.Location = New System.Drawing.Point(737, 575)
        Me.txtpamt.Name = "txtpamt"
        Me.txtpamt.Size = New System.Drawing.Size(203, 27)
        Me.txtpamt.TabIndex = 282
        '
        'txtsv
        '
        Me.txtsv.Location = New System.Drawing.Point(737, 542)
        Me.txtsv.Name = "txtsv"
        Me.txtsv.Size = New System.Drawing.Size(203, 27)
        Me.txtsv.TabIndex = 280
        '
        'txtpv
        '
        Me.txtpv.Location = New System.Drawing.Point(737, 509)
        Me.txtpv.Name = "txtpv"
        Me.txtpv.Size = New System.Drawing.Size(203, 27)
        Me.txtpv.TabIndex = 278
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "Rack"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(560, 545)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(165, 20)
        Me.Label5.TabIndex = 279
        Me.Label5.Text = "Proposed Sales Value"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(560, 512)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(165, 20)
        Me.Label4.TabIndex = 277
        Me.Label4.Text = "Total Purchase Value"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(385, 18)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(67, 20)
        Me.Label3.TabIndex = 274
        Me.Label3.Text = "Purpose"
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "Subcategory"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "Batchcode"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Width = 150
        '
        'txtfyear
        '
        Me.txtfyear.Enabled = False
        Me.txtfyear.Location = New System.Drawing.Point(894, 11)
        Me.txtfyear.Name = "txtfyear"
        Me.txtfyear.Size = New System.Drawing.Size(50, 27)
        Me.txtfyear.TabIndex = 273
        Me.txtfyear.Visible = False
        '
        'bntremove
        '
        Me.bntremove.HeaderText = ""
        Me.bntremove.Name = "bntremove"
        Me.bntremove.ReadOnly = True
        Me.bntremove.Text = "Remove"
        Me.bntremove.ToolTipText = "Use to remove item from list"
        Me.bntremove.UseColumnTextForButtonValue = True
        Me.bntremove.Visible = False
        Me.bntremove.Width = 70
        '
        'colpurpose
        '
        Me.colpurpose.HeaderText = "Purpose"
        Me.colpurpose.Name = "colpurpose"
        Me.colpurpose.ReadOnly = True
        Me.colpurpose.Width = 200
        '
        'btnsearch
        '
        Me.btnsearch.Location = New System.Drawing.Point(736, 14)
        Me.btnsearch.Name = "btnsearch"
        Me.btnsearch.Size = New System.Drawing.Size(81, 26)
        Me.btnsearch.TabIndex = 272
        Me.btnsearch.Text = "Search"
        Me.btnsearch.UseVisualStyleBackColor = True
        '
        'colslno
        '
        Me.colslno.HeaderText = "Slno"
        Me.colslno.Name = "colslno"
        Me.colslno.ReadOnly = True
        Me.colslno.Width = 70
        '
        'dgviewitem
        '
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.Silver
        Me.dgviewitem.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle2
        Me.dgviewitem.BackgroundColor = System.Drawing.Color.DimGray
        Me.dgviewitem.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgviewitem.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.bntremove, Me.colslno, Me.colpurpose, Me.coldate, Me.colcompany, Me.colItem, Me.colqty, Me.colrack, Me.colbcode, Me.colSubcategory, Me.colpprice, Me.colsprice})
        Me.dgviewitem.Location = New System.Drawing.Point(10, 48)
        Me.dgviewitem.Name = "dgviewitem"
        Me.dgviewitem.ReadOnly = True
        Me.dgviewitem.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.dgviewitem.RowHeadersVisible = False
        Me.dgviewitem.Size = New System.Drawing.Size(933, 447)
        Me.dgviewitem.TabIndex = 271
        '
        'coldate
        '
        DataGridViewCellStyle3.Format = "d"
        DataGridViewCellStyle3.NullValue = Nothing
        Me.coldate.DefaultCellStyle = DataGridViewCellStyle3
        Me.coldate.HeaderText = "Date"
        Me.coldate.Name = "coldate"
        Me.coldate.ReadOnly = True
        Me.coldate.Width = 150
        '
        'colcompany
        '
        Me.colcompany.HeaderText = "Company"
        Me.colcompany.Name = "colcompany"
        Me.colcompany.ReadOnly = True
        Me.colcompany.Width = 250
        '
        'colItem
        '
        Me.colItem.HeaderText = "Item"
        Me.colItem.Name = "colItem"
        Me.colItem.ReadOnly = True
        Me.colItem.Width = 230
        '
        'colqty
        '
        Me.colqty.HeaderText = "Quantity"
        Me.colqty.Name = "colqty"
        Me.colqty.ReadOnly = True
        Me.colqty.Width = 150
        '
        'colrack
        '
        Me.colrack.HeaderText = "Rack"
        Me.colrack.Name = "colrack"
        Me.colrack.ReadOnly = True
        '
        'colbcode
        '
        Me.colbcode.HeaderText = "Batchcode"
        Me.colbcode.Name = "colbcode"
        Me.colbcode.ReadOnly = True
        Me.colbcode.Width = 150
        '
        'colSubcategory
        '
        Me.colSubcategory.HeaderText = "Subcategory"
        Me.colSubcategory.Name = "colSubcategory"
        Me.colSubcategory.ReadOnly = True
        '
        'colpprice
        '
        Me.colpprice.HeaderText = "P_price"
        Me.colpprice.Name = "colpprice"
        Me.colpprice.ReadOnly = True
        '
        'colsprice
        '
        Me.colsprice.HeaderText = "S_price"
        Me.colsprice.Name = "colsprice"
        Me.colsprice.ReadOnly = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(202, 18)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(30, 20)
        Me.Label2.TabIndex = 270
        Me.Label2.Text = "To:"
        '
        'Dtp2
        '
        Me.Dtp2.Location = New System.Drawing.Point(239, 15)
        Me.Dtp2.Name = "Dtp2"
        Me.Dtp2.Size = New System.Drawing.Size(130, 27)
        Me.Dtp2.TabIndex = 269
        '
        'dtp1
        '
        Me.dtp1.Location = New System.Drawing.Point(64, 15)
        Me.dtp1.Name = "dtp1"
        Me.dtp1.Size = New System.Drawing.Size(130, 27)
        Me.dtp1.TabIndex = 267
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(13, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(51, 20)
        Me.Label1.TabIndex = 268
        Me.Label1.Text = "From:"
        '
        'STOCKRETURNREPORT
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(955, 612)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.cbopurpose)
        Me.Controls.Add(Me.txtpamt)
        Me.Controls.Add(Me.txtsv)
        Me.Controls.Add(Me.txtpv)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtfyear)
        Me.Controls.Add(Me.btnsearch)
        Me.Controls.Add(Me.dgviewitem)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Dtp2)
        Me.Controls.Add(Me.dtp1)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MaximizeBox = False
        Me.Name = "STOCKRETURNREPORT"
        Me.Text = "STOCKRETURNREPORT"
        CType(Me.dgviewitem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cbopurpose As System.Windows.Forms.ComboBox
    Friend WithEvents txtpamt As System.Windows.Forms.TextBox
    Friend WithEvents txtsv As System.Windows.Forms.TextBox
    Friend WithEvents txtpv As System.Windows.Forms.TextBox
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtfyear As System.Windows.Forms.TextBox
    Friend WithEvents bntremove As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents colpurpose As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnsearch As System.Windows.Forms.Button
    Friend WithEvents colslno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgviewitem As System.Windows.Forms.DataGridView
    Friend WithEvents coldate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colcompany As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colItem As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colqty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colrack As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colbcode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSubcategory As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colpprice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colsprice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Dtp2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
