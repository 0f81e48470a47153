<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Masters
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
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.btnClear = New System.Windows.Forms.Button()
        Me.TXTYEARPART = New System.Windows.Forms.TextBox()
        Me.lblNoOfYears = New System.Windows.Forms.Label()
        Me.cboTo = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.cboFrom = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lblLeaseNo = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DTPPartyadvPaydate = New System.Windows.Forms.DateTimePicker()
        Me.lblPartyPayDate = New System.Windows.Forms.Label()
        Me.txtPASearch = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.btnPADelete = New System.Windows.Forms.Button()
        Me.btnPAModify = New System.Windows.Forms.Button()
        Me.btnPASave = New System.Windows.Forms.Button()
        Me.dgvLeaseMaster = New System.Windows.Forms.DataGridView()
        Me.txtPARemarks = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtAdvanceamt = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtAddress = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtMobile = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtPartyname = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.btnPartyClear = New System.Windows.Forms.Button()
        Me.lblPid = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.dtpMasterParty = New System.Windows.Forms.DateTimePicker()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.btnPartyDelete = New System.Windows.Forms.Button()
        Me.btnPartyModify = New System.Windows.Forms.Button()
        Me.btnPartySave = New System.Windows.Forms.Button()
        Me.dgvPartyMaster = New System.Windows.Forms.DataGridView()
        Me.txtPartyRemarks = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtPartyAddress = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtPartyMob = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtParty = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.dgvLeaseMaster, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.dgvPartyMaster, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(11, 38)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1209, 313)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.btnClear)
        Me.TabPage1.Controls.Add(Me.TXTYEARPART)
        Me.TabPage1.Controls.Add(Me.lblNoOfYears)
        Me.TabPage1.Controls.Add(Me.cboTo)
        Me.TabPage1.Controls.Add(Me.Label16)
        Me.TabPage1.Controls.Add(Me.cboFrom)
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Controls.Add(Me.lblLeaseNo)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.DTPPartyadvPaydate)
        Me.TabPage1.Controls.Add(Me.lblPartyPayDate)
        Me.TabPage1.Controls.Add(Me.txtPASearch)
        Me.TabPage1.Controls.Add(Me.Label29)
        Me.TabPage1.Controls.Add(Me.btnPADelete)
        Me.TabPage1.Controls.Add(Me.btnPAModify)
        Me.TabPage1.Controls.Add(Me.btnPASave)
        Me.TabPage1.Controls.Add(Me.dgvLeaseMaster)
        Me.TabPage1.Controls.Add(Me.txtPARemarks)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.txtAdvanceamt)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.txtAddress)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.txtMobile)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.txtPartyname)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Location = New System.Drawing.Point(4, 27)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1201, 282)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Lease Master"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'btnClear
        '
        Me.btnClear.Location = New System.Drawing.Point(857, 249)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(83, 27)
        Me.btnClear.TabIndex = 41
        Me.btnClear.Text = "Clear"
        Me.btnClear.UseVisualStyleBackColor = True
        '
        'TXTYEARPART
        '
        Me.TXTYEARPART.Location = New System.Drawing.Point(314, 55)
        Me.TXTYEARPART.Name = "TXTYEARPART"
        Me.TXTYEARPART.ReadOnly = True
        Me.TXTYEARPART.Size = New System.Drawing.Size(95, 23)
        Me.TXTYEARPART.TabIndex = 40
        '
        'lblNoOfYears
        '
        Me.lblNoOfYears.AutoSize = True
        Me.lblNoOfYears.Font = New System.Drawing.Font("Bookman Old Style", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNoOfYears.ForeColor = System.Drawing.Color.Teal
        Me.lblNoOfYears.Location = New System.Drawing.Point(542, 14)
        Me.lblNoOfYears.Name = "lblNoOfYears"
        Me.lblNoOfYears.Size = New System.Drawing.Size(12, 16)
        Me.lblNoOfYears.TabIndex = 39
        Me.lblNoOfYears.Text = "-"
        '
        'cboTo
        '
        Me.cboTo.FormattingEnabled = True
        Me.cboTo.Location = New System.Drawing.Point(415, 11)
        Me.cboTo.Name = "cboTo"
        Me.cboTo.Size = New System.Drawing.Size(121, 26)
        Me.cboTo.TabIndex = 38
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(381, 14)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(28, 18)
        Me.Label16.TabIndex = 37
        Me.Label16.Text = "To:"
        '
        'cboFrom
        '
        Me.cboFrom.FormattingEnabled = True
        Me.cboFrom.Location = New System.Drawing.Point(251, 11)
        Me.cboFrom.Name = "cboFrom"
        Me.cboFrom.Size = New System.Drawing.Size(121, 26)
        Me.cboFrom.TabIndex = 36
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(198, 14)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(46, 18)
        Me.Label12.TabIndex = 35
        Me.Label12.Text = "From:"
        '
        'lblLeaseNo
        '
        Me.lblLeaseNo.AutoSize = True
        Me.lblLeaseNo.Font = New System.Drawing.Font("Bookman Old Style", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLeaseNo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblLeaseNo.Location = New System.Drawing.Point(952, 14)
        Me.lblLeaseNo.Name = "lblLeaseNo"
        Me.lblLeaseNo.Size = New System.Drawing.Size(13, 19)
        Me.lblLeaseNo.TabIndex = 34
        Me.lblLeaseNo.Text = "-"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Bookman Old Style", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Green
        Me.Label2.Location = New System.Drawing.Point(18, 14)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(174, 19)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Lease Master Entry"
        '
        'DTPPartyadvPaydate
        '
        Me.DTPPartyadvPaydate.Location = New System.Drawing.Point(109, 217)
        Me.DTPPartyadvPaydate.Name = "DTPPartyadvPaydate"
        Me.DTPPartyadvPaydate.Size = New System.Drawing.Size(199, 23)
        Me.DTPPartyadvPaydate.TabIndex = 33
        '
        'lblPartyPayDate
        '
        Me.lblPartyPayDate.AutoSize = True
        Me.lblPartyPayDate.Location = New System.Drawing.Point(20, 220)
        Me.lblPartyPayDate.Name = "lblPartyPayDate"
        Me.lblPartyPayDate.Size = New System.Drawing.Size(82, 18)
        Me.lblPartyPayDate.TabIndex = 32
        Me.lblPartyPayDate.Text = "Entry Date:"
        '
        'txtPASearch
        '
        Me.txtPASearch.Location = New System.Drawing.Point(415, 244)
        Me.txtPASearch.Name = "txtPASearch"
        Me.txtPASearch.Size = New System.Drawing.Size(245, 23)
        Me.txtPASearch.TabIndex = 30
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(338, 247)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(71, 18)
        Me.Label29.TabIndex = 31
        Me.Label29.Text = "Sort table"
        Me.Label29.Visible = False
        '
        'btnPADelete
        '
        Me.btnPADelete.Location = New System.Drawing.Point(1109, 249)
        Me.btnPADelete.Name = "btnPADelete"
        Me.btnPADelete.Size = New System.Drawing.Size(83, 27)
        Me.btnPADelete.TabIndex = 26
        Me.btnPADelete.Text = "Delete"
        Me.btnPADelete.UseVisualStyleBackColor = True
        '
        'btnPAModify
        '
        Me.btnPAModify.Location = New System.Drawing.Point(1026, 249)
        Me.btnPAModify.Name = "btnPAModify"
        Me.btnPAModify.Size = New System.Drawing.Size(83, 27)
        Me.btnPAModify.TabIndex = 25
        Me.btnPAModify.Text = "Modify"
        Me.btnPAModify.UseVisualStyleBackColor = True
        '
        'btnPASave
        '
        Me.btnPASave.Location = New System.Drawing.Point(943, 249)
        Me.btnPASave.Name = "btnPASave"
        Me.btnPASave.Size = New System.Drawing.Size(83, 27)
        Me.btnPASave.TabIndex = 23
        Me.btnPASave.Text = "Save"
        Me.btnPASave.UseVisualStyleBackColor = True
        '
        'dgvLeaseMaster
        '
        Me.dgvLeaseMaster.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvLeaseMaster.Location = New System.Drawing.Point(415, 53)
        Me.dgvLeaseMaster.Name = "dgvLeaseMaster"
        Me.dgvLeaseMaster.Size = New System.Drawing.Size(777, 185)
        Me.dgvLeaseMaster.TabIndex = 29
        '
        'txtPARemarks
        '
        Me.txtPARemarks.Location = New System.Drawing.Point(109, 188)
        Me.txtPARemarks.Name = "txtPARemarks"
        Me.txtPARemarks.Size = New System.Drawing.Size(199, 23)
        Me.txtPARemarks.TabIndex = 21
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(35, 188)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(72, 18)
        Me.Label10.TabIndex = 28
        Me.Label10.Text = "Remarks:"
        '
        'txtAdvanceamt
        '
        Me.txtAdvanceamt.Location = New System.Drawing.Point(109, 160)
        Me.txtAdvanceamt.Name = "txtAdvanceamt"
        Me.txtAdvanceamt.Size = New System.Drawing.Size(199, 23)
        Me.txtAdvanceamt.TabIndex = 20
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(6, 160)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 18)
        Me.Label6.TabIndex = 24
        Me.Label6.Text = "Proposed Amt:"
        '
        'txtAddress
        '
        Me.txtAddress.Location = New System.Drawing.Point(109, 82)
        Me.txtAddress.Multiline = True
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(199, 45)
        Me.txtAddress.TabIndex = 17
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(39, 82)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(63, 18)
        Me.Label5.TabIndex = 22
        Me.Label5.Text = "Address:"
        '
        'txtMobile
        '
        Me.txtMobile.Location = New System.Drawing.Point(109, 133)
        Me.txtMobile.Name = "txtMobile"
        Me.txtMobile.Size = New System.Drawing.Size(199, 23)
        Me.txtMobile.TabIndex = 19
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(28, 133)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(76, 18)
        Me.Label4.TabIndex = 18
        Me.Label4.Text = "Mobile No:"
        '
        'txtPartyname
        '
        Me.txtPartyname.Location = New System.Drawing.Point(109, 55)
        Me.txtPartyname.Name = "txtPartyname"
        Me.txtPartyname.Size = New System.Drawing.Size(199, 23)
        Me.txtPartyname.TabIndex = 15
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(47, 55)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(55, 18)
        Me.Label3.TabIndex = 16
        Me.Label3.Text = "Name :"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.btnPartyClear)
        Me.TabPage2.Controls.Add(Me.lblPid)
        Me.TabPage2.Controls.Add(Me.Label7)
        Me.TabPage2.Controls.Add(Me.dtpMasterParty)
        Me.TabPage2.Controls.Add(Me.Label8)
        Me.TabPage2.Controls.Add(Me.Button1)
        Me.TabPage2.Controls.Add(Me.TextBox1)
        Me.TabPage2.Controls.Add(Me.Label9)
        Me.TabPage2.Controls.Add(Me.btnPartyDelete)
        Me.TabPage2.Controls.Add(Me.btnPartyModify)
        Me.TabPage2.Controls.Add(Me.btnPartySave)
        Me.TabPage2.Controls.Add(Me.dgvPartyMaster)
        Me.TabPage2.Controls.Add(Me.txtPartyRemarks)
        Me.TabPage2.Controls.Add(Me.Label11)
        Me.TabPage2.Controls.Add(Me.txtPartyAddress)
        Me.TabPage2.Controls.Add(Me.Label13)
        Me.TabPage2.Controls.Add(Me.txtPartyMob)
        Me.TabPage2.Controls.Add(Me.Label14)
        Me.TabPage2.Controls.Add(Me.txtParty)
        Me.TabPage2.Controls.Add(Me.Label15)
        Me.TabPage2.Location = New System.Drawing.Point(4, 27)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1201, 282)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Party Master"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'btnPartyClear
        '
        Me.btnPartyClear.Location = New System.Drawing.Point(860, 244)
        Me.btnPartyClear.Name = "btnPartyClear"
        Me.btnPartyClear.Size = New System.Drawing.Size(83, 27)
        Me.btnPartyClear.TabIndex = 55
        Me.btnPartyClear.Text = "Clear"
        Me.btnPartyClear.UseVisualStyleBackColor = True
        '
        'lblPid
        '
        Me.lblPid.AutoSize = True
        Me.lblPid.Font = New System.Drawing.Font("Bookman Old Style", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPid.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblPid.Location = New System.Drawing.Point(387, 12)
        Me.lblPid.Name = "lblPid"
        Me.lblPid.Size = New System.Drawing.Size(13, 19)
        Me.lblPid.TabIndex = 54
        Me.lblPid.Text = "-"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Bookman Old Style", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Green
        Me.Label7.Location = New System.Drawing.Point(12, 12)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(171, 19)
        Me.Label7.TabIndex = 34
        Me.Label7.Text = "Party Master Entry"
        '
        'dtpMasterParty
        '
        Me.dtpMasterParty.Location = New System.Drawing.Point(117, 189)
        Me.dtpMasterParty.Name = "dtpMasterParty"
        Me.dtpMasterParty.Size = New System.Drawing.Size(267, 23)
        Me.dtpMasterParty.TabIndex = 53
        Me.dtpMasterParty.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(28, 192)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(82, 18)
        Me.Label8.TabIndex = 52
        Me.Label8.Text = "Entry Date:"
        Me.Label8.Visible = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(614, 241)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(83, 27)
        Me.Button1.TabIndex = 47
        Me.Button1.Text = "Search"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(391, 242)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(217, 23)
        Me.TextBox1.TabIndex = 50
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(291, 247)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(93, 18)
        Me.Label9.TabIndex = 51
        Me.Label9.Text = "Search by Id:"
        '
        'btnPartyDelete
        '
        Me.btnPartyDelete.Location = New System.Drawing.Point(1111, 244)
        Me.btnPartyDelete.Name = "btnPartyDelete"
        Me.btnPartyDelete.Size = New System.Drawing.Size(83, 27)
        Me.btnPartyDelete.TabIndex = 46
        Me.btnPartyDelete.Text = "Delete"
        Me.btnPartyDelete.UseVisualStyleBackColor = True
        '
        'btnPartyModify
        '
        Me.btnPartyModify.Location = New System.Drawing.Point(1028, 244)
        Me.btnPartyModify.Name = "btnPartyModify"
        Me.btnPartyModify.Size = New System.Drawing.Size(83, 27)
        Me.btnPartyModify.TabIndex = 45
        Me.btnPartyModify.Text = "Modify"
        Me.btnPartyModify.UseVisualStyleBackColor = True
        '
        'btnPartySave
        '
        Me.btnPartySave.Location = New System.Drawing.Point(945, 244)
        Me.btnPartySave.Name = "btnPartySave"
        Me.btnPartySave.Size = New System.Drawing.Size(83, 27)
        Me.btnPartySave.TabIndex = 43
        Me.btnPartySave.Text = "Save"
        Me.btnPartySave.UseVisualStyleBackColor = True
        '
        'dgvPartyMaster
        '
        Me.dgvPartyMaster.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvPartyMaster.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvPartyMaster.Location = New System.Drawing.Point(391, 53)
        Me.dgvPartyMaster.Name = "dgvPartyMaster"
        Me.dgvPartyMaster.Size = New System.Drawing.Size(804, 185)
        Me.dgvPartyMaster.TabIndex = 49
        '
        'txtPartyRemarks
        '
        Me.txtPartyRemarks.Location = New System.Drawing.Point(117, 160)
        Me.txtPartyRemarks.Name = "txtPartyRemarks"
        Me.txtPartyRemarks.Size = New System.Drawing.Size(267, 23)
        Me.txtPartyRemarks.TabIndex = 41
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(43, 160)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(72, 18)
        Me.Label11.TabIndex = 48
        Me.Label11.Text = "Remarks:"
        '
        'txtPartyAddress
        '
        Me.txtPartyAddress.Location = New System.Drawing.Point(117, 80)
        Me.txtPartyAddress.Multiline = True
        Me.txtPartyAddress.Name = "txtPartyAddress"
        Me.txtPartyAddress.Size = New System.Drawing.Size(267, 45)
        Me.txtPartyAddress.TabIndex = 37
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(47, 80)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(63, 18)
        Me.Label13.TabIndex = 42
        Me.Label13.Text = "Address:"
        '
        'txtPartyMob
        '
        Me.txtPartyMob.Location = New System.Drawing.Point(117, 131)
        Me.txtPartyMob.Name = "txtPartyMob"
        Me.txtPartyMob.Size = New System.Drawing.Size(267, 23)
        Me.txtPartyMob.TabIndex = 39
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(36, 131)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(76, 18)
        Me.Label14.TabIndex = 38
        Me.Label14.Text = "Mobile No:"
        '
        'txtParty
        '
        Me.txtParty.Location = New System.Drawing.Point(117, 53)
        Me.txtParty.Name = "txtParty"
        Me.txtParty.Size = New System.Drawing.Size(267, 23)
        Me.txtParty.TabIndex = 35
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(55, 53)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(55, 18)
        Me.Label15.TabIndex = 36
        Me.Label15.Text = "Name :"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Bookman Old Style", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Green
        Me.Label1.Location = New System.Drawing.Point(11, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(186, 19)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Lease/ Party [Master]"
        '
        'Masters
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1232, 369)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TabControl1)
        Me.Font = New System.Drawing.Font("Bookman Old Style", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "Masters"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Masters"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.dgvLeaseMaster, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.dgvPartyMaster, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Public WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtPASearch As System.Windows.Forms.TextBox
    Friend WithEvents btnPADelete As System.Windows.Forms.Button
    Friend WithEvents btnPAModify As System.Windows.Forms.Button
    Friend WithEvents btnPASave As System.Windows.Forms.Button
    Friend WithEvents dgvLeaseMaster As System.Windows.Forms.DataGridView
    Friend WithEvents txtPARemarks As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtAdvanceamt As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtAddress As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtMobile As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtPartyname As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents DTPPartyadvPaydate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblPartyPayDate As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents dtpMasterParty As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents btnPartyDelete As System.Windows.Forms.Button
    Friend WithEvents btnPartyModify As System.Windows.Forms.Button
    Friend WithEvents btnPartySave As System.Windows.Forms.Button
    Friend WithEvents dgvPartyMaster As System.Windows.Forms.DataGridView
    Friend WithEvents txtPartyRemarks As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtPartyAddress As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtPartyMob As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtParty As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents lblLeaseNo As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents cboTo As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents cboFrom As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lblNoOfYears As System.Windows.Forms.Label
    Friend WithEvents TXTYEARPART As System.Windows.Forms.TextBox
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents lblPid As System.Windows.Forms.Label
    Friend WithEvents btnPartyClear As System.Windows.Forms.Button
End Class
