Imports DevComponents.DotNetBar
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SecAccountSales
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
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SecAccountSales))
        Me.btnSearch = New DevComponents.DotNetBar.ButtonX()
        Me.dgv = New System.Windows.Forms.DataGridView()
        Me.colBtn = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.dtpTo = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dtpFrom = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.rb8h = New System.Windows.Forms.RadioButton()
        Me.rb8d = New System.Windows.Forms.RadioButton()
        Me.rb8b = New System.Windows.Forms.RadioButton()
        Me.rb8 = New System.Windows.Forms.RadioButton()
        Me.dgviewitem = New System.Windows.Forms.DataGridView()
        Me.colCheck = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.btnTransfer = New DevComponents.DotNetBar.ButtonX()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.txtDuplicate = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.btnbrows = New System.Windows.Forms.Button()
        Me.txtOriginal = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cboFromdb = New System.Windows.Forms.ComboBox()
        Me.cboTodb = New System.Windows.Forms.ComboBox()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn30 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn31 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn32 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn33 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.coolslno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colcompany = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colItem = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colQuantity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colrack = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colUP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTaxP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colNetVal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTaxAmt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colbcode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colventor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.coltax_type = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colmrp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.coldis = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTaxable = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colbarcode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colsubcategory = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPcs = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colQty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colfreeqty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colExper = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colEx = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colBatterySlNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colItemCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCgstPer = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCgstAmt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colSgstPer = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colSGSTAmt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgviewitem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnSearch
        '
        Me.btnSearch.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSearch.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnSearch.Location = New System.Drawing.Point(628, 67)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(62, 32)
        Me.btnSearch.TabIndex = 16
        Me.btnSearch.Text = "Search"
        '
        'dgv
        '
        Me.dgv.AllowUserToAddRows = False
        Me.dgv.AllowUserToDeleteRows = False
        Me.dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.colBtn, Me.Column2, Me.Column3, Me.Column4})
        Me.dgv.Location = New System.Drawing.Point(19, 119)
        Me.dgv.Name = "dgv"
        Me.dgv.Size = New System.Drawing.Size(689, 180)
        Me.dgv.TabIndex = 15
        '
        'colBtn
        '
        Me.colBtn.HeaderText = ""
        Me.colBtn.Name = "colBtn"
        Me.colBtn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colBtn.Width = 90
        '
        'dtpTo
        '
        Me.dtpTo.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpTo.Location = New System.Drawing.Point(202, 71)
        Me.dtpTo.Margin = New System.Windows.Forms.Padding(5)
        Me.dtpTo.Name = "dtpTo"
        Me.dtpTo.Size = New System.Drawing.Size(99, 23)
        Me.dtpTo.TabIndex = 13
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(173, 75)
        Me.Label2.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(27, 15)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "To :"
        '
        'dtpFrom
        '
        Me.dtpFrom.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFrom.Location = New System.Drawing.Point(70, 71)
        Me.dtpFrom.Margin = New System.Windows.Forms.Padding(5)
        Me.dtpFrom.Name = "dtpFrom"
        Me.dtpFrom.Size = New System.Drawing.Size(99, 23)
        Me.dtpFrom.TabIndex = 11
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(23, 75)
        Me.Label1.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(43, 15)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "From :"
        '
        'rb8h
        '
        Me.rb8h.AutoSize = True
        Me.rb8h.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rb8h.Location = New System.Drawing.Point(544, 71)
        Me.rb8h.Name = "rb8h"
        Me.rb8h.Size = New System.Drawing.Size(78, 21)
        Me.rb8h.TabIndex = 11
        Me.rb8h.TabStop = True
        Me.rb8h.Text = "From8H"
        Me.rb8h.UseVisualStyleBackColor = True
        '
        'rb8d
        '
        Me.rb8d.AutoSize = True
        Me.rb8d.ForeColor = System.Drawing.Color.Green
        Me.rb8d.Location = New System.Drawing.Point(462, 71)
        Me.rb8d.Name = "rb8d"
        Me.rb8d.Size = New System.Drawing.Size(77, 21)
        Me.rb8d.TabIndex = 10
        Me.rb8d.TabStop = True
        Me.rb8d.Text = "Form8D"
        Me.rb8d.UseVisualStyleBackColor = True
        '
        'rb8b
        '
        Me.rb8b.AutoSize = True
        Me.rb8b.ForeColor = System.Drawing.Color.Blue
        Me.rb8b.Location = New System.Drawing.Point(380, 71)
        Me.rb8b.Name = "rb8b"
        Me.rb8b.Size = New System.Drawing.Size(76, 21)
        Me.rb8b.TabIndex = 9
        Me.rb8b.TabStop = True
        Me.rb8b.Text = "Form8B"
        Me.rb8b.UseVisualStyleBackColor = True
        '
        'rb8
        '
        Me.rb8.AutoSize = True
        Me.rb8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.rb8.Location = New System.Drawing.Point(307, 71)
        Me.rb8.Name = "rb8"
        Me.rb8.Size = New System.Drawing.Size(67, 21)
        Me.rb8.TabIndex = 8
        Me.rb8.TabStop = True
        Me.rb8.Text = "Form8"
        Me.rb8.UseVisualStyleBackColor = True
        '
        'dgviewitem
        '
        Me.dgviewitem.AllowUserToAddRows = False
        Me.dgviewitem.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Silver
        Me.dgviewitem.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgviewitem.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.dgviewitem.BackgroundColor = System.Drawing.Color.DarkGray
        Me.dgviewitem.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colCheck, Me.coolslno, Me.colcompany, Me.colItem, Me.colQuantity, Me.colrack, Me.colUP, Me.colTaxP, Me.colNetVal, Me.colTaxAmt, Me.colTotal, Me.colbcode, Me.colventor, Me.coltax_type, Me.colmrp, Me.coldis, Me.colTaxable, Me.colbarcode, Me.colsubcategory, Me.colPcs, Me.colQty, Me.colfreeqty, Me.colExper, Me.colEx, Me.colBatterySlNo, Me.colItemCode, Me.colCgstPer, Me.colCgstAmt, Me.colSgstPer, Me.colSGSTAmt})
        Me.dgviewitem.Location = New System.Drawing.Point(19, 324)
        Me.dgviewitem.Name = "dgviewitem"
        Me.dgviewitem.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.dgviewitem.RowHeadersVisible = False
        Me.dgviewitem.Size = New System.Drawing.Size(690, 222)
        Me.dgviewitem.TabIndex = 17
        '
        'colCheck
        '
        Me.colCheck.HeaderText = ""
        Me.colCheck.Name = "colCheck"
        Me.colCheck.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colCheck.ToolTipText = "Use to remove item from list"
        Me.colCheck.Width = 70
        '
        'btnTransfer
        '
        Me.btnTransfer.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnTransfer.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnTransfer.Location = New System.Drawing.Point(610, 560)
        Me.btnTransfer.Name = "btnTransfer"
        Me.btnTransfer.Size = New System.Drawing.Size(98, 37)
        Me.btnTransfer.TabIndex = 18
        Me.btnTransfer.Text = "Transfer >>>"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(19, 302)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(47, 19)
        Me.Label3.TabIndex = 19
        Me.Label3.Text = "Items"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(22, 99)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(38, 19)
        Me.Label4.TabIndex = 20
        Me.Label4.Text = "Bills"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Red
        Me.Label5.Location = New System.Drawing.Point(22, 569)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(534, 19)
        Me.Label5.TabIndex = 21
        Me.Label5.Text = "Note : If you transfer records to your secondary account.. You can't Modify..."
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Transparent
        Me.Button1.BackgroundImage = CType(resources.GetObject("Button1.BackgroundImage"), System.Drawing.Image)
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.Location = New System.Drawing.Point(591, 34)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(31, 26)
        Me.Button1.TabIndex = 33
        Me.Button1.Text = "..."
        Me.Button1.UseVisualStyleBackColor = False
        Me.Button1.Visible = False
        '
        'txtDuplicate
        '
        Me.txtDuplicate.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txtDuplicate.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtDuplicate.Location = New System.Drawing.Point(191, 34)
        Me.txtDuplicate.Name = "txtDuplicate"
        Me.txtDuplicate.Size = New System.Drawing.Size(44, 25)
        Me.txtDuplicate.TabIndex = 32
        Me.txtDuplicate.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(25, 37)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(167, 17)
        Me.Label6.TabIndex = 34
        Me.Label6.Text = "Duplicate Database Path :"
        '
        'btnbrows
        '
        Me.btnbrows.BackColor = System.Drawing.Color.Transparent
        Me.btnbrows.BackgroundImage = CType(resources.GetObject("btnbrows.BackgroundImage"), System.Drawing.Image)
        Me.btnbrows.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnbrows.Location = New System.Drawing.Point(591, 7)
        Me.btnbrows.Name = "btnbrows"
        Me.btnbrows.Size = New System.Drawing.Size(31, 26)
        Me.btnbrows.TabIndex = 30
        Me.btnbrows.Text = "..."
        Me.btnbrows.UseVisualStyleBackColor = False
        Me.btnbrows.Visible = False
        '
        'txtOriginal
        '
        Me.txtOriginal.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txtOriginal.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtOriginal.Location = New System.Drawing.Point(191, 5)
        Me.txtOriginal.Name = "txtOriginal"
        Me.txtOriginal.Size = New System.Drawing.Size(44, 25)
        Me.txtOriginal.TabIndex = 29
        Me.txtOriginal.Visible = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(35, 8)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(157, 17)
        Me.Label9.TabIndex = 31
        Me.Label9.Text = "Original Database Path :"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.Red
        Me.Label7.Location = New System.Drawing.Point(377, 39)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(65, 17)
        Me.Label7.TabIndex = 36
        Me.Label7.Text = "(System)"
        Me.Label7.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.Red
        Me.Label8.Location = New System.Drawing.Point(377, 13)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(77, 17)
        Me.Label8.TabIndex = 35
        Me.Label8.Text = "(Pendrive)"
        Me.Label8.Visible = False
        '
        'cboFromdb
        '
        Me.cboFromdb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFromdb.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboFromdb.FormattingEnabled = True
        Me.cboFromdb.Location = New System.Drawing.Point(191, 7)
        Me.cboFromdb.Margin = New System.Windows.Forms.Padding(4)
        Me.cboFromdb.Name = "cboFromdb"
        Me.cboFromdb.Size = New System.Drawing.Size(174, 25)
        Me.cboFromdb.TabIndex = 47
        '
        'cboTodb
        '
        Me.cboTodb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTodb.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTodb.FormattingEnabled = True
        Me.cboTodb.Location = New System.Drawing.Point(191, 34)
        Me.cboTodb.Margin = New System.Windows.Forms.Padding(4)
        Me.cboTodb.Name = "cboTodb"
        Me.cboTodb.Size = New System.Drawing.Size(174, 25)
        Me.cboTodb.TabIndex = 48
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Slno"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle2.Format = "d"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn2.HeaderText = "Date"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn2.Width = 130
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "No"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Name"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn4.Width = 220
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "Slno"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 70
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "Company"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 200
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "Item"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Width = 170
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "Quantity"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "Rack"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Width = 90
        '
        'DataGridViewTextBoxColumn10
        '
        DataGridViewCellStyle3.Format = "N2"
        DataGridViewCellStyle3.NullValue = Nothing
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn10.HeaderText = "Unit Price"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Width = 110
        '
        'DataGridViewTextBoxColumn11
        '
        DataGridViewCellStyle4.Format = "N2"
        DataGridViewCellStyle4.NullValue = Nothing
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn11.HeaderText = "Tax %"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        '
        'DataGridViewTextBoxColumn12
        '
        DataGridViewCellStyle5.Format = "N2"
        DataGridViewCellStyle5.NullValue = Nothing
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn12.HeaderText = "Net Value"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Width = 110
        '
        'DataGridViewTextBoxColumn13
        '
        DataGridViewCellStyle6.Format = "N2"
        DataGridViewCellStyle6.NullValue = Nothing
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn13.HeaderText = "Tax Amt"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Width = 110
        '
        'DataGridViewTextBoxColumn14
        '
        DataGridViewCellStyle7.Format = "N2"
        DataGridViewCellStyle7.NullValue = Nothing
        Me.DataGridViewTextBoxColumn14.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn14.HeaderText = "Total"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Width = 110
        '
        'DataGridViewTextBoxColumn15
        '
        DataGridViewCellStyle8.Format = "N2"
        DataGridViewCellStyle8.NullValue = Nothing
        Me.DataGridViewTextBoxColumn15.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn15.HeaderText = "Batch Code"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.Width = 120
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.HeaderText = "Ventor"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.Width = 120
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.HeaderText = "Tax Type"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        '
        'DataGridViewTextBoxColumn18
        '
        DataGridViewCellStyle9.Format = "N2"
        DataGridViewCellStyle9.NullValue = Nothing
        Me.DataGridViewTextBoxColumn18.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewTextBoxColumn18.HeaderText = "MRP"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.HeaderText = "dis"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.HeaderText = "Taxable"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.HeaderText = "barcode"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        Me.DataGridViewTextBoxColumn21.Visible = False
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.HeaderText = "Subcategory"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.HeaderText = "Pcs"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.HeaderText = "Qty"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.ReadOnly = True
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.HeaderText = "free Qty"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.ReadOnly = True
        '
        'DataGridViewTextBoxColumn26
        '
        DataGridViewCellStyle10.Format = "N2"
        DataGridViewCellStyle10.NullValue = Nothing
        Me.DataGridViewTextBoxColumn26.DefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridViewTextBoxColumn26.HeaderText = "Ex%"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.ReadOnly = True
        '
        'DataGridViewTextBoxColumn27
        '
        DataGridViewCellStyle11.Format = "N2"
        DataGridViewCellStyle11.NullValue = Nothing
        Me.DataGridViewTextBoxColumn27.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewTextBoxColumn27.HeaderText = "Ex.Duty"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.ReadOnly = True
        '
        'DataGridViewTextBoxColumn28
        '
        Me.DataGridViewTextBoxColumn28.HeaderText = "BatterySlNo"
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.ReadOnly = True
        Me.DataGridViewTextBoxColumn28.Visible = False
        '
        'DataGridViewTextBoxColumn29
        '
        Me.DataGridViewTextBoxColumn29.HeaderText = "ItemCode"
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        '
        'DataGridViewTextBoxColumn30
        '
        Me.DataGridViewTextBoxColumn30.HeaderText = "CGST PER"
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        '
        'DataGridViewTextBoxColumn31
        '
        Me.DataGridViewTextBoxColumn31.HeaderText = "Cgst Amt"
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        '
        'DataGridViewTextBoxColumn32
        '
        Me.DataGridViewTextBoxColumn32.HeaderText = "SGST Per"
        Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        '
        'DataGridViewTextBoxColumn33
        '
        Me.DataGridViewTextBoxColumn33.HeaderText = "SGST Amt"
        Me.DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        '
        'coolslno
        '
        Me.coolslno.HeaderText = "Slno"
        Me.coolslno.Name = "coolslno"
        Me.coolslno.ReadOnly = True
        Me.coolslno.Width = 70
        '
        'colcompany
        '
        Me.colcompany.HeaderText = "Company"
        Me.colcompany.Name = "colcompany"
        Me.colcompany.ReadOnly = True
        Me.colcompany.Width = 200
        '
        'colItem
        '
        Me.colItem.HeaderText = "Item"
        Me.colItem.Name = "colItem"
        Me.colItem.ReadOnly = True
        Me.colItem.Width = 170
        '
        'colQuantity
        '
        Me.colQuantity.HeaderText = "Quantity"
        Me.colQuantity.Name = "colQuantity"
        Me.colQuantity.ReadOnly = True
        '
        'colrack
        '
        Me.colrack.HeaderText = "Rack"
        Me.colrack.Name = "colrack"
        Me.colrack.ReadOnly = True
        Me.colrack.Width = 90
        '
        'colUP
        '
        DataGridViewCellStyle12.Format = "N2"
        DataGridViewCellStyle12.NullValue = Nothing
        Me.colUP.DefaultCellStyle = DataGridViewCellStyle12
        Me.colUP.HeaderText = "Unit Price"
        Me.colUP.Name = "colUP"
        Me.colUP.ReadOnly = True
        Me.colUP.Width = 110
        '
        'colTaxP
        '
        DataGridViewCellStyle13.Format = "N2"
        DataGridViewCellStyle13.NullValue = Nothing
        Me.colTaxP.DefaultCellStyle = DataGridViewCellStyle13
        Me.colTaxP.HeaderText = "Tax %"
        Me.colTaxP.Name = "colTaxP"
        Me.colTaxP.ReadOnly = True
        '
        'colNetVal
        '
        DataGridViewCellStyle14.Format = "N2"
        DataGridViewCellStyle14.NullValue = Nothing
        Me.colNetVal.DefaultCellStyle = DataGridViewCellStyle14
        Me.colNetVal.HeaderText = "Net Value"
        Me.colNetVal.Name = "colNetVal"
        Me.colNetVal.ReadOnly = True
        Me.colNetVal.Width = 110
        '
        'colTaxAmt
        '
        DataGridViewCellStyle15.Format = "N2"
        DataGridViewCellStyle15.NullValue = Nothing
        Me.colTaxAmt.DefaultCellStyle = DataGridViewCellStyle15
        Me.colTaxAmt.HeaderText = "Tax Amt"
        Me.colTaxAmt.Name = "colTaxAmt"
        Me.colTaxAmt.ReadOnly = True
        Me.colTaxAmt.Width = 110
        '
        'colTotal
        '
        DataGridViewCellStyle16.Format = "N2"
        DataGridViewCellStyle16.NullValue = Nothing
        Me.colTotal.DefaultCellStyle = DataGridViewCellStyle16
        Me.colTotal.HeaderText = "Total"
        Me.colTotal.Name = "colTotal"
        Me.colTotal.ReadOnly = True
        Me.colTotal.Width = 110
        '
        'colbcode
        '
        DataGridViewCellStyle17.Format = "N2"
        DataGridViewCellStyle17.NullValue = Nothing
        Me.colbcode.DefaultCellStyle = DataGridViewCellStyle17
        Me.colbcode.HeaderText = "Batch Code"
        Me.colbcode.Name = "colbcode"
        Me.colbcode.ReadOnly = True
        Me.colbcode.Width = 120
        '
        'colventor
        '
        Me.colventor.HeaderText = "Ventor"
        Me.colventor.Name = "colventor"
        Me.colventor.ReadOnly = True
        Me.colventor.Width = 120
        '
        'coltax_type
        '
        Me.coltax_type.HeaderText = "Tax Type"
        Me.coltax_type.Name = "coltax_type"
        Me.coltax_type.ReadOnly = True
        '
        'colmrp
        '
        DataGridViewCellStyle18.Format = "N2"
        DataGridViewCellStyle18.NullValue = Nothing
        Me.colmrp.DefaultCellStyle = DataGridViewCellStyle18
        Me.colmrp.HeaderText = "MRP"
        Me.colmrp.Name = "colmrp"
        Me.colmrp.ReadOnly = True
        '
        'coldis
        '
        Me.coldis.HeaderText = "dis"
        Me.coldis.Name = "coldis"
        Me.coldis.ReadOnly = True
        '
        'colTaxable
        '
        Me.colTaxable.HeaderText = "Taxable"
        Me.colTaxable.Name = "colTaxable"
        Me.colTaxable.ReadOnly = True
        '
        'colbarcode
        '
        Me.colbarcode.HeaderText = "barcode"
        Me.colbarcode.Name = "colbarcode"
        Me.colbarcode.ReadOnly = True
        Me.colbarcode.Visible = False
        '
        'colsubcategory
        '
        Me.colsubcategory.HeaderText = "Subcategory"
        Me.colsubcategory.Name = "colsubcategory"
        Me.colsubcategory.ReadOnly = True
        '
        'colPcs
        '
        Me.colPcs.HeaderText = "Pcs"
        Me.colPcs.Name = "colPcs"
        Me.colPcs.ReadOnly = True
        '
        'colQty
        '
        Me.colQty.HeaderText = "Qty"
        Me.colQty.Name = "colQty"
        Me.colQty.ReadOnly = True
        '
        'colfreeqty
        '
        Me.colfreeqty.HeaderText = "free Qty"
        Me.colfreeqty.Name = "colfreeqty"
        Me.colfreeqty.ReadOnly = True
        '
        'colExper
        '
        DataGridViewCellStyle19.Format = "N2"
        DataGridViewCellStyle19.NullValue = Nothing
        Me.colExper.DefaultCellStyle = DataGridViewCellStyle19
        Me.colExper.HeaderText = "Ex%"
        Me.colExper.Name = "colExper"
        Me.colExper.ReadOnly = True
        '
        'colEx
        '
        DataGridViewCellStyle20.Format = "N2"
        DataGridViewCellStyle20.NullValue = Nothing
        Me.colEx.DefaultCellStyle = DataGridViewCellStyle20
        Me.colEx.HeaderText = "Ex.Duty"
        Me.colEx.Name = "colEx"
        Me.colEx.ReadOnly = True
        '
        'colBatterySlNo
        '
        Me.colBatterySlNo.HeaderText = "BatterySlNo"
        Me.colBatterySlNo.Name = "colBatterySlNo"
        Me.colBatterySlNo.ReadOnly = True
        Me.colBatterySlNo.Visible = False
        '
        'colItemCode
        '
        Me.colItemCode.HeaderText = "ItemCode"
        Me.colItemCode.Name = "colItemCode"
        '
        'colCgstPer
        '
        Me.colCgstPer.HeaderText = "CGST PER"
        Me.colCgstPer.Name = "colCgstPer"
        '
        'colCgstAmt
        '
        Me.colCgstAmt.HeaderText = "Cgst Amt"
        Me.colCgstAmt.Name = "colCgstAmt"
        '
        'colSgstPer
        '
        Me.colSgstPer.HeaderText = "SGST Per"
        Me.colSgstPer.Name = "colSgstPer"
        '
        'colSGSTAmt
        '
        Me.colSGSTAmt.HeaderText = "SGST Amt"
        Me.colSGSTAmt.Name = "colSGSTAmt"
        '
        'Column1
        '
        Me.Column1.HeaderText = "Slno"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column2
        '
        DataGridViewCellStyle21.Format = "d"
        DataGridViewCellStyle21.NullValue = Nothing
        Me.Column2.DefaultCellStyle = DataGridViewCellStyle21
        Me.Column2.HeaderText = "Date"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column2.Width = 130
        '
        'Column3
        '
        Me.Column3.HeaderText = "No"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column4
        '
        Me.Column4.HeaderText = "Name"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column4.Width = 220
        '
        'SecAccountSales
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.ClientSize = New System.Drawing.Size(726, 600)
        Me.Controls.Add(Me.cboTodb)
        Me.Controls.Add(Me.cboFromdb)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.txtDuplicate)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.btnbrows)
        Me.Controls.Add(Me.txtOriginal)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.btnTransfer)
        Me.Controls.Add(Me.dgviewitem)
        Me.Controls.Add(Me.rb8h)
        Me.Controls.Add(Me.rb8d)
        Me.Controls.Add(Me.btnSearch)
        Me.Controls.Add(Me.rb8b)
        Me.Controls.Add(Me.dgv)
        Me.Controls.Add(Me.rb8)
        Me.Controls.Add(Me.dtpTo)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.dtpFrom)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SecAccountSales"
        Me.Text = "SecAccountSales"
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgviewitem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnSearch As DevComponents.DotNetBar.ButtonX
    Friend WithEvents dgv As System.Windows.Forms.DataGridView
    Friend WithEvents dtpTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dtpFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents rb8h As System.Windows.Forms.RadioButton
    Friend WithEvents rb8d As System.Windows.Forms.RadioButton
    Friend WithEvents rb8b As System.Windows.Forms.RadioButton
    Friend WithEvents rb8 As System.Windows.Forms.RadioButton
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colBtn As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgviewitem As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn23 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn24 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn25 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn26 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn27 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn28 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnTransfer As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents txtDuplicate As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnbrows As System.Windows.Forms.Button
    Friend WithEvents txtOriginal As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cboFromdb As System.Windows.Forms.ComboBox
    Friend WithEvents cboTodb As System.Windows.Forms.ComboBox
    Friend WithEvents colCheck As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents coolslno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colcompany As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colItem As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colQuantity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colrack As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colUP As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTaxP As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colNetVal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTaxAmt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTotal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colbcode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colventor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents coltax_type As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colmrp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents coldis As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTaxable As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colbarcode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colsubcategory As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colPcs As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colfreeqty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colExper As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colEx As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colBatterySlNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colItemCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCgstPer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCgstAmt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSgstPer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSGSTAmt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn29 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn30 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn31 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn32 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn33 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
