<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class companyregistration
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(companyregistration))
        Me.Label8 = New System.Windows.Forms.Label()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.pb = New System.Windows.Forms.ProgressBar()
        Me.lblSaleExicutive = New System.Windows.Forms.Label()
        Me.cboExicutive = New System.Windows.Forms.ComboBox()
        Me.lblType = New System.Windows.Forms.Label()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.cboDistributer = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtaddress = New System.Windows.Forms.RichTextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtphone = New System.Windows.Forms.TextBox()
        Me.txtmobile = New System.Windows.Forms.TextBox()
        Me.txttin = New System.Windows.Forms.TextBox()
        Me.txtemail = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtcompany = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtdbpath = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btndetails = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.txtpath = New System.Windows.Forms.TextBox()
        Me.txtscode = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtState = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtGsd_no = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.btnModify = New System.Windows.Forms.Button()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtMob = New System.Windows.Forms.TextBox()
        Me.btnbrows = New System.Windows.Forms.Button()
        Me.txtcst = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.bntclear = New System.Windows.Forms.Button()
        Me.bntsubmit = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblversion = New System.Windows.Forms.Label()
        Me.rbPackage4 = New System.Windows.Forms.RadioButton()
        Me.rbPackage3 = New System.Windows.Forms.RadioButton()
        Me.rbPackage2 = New System.Windows.Forms.RadioButton()
        Me.rbPackage1 = New System.Windows.Forms.RadioButton()
        Me.Gboxpackage = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.rbPackage5 = New System.Windows.Forms.RadioButton()
        Me.SuperTooltip1 = New DevComponents.DotNetBar.SuperTooltip()
        Me.btnnext = New System.Windows.Forms.Button()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.gbInform = New System.Windows.Forms.GroupBox()
        Me.rbOther = New System.Windows.Forms.RadioButton()
        Me.rbSales = New System.Windows.Forms.RadioButton()
        Me.rdAdvt = New System.Windows.Forms.RadioButton()
        Me.rbInternet = New System.Windows.Forms.RadioButton()
        Me.lblUid = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtCaption = New System.Windows.Forms.TextBox()
        Me.bntmodify = New System.Windows.Forms.Button()
        Me.bntsearch = New System.Windows.Forms.Button()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox1.SuspendLayout()
        Me.Gboxpackage.SuspendLayout()
        Me.gbInform.SuspendLayout()
        Me.SuspendLayout()
        'Label8
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label8.Font = New System.Drawing.Font("Cambria", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Red
        Me.Label8.Location = New System.Drawing.Point(2, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(209, 24)
        Me.Label8.TabIndex = 144
        Me.Label8.Text = "Company Registration "
        Me.Label8.Visible = False
        'lblStatus
        Me.lblStatus.AutoSize = True
        Me.lblStatus.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus.Location = New System.Drawing.Point(5, 395)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(55, 19)
        Me.lblStatus.TabIndex = 146
        Me.lblStatus.Text = "Status"
        'pb
        Me.pb.ForeColor = System.Drawing.Color.LawnGreen
        Me.pb.Location = New System.Drawing.Point(2, 362)
        Me.pb.Maximum = 138
        Me.pb.Name = "pb"
        Me.pb.Size = New System.Drawing.Size(743, 23)
        Me.pb.TabIndex = 4
        'lblSaleExicutive
        Me.lblSaleExicutive.AutoSize = True
        Me.lblSaleExicutive.Location = New System.Drawing.Point(589, 45)
        Me.lblSaleExicutive.Name = "lblSaleExicutive"
        Me.lblSaleExicutive.Size = New System.Drawing.Size(104, 17)
        Me.lblSaleExicutive.TabIndex = 149
        Me.lblSaleExicutive.Text = "Sales Executive"
        'cboExicutive
        Me.cboExicutive.FormattingEnabled = True
        Me.cboExicutive.Items.AddRange(New Object() {"-ZenlaVio-"})
        Me.cboExicutive.Location = New System.Drawing.Point(592, 67)
        Me.cboExicutive.Name = "cboExicutive"
        Me.cboExicutive.Size = New System.Drawing.Size(147, 25)
        Me.cboExicutive.TabIndex = 2
        'lblType
        Me.lblType.AutoSize = True
        Me.lblType.Location = New System.Drawing.Point(429, 45)
        Me.lblType.Name = "lblType"
        Me.lblType.Size = New System.Drawing.Size(108, 17)
        Me.lblType.TabIndex = 151
        Me.lblType.Text = "Distributer type"
        'BackgroundWorker1
        Me.BackgroundWorker1.WorkerReportsProgress = True
        Me.BackgroundWorker1.WorkerSupportsCancellation = True
        'cboDistributer
        Me.cboDistributer.FormattingEnabled = True
        Me.cboDistributer.Items.AddRange(New Object() {"-ZenlaVio-"})
        Me.cboDistributer.Location = New System.Drawing.Point(432, 67)
        Me.cboDistributer.Name = "cboDistributer"
        Me.cboDistributer.Size = New System.Drawing.Size(155, 25)
        Me.cboDistributer.TabIndex = 1
        'Label3
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(-1, 162)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(58, 17)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Mobile :"
        'Label2
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(12, 130)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(55, 17)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Phone :"
        'txtaddress
        Me.txtaddress.Location = New System.Drawing.Point(69, 55)
        Me.txtaddress.Margin = New System.Windows.Forms.Padding(4)
        Me.txtaddress.Name = "txtaddress"
        Me.txtaddress.Size = New System.Drawing.Size(278, 67)
        Me.txtaddress.TabIndex = 1
        Me.txtaddress.Text = ""
        'Label4
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(371, 32)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 17)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "E-mail :"
        'Label1
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(5, 66)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 17)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Address :"
        'Label6
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(393, 64)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(36, 17)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "Tin :"
        'txtphone
        Me.txtphone.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txtphone.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtphone.Location = New System.Drawing.Point(69, 127)
        Me.txtphone.Name = "txtphone"
        Me.txtphone.Size = New System.Drawing.Size(278, 25)
        Me.txtphone.TabIndex = 2
        'txtmobile
        Me.txtmobile.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txtmobile.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtmobile.Location = New System.Drawing.Point(197, 159)
        Me.txtmobile.Name = "txtmobile"
        Me.txtmobile.ReadOnly = True
        Me.txtmobile.Size = New System.Drawing.Size(150, 25)
        Me.txtmobile.TabIndex = 5
        'txttin
        Me.txttin.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txttin.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txttin.Location = New System.Drawing.Point(429, 61)
        Me.txttin.Name = "txttin"
        Me.txttin.Size = New System.Drawing.Size(49, 25)
        Me.txttin.TabIndex = 7
        'txtemail
        Me.txtemail.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txtemail.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtemail.Location = New System.Drawing.Point(429, 30)
        Me.txtemail.Name = "txtemail"
        Me.txtemail.Size = New System.Drawing.Size(278, 25)
        Me.txtemail.TabIndex = 6
        'Label7
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(1, 26)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(74, 17)
        Me.Label7.TabIndex = 18
        Me.Label7.Text = "Company :"
        'txtcompany
        Me.txtcompany.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txtcompany.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtcompany.Location = New System.Drawing.Point(70, 23)
        Me.txtcompany.Name = "txtcompany"
        Me.txtcompany.Size = New System.Drawing.Size(278, 25)
        Me.txtcompany.TabIndex = 0
        'Label9
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(350, 163)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(105, 17)
        Me.Label9.TabIndex = 19
        Me.Label9.Text = "DataBase Path :"
        'txtdbpath
        Me.txtdbpath.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txtdbpath.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtdbpath.Location = New System.Drawing.Point(456, 160)
        Me.txtdbpath.Name = "txtdbpath"
        Me.txtdbpath.Size = New System.Drawing.Size(251, 25)
        Me.txtdbpath.TabIndex = 9
        'GroupBox1
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.btndetails)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.TextBox2)
        Me.GroupBox1.Controls.Add(Me.txtpath)
        Me.GroupBox1.Controls.Add(Me.txtscode)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.txtState)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.txtGsd_no)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.btnModify)
        Me.GroupBox1.Controls.Add(Me.btnAdd)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.txtMob)
        Me.GroupBox1.Controls.Add(Me.btnbrows)
        Me.GroupBox1.Controls.Add(Me.txtdbpath)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.txtcompany)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.txtcst)
        Me.GroupBox1.Controls.Add(Me.txtemail)
        Me.GroupBox1.Controls.Add(Me.txttin)
        Me.GroupBox1.Controls.Add(Me.txtmobile)
        Me.GroupBox1.Controls.Add(Me.txtphone)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.bntclear)
        Me.GroupBox1.Controls.Add(Me.bntsubmit)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.txtaddress)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Panel1)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 93)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(742, 229)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "          "
        'btndetails
        Me.btndetails.BackgroundImage = CType(resources.GetObject("btndetails.BackgroundImage"), System.Drawing.Image)
        Me.btndetails.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btndetails.Location = New System.Drawing.Point(463, 197)
        Me.btndetails.Name = "btndetails"
        Me.btndetails.Size = New System.Drawing.Size(49, 27)
        Me.btndetails.TabIndex = 159
        Me.btndetails.Text = "Add"
        Me.btndetails.UseVisualStyleBackColor = True
        'Button1
        Me.Button1.BackColor = System.Drawing.Color.Transparent
        Me.Button1.BackgroundImage = CType(resources.GetObject("Button1.BackgroundImage"), System.Drawing.Image)
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.Location = New System.Drawing.Point(213, 198)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(31, 26)
        Me.Button1.TabIndex = 160
        Me.Button1.Text = "..."
        Me.Button1.UseVisualStyleBackColor = False
        'Label18
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Location = New System.Drawing.Point(247, 201)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(67, 17)
        Me.Label18.TabIndex = 159
        Me.Label18.Text = "Company"
        'Label17
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Location = New System.Drawing.Point(4, 201)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(41, 17)
        Me.Label17.TabIndex = 158
        Me.Label17.Text = "Path:"
        'TextBox2
        Me.TextBox2.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.TextBox2.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TextBox2.Location = New System.Drawing.Point(316, 198)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(142, 25)
        Me.TextBox2.TabIndex = 157
        'txtpath
        Me.txtpath.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txtpath.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtpath.Location = New System.Drawing.Point(45, 198)
        Me.txtpath.Name = "txtpath"
        Me.txtpath.Size = New System.Drawing.Size(166, 25)
        Me.txtpath.TabIndex = 156
        'txtscode
        Me.txtscode.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txtscode.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtscode.Location = New System.Drawing.Point(607, 124)
        Me.txtscode.Name = "txtscode"
        Me.txtscode.Size = New System.Drawing.Size(100, 25)
        Me.txtscode.TabIndex = 154
        'Label16
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Location = New System.Drawing.Point(556, 130)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(59, 17)
        Me.Label16.TabIndex = 155
        Me.Label16.Text = "S  Code :"
        'txtState
        Me.txtState.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txtState.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtState.Location = New System.Drawing.Point(429, 124)
        Me.txtState.Name = "txtState"
        Me.txtState.Size = New System.Drawing.Size(127, 25)
        Me.txtState.TabIndex = 152
        'Label15
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Location = New System.Drawing.Point(383, 127)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(46, 17)
        Me.Label15.TabIndex = 153
        Me.Label15.Text = "State :"
        'txtGsd_no
        Me.txtGsd_no.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txtGsd_no.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtGsd_no.Location = New System.Drawing.Point(545, 62)
        Me.txtGsd_no.Name = "txtGsd_no"
        Me.txtGsd_no.Size = New System.Drawing.Size(162, 25)
        Me.txtGsd_no.TabIndex = 150
        'Label14
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Location = New System.Drawing.Point(479, 66)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(61, 17)
        Me.Label14.TabIndex = 151
        Me.Label14.Text = "GST No :"
        'btnModify
        Me.btnModify.BackgroundImage = CType(resources.GetObject("btnModify.BackgroundImage"), System.Drawing.Image)
        Me.btnModify.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnModify.Location = New System.Drawing.Point(666, 192)
        Me.btnModify.Name = "btnModify"
        Me.btnModify.Size = New System.Drawing.Size(62, 27)
        Me.SuperTooltip1.SetSuperTooltip(Me.btnModify, New DevComponents.DotNetBar.SuperTooltipInfo("Submit", "**-**", "Press Submit button to register your company details online ", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.System))
        Me.btnModify.TabIndex = 149
        Me.btnModify.Text = "Modify"
        Me.btnModify.UseVisualStyleBackColor = True
        'btnAdd
        Me.btnAdd.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAdd.Location = New System.Drawing.Point(175, 158)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(20, 27)
        Me.btnAdd.TabIndex = 4
        Me.btnAdd.Text = ">"
        Me.btnAdd.UseVisualStyleBackColor = True
        'Label12
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(50, 163)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(32, 17)
        Me.Label12.TabIndex = 148
        Me.Label12.Text = "+91"
        'txtMob
        Me.txtMob.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txtMob.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtMob.Location = New System.Drawing.Point(80, 159)
        Me.txtMob.MaxLength = 10
        Me.txtMob.Name = "txtMob"
        Me.txtMob.Size = New System.Drawing.Size(94, 25)
        Me.txtMob.TabIndex = 3
        Me.txtMob.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'btnbrows
        Me.btnbrows.BackColor = System.Drawing.Color.Transparent
        Me.btnbrows.BackgroundImage = CType(resources.GetObject("btnbrows.BackgroundImage"), System.Drawing.Image)
        Me.btnbrows.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnbrows.Location = New System.Drawing.Point(709, 159)
        Me.btnbrows.Name = "btnbrows"
        Me.btnbrows.Size = New System.Drawing.Size(31, 26)
        Me.btnbrows.TabIndex = 10
        Me.btnbrows.Text = "..."
        Me.btnbrows.UseVisualStyleBackColor = False
        'txtcst
        Me.txtcst.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txtcst.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtcst.Location = New System.Drawing.Point(429, 92)
        Me.txtcst.Name = "txtcst"
        Me.txtcst.Size = New System.Drawing.Size(278, 25)
        Me.txtcst.TabIndex = 8
        'Label5
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(395, 95)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(34, 17)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "Cst :"
        'bntclear
        Me.bntclear.BackgroundImage = CType(resources.GetObject("bntclear.BackgroundImage"), System.Drawing.Image)
        Me.bntclear.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.bntclear.Location = New System.Drawing.Point(599, 192)
        Me.bntclear.Name = "bntclear"
        Me.bntclear.Size = New System.Drawing.Size(65, 27)
        Me.bntclear.TabIndex = 12
        Me.bntclear.Text = "Reset"
        Me.bntclear.UseVisualStyleBackColor = True
        'bntsubmit
        Me.bntsubmit.BackgroundImage = CType(resources.GetObject("bntsubmit.BackgroundImage"), System.Drawing.Image)
        Me.bntsubmit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.bntsubmit.Location = New System.Drawing.Point(527, 192)
        Me.bntsubmit.Name = "bntsubmit"
        Me.bntsubmit.Size = New System.Drawing.Size(70, 27)
        Me.SuperTooltip1.SetSuperTooltip(Me.bntsubmit, New DevComponents.DotNetBar.SuperTooltipInfo("Submit", "**-**", "Press Submit button to register your company details online ", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.System))
        Me.bntsubmit.TabIndex = 11
        Me.bntsubmit.Text = "Submit"
        Me.bntsubmit.UseVisualStyleBackColor = True
        'Panel1
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel1.Location = New System.Drawing.Point(4, 191)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(517, 38)
        Me.Panel1.TabIndex = 161
        'lblversion
        Me.lblversion.AutoSize = True
        Me.lblversion.Location = New System.Drawing.Point(208, 4)
        Me.lblversion.Name = "lblversion"
        Me.lblversion.Size = New System.Drawing.Size(74, 17)
        Me.lblversion.TabIndex = 152
        Me.lblversion.Text = "Version1.0"
        Me.lblversion.Visible = False
        'rbPackage4
        Me.rbPackage4.AutoSize = True
        Me.rbPackage4.BackColor = System.Drawing.Color.Transparent
        Me.rbPackage4.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbPackage4.ForeColor = System.Drawing.Color.White
        Me.rbPackage4.Location = New System.Drawing.Point(232, 0)
        Me.rbPackage4.Name = "rbPackage4"
        Me.rbPackage4.Size = New System.Drawing.Size(89, 21)
        Me.rbPackage4.TabIndex = 3
        Me.rbPackage4.Text = "Platinum"
        Me.rbPackage4.UseVisualStyleBackColor = False
        'rbPackage3
        Me.rbPackage3.AutoSize = True
        Me.rbPackage3.BackColor = System.Drawing.Color.Transparent
        Me.rbPackage3.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbPackage3.ForeColor = System.Drawing.Color.Gold
        Me.rbPackage3.Location = New System.Drawing.Point(165, 0)
        Me.rbPackage3.Name = "rbPackage3"
        Me.rbPackage3.Size = New System.Drawing.Size(59, 21)
        Me.rbPackage3.TabIndex = 2
        Me.rbPackage3.Text = "Gold"
        Me.rbPackage3.UseVisualStyleBackColor = False
        'rbPackage2
        Me.rbPackage2.AutoSize = True
        Me.rbPackage2.BackColor = System.Drawing.Color.Transparent
        Me.rbPackage2.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbPackage2.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.rbPackage2.Location = New System.Drawing.Point(87, 0)
        Me.rbPackage2.Name = "rbPackage2"
        Me.rbPackage2.Size = New System.Drawing.Size(67, 21)
        Me.rbPackage2.TabIndex = 1
        Me.rbPackage2.Text = "Silver"
        Me.rbPackage2.UseVisualStyleBackColor = False
        'rbPackage1
        Me.rbPackage1.AutoSize = True
        Me.rbPackage1.BackColor = System.Drawing.Color.Transparent
        Me.rbPackage1.Checked = True
        Me.rbPackage1.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbPackage1.ForeColor = System.Drawing.Color.Orange
        Me.rbPackage1.Location = New System.Drawing.Point(3, 0)
        Me.rbPackage1.Name = "rbPackage1"
        Me.rbPackage1.Size = New System.Drawing.Size(76, 21)
        Me.rbPackage1.TabIndex = 0
        Me.rbPackage1.TabStop = True
        Me.rbPackage1.Text = "Bronze"
        Me.rbPackage1.UseVisualStyleBackColor = False
        'Gboxpackage
        Me.Gboxpackage.BackColor = System.Drawing.Color.Transparent
        Me.Gboxpackage.CanvasColor = System.Drawing.SystemColors.Control
        Me.Gboxpackage.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.Gboxpackage.Controls.Add(Me.rbPackage5)
        Me.Gboxpackage.Controls.Add(Me.rbPackage1)
        Me.Gboxpackage.Controls.Add(Me.rbPackage4)
        Me.Gboxpackage.Controls.Add(Me.rbPackage2)
        Me.Gboxpackage.Controls.Add(Me.rbPackage3)
        Me.Gboxpackage.Location = New System.Drawing.Point(3, 44)
        Me.Gboxpackage.Name = "Gboxpackage"
        Me.Gboxpackage.Size = New System.Drawing.Size(420, 55)
        Me.Gboxpackage.Style.BackColor = System.Drawing.SystemColors.WindowFrame
        Me.Gboxpackage.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemBackground2
        Me.Gboxpackage.Style.BackColorGradientAngle = 90
        Me.Gboxpackage.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.Gboxpackage.Style.BorderBottomColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemSeparator
        Me.Gboxpackage.Style.BorderBottomWidth = 1
        Me.Gboxpackage.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemBorder
        Me.Gboxpackage.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.Gboxpackage.Style.BorderLeftWidth = 1
        Me.Gboxpackage.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.Gboxpackage.Style.BorderRightWidth = 1
        Me.Gboxpackage.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.Gboxpackage.Style.BorderTopWidth = 1
        Me.Gboxpackage.Style.CornerDiameter = 4
        Me.Gboxpackage.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.Gboxpackage.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.Gboxpackage.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.Gboxpackage.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.Gboxpackage.Style.TextShadowColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.Gboxpackage.Style.TextTrimming = DevComponents.DotNetBar.eStyleTextTrimming.EllipsisCharacter
        Me.Gboxpackage.TabIndex = 0
        Me.Gboxpackage.Text = "-Select Your Software Package----"
        'rbPackage5
        Me.rbPackage5.AutoSize = True
        Me.rbPackage5.BackColor = System.Drawing.Color.Transparent
        Me.rbPackage5.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbPackage5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rbPackage5.Location = New System.Drawing.Point(322, 1)
        Me.rbPackage5.Name = "rbPackage5"
        Me.rbPackage5.Size = New System.Drawing.Size(90, 21)
        Me.rbPackage5.TabIndex = 4
        Me.rbPackage5.Text = "Diamond"
        Me.rbPackage5.UseVisualStyleBackColor = False
        'SuperTooltip1
        Me.SuperTooltip1.DelayTooltipHideDuration = 250
        'btnnext
        Me.btnnext.BackgroundImage = CType(resources.GetObject("btnnext.BackgroundImage"), System.Drawing.Image)
        Me.btnnext.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnnext.Enabled = False
        Me.btnnext.Location = New System.Drawing.Point(661, 387)
        Me.btnnext.Name = "btnnext"
        Me.btnnext.Size = New System.Drawing.Size(76, 27)
        Me.SuperTooltip1.SetSuperTooltip(Me.btnnext, New DevComponents.DotNetBar.SuperTooltipInfo("Submit", "**-**", "Press Submit button to register your company details online ", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.System))
        Me.btnnext.TabIndex = 13
        Me.btnnext.Text = "Next>>"
        Me.btnnext.UseVisualStyleBackColor = True
        'Label13
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(-2, 12)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(321, 17)
        Me.Label13.TabIndex = 153
        Me.Label13.Text = "How You Get the information about this Software?"
        'gbInform
        Me.gbInform.Controls.Add(Me.rbOther)
        Me.gbInform.Controls.Add(Me.rbSales)
        Me.gbInform.Controls.Add(Me.rdAdvt)
        Me.gbInform.Controls.Add(Me.rbInternet)
        Me.gbInform.Controls.Add(Me.Label13)
        Me.gbInform.Location = New System.Drawing.Point(2, 5)
        Me.gbInform.Name = "gbInform"
        Me.gbInform.Size = New System.Drawing.Size(743, 40)
        Me.gbInform.TabIndex = 154
        Me.gbInform.TabStop = False
        'rbOther
        Me.rbOther.AutoSize = True
        Me.rbOther.Checked = True
        Me.rbOther.Location = New System.Drawing.Point(679, 13)
        Me.rbOther.Name = "rbOther"
        Me.rbOther.Size = New System.Drawing.Size(62, 21)
        Me.rbOther.TabIndex = 157
        Me.rbOther.TabStop = True
        Me.rbOther.Text = "Other"
        Me.rbOther.UseVisualStyleBackColor = True
        'rbSales
        Me.rbSales.AutoSize = True
        Me.rbSales.Location = New System.Drawing.Point(317, 11)
        Me.rbSales.Name = "rbSales"
        Me.rbSales.Size = New System.Drawing.Size(162, 21)
        Me.rbSales.TabIndex = 156
        Me.rbSales.Text = "From  Sales Executive"
        Me.rbSales.UseVisualStyleBackColor = True
        'rdAdvt
        Me.rdAdvt.AutoSize = True
        Me.rdAdvt.Location = New System.Drawing.Point(560, 12)
        Me.rdAdvt.Name = "rdAdvt"
        Me.rdAdvt.Size = New System.Drawing.Size(118, 21)
        Me.rdAdvt.TabIndex = 155
        Me.rdAdvt.Text = "Advertisement"
        Me.rdAdvt.UseVisualStyleBackColor = True
        'rbInternet
        Me.rbInternet.AutoSize = True
        Me.rbInternet.Location = New System.Drawing.Point(480, 11)
        Me.rbInternet.Name = "rbInternet"
        Me.rbInternet.Size = New System.Drawing.Size(77, 21)
        Me.rbInternet.TabIndex = 154
        Me.rbInternet.Text = "Internet"
        Me.rbInternet.UseVisualStyleBackColor = True
        'lblUid
        Me.lblUid.AutoSize = True
        Me.lblUid.Location = New System.Drawing.Point(2, 362)
        Me.lblUid.Name = "lblUid"
        Me.lblUid.Size = New System.Drawing.Size(16, 17)
        Me.lblUid.TabIndex = 155
        Me.lblUid.Text = "0"
        Me.lblUid.Visible = False
        'Label10
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(228, 392)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(21, 17)
        Me.Label10.TabIndex = 156
        Me.Label10.Text = "bt"
        Me.Label10.Visible = False
        'Label11
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(137, 334)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(60, 17)
        Me.Label11.TabIndex = 157
        Me.Label11.Text = "Caption:"
        'txtCaption
        Me.txtCaption.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txtCaption.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtCaption.Location = New System.Drawing.Point(211, 328)
        Me.txtCaption.Name = "txtCaption"
        Me.txtCaption.Size = New System.Drawing.Size(526, 25)
        Me.txtCaption.TabIndex = 158
        'bntmodify
        Me.bntmodify.BackgroundImage = CType(resources.GetObject("bntmodify.BackgroundImage"), System.Drawing.Image)
        Me.bntmodify.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.bntmodify.Location = New System.Drawing.Point(399, 387)
        Me.bntmodify.Name = "bntmodify"
        Me.bntmodify.Size = New System.Drawing.Size(62, 27)
        Me.bntmodify.TabIndex = 12
        Me.bntmodify.Text = "Modify"
        Me.bntmodify.UseVisualStyleBackColor = True
        Me.bntmodify.Visible = False
        'bntsearch
        Me.bntsearch.BackgroundImage = CType(resources.GetObject("bntsearch.BackgroundImage"), System.Drawing.Image)
        Me.bntsearch.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.bntsearch.Location = New System.Drawing.Point(525, 387)
        Me.bntsearch.Name = "bntsearch"
        Me.bntsearch.Size = New System.Drawing.Size(62, 27)
        Me.bntsearch.TabIndex = 13
        Me.bntsearch.Text = "search"
        Me.bntsearch.UseVisualStyleBackColor = True
        Me.bntsearch.Visible = False
        'DataGridViewTextBoxColumn2
        Me.DataGridViewTextBoxColumn2.HeaderText = "Terms And Conditions"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Width = 195
        'DataGridViewTextBoxColumn1
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "colslno"
        Me.DataGridViewTextBoxColumn1.HeaderText = "SlNo"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Width = 195
        'companyregistration
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CaptionFont = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClientSize = New System.Drawing.Size(746, 418)
        Me.Controls.Add(Me.txtCaption)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.lblUid)
        Me.Controls.Add(Me.gbInform)
        Me.Controls.Add(Me.btnnext)
        Me.Controls.Add(Me.Gboxpackage)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.pb)
        Me.Controls.Add(Me.lblversion)
        Me.Controls.Add(Me.cboDistributer)
        Me.Controls.Add(Me.lblType)
        Me.Controls.Add(Me.cboExicutive)
        Me.Controls.Add(Me.lblSaleExicutive)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.bntmodify)
        Me.Controls.Add(Me.bntsearch)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.Name = "companyregistration"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ":: :: :: :: COMPANY REGISTRATION ::  :: :: ::"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Gboxpackage.ResumeLayout(False)
        Me.Gboxpackage.PerformLayout()
        Me.gbInform.ResumeLayout(False)
        Me.gbInform.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents pb As System.Windows.Forms.ProgressBar
    Friend WithEvents lblSaleExicutive As System.Windows.Forms.Label
    Friend WithEvents cboExicutive As System.Windows.Forms.ComboBox
    Friend WithEvents lblType As System.Windows.Forms.Label
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents cboDistributer As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtaddress As System.Windows.Forms.RichTextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtphone As System.Windows.Forms.TextBox
    Friend WithEvents txtmobile As System.Windows.Forms.TextBox
    Friend WithEvents txttin As System.Windows.Forms.TextBox
    Friend WithEvents txtemail As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtcompany As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtdbpath As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btndetails As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents txtpath As System.Windows.Forms.TextBox
    Friend WithEvents txtscode As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtState As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtGsd_no As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents btnModify As System.Windows.Forms.Button
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtMob As System.Windows.Forms.TextBox
    Friend WithEvents btnbrows As System.Windows.Forms.Button
    Friend WithEvents txtcst As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents bntclear As System.Windows.Forms.Button
    Friend WithEvents bntsubmit As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblversion As System.Windows.Forms.Label
    Friend WithEvents rbPackage4 As System.Windows.Forms.RadioButton
    Friend WithEvents rbPackage3 As System.Windows.Forms.RadioButton
    Friend WithEvents rbPackage2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbPackage1 As System.Windows.Forms.RadioButton
    Friend WithEvents Gboxpackage As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents rbPackage5 As System.Windows.Forms.RadioButton
    Friend WithEvents SuperTooltip1 As DevComponents.DotNetBar.SuperTooltip
    Friend WithEvents btnnext As System.Windows.Forms.Button
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents gbInform As System.Windows.Forms.GroupBox
    Friend WithEvents rbOther As System.Windows.Forms.RadioButton
    Friend WithEvents rbSales As System.Windows.Forms.RadioButton
    Friend WithEvents rdAdvt As System.Windows.Forms.RadioButton
    Friend WithEvents rbInternet As System.Windows.Forms.RadioButton
    Friend WithEvents lblUid As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtCaption As System.Windows.Forms.TextBox
    Friend WithEvents bntmodify As System.Windows.Forms.Button
    Friend WithEvents bntsearch As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
