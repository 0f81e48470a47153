Partial Class AlterTable
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AlterTable))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lbldbpath = New System.Windows.Forms.Label()
        Me.cmbcompany = New System.Windows.Forms.ComboBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.cmbtable = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txttable = New System.Windows.Forms.TextBox()
        Me.txtfname = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmdtype = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtsize = New System.Windows.Forms.TextBox()
        Me.dgv = New System.Windows.Forms.DataGridView()
        Me.btnadd = New System.Windows.Forms.Button()
        Me.cmbauto = New System.Windows.Forms.ComboBox()
        Me.lbllabel = New System.Windows.Forms.Label()
        Me.txtdefault = New System.Windows.Forms.TextBox()
        Me.btnupdate = New System.Windows.Forms.Button()
        Me.btninsert = New System.Windows.Forms.Button()
        Me.btntruncate = New System.Windows.Forms.Button()
        Me.btndelete = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.btnModify = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.txtDbname = New System.Windows.Forms.TextBox()
        Me.txtUid = New System.Windows.Forms.TextBox()
        Me.txtMacid = New System.Windows.Forms.TextBox()
        Me.txtCompanyName = New System.Windows.Forms.TextBox()
        Me.btnexp = New System.Windows.Forms.Button()
        Me.btnAddrOW = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Btnsync = New System.Windows.Forms.Button()
        Me.pb = New System.Windows.Forms.ProgressBar()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.PB1 = New System.Windows.Forms.ProgressBar()
        Me.BackgroundWorker2 = New System.ComponentModel.BackgroundWorker()
        Me.Labelx1 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.btnsyn = New System.Windows.Forms.Button()
        Me.Btnsynsql = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.btn_conn = New System.Windows.Forms.Button()
        Me.txtonline = New System.Windows.Forms.TextBox()
        Me.btnitemcode = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.btnupdate_stock = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colfname = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.coltype = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colsize = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.coldefau = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colauto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lbldbpath)
        Me.GroupBox1.Controls.Add(Me.cmbcompany)
        Me.GroupBox1.Font = New System.Drawing.Font("Cambria", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Red
        Me.GroupBox1.Location = New System.Drawing.Point(415, 44)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(435, 62)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Select Database"
        Me.GroupBox1.Visible = False
        '
        'lbldbpath
        '
        Me.lbldbpath.AutoSize = True
        Me.lbldbpath.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbldbpath.ForeColor = System.Drawing.Color.Black
        Me.lbldbpath.Location = New System.Drawing.Point(8, 61)
        Me.lbldbpath.Name = "lbldbpath"
        Me.lbldbpath.Size = New System.Drawing.Size(18, 19)
        Me.lbldbpath.TabIndex = 2
        Me.lbldbpath.Text = "0"
        '
        'cmbcompany
        '
        Me.cmbcompany.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbcompany.FormattingEnabled = True
        Me.cmbcompany.Location = New System.Drawing.Point(6, 28)
        Me.cmbcompany.Name = "cmbcompany"
        Me.cmbcompany.Size = New System.Drawing.Size(384, 27)
        Me.cmbcompany.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cmbtable)
        Me.GroupBox2.Font = New System.Drawing.Font("Cambria", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Red
        Me.GroupBox2.Location = New System.Drawing.Point(1, 8)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(393, 86)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Select Table"
        '
        'cmbtable
        '
        Me.cmbtable.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbtable.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbtable.FormattingEnabled = True
        Me.cmbtable.Location = New System.Drawing.Point(6, 43)
        Me.cmbtable.Name = "cmbtable"
        Me.cmbtable.Size = New System.Drawing.Size(384, 27)
        Me.cmbtable.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(-7, 114)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(140, 19)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Enter Table Name :"
        '
        'txttable
        '
        Me.txttable.Location = New System.Drawing.Point(130, 112)
        Me.txttable.Name = "txttable"
        Me.txttable.Size = New System.Drawing.Size(300, 26)
        Me.txttable.TabIndex = 4
        '
        'txtfname
        '
        Me.txtfname.Location = New System.Drawing.Point(130, 146)
        Me.txtfname.Name = "txtfname"
        Me.txtfname.Size = New System.Drawing.Size(300, 26)
        Me.txtfname.TabIndex = 6
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(-7, 149)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(137, 19)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Enter Field Name :"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(35, 183)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(95, 19)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Select Type :"
        '
        'cmdtype
        '
        Me.cmdtype.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmdtype.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdtype.FormattingEnabled = True
        Me.cmdtype.Items.AddRange(New Object() {"Bigint", "Binary", "Bit", "DateTime", "Decimal", "Image", "Int", "Float", "Money", "Varchar"})
        Me.cmdtype.Location = New System.Drawing.Point(130, 180)
        Me.cmdtype.Name = "cmdtype"
        Me.cmdtype.Size = New System.Drawing.Size(131, 27)
        Me.cmdtype.TabIndex = 8
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(45, 221)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(85, 19)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Enter size :"
        '
        'txtsize
        '
        Me.txtsize.Location = New System.Drawing.Point(130, 218)
        Me.txtsize.Name = "txtsize"
        Me.txtsize.Size = New System.Drawing.Size(131, 26)
        Me.txtsize.TabIndex = 10
        '
        'dgv
        '
        Me.dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colfname, Me.coltype, Me.colsize, Me.coldefau, Me.colauto})
        Me.dgv.Location = New System.Drawing.Point(436, 106)
        Me.dgv.Name = "dgv"
        Me.dgv.RowHeadersVisible = False
        Me.dgv.Size = New System.Drawing.Size(414, 319)
        Me.dgv.TabIndex = 11
        '
        'btnadd
        '
        Me.btnadd.Location = New System.Drawing.Point(267, 214)
        Me.btnadd.Name = "btnadd"
        Me.btnadd.Size = New System.Drawing.Size(79, 34)
        Me.btnadd.TabIndex = 12
        Me.btnadd.Text = "add"
        Me.btnadd.UseVisualStyleBackColor = True
        '
        'cmbauto
        '
        Me.cmbauto.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbauto.FormattingEnabled = True
        Me.cmbauto.Items.AddRange(New Object() {"No", "Yes"})
        Me.cmbauto.Location = New System.Drawing.Point(349, 179)
        Me.cmbauto.Name = "cmbauto"
        Me.cmbauto.Size = New System.Drawing.Size(81, 27)
        Me.cmbauto.TabIndex = 14
        '
        'lbllabel
        '
        Me.lbllabel.AutoSize = True
        Me.lbllabel.Location = New System.Drawing.Point(270, 208)
        Me.lbllabel.Name = "lbllabel"
        Me.lbllabel.Size = New System.Drawing.Size(18, 19)
        Me.lbllabel.TabIndex = 13
        Me.lbllabel.Text = "0"
        '
        'txtdefault
        '
        Me.txtdefault.Location = New System.Drawing.Point(366, 179)
        Me.txtdefault.Name = "txtdefault"
        Me.txtdefault.Size = New System.Drawing.Size(58, 26)
        Me.txtdefault.TabIndex = 15
        '
        'btnupdate
        '
        Me.btnupdate.Location = New System.Drawing.Point(11, 283)
        Me.btnupdate.Name = "btnupdate"
        Me.btnupdate.Size = New System.Drawing.Size(97, 33)
        Me.btnupdate.TabIndex = 16
        Me.btnupdate.Text = "Update"
        Me.btnupdate.UseVisualStyleBackColor = True
        '
        'btninsert
        '
        Me.btninsert.Location = New System.Drawing.Point(112, 283)
        Me.btninsert.Name = "btninsert"
        Me.btninsert.Size = New System.Drawing.Size(139, 33)
        Me.btninsert.TabIndex = 17
        Me.btninsert.Text = "Create Table"
        Me.btninsert.UseVisualStyleBackColor = True
        '
        'btntruncate
        '
        Me.btntruncate.Location = New System.Drawing.Point(11, 320)
        Me.btntruncate.Name = "btntruncate"
        Me.btntruncate.Size = New System.Drawing.Size(240, 33)
        Me.btntruncate.TabIndex = 18
        Me.btntruncate.Text = "Remove All Records"
        Me.btntruncate.UseVisualStyleBackColor = True
        '
        'btndelete
        '
        Me.btndelete.Location = New System.Drawing.Point(257, 282)
        Me.btndelete.Name = "btndelete"
        Me.btndelete.Size = New System.Drawing.Size(154, 33)
        Me.btndelete.TabIndex = 19
        Me.btndelete.Text = "Delete Db"
        Me.btndelete.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(11, 358)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(240, 33)
        Me.Button1.TabIndex = 20
        Me.Button1.Text = "Update All Tables"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'btnModify
        '
        Me.btnModify.BackgroundImage = CType(resources.GetObject("btnModify.BackgroundImage"), System.Drawing.Image)
        Me.btnModify.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnModify.Location = New System.Drawing.Point(9, 398)
        Me.btnModify.Name = "btnModify"
        Me.btnModify.Size = New System.Drawing.Size(97, 27)
        Me.btnModify.TabIndex = 150
        Me.btnModify.Text = "Modifydb3"
        Me.btnModify.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(112, 398)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(139, 27)
        Me.Button2.TabIndex = 151
        Me.Button2.Text = "StockTans State Add"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'txtDbname
        '
        Me.txtDbname.Location = New System.Drawing.Point(403, 11)
        Me.txtDbname.Name = "txtDbname"
        Me.txtDbname.Size = New System.Drawing.Size(76, 26)
        Me.txtDbname.TabIndex = 214
        Me.txtDbname.Visible = False
        '
        'txtUid
        '
        Me.txtUid.Location = New System.Drawing.Point(625, 12)
        Me.txtUid.Name = "txtUid"
        Me.txtUid.Size = New System.Drawing.Size(74, 26)
        Me.txtUid.TabIndex = 213
        Me.txtUid.Visible = False
        '
        'txtMacid
        '
        Me.txtMacid.Location = New System.Drawing.Point(559, 12)
        Me.txtMacid.Name = "txtMacid"
        Me.txtMacid.Size = New System.Drawing.Size(62, 26)
        Me.txtMacid.TabIndex = 212
        Me.txtMacid.Visible = False
        '
        'txtCompanyName
        '
        Me.txtCompanyName.Location = New System.Drawing.Point(485, 11)
        Me.txtCompanyName.Name = "txtCompanyName"
        Me.txtCompanyName.Size = New System.Drawing.Size(68, 26)
        Me.txtCompanyName.TabIndex = 211
        Me.txtCompanyName.Visible = False
        '
        'btnexp
        '
        Me.btnexp.BackgroundImage = CType(resources.GetObject("btnexp.BackgroundImage"), System.Drawing.Image)
        Me.btnexp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnexp.Location = New System.Drawing.Point(257, 398)
        Me.btnexp.Name = "btnexp"
        Me.btnexp.Size = New System.Drawing.Size(154, 27)
        Me.btnexp.TabIndex = 215
        Me.btnexp.Text = "UpdateExpDate"
        Me.btnexp.UseVisualStyleBackColor = True
        '
        'btnAddrOW
        '
        Me.btnAddrOW.Location = New System.Drawing.Point(9, 431)
        Me.btnAddrOW.Name = "btnAddrOW"
        Me.btnAddrOW.Size = New System.Drawing.Size(97, 30)
        Me.btnAddrOW.TabIndex = 216
        Me.btnAddrOW.Text = "Add To Database3"
        Me.btnAddrOW.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.ForeColor = System.Drawing.Color.Red
        Me.TextBox1.Location = New System.Drawing.Point(450, 234)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(355, 106)
        Me.TextBox1.TabIndex = 218
        Me.TextBox1.Text = "Note : For Secondary account customers" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Steps :" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "1) Login a" & _
            "s 'Administrator' Password ('<password>')" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "2) Press Ctrl+P for Pu" & _
            "rchase Transfer" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "3) Press Ctrl+S for Sales Transfer" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.TextBox1.Visible = False
        '
        'Btnsync
        '
        Me.Btnsync.Location = New System.Drawing.Point(797, 431)
        Me.Btnsync.Name = "Btnsync"
        Me.Btnsync.Size = New System.Drawing.Size(53, 33)
        Me.Btnsync.TabIndex = 219
        Me.Btnsync.Text = "Synchronize"
        Me.Btnsync.UseVisualStyleBackColor = True
        Me.Btnsync.Visible = False
        '
        'pb
        '
        Me.pb.Location = New System.Drawing.Point(7, 502)
        Me.pb.Name = "pb"
        Me.pb.Size = New System.Drawing.Size(423, 25)
        Me.pb.Step = 1
        Me.pb.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.pb.TabIndex = 220
        '
        'BackgroundWorker1
        '
        Me.BackgroundWorker1.WorkerReportsProgress = True
        Me.BackgroundWorker1.WorkerSupportsCancellation = True
        '
        'PB1
        '
        Me.PB1.Location = New System.Drawing.Point(436, 502)
        Me.PB1.Name = "PB1"
        Me.PB1.Size = New System.Drawing.Size(414, 25)
        Me.PB1.Step = 1
        Me.PB1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.PB1.TabIndex = 221
        '
        'BackgroundWorker2
        '
        Me.BackgroundWorker2.WorkerReportsProgress = True
        Me.BackgroundWorker2.WorkerSupportsCancellation = True
        '
        'Labelx1
        '
        Me.Labelx1.AutoSize = True
        Me.Labelx1.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Labelx1.ForeColor = System.Drawing.Color.Red
        Me.Labelx1.Location = New System.Drawing.Point(7, 473)
        Me.Labelx1.Name = "Labelx1"
        Me.Labelx1.Size = New System.Drawing.Size(13, 19)
        Me.Labelx1.TabIndex = 222
        Me.Labelx1.Text = " "
        Me.Labelx1.UseWaitCursor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Red
        Me.Label5.Location = New System.Drawing.Point(446, 473)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(13, 19)
        Me.Label5.TabIndex = 223
        Me.Label5.Text = " "
        Me.Label5.UseWaitCursor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(436, 431)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(83, 33)
        Me.Button3.TabIndex = 224
        Me.Button3.Text = "Sales"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'btnsyn
        '
        Me.btnsyn.Location = New System.Drawing.Point(536, 431)
        Me.btnsyn.Name = "btnsyn"
        Me.btnsyn.Size = New System.Drawing.Size(139, 33)
        Me.btnsyn.TabIndex = 225
        Me.btnsyn.Text = "Synchronize-M"
        Me.btnsyn.UseVisualStyleBackColor = True
        Me.btnsyn.Visible = False
        '
        'Btnsynsql
        '
        Me.Btnsynsql.Location = New System.Drawing.Point(257, 431)
        Me.Btnsynsql.Name = "Btnsynsql"
        Me.Btnsynsql.Size = New System.Drawing.Size(154, 33)
        Me.Btnsynsql.TabIndex = 226
        Me.Btnsynsql.Text = "Synchronize-S"
        Me.Btnsynsql.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(257, 359)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(154, 33)
        Me.Button4.TabIndex = 227
        Me.Button4.Text = "Bulk Compress"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.BackgroundImage = CType(resources.GetObject("Button5.BackgroundImage"), System.Drawing.Image)
        Me.Button5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button5.Location = New System.Drawing.Point(112, 432)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(139, 30)
        Me.Button5.TabIndex = 231
        Me.Button5.Text = "Transfer Image"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(3, 248)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(133, 19)
        Me.Label6.TabIndex = 234
        Me.Label6.Text = "Enter Onlin conn :"
        '
        'btn_conn
        '
        Me.btn_conn.Location = New System.Drawing.Point(352, 241)
        Me.btn_conn.Name = "btn_conn"
        Me.btn_conn.Size = New System.Drawing.Size(79, 34)
        Me.btn_conn.TabIndex = 233
        Me.btn_conn.Text = "Update"
        Me.btn_conn.UseVisualStyleBackColor = True
        '
        'txtonline
        '
        Me.txtonline.Location = New System.Drawing.Point(133, 246)
        Me.txtonline.Name = "txtonline"
        Me.txtonline.Size = New System.Drawing.Size(216, 26)
        Me.txtonline.TabIndex = 232
        '
        'btnitemcode
        '
        Me.btnitemcode.Font = New System.Drawing.Font("Cambria", 10.0!)
        Me.btnitemcode.Location = New System.Drawing.Point(708, 11)
        Me.btnitemcode.Name = "btnitemcode"
        Me.btnitemcode.Size = New System.Drawing.Size(131, 26)
        Me.btnitemcode.TabIndex = 235
        Me.btnitemcode.Text = "Update Itemcode"
        Me.btnitemcode.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(681, 432)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(110, 33)
        Me.Button6.TabIndex = 236
        Me.Button6.Text = "chg_col_ size"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Font = New System.Drawing.Font("Cambria", 10.0!)
        Me.Button7.ForeColor = System.Drawing.Color.DimGray
        Me.Button7.Location = New System.Drawing.Point(559, 12)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(145, 26)
        Me.Button7.TabIndex = 237
        Me.Button7.Text = "Update Itemmaster"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(775, 470)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(75, 26)
        Me.Button8.TabIndex = 238
        Me.Button8.Text = "Backup"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'btnupdate_stock
        '
        Me.btnupdate_stock.Font = New System.Drawing.Font("Cambria", 10.0!)
        Me.btnupdate_stock.Location = New System.Drawing.Point(559, 470)
        Me.btnupdate_stock.Name = "btnupdate_stock"
        Me.btnupdate_stock.Size = New System.Drawing.Size(210, 26)
        Me.btnupdate_stock.TabIndex = 239
        Me.btnupdate_stock.Text = "REMOVE -VE  0 STOCK"
        Me.btnupdate_stock.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Font = New System.Drawing.Font("Cambria", 10.0!)
        Me.Button9.Location = New System.Drawing.Point(274, 471)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(131, 26)
        Me.Button9.TabIndex = 240
        Me.Button9.Text = "Update Stock_PUR"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.Font = New System.Drawing.Font("Cambria", 10.0!)
        Me.Button10.Location = New System.Drawing.Point(411, 470)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(131, 26)
        Me.Button10.TabIndex = 241
        Me.Button10.Text = "Update Stock_SAL"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Field"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 200
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Data Type"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 130
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Size"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 80
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Default"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "Auto No"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        '
        'colfname
        '
        Me.colfname.HeaderText = "Field"
        Me.colfname.Name = "colfname"
        Me.colfname.ReadOnly = True
        Me.colfname.Width = 200
        '
        'coltype
        '
        Me.coltype.HeaderText = "Data Type"
        Me.coltype.Name = "coltype"
        Me.coltype.ReadOnly = True
        Me.coltype.Width = 130
        '
        'colsize
        '
        Me.colsize.HeaderText = "Size"
        Me.colsize.Name = "colsize"
        Me.colsize.ReadOnly = True
        Me.colsize.Width = 80
        '
        'coldefau
        '
        Me.coldefau.HeaderText = "Default"
        Me.coldefau.Name = "coldefau"
        Me.coldefau.ReadOnly = True
        '
        'colauto
        '
        Me.colauto.HeaderText = "Auto No"
        Me.colauto.Name = "colauto"
        Me.colauto.ReadOnly = True
        '
        'AlterTable
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(886, 534)
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.btnupdate_stock)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.btnitemcode)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.btn_conn)
        Me.Controls.Add(Me.txtonline)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Btnsynsql)
        Me.Controls.Add(Me.btnsyn)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Labelx1)
        Me.Controls.Add(Me.PB1)
        Me.Controls.Add(Me.pb)
        Me.Controls.Add(Me.Btnsync)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.btnAddrOW)
        Me.Controls.Add(Me.btnexp)
        Me.Controls.Add(Me.txtDbname)
        Me.Controls.Add(Me.txtUid)
        Me.Controls.Add(Me.txtMacid)
        Me.Controls.Add(Me.txtCompanyName)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.btnModify)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.btndelete)
        Me.Controls.Add(Me.btntruncate)
        Me.Controls.Add(Me.btninsert)
        Me.Controls.Add(Me.btnupdate)
        Me.Controls.Add(Me.txtdefault)
        Me.Controls.Add(Me.cmbauto)
        Me.Controls.Add(Me.lbllabel)
        Me.Controls.Add(Me.btnadd)
        Me.Controls.Add(Me.dgv)
        Me.Controls.Add(Me.txtsize)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.cmdtype)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtfname)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txttable)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "AlterTable"
        Me.Text = "AlterTable"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
