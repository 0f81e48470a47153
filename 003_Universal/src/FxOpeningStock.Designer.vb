<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FxOpeningStock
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
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.lblhead = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtitem = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtcompany = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtqty = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtprice = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtvalue = New System.Windows.Forms.TextBox()
        Me.txtfyear = New System.Windows.Forms.TextBox()
        Me.lblid = New System.Windows.Forms.Label()
        Me.btnsave = New System.Windows.Forms.Button()
        Me.btnmodify = New System.Windows.Forms.Button()
        Me.btndelete = New System.Windows.Forms.Button()
        Me.btnclear = New System.Windows.Forms.Button()
        Me.btnprint = New System.Windows.Forms.Button()
        Me.dgv = New System.Windows.Forms.DataGridView()
        Me.colid = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colcode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colitem = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colcompany = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colqty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colprice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colvalue = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblhead
        '
        Me.lblhead.AutoSize = True
        Me.lblhead.Font = New System.Drawing.Font("Cambria", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblhead.ForeColor = System.Drawing.Color.Red
        Me.lblhead.Location = New System.Drawing.Point(15, 11)
        Me.lblhead.Name = "lblhead"
        Me.lblhead.TabIndex = 0
        Me.lblhead.Text = "Opening Fixed Assets"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(15, 53)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Asset :"
        '
        'txtitem
        '
        Me.txtitem.Location = New System.Drawing.Point(120, 50)
        Me.txtitem.Name = "txtitem"
        Me.txtitem.Size = New System.Drawing.Size(200, 20)
        Me.txtitem.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(380, 53)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Make / Company :"
        '
        'txtcompany
        '
        Me.txtcompany.Location = New System.Drawing.Point(485, 50)
        Me.txtcompany.Name = "txtcompany"
        Me.txtcompany.Size = New System.Drawing.Size(200, 20)
        Me.txtcompany.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(15, 83)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Quantity :"
        '
        'txtqty
        '
        Me.txtqty.Location = New System.Drawing.Point(120, 80)
        Me.txtqty.Name = "txtqty"
        Me.txtqty.Size = New System.Drawing.Size(200, 20)
        Me.txtqty.TabIndex = 6
        Me.txtqty.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(380, 83)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Price :"
        '
        'txtprice
        '
        Me.txtprice.Location = New System.Drawing.Point(485, 80)
        Me.txtprice.Name = "txtprice"
        Me.txtprice.Size = New System.Drawing.Size(200, 20)
        Me.txtprice.TabIndex = 8
        Me.txtprice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(15, 113)
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Value :"
        '
        'txtvalue
        '
        Me.txtvalue.Location = New System.Drawing.Point(120, 110)
        Me.txtvalue.Name = "txtvalue"
        Me.txtvalue.ReadOnly = True
        Me.txtvalue.Size = New System.Drawing.Size(200, 20)
        Me.txtvalue.TabIndex = 10
        Me.txtvalue.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtfyear
        '
        Me.txtfyear.Location = New System.Drawing.Point(700, 11)
        Me.txtfyear.Name = "txtfyear"
        Me.txtfyear.Size = New System.Drawing.Size(200, 20)
        Me.txtfyear.TabIndex = 11
        Me.txtfyear.Visible = False
        '
        'lblid
        '
        Me.lblid.AutoSize = True
        Me.lblid.Location = New System.Drawing.Point(650, 11)
        Me.lblid.Name = "lblid"
        Me.lblid.TabIndex = 12
        Me.lblid.Text = ""
        Me.lblid.Visible = False
        '
        'btnsave
        '
        Me.btnsave.Location = New System.Drawing.Point(15, 145)
        Me.btnsave.Name = "btnsave"
        Me.btnsave.Size = New System.Drawing.Size(85, 27)
        Me.btnsave.TabIndex = 13
        Me.btnsave.Text = "&Save"
        Me.btnsave.UseVisualStyleBackColor = True
        '
        'btnmodify
        '
        Me.btnmodify.Location = New System.Drawing.Point(108, 145)
        Me.btnmodify.Name = "btnmodify"
        Me.btnmodify.Size = New System.Drawing.Size(85, 27)
        Me.btnmodify.TabIndex = 14
        Me.btnmodify.Text = "&Modify"
        Me.btnmodify.UseVisualStyleBackColor = True
        '
        'btndelete
        '
        Me.btndelete.Location = New System.Drawing.Point(201, 145)
        Me.btndelete.Name = "btndelete"
        Me.btndelete.Size = New System.Drawing.Size(85, 27)
        Me.btndelete.TabIndex = 15
        Me.btndelete.Text = "&Delete"
        Me.btndelete.UseVisualStyleBackColor = True
        '
        'btnclear
        '
        Me.btnclear.Location = New System.Drawing.Point(294, 145)
        Me.btnclear.Name = "btnclear"
        Me.btnclear.Size = New System.Drawing.Size(85, 27)
        Me.btnclear.TabIndex = 16
        Me.btnclear.Text = "&Clear"
        Me.btnclear.UseVisualStyleBackColor = True
        '
        'btnprint
        '
        Me.btnprint.Location = New System.Drawing.Point(387, 145)
        Me.btnprint.Name = "btnprint"
        Me.btnprint.Size = New System.Drawing.Size(85, 27)
        Me.btnprint.TabIndex = 17
        Me.btnprint.Text = "&Print"
        Me.btnprint.UseVisualStyleBackColor = True
        '
        'dgv
        '
        Me.dgv.AllowUserToAddRows = False
        Me.dgv.AllowUserToDeleteRows = False
        Me.dgv.BackgroundColor = System.Drawing.Color.White
        Me.dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colid, Me.colcode, Me.colitem, Me.colcompany, Me.colqty, Me.colprice, Me.colvalue})
        Me.dgv.Location = New System.Drawing.Point(15, 180)
        Me.dgv.Name = "dgv"
        Me.dgv.ReadOnly = True
        Me.dgv.RowHeadersVisible = False
        Me.dgv.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv.Size = New System.Drawing.Size(760, 280)
        Me.dgv.TabIndex = 18
        '
        'colid
        '
        Me.colid.HeaderText = "Id"
        Me.colid.Name = "colid"
        Me.colid.Visible = False
        Me.colid.Width = 50
        '
        'colcode
        '
        Me.colcode.HeaderText = "Code"
        Me.colcode.Name = "colcode"
        Me.colcode.Width = 70
        '
        'colitem
        '
        Me.colitem.HeaderText = "Asset"
        Me.colitem.Name = "colitem"
        Me.colitem.Width = 200
        '
        'colcompany
        '
        Me.colcompany.HeaderText = "Make / Company"
        Me.colcompany.Name = "colcompany"
        Me.colcompany.Width = 150
        '
        'colqty
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.colqty.DefaultCellStyle = DataGridViewCellStyle1
        Me.colqty.HeaderText = "Opening Qty"
        Me.colqty.Name = "colqty"
        Me.colqty.Width = 80
        '
        'colprice
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.Format = "N2"
        Me.colprice.DefaultCellStyle = DataGridViewCellStyle2
        Me.colprice.HeaderText = "Price"
        Me.colprice.Name = "colprice"
        Me.colprice.Width = 100
        '
        'colvalue
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.Format = "N2"
        Me.colvalue.DefaultCellStyle = DataGridViewCellStyle3
        Me.colvalue.HeaderText = "Value"
        Me.colvalue.Name = "colvalue"
        Me.colvalue.Width = 120
        '
        'FxOpeningStock
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(790, 480)
        Me.Controls.Add(Me.dgv)
        Me.Controls.Add(Me.btnprint)
        Me.Controls.Add(Me.btnclear)
        Me.Controls.Add(Me.btndelete)
        Me.Controls.Add(Me.btnmodify)
        Me.Controls.Add(Me.btnsave)
        Me.Controls.Add(Me.lblid)
        Me.Controls.Add(Me.txtfyear)
        Me.Controls.Add(Me.txtvalue)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtprice)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtqty)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtcompany)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtitem)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblhead)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "FxOpeningStock"
        Me.Text = "Opening Fixed Assets"
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblhead As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtitem As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtcompany As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtqty As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtprice As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtvalue As System.Windows.Forms.TextBox
    Friend WithEvents txtfyear As System.Windows.Forms.TextBox
    Friend WithEvents lblid As System.Windows.Forms.Label
    Friend WithEvents btnsave As System.Windows.Forms.Button
    Friend WithEvents btnmodify As System.Windows.Forms.Button
    Friend WithEvents btndelete As System.Windows.Forms.Button
    Friend WithEvents btnclear As System.Windows.Forms.Button
    Friend WithEvents btnprint As System.Windows.Forms.Button
    Friend WithEvents dgv As System.Windows.Forms.DataGridView
    Friend WithEvents colid As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colcode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colitem As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colcompany As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colqty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colprice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colvalue As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
