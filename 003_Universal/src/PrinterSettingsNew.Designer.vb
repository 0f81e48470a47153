Partial Class PrinterSettingsNew
    Inherits DevComponents.DotNetBar.Office2007Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PrinterSettingsNew))
        Me.cbxEstimate = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.cboFormH = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.cboForm8d = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.cboForm8b = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.cboForm8 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.txtRight8e = New System.Windows.Forms.TextBox()
        Me.txtLeft8e = New System.Windows.Forms.TextBox()
        Me.txtBottom8E = New System.Windows.Forms.TextBox()
        Me.txttop8E = New System.Windows.Forms.TextBox()
        Me.cbowidth8E = New System.Windows.Forms.ComboBox()
        Me.cboForm8E = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.txtRightEst = New System.Windows.Forms.TextBox()
        Me.txtLeftEst = New System.Windows.Forms.TextBox()
        Me.txtBottom8Est = New System.Windows.Forms.TextBox()
        Me.txttop8Est = New System.Windows.Forms.TextBox()
        Me.txtRight8h = New System.Windows.Forms.TextBox()
        Me.txtLeft8h = New System.Windows.Forms.TextBox()
        Me.txtBottom8h = New System.Windows.Forms.TextBox()
        Me.txttop8h = New System.Windows.Forms.TextBox()
        Me.txtRight8d = New System.Windows.Forms.TextBox()
        Me.txtLeft8d = New System.Windows.Forms.TextBox()
        Me.txtBottom8d = New System.Windows.Forms.TextBox()
        Me.txttop8d = New System.Windows.Forms.TextBox()
        Me.txtRight8b = New System.Windows.Forms.TextBox()
        Me.txtLeft8b = New System.Windows.Forms.TextBox()
        Me.txtBottom8b = New System.Windows.Forms.TextBox()
        Me.txttop8b = New System.Windows.Forms.TextBox()
        Me.txtRight8 = New System.Windows.Forms.TextBox()
        Me.txtLeft8 = New System.Windows.Forms.TextBox()
        Me.txtBottom8 = New System.Windows.Forms.TextBox()
        Me.cbowidthEst = New System.Windows.Forms.ComboBox()
        Me.cbowidthH = New System.Windows.Forms.ComboBox()
        Me.cbowidth8d = New System.Windows.Forms.ComboBox()
        Me.cbowidth8b = New System.Windows.Forms.ComboBox()
        Me.cbowidth8 = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txttop8 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnNext = New System.Windows.Forms.Button()
        Me.bntset = New System.Windows.Forms.Button()
        Me.lblCashCredit = New System.Windows.Forms.Label()
        Me.cmbCash = New System.Windows.Forms.ComboBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.lblPrefix = New System.Windows.Forms.Label()
        Me.cmbPrefix = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lblCom = New System.Windows.Forms.Label()
        Me.cmbForName = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lblRound = New System.Windows.Forms.Label()
        Me.cmbRound = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lblsetrp = New System.Windows.Forms.Label()
        Me.cbowp_tprint = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cbominroundoff = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cmbtax_below = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.cmbgrp = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.lblSrv = New System.Windows.Forms.Label()
        Me.cmbSrvPrint = New System.Windows.Forms.ComboBox()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.cmbAdvanced = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.btnAdvance = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.cmbQtnMrp = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.lblQtnMrp = New System.Windows.Forms.Label()
        Me.cmbcopies = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.cmbctype = New System.Windows.Forms.ComboBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.cmbonline = New System.Windows.Forms.ComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.cmbinc_tax = New System.Windows.Forms.ComboBox()
        Me.cbopdf = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtPrinterName = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.txtpath = New System.Windows.Forms.TextBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cbxEstimate
        '
        Me.cbxEstimate.Location = New System.Drawing.Point(3, 176)
        Me.cbxEstimate.Name = "cbxEstimate"
        Me.cbxEstimate.Size = New System.Drawing.Size(61, 23)
        Me.cbxEstimate.TabIndex = 24
        Me.cbxEstimate.Text = "Estimate"
        '
        'cboFormH
        '
        Me.cboFormH.Location = New System.Drawing.Point(3, 142)
        Me.cboFormH.Name = "cboFormH"
        Me.cboFormH.Size = New System.Drawing.Size(61, 23)
        Me.cboFormH.TabIndex = 18
        Me.cboFormH.Text = "Form 8H"
        '
        'cboForm8d
        '
        Me.cboForm8d.Location = New System.Drawing.Point(3, 77)
        Me.cboForm8d.Name = "cboForm8d"
        Me.cboForm8d.Size = New System.Drawing.Size(61, 23)
        Me.cboForm8d.TabIndex = 12
        Me.cboForm8d.Text = "Form 8D "
        '
        'cboForm8b
        '
        Me.cboForm8b.Location = New System.Drawing.Point(3, 38)
        Me.cboForm8b.Name = "cboForm8b"
        Me.cboForm8b.Size = New System.Drawing.Size(61, 23)
        Me.cboForm8b.TabIndex = 6
        Me.cboForm8b.Text = "Form 8B  "
        '
        'cboForm8
        '
        Me.cboForm8.Location = New System.Drawing.Point(3, 18)
        Me.cboForm8.Name = "cboForm8"
        Me.cboForm8.Size = New System.Drawing.Size(61, 14)
        Me.cboForm8.TabIndex = 0
        Me.cboForm8.Text = "Form 8"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(3, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 15)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Select Form Type"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(70, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 15)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "Paper Width"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel1.ColumnCount = 6
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 49.74093!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.25907!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 72.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 74.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 68.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 146.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.txtRight8e, 5, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.txtLeft8e, 4, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.txtBottom8E, 3, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.txttop8E, 2, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.cbowidth8E, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.cboForm8E, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.txtRightEst, 5, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.txtLeftEst, 4, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.txtBottom8Est, 3, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.txttop8Est, 2, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.txtRight8h, 5, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.txtLeft8h, 4, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.txtBottom8h, 3, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.txttop8h, 2, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.txtRight8d, 5, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.txtLeft8d, 4, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.txtBottom8d, 3, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.txttop8d, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.txtRight8b, 5, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.txtLeft8b, 4, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.txtBottom8b, 3, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.txttop8b, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.txtRight8, 5, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.txtLeft8, 4, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.txtBottom8, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.cbowidthEst, 1, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.cbowidthH, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.cbowidth8d, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.cbowidth8b, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.cbowidth8, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label7, 5, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label6, 4, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.cboForm8, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.cboForm8b, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.cboForm8d, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.cboFormH, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.cbxEstimate, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label4, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.txttop8, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label5, 3, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(1, 25)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 8
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 43.63636!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 56.36364!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 39.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 33.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 37.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(496, 231)
        Me.TableLayoutPanel1.TabIndex = 14
        '
        'txtRight8e
        '
        Me.txtRight8e.Enabled = False
        Me.txtRight8e.Location = New System.Drawing.Point(352, 110)
        Me.txtRight8e.Name = "txtRight8e"
        Me.txtRight8e.Size = New System.Drawing.Size(61, 25)
        Me.txtRight8e.TabIndex = 36
        Me.txtRight8e.Text = "0.0"
        '
        'txtLeft8e
        '
        Me.txtLeft8e.Enabled = False
        Me.txtLeft8e.Location = New System.Drawing.Point(284, 110)
        Me.txtLeft8e.Name = "txtLeft8e"
        Me.txtLeft8e.Size = New System.Drawing.Size(62, 25)
        Me.txtLeft8e.TabIndex = 36
        Me.txtLeft8e.Text = "0.0"
        '
        'txtBottom8E
        '
        Me.txtBottom8E.Enabled = False
        Me.txtBottom8E.Location = New System.Drawing.Point(210, 110)
        Me.txtBottom8E.Name = "txtBottom8E"
        Me.txtBottom8E.Size = New System.Drawing.Size(64, 25)
        Me.txtBottom8E.TabIndex = 36
        Me.txtBottom8E.Text = "0.0"
        '
        'txttop8E
        '
        Me.txttop8E.Enabled = False
        Me.txttop8E.Location = New System.Drawing.Point(138, 110)
        Me.txttop8E.Name = "txttop8E"
        Me.txttop8E.Size = New System.Drawing.Size(64, 25)
        Me.txttop8E.TabIndex = 36
        Me.txttop8E.Text = "0.0"
        '
        'cbowidth8E
        '
        Me.cbowidth8E.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbowidth8E.Enabled = False
        Me.cbowidth8E.FormattingEnabled = True
        Me.cbowidth8E.Items.AddRange(New Object() {"6", "8"})
        Me.cbowidth8E.Location = New System.Drawing.Point(70, 110)
        Me.cbowidth8E.Name = "cbowidth8E"
        Me.cbowidth8E.Size = New System.Drawing.Size(62, 25)
        Me.cbowidth8E.TabIndex = 36
        '
        'cboForm8E
        '
        Me.cboForm8E.Location = New System.Drawing.Point(3, 110)
        Me.cboForm8E.Name = "cboForm8E"
        Me.cboForm8E.Size = New System.Drawing.Size(61, 23)
        Me.cboForm8E.TabIndex = 36
        Me.cboForm8E.Text = "Form 8E"
        '
        'txtRightEst
        '
        Me.txtRightEst.Enabled = False
        Me.txtRightEst.Location = New System.Drawing.Point(352, 176)
        Me.txtRightEst.Name = "txtRightEst"
        Me.txtRightEst.Size = New System.Drawing.Size(61, 25)
        Me.txtRightEst.TabIndex = 29
        Me.txtRightEst.Text = "0.0"
        '
        'txtLeftEst
        '
        Me.txtLeftEst.Enabled = False
        Me.txtLeftEst.Location = New System.Drawing.Point(284, 176)
        Me.txtLeftEst.Name = "txtLeftEst"
        Me.txtLeftEst.Size = New System.Drawing.Size(62, 25)
        Me.txtLeftEst.TabIndex = 28
        Me.txtLeftEst.Text = "0.0"
        '
        'txtBottom8Est
        '
        Me.txtBottom8Est.Enabled = False
        Me.txtBottom8Est.Location = New System.Drawing.Point(210, 176)
        Me.txtBottom8Est.Name = "txtBottom8Est"
        Me.txtBottom8Est.Size = New System.Drawing.Size(63, 25)
        Me.txtBottom8Est.TabIndex = 27
        Me.txtBottom8Est.Text = "0.0"
        '
        'txttop8Est
        '
        Me.txttop8Est.Enabled = False
        Me.txttop8Est.Location = New System.Drawing.Point(138, 176)
        Me.txttop8Est.Name = "txttop8Est"
        Me.txttop8Est.Size = New System.Drawing.Size(64, 25)
        Me.txttop8Est.TabIndex = 26
        Me.txttop8Est.Text = "0.0"
        '
        'txtRight8h
        '
        Me.txtRight8h.Enabled = False
        Me.txtRight8h.Location = New System.Drawing.Point(352, 142)
        Me.txtRight8h.Name = "txtRight8h"
        Me.txtRight8h.Size = New System.Drawing.Size(61, 25)
        Me.txtRight8h.TabIndex = 23
        Me.txtRight8h.Text = "0.0"
        '
        'txtLeft8h
        '
        Me.txtLeft8h.Enabled = False
        Me.txtLeft8h.Location = New System.Drawing.Point(284, 142)
        Me.txtLeft8h.Name = "txtLeft8h"
        Me.txtLeft8h.Size = New System.Drawing.Size(62, 25)
        Me.txtLeft8h.TabIndex = 22
        Me.txtLeft8h.Text = "0.0"
        '
        'txtBottom8h
        '
        Me.txtBottom8h.Enabled = False
        Me.txtBottom8h.Location = New System.Drawing.Point(210, 142)
        Me.txtBottom8h.Name = "txtBottom8h"
        Me.txtBottom8h.Size = New System.Drawing.Size(63, 25)
        Me.txtBottom8h.TabIndex = 21
        Me.txtBottom8h.Text = "0.0"
        '
        'txttop8h
        '
        Me.txttop8h.Enabled = False
        Me.txttop8h.Location = New System.Drawing.Point(138, 142)
        Me.txttop8h.Name = "txttop8h"
        Me.txttop8h.Size = New System.Drawing.Size(64, 25)
        Me.txttop8h.TabIndex = 20
        Me.txttop8h.Text = "0.0"
        '
        'txtRight8d
        '
        Me.txtRight8d.Enabled = False
        Me.txtRight8d.Location = New System.Drawing.Point(352, 77)
        Me.txtRight8d.Name = "txtRight8d"
        Me.txtRight8d.Size = New System.Drawing.Size(61, 25)
        Me.txtRight8d.TabIndex = 17
        Me.txtRight8d.Text = "0.0"
        '
        'txtLeft8d
        '
        Me.txtLeft8d.Enabled = False
        Me.txtLeft8d.Location = New System.Drawing.Point(284, 77)
        Me.txtLeft8d.Name = "txtLeft8d"
        Me.txtLeft8d.Size = New System.Drawing.Size(62, 25)
        Me.txtLeft8d.TabIndex = 16
        Me.txtLeft8d.Text = "0.0"
        '
        'txtBottom8d
        '
        Me.txtBottom8d.Enabled = False
        Me.txtBottom8d.Location = New System.Drawing.Point(210, 77)
        Me.txtBottom8d.Name = "txtBottom8d"
        Me.txtBottom8d.Size = New System.Drawing.Size(63, 25)
        Me.txtBottom8d.TabIndex = 15
        Me.txtBottom8d.Text = "0.0"
        '
        'txttop8d
        '
        Me.txttop8d.Enabled = False
        Me.txttop8d.Location = New System.Drawing.Point(138, 77)
        Me.txttop8d.Name = "txttop8d"
        Me.txttop8d.Size = New System.Drawing.Size(64, 25)
        Me.txttop8d.TabIndex = 14
        Me.txttop8d.Text = "0.0"
        '
        'txtRight8b
        '
        Me.txtRight8b.Enabled = False
        Me.txtRight8b.Location = New System.Drawing.Point(352, 38)
        Me.txtRight8b.Name = "txtRight8b"
        Me.txtRight8b.Size = New System.Drawing.Size(61, 25)
        Me.txtRight8b.TabIndex = 11
        Me.txtRight8b.Text = "0.0"
        '
        'txtLeft8b
        '
        Me.txtLeft8b.Enabled = False
        Me.txtLeft8b.Location = New System.Drawing.Point(284, 38)
        Me.txtLeft8b.Name = "txtLeft8b"
        Me.txtLeft8b.Size = New System.Drawing.Size(62, 25)
        Me.txtLeft8b.TabIndex = 10
        Me.txtLeft8b.Text = "0.0"
        '
        'txtBottom8b
        '
        Me.txtBottom8b.Enabled = False
        Me.txtBottom8b.Location = New System.Drawing.Point(210, 38)
        Me.txtBottom8b.Name = "txtBottom8b"
        Me.txtBottom8b.Size = New System.Drawing.Size(63, 25)
        Me.txtBottom8b.TabIndex = 9
        Me.txtBottom8b.Text = "0.0"
        '
        'txttop8b
        '
        Me.txttop8b.Enabled = False
        Me.txttop8b.Location = New System.Drawing.Point(138, 38)
        Me.txttop8b.Name = "txttop8b"
        Me.txttop8b.Size = New System.Drawing.Size(64, 25)
        Me.txttop8b.TabIndex = 8
        Me.txttop8b.Text = "0.0"
        '
        'txtRight8
        '
        Me.txtRight8.Enabled = False
        Me.txtRight8.Location = New System.Drawing.Point(352, 18)
        Me.txtRight8.Name = "txtRight8"
        Me.txtRight8.Size = New System.Drawing.Size(61, 25)
        Me.txtRight8.TabIndex = 5
        Me.txtRight8.Text = "0.0"
        '
        'txtLeft8
        '
        Me.txtLeft8.Enabled = False
        Me.txtLeft8.Location = New System.Drawing.Point(284, 18)
        Me.txtLeft8.Name = "txtLeft8"
        Me.txtLeft8.Size = New System.Drawing.Size(62, 25)
        Me.txtLeft8.TabIndex = 4
        Me.txtLeft8.Text = "0.0"
        '
        'txtBottom8
        '
        Me.txtBottom8.Enabled = False
        Me.txtBottom8.Location = New System.Drawing.Point(210, 18)
        Me.txtBottom8.Name = "txtBottom8"
        Me.txtBottom8.Size = New System.Drawing.Size(63, 25)
        Me.txtBottom8.TabIndex = 3
        Me.txtBottom8.Text = "0.0"
        '
        'cbowidthEst
        '
        Me.cbowidthEst.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbowidthEst.Enabled = False
        Me.cbowidthEst.FormattingEnabled = True
        Me.cbowidthEst.Items.AddRange(New Object() {"6", "8"})
        Me.cbowidthEst.Location = New System.Drawing.Point(70, 176)
        Me.cbowidthEst.Name = "cbowidthEst"
        Me.cbowidthEst.Size = New System.Drawing.Size(62, 25)
        Me.cbowidthEst.TabIndex = 25
        '
        'cbowidthH
        '
        Me.cbowidthH.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbowidthH.Enabled = False
        Me.cbowidthH.FormattingEnabled = True
        Me.cbowidthH.Items.AddRange(New Object() {"3", "6", "8"})
        Me.cbowidthH.Location = New System.Drawing.Point(70, 142)
        Me.cbowidthH.Name = "cbowidthH"
        Me.cbowidthH.Size = New System.Drawing.Size(62, 25)
        Me.cbowidthH.TabIndex = 19
        '
        'cbowidth8d
        '
        Me.cbowidth8d.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbowidth8d.Enabled = False
        Me.cbowidth8d.FormattingEnabled = True
        Me.cbowidth8d.Items.AddRange(New Object() {"3", "6", "8"})
        Me.cbowidth8d.Location = New System.Drawing.Point(70, 77)
        Me.cbowidth8d.Name = "cbowidth8d"
        Me.cbowidth8d.Size = New System.Drawing.Size(62, 25)
        Me.cbowidth8d.TabIndex = 13
        '
        'cbowidth8b
        '
        Me.cbowidth8b.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbowidth8b.Enabled = False
        Me.cbowidth8b.FormattingEnabled = True
        Me.cbowidth8b.Items.AddRange(New Object() {"3", "6", "8"})
        Me.cbowidth8b.Location = New System.Drawing.Point(70, 38)
        Me.cbowidth8b.Name = "cbowidth8b"
        Me.cbowidth8b.Size = New System.Drawing.Size(62, 25)
        Me.cbowidth8b.TabIndex = 7
        '
        'cbowidth8
        '
        Me.cbowidth8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbowidth8.Enabled = False
        Me.cbowidth8.FormattingEnabled = True
        Me.cbowidth8.Items.AddRange(New Object() {"3", "6", "8"})
        Me.cbowidth8.Location = New System.Drawing.Point(70, 18)
        Me.cbowidth8.Name = "cbowidth8"
        Me.cbowidth8.Size = New System.Drawing.Size(62, 25)
        Me.cbowidth8.TabIndex = 1
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(352, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(41, 15)
        Me.Label7.TabIndex = 35
        Me.Label7.Text = "Right"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(284, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(33, 15)
        Me.Label6.TabIndex = 34
        Me.Label6.Text = "Left"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(138, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(32, 15)
        Me.Label4.TabIndex = 32
        Me.Label4.Text = "Top"
        '
        'txttop8
        '
        Me.txttop8.Enabled = False
        Me.txttop8.Location = New System.Drawing.Point(138, 18)
        Me.txttop8.Name = "txttop8"
        Me.txttop8.Size = New System.Drawing.Size(64, 25)
        Me.txttop8.TabIndex = 2
        Me.txttop8.Text = "0.0"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(210, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(55, 15)
        Me.Label5.TabIndex = 33
        Me.Label5.Text = "Bottom"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(236, 6)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(163, 17)
        Me.Label3.TabIndex = 31
        Me.Label3.Text = "Paper Margin (in Inches)"
        '
        'btnNext
        '
        Me.btnNext.BackgroundImage = CType(resources.GetObject("btnNext.BackgroundImage"), System.Drawing.Image)
        Me.btnNext.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnNext.Location = New System.Drawing.Point(338, 520)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(162, 27)
        Me.btnNext.TabIndex = 35
        Me.btnNext.Text = "Next >>"
        Me.btnNext.UseVisualStyleBackColor = True
        '
        'bntset
        '
        Me.bntset.BackgroundImage = CType(resources.GetObject("bntset.BackgroundImage"), System.Drawing.Image)
        Me.bntset.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.bntset.Location = New System.Drawing.Point(171, 520)
        Me.bntset.Name = "bntset"
        Me.bntset.Size = New System.Drawing.Size(158, 27)
        Me.bntset.TabIndex = 34
        Me.bntset.Text = "Save Your Settings"
        Me.bntset.UseVisualStyleBackColor = True
        '
        'lblCashCredit
        '
        Me.lblCashCredit.AutoSize = True
        Me.lblCashCredit.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCashCredit.ForeColor = System.Drawing.Color.SaddleBrown
        Me.lblCashCredit.Location = New System.Drawing.Point(241, 272)
        Me.lblCashCredit.Name = "lblCashCredit"
        Me.lblCashCredit.Size = New System.Drawing.Size(13, 15)
        Me.lblCashCredit.TabIndex = 87
        Me.lblCashCredit.Text = "*"
        '
        'cmbCash
        '
        Me.cmbCash.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCash.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCash.FormattingEnabled = True
        Me.cmbCash.Items.AddRange(New Object() {"YES", "NO"})
        Me.cmbCash.Location = New System.Drawing.Point(143, 267)
        Me.cmbCash.Name = "cmbCash"
        Me.cmbCash.Size = New System.Drawing.Size(92, 25)
        Me.cmbCash.TabIndex = 86
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.Black
        Me.Label39.Location = New System.Drawing.Point(4, 269)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(137, 17)
        Me.Label39.TabIndex = 85
        Me.Label39.Text = "Cash/Credit In Print:"
        '
        'lblPrefix
        '
        Me.lblPrefix.AutoSize = True
        Me.lblPrefix.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPrefix.ForeColor = System.Drawing.Color.SaddleBrown
        Me.lblPrefix.Location = New System.Drawing.Point(241, 301)
        Me.lblPrefix.Name = "lblPrefix"
        Me.lblPrefix.Size = New System.Drawing.Size(13, 15)
        Me.lblPrefix.TabIndex = 90
        Me.lblPrefix.Text = "*"
        '
        'cmbPrefix
        '
        Me.cmbPrefix.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPrefix.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPrefix.FormattingEnabled = True
        Me.cmbPrefix.Items.AddRange(New Object() {"YES", "NO"})
        Me.cmbPrefix.Location = New System.Drawing.Point(143, 296)
        Me.cmbPrefix.Name = "cmbPrefix"
        Me.cmbPrefix.Size = New System.Drawing.Size(92, 25)
        Me.cmbPrefix.TabIndex = 89
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(4, 298)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(134, 17)
        Me.Label9.TabIndex = 88
        Me.Label9.Text = "Show Prefix In Bill : "
        '
        'lblCom
        '
        Me.lblCom.AutoSize = True
        Me.lblCom.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCom.ForeColor = System.Drawing.Color.SaddleBrown
        Me.lblCom.Location = New System.Drawing.Point(241, 330)
        Me.lblCom.Name = "lblCom"
        Me.lblCom.Size = New System.Drawing.Size(13, 15)
        Me.lblCom.TabIndex = 93
        Me.lblCom.Text = "*"
        '
        'cmbForName
        '
        Me.cmbForName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbForName.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbForName.FormattingEnabled = True
        Me.cmbForName.Items.AddRange(New Object() {"YES", "NO"})
        Me.cmbForName.Location = New System.Drawing.Point(143, 325)
        Me.cmbForName.Name = "cmbForName"
        Me.cmbForName.Size = New System.Drawing.Size(92, 25)
        Me.cmbForName.TabIndex = 92
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(4, 327)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(145, 17)
        Me.Label11.TabIndex = 91
        Me.Label11.Text = "For - CompanyName : "
        '
        'lblRound
        '
        Me.lblRound.AutoSize = True
        Me.lblRound.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRound.ForeColor = System.Drawing.Color.SaddleBrown
        Me.lblRound.Location = New System.Drawing.Point(241, 359)
        Me.lblRound.Name = "lblRound"
        Me.lblRound.Size = New System.Drawing.Size(13, 15)
        Me.lblRound.TabIndex = 96
        Me.lblRound.Text = "*"
        '
        'cmbRound
        '
        Me.cmbRound.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRound.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRound.FormattingEnabled = True
        Me.cmbRound.Items.AddRange(New Object() {"YES", "NO"})
        Me.cmbRound.Location = New System.Drawing.Point(143, 354)
        Me.cmbRound.Name = "cmbRound"
        Me.cmbRound.Size = New System.Drawing.Size(92, 25)
        Me.cmbRound.TabIndex = 95
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(4, 356)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(106, 17)
        Me.Label10.TabIndex = 94
        Me.Label10.Text = "Round To One : "
        '
        'lblsetrp
        '
        Me.lblsetrp.AutoSize = True
        Me.lblsetrp.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblsetrp.ForeColor = System.Drawing.Color.SaddleBrown
        Me.lblsetrp.Location = New System.Drawing.Point(493, 274)
        Me.lblsetrp.Name = "lblsetrp"
        Me.lblsetrp.Size = New System.Drawing.Size(13, 15)
        Me.lblsetrp.TabIndex = 99
        Me.lblsetrp.Text = "*"
        '
        'cbowp_tprint
        '
        Me.cbowp_tprint.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbowp_tprint.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbowp_tprint.FormattingEnabled = True
        Me.cbowp_tprint.Items.AddRange(New Object() {"YES", "NO"})
        Me.cbowp_tprint.Location = New System.Drawing.Point(395, 269)
        Me.cbowp_tprint.Name = "cbowp_tprint"
        Me.cbowp_tprint.Size = New System.Drawing.Size(92, 25)
        Me.cbowp_tprint.TabIndex = 98
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(275, 273)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(116, 17)
        Me.Label12.TabIndex = 97
        Me.Label12.Text = "Set R_P in Tprint:"
        '
        'cbominroundoff
        '
        Me.cbominroundoff.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbominroundoff.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbominroundoff.FormattingEnabled = True
        Me.cbominroundoff.Items.AddRange(New Object() {"NO", "YES"})
        Me.cbominroundoff.Location = New System.Drawing.Point(395, 301)
        Me.cbominroundoff.Name = "cbominroundoff"
        Me.cbominroundoff.Size = New System.Drawing.Size(92, 25)
        Me.cbominroundoff.TabIndex = 101
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(265, 304)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(126, 17)
        Me.Label8.TabIndex = 100
        Me.Label8.Text = "Min Roundoff Val : "
        '
        'cmbtax_below
        '
        Me.cmbtax_below.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbtax_below.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbtax_below.FormattingEnabled = True
        Me.cmbtax_below.Items.AddRange(New Object() {"NO", "YES"})
        Me.cmbtax_below.Location = New System.Drawing.Point(395, 332)
        Me.cmbtax_below.Name = "cmbtax_below"
        Me.cmbtax_below.Size = New System.Drawing.Size(92, 25)
        Me.cmbtax_below.TabIndex = 103
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(259, 336)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(132, 17)
        Me.Label13.TabIndex = 102
        Me.Label13.Text = " Tax Below in print :"
        '
        'cmbgrp
        '
        Me.cmbgrp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbgrp.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbgrp.FormattingEnabled = True
        Me.cmbgrp.Items.AddRange(New Object() {"NO", "YES"})
        Me.cmbgrp.Location = New System.Drawing.Point(395, 359)
        Me.cmbgrp.Name = "cmbgrp"
        Me.cmbgrp.Size = New System.Drawing.Size(92, 25)
        Me.cmbgrp.TabIndex = 105
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(280, 363)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(111, 17)
        Me.Label14.TabIndex = 104
        Me.Label14.Text = " Group By print :"
        '
        'lblSrv
        '
        Me.lblSrv.AutoSize = True
        Me.lblSrv.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSrv.ForeColor = System.Drawing.Color.SaddleBrown
        Me.lblSrv.Location = New System.Drawing.Point(241, 390)
        Me.lblSrv.Name = "lblSrv"
        Me.lblSrv.Size = New System.Drawing.Size(13, 15)
        Me.lblSrv.TabIndex = 108
        Me.lblSrv.Text = "*"
        '
        'cmbSrvPrint
        '
        Me.cmbSrvPrint.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSrvPrint.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSrvPrint.FormattingEnabled = True
        Me.cmbSrvPrint.Items.AddRange(New Object() {"NO", "YES"})
        Me.cmbSrvPrint.Location = New System.Drawing.Point(143, 383)
        Me.cmbSrvPrint.Name = "cmbSrvPrint"
        Me.cmbSrvPrint.Size = New System.Drawing.Size(92, 25)
        Me.cmbSrvPrint.TabIndex = 107
        '
        'Label69
        '
        Me.Label69.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.ForeColor = System.Drawing.Color.Black
        Me.Label69.Location = New System.Drawing.Point(4, 380)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(118, 35)
        Me.Label69.TabIndex = 106
        Me.Label69.Text = "Service Print For Parlour :"
        '
        'cmbAdvanced
        '
        Me.cmbAdvanced.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAdvanced.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbAdvanced.FormattingEnabled = True
        Me.cmbAdvanced.Items.AddRange(New Object() {"NO", "YES"})
        Me.cmbAdvanced.Location = New System.Drawing.Point(395, 387)
        Me.cmbAdvanced.Name = "cmbAdvanced"
        Me.cmbAdvanced.Size = New System.Drawing.Size(92, 25)
        Me.cmbAdvanced.TabIndex = 111
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(279, 391)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(112, 17)
        Me.Label15.TabIndex = 110
        Me.Label15.Text = "Advanced Print :"
        '
        'btnAdvance
        '
        Me.btnAdvance.BackgroundImage = CType(resources.GetObject("btnAdvance.BackgroundImage"), System.Drawing.Image)
        Me.btnAdvance.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAdvance.Location = New System.Drawing.Point(7, 521)
        Me.btnAdvance.Name = "btnAdvance"
        Me.btnAdvance.Size = New System.Drawing.Size(103, 27)
        Me.btnAdvance.TabIndex = 112
        Me.btnAdvance.Text = "Advanced"
        Me.btnAdvance.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.BackgroundImage = CType(resources.GetObject("Button1.BackgroundImage"), System.Drawing.Image)
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.Location = New System.Drawing.Point(111, 521)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(54, 27)
        Me.Button1.TabIndex = 113
        Me.Button1.Text = "Print"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'cmbQtnMrp
        '
        Me.cmbQtnMrp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbQtnMrp.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbQtnMrp.FormattingEnabled = True
        Me.cmbQtnMrp.Items.AddRange(New Object() {"NO", "YES", "OTH"})
        Me.cmbQtnMrp.Location = New System.Drawing.Point(143, 412)
        Me.cmbQtnMrp.Name = "cmbQtnMrp"
        Me.cmbQtnMrp.Size = New System.Drawing.Size(92, 25)
        Me.cmbQtnMrp.TabIndex = 115
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(4, 416)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(106, 17)
        Me.Label16.TabIndex = 114
        Me.Label16.Text = "Qtn Print MRP :"
        '
        'lblQtnMrp
        '
        Me.lblQtnMrp.AutoSize = True
        Me.lblQtnMrp.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQtnMrp.ForeColor = System.Drawing.Color.SaddleBrown
        Me.lblQtnMrp.Location = New System.Drawing.Point(240, 417)
        Me.lblQtnMrp.Name = "lblQtnMrp"
        Me.lblQtnMrp.Size = New System.Drawing.Size(13, 15)
        Me.lblQtnMrp.TabIndex = 116
        Me.lblQtnMrp.Text = "*"
        '
        'cmbcopies
        '
        Me.cmbcopies.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbcopies.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbcopies.FormattingEnabled = True
        Me.cmbcopies.Items.AddRange(New Object() {"1", "2", "3"})
        Me.cmbcopies.Location = New System.Drawing.Point(395, 415)
        Me.cmbcopies.Name = "cmbcopies"
        Me.cmbcopies.Size = New System.Drawing.Size(92, 25)
        Me.cmbcopies.TabIndex = 118
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(296, 419)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(93, 17)
        Me.Label17.TabIndex = 117
        Me.Label17.Text = "No of Copies :"
        '
        'cmbctype
        '
        Me.cmbctype.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbctype.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbctype.FormattingEnabled = True
        Me.cmbctype.Items.AddRange(New Object() {"Yes", "No"})
        Me.cmbctype.Location = New System.Drawing.Point(146, 440)
        Me.cmbctype.Name = "cmbctype"
        Me.cmbctype.Size = New System.Drawing.Size(92, 25)
        Me.cmbctype.TabIndex = 120
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(-2, 441)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(149, 17)
        Me.Label18.TabIndex = 119
        Me.Label18.Text = "Cash/Credit with Type"
        '
        'cmbonline
        '
        Me.cmbonline.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbonline.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbonline.FormattingEnabled = True
        Me.cmbonline.Items.AddRange(New Object() {"Online", "Quatation"})
        Me.cmbonline.Location = New System.Drawing.Point(395, 441)
        Me.cmbonline.Name = "cmbonline"
        Me.cmbonline.Size = New System.Drawing.Size(92, 25)
        Me.cmbonline.TabIndex = 122
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(254, 446)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(149, 17)
        Me.Label19.TabIndex = 121
        Me.Label19.Text = "Online orderno(sales):"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.Black
        Me.Label45.Location = New System.Drawing.Point(3, 470)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(135, 17)
        Me.Label45.TabIndex = 162
        Me.Label45.Text = "Set  Inc Tax(service)"
        '
        'cmbinc_tax
        '
        Me.cmbinc_tax.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbinc_tax.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbinc_tax.FormattingEnabled = True
        Me.cmbinc_tax.Items.AddRange(New Object() {"YES", "NO"})
        Me.cmbinc_tax.Location = New System.Drawing.Point(146, 466)
        Me.cmbinc_tax.Name = "cmbinc_tax"
        Me.cmbinc_tax.Size = New System.Drawing.Size(92, 25)
        Me.cmbinc_tax.TabIndex = 163
        '
        'cbopdf
        '
        Me.cbopdf.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbopdf.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbopdf.FormattingEnabled = True
        Me.cbopdf.Items.AddRange(New Object() {"NO", "YES"})
        Me.cbopdf.Location = New System.Drawing.Point(395, 467)
        Me.cbopdf.Name = "cbopdf"
        Me.cbopdf.Size = New System.Drawing.Size(92, 25)
        Me.cbopdf.TabIndex = 165
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(296, 471)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(95, 17)
        Me.Label20.TabIndex = 164
        Me.Label20.Text = "Print in PDF  :"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(3, 495)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(96, 17)
        Me.Label21.TabIndex = 166
        Me.Label21.Text = "Printer Name:"
        '
        'txtPrinterName
        '
        Me.txtPrinterName.Location = New System.Drawing.Point(101, 492)
        Me.txtPrinterName.Name = "txtPrinterName"
        Me.txtPrinterName.Size = New System.Drawing.Size(386, 25)
        Me.txtPrinterName.TabIndex = 167
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(506, 114)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(105, 88)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 168
        Me.PictureBox1.TabStop = False
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(503, 25)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(76, 17)
        Me.Label22.TabIndex = 169
        Me.Label22.Text = "Select Img:"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(506, 54)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(105, 23)
        Me.Button2.TabIndex = 170
        Me.Button2.Text = "Select"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'txtpath
        '
        Me.txtpath.Location = New System.Drawing.Point(503, 83)
        Me.txtpath.Name = "txtpath"
        Me.txtpath.Size = New System.Drawing.Size(108, 25)
        Me.txtpath.TabIndex = 171
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(506, 208)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(105, 32)
        Me.Button3.TabIndex = 172
        Me.Button3.Text = "Save Image"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(512, 446)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(105, 32)
        Me.Button4.TabIndex = 177
        Me.Button4.Text = "Save Image"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(509, 321)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(108, 25)
        Me.TextBox1.TabIndex = 176
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(512, 292)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(105, 23)
        Me.Button5.TabIndex = 175
        Me.Button5.Text = "Select"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(509, 263)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(76, 17)
        Me.Label23.TabIndex = 174
        Me.Label23.Text = "Select UPI:"
        '
        'PictureBox2
        '
        Me.PictureBox2.Location = New System.Drawing.Point(512, 352)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(105, 88)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 173
        Me.PictureBox2.TabStop = False
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(652, 208)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(105, 32)
        Me.Button6.TabIndex = 181
        Me.Button6.Text = "Save Image"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(649, 83)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(108, 25)
        Me.TextBox2.TabIndex = 180
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(652, 54)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(105, 23)
        Me.Button7.TabIndex = 179
        Me.Button7.Text = "Select"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'PictureBox3
        '
        Me.PictureBox3.Location = New System.Drawing.Point(652, 114)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(105, 88)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 178
        Me.PictureBox3.TabStop = False
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(649, 25)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(99, 17)
        Me.Label24.TabIndex = 182
        Me.Label24.Text = "Select Purseal:"
        '
        'PrinterSettingsNew
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.MintCream
        Me.ClientSize = New System.Drawing.Size(783, 548)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.txtpath)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.txtPrinterName)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.cbopdf)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label45)
        Me.Controls.Add(Me.cmbinc_tax)
        Me.Controls.Add(Me.cmbonline)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.cmbctype)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.cmbcopies)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.lblQtnMrp)
        Me.Controls.Add(Me.cmbQtnMrp)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.btnAdvance)
        Me.Controls.Add(Me.cmbAdvanced)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.lblSrv)
        Me.Controls.Add(Me.cmbSrvPrint)
        Me.Controls.Add(Me.Label69)
        Me.Controls.Add(Me.cmbgrp)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.cmbtax_below)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.cbominroundoff)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.lblsetrp)
        Me.Controls.Add(Me.cbowp_tprint)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.lblRound)
        Me.Controls.Add(Me.cmbRound)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.lblCom)
        Me.Controls.Add(Me.cmbForName)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.lblPrefix)
        Me.Controls.Add(Me.cmbPrefix)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.lblCashCredit)
        Me.Controls.Add(Me.cmbCash)
        Me.Controls.Add(Me.Label39)
        Me.Controls.Add(Me.btnNext)
        Me.Controls.Add(Me.bntset)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "PrinterSettingsNew"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Printer Settings"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
