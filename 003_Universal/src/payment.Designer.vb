Partial Class payment
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.dgv1 = New System.Windows.Forms.DataGridView()
        Me.btnselect = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.colid = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colstation = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colincharge = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPaydate1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPayment1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colcamt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colBalAmt1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colsid = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colsstate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colbank = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colchno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colchdate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colmode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.coltobank = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colbranch = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colaccno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTaxper = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCTaxable = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colBTaxable = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCGST = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colSGST = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cb1 = New System.Windows.Forms.CheckBox()
        Me.txtincharge = New System.Windows.Forms.TextBox()
        Me.dtpPaydate = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.dtpcdate = New System.Windows.Forms.DateTimePicker()
        Me.txtcamt = New System.Windows.Forms.TextBox()
        Me.txtPayment = New System.Windows.Forms.TextBox()
        Me.txttotalbal = New System.Windows.Forms.TextBox()
        Me.txtcno = New System.Windows.Forms.TextBox()
        Me.txtbank = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txttotalpaid = New System.Windows.Forms.TextBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtTotal = New System.Windows.Forms.TextBox()
        Me.txtSGST = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtCGST = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtTaxper = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblpid = New System.Windows.Forms.Label()
        Me.btnprint1 = New System.Windows.Forms.Button()
        Me.txt2old = New System.Windows.Forms.TextBox()
        Me.txtchequeold = New System.Windows.Forms.TextBox()
        Me.cbostation = New System.Windows.Forms.TextBox()
        Me.txtcheque = New System.Windows.Forms.TextBox()
        Me.txtcinhand = New System.Windows.Forms.TextBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtaccno1 = New System.Windows.Forms.TextBox()
        Me.ExpandablePanel1 = New DevComponents.DotNetBar.ExpandablePanel()
        Me.rb6 = New System.Windows.Forms.RadioButton()
        Me.rb5 = New System.Windows.Forms.RadioButton()
        Me.rb4 = New System.Windows.Forms.RadioButton()
        Me.txttobank1 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.rb2 = New System.Windows.Forms.RadioButton()
        Me.rb3 = New System.Windows.Forms.RadioButton()
        Me.rb1 = New System.Windows.Forms.RadioButton()
        Me.txt2 = New System.Windows.Forms.TextBox()
        Me.cbobranch = New System.Windows.Forms.ComboBox()
        Me.txt1 = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtaccno = New System.Windows.Forms.ComboBox()
        Me.txttobank = New System.Windows.Forms.ComboBox()
        Me.btnrefresh = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.btnPay = New System.Windows.Forms.Button()
        Me.btndelete = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblid = New System.Windows.Forms.Label()
        Me.btnmodify = New System.Windows.Forms.Button()
        Me.txtBalance = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txttotalamount = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtactual = New System.Windows.Forms.TextBox()
        Me.txtid = New System.Windows.Forms.TextBox()
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtfyear = New System.Windows.Forms.TextBox()
        Me.txtoeid = New System.Windows.Forms.TextBox()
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
        CType(Me.dgv1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.PanelEx1.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.ExpandablePanel1.SuspendLayout()
        Me.PanelEx2.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgv1
        '
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Silver
        Me.dgv1.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgv1.BackgroundColor = System.Drawing.Color.White
        Me.dgv1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.btnselect, Me.colid, Me.colstation, Me.colincharge, Me.colPaydate1, Me.colPayment1, Me.colcamt, Me.colBalAmt1, Me.colsid, Me.colsstate, Me.colbank, Me.colchno, Me.colchdate, Me.colmode, Me.coltobank, Me.colbranch, Me.colaccno, Me.colTaxper, Me.colCTaxable, Me.colBTaxable, Me.colCGST, Me.colSGST, Me.colTotal})
        Me.dgv1.Location = New System.Drawing.Point(2, 233)
        Me.dgv1.Margin = New System.Windows.Forms.Padding(4)
        Me.dgv1.Name = "dgv1"
        Me.dgv1.ReadOnly = True
        Me.dgv1.RowHeadersVisible = False
        Me.dgv1.Size = New System.Drawing.Size(881, 329)
        Me.dgv1.TabIndex = 2
        '
        'btnselect
        '
        Me.btnselect.HeaderText = ""
        Me.btnselect.Name = "btnselect"
        Me.btnselect.ReadOnly = True
        Me.btnselect.Text = "Select"
        Me.btnselect.UseColumnTextForButtonValue = True
        Me.btnselect.Width = 80
        '
        'colid
        '
        Me.colid.HeaderText = "Id"
        Me.colid.Name = "colid"
        Me.colid.ReadOnly = True
        Me.colid.Visible = False
        '
        'colstation
        '
        Me.colstation.HeaderText = "Purpose"
        Me.colstation.Name = "colstation"
        Me.colstation.ReadOnly = True
        Me.colstation.Width = 180
        '
        'colincharge
        '
        Me.colincharge.HeaderText = "Name"
        Me.colincharge.Name = "colincharge"
        Me.colincharge.ReadOnly = True
        '
        'colPaydate1
        '
        DataGridViewCellStyle32.Format = "D"
        DataGridViewCellStyle32.NullValue = Nothing
        Me.colPaydate1.DefaultCellStyle = DataGridViewCellStyle32
        Me.colPaydate1.HeaderText = "Pay Date"
        Me.colPaydate1.Name = "colPaydate1"
        Me.colPaydate1.ReadOnly = True
        Me.colPaydate1.Width = 130
        '
        'colPayment1
        '
        DataGridViewCellStyle33.Format = "N2"
        DataGridViewCellStyle33.NullValue = Nothing
        Me.colPayment1.DefaultCellStyle = DataGridViewCellStyle33
        Me.colPayment1.HeaderText = "Cash"
        Me.colPayment1.Name = "colPayment1"
        Me.colPayment1.ReadOnly = True
        Me.colPayment1.Width = 180
        '
        'colcamt
        '
        DataGridViewCellStyle34.Format = "N2"
        DataGridViewCellStyle34.NullValue = Nothing
        Me.colcamt.DefaultCellStyle = DataGridViewCellStyle34
        Me.colcamt.HeaderText = " Bank Amt"
        Me.colcamt.Name = "colcamt"
        Me.colcamt.ReadOnly = True
        Me.colcamt.Width = 180
        '
        'colBalAmt1
        '
        DataGridViewCellStyle35.Format = "N2"
        DataGridViewCellStyle35.NullValue = Nothing
        Me.colBalAmt1.DefaultCellStyle = DataGridViewCellStyle35
        Me.colBalAmt1.HeaderText = "Balance"
        Me.colBalAmt1.Name = "colBalAmt1"
        Me.colBalAmt1.ReadOnly = True
        Me.colBalAmt1.Visible = False
        Me.colBalAmt1.Width = 200
        '
        'colsid
        '
        Me.colsid.HeaderText = "sid"
        Me.colsid.Name = "colsid"
        Me.colsid.ReadOnly = True
        Me.colsid.Visible = False
        '
        'colsstate
        '
        Me.colsstate.HeaderText = "state"
        Me.colsstate.Name = "colsstate"
        Me.colsstate.ReadOnly = True
        Me.colsstate.Visible = False
        '
        'colbank
        '
        Me.colbank.HeaderText = "Bank Name"
        Me.colbank.Name = "colbank"
        Me.colbank.ReadOnly = True
        Me.colbank.Width = 140
        '
        'colchno
        '
        Me.colchno.HeaderText = "Cheque no."
        Me.colchno.Name = "colchno"
        Me.colchno.ReadOnly = True
        '
        'colchdate
        '
        Me.colchdate.HeaderText = "Cheque Date"
        Me.colchdate.Name = "colchdate"
        Me.colchdate.ReadOnly = True
        Me.colchdate.Width = 120
        '
        'colmode
        '
        Me.colmode.HeaderText = "Mode"
        Me.colmode.Name = "colmode"
        Me.colmode.ReadOnly = True
        Me.colmode.Width = 120
        '
        'coltobank
        '
        Me.coltobank.HeaderText = "To Bank"
        Me.coltobank.Name = "coltobank"
        Me.coltobank.ReadOnly = True
        '
        'colbranch
        '
        Me.colbranch.HeaderText = "Branch"
        Me.colbranch.Name = "colbranch"
        Me.colbranch.ReadOnly = True
        Me.colbranch.Width = 120
        '
        'colaccno
        '
        Me.colaccno.HeaderText = "Account No"
        Me.colaccno.Name = "colaccno"
        Me.colaccno.ReadOnly = True
        Me.colaccno.Width = 120
        '
        'colTaxper
        '
        DataGridViewCellStyle36.Format = "N2"
        DataGridViewCellStyle36.NullValue = Nothing
        Me.colTaxper.DefaultCellStyle = DataGridViewCellStyle36
        Me.colTaxper.HeaderText = "Tax %"
        Me.colTaxper.Name = "colTaxper"
        Me.colTaxper.ReadOnly = True
        '
        'colCTaxable
        '
        DataGridViewCellStyle37.Format = "N2"
        DataGridViewCellStyle37.NullValue = Nothing
        Me.colCTaxable.DefaultCellStyle = DataGridViewCellStyle37
        Me.colCTaxable.HeaderText = "CTaxable"
        Me.colCTaxable.Name = "colCTaxable"
        Me.colCTaxable.ReadOnly = True
        '
        'colBTaxable
        '
        DataGridViewCellStyle38.Format = "N2"
        DataGridViewCellStyle38.NullValue = Nothing
        Me.colBTaxable.DefaultCellStyle = DataGridViewCellStyle38
        Me.colBTaxable.HeaderText = "BTaxable"
        Me.colBTaxable.Name = "colBTaxable"
        Me.colBTaxable.ReadOnly = True
        '
        'colCGST
        '
        DataGridViewCellStyle39.Format = "N2"
        DataGridViewCellStyle39.NullValue = Nothing
        Me.colCGST.DefaultCellStyle = DataGridViewCellStyle39
        Me.colCGST.HeaderText = "CGST"
        Me.colCGST.Name = "colCGST"
        Me.colCGST.ReadOnly = True
        '
        'colSGST
        '
        DataGridViewCellStyle40.Format = "N2"
        DataGridViewCellStyle40.NullValue = Nothing
        Me.colSGST.DefaultCellStyle = DataGridViewCellStyle40
        Me.colSGST.HeaderText = "SGST"
        Me.colSGST.Name = "colSGST"
        Me.colSGST.ReadOnly = True
        '
        'colTotal
        '
        DataGridViewCellStyle4.Format = "N2"
        DataGridViewCellStyle4.NullValue = Nothing
        Me.colTotal.DefaultCellStyle = DataGridViewCellStyle4
        Me.colTotal.HeaderText = "Total"
        Me.colTotal.Name = "colTotal"
        Me.colTotal.ReadOnly = True
        '
        'cb1
        '
        Me.cb1.AutoSize = True
        Me.cb1.Location = New System.Drawing.Point(863, 14)
        Me.cb1.Name = "cb1"
        Me.cb1.Size = New System.Drawing.Size(15, 14)
        Me.cb1.TabIndex = 90
        Me.cb1.UseVisualStyleBackColor = True
        Me.cb1.Visible = False
        '
        'txtincharge
        '
        Me.txtincharge.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtincharge.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtincharge.Location = New System.Drawing.Point(107, 33)
        Me.txtincharge.Margin = New System.Windows.Forms.Padding(4)
        Me.txtincharge.Name = "txtincharge"
        Me.txtincharge.Size = New System.Drawing.Size(276, 25)
        Me.txtincharge.TabIndex = 1
        '
        'dtpPaydate
        '
        Me.dtpPaydate.Location = New System.Drawing.Point(732, 16)
        Me.dtpPaydate.Margin = New System.Windows.Forms.Padding(4)
        Me.dtpPaydate.Name = "dtpPaydate"
        Me.dtpPaydate.Size = New System.Drawing.Size(124, 25)
        Me.dtpPaydate.TabIndex = 9
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(630, 567)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 17)
        Me.Label3.TabIndex = 150
        Me.Label3.Text = "Balance :"
        Me.Label3.Visible = False
        '
        'dtpcdate
        '
        Me.dtpcdate.Location = New System.Drawing.Point(478, 79)
        Me.dtpcdate.Margin = New System.Windows.Forms.Padding(4)
        Me.dtpcdate.Name = "dtpcdate"
        Me.dtpcdate.Size = New System.Drawing.Size(127, 25)
        Me.dtpcdate.TabIndex = 5
        '
        'txtcamt
        '
        Me.txtcamt.Location = New System.Drawing.Point(731, 71)
        Me.txtcamt.Margin = New System.Windows.Forms.Padding(4)
        Me.txtcamt.Name = "txtcamt"
        Me.txtcamt.Size = New System.Drawing.Size(127, 25)
        Me.txtcamt.TabIndex = 11
        '
        'txtPayment
        '
        Me.txtPayment.Location = New System.Drawing.Point(731, 43)
        Me.txtPayment.Margin = New System.Windows.Forms.Padding(4)
        Me.txtPayment.Name = "txtPayment"
        Me.txtPayment.Size = New System.Drawing.Size(126, 25)
        Me.txtPayment.TabIndex = 10
        '
        'txttotalbal
        '
        Me.txttotalbal.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txttotalbal.Location = New System.Drawing.Point(701, 565)
        Me.txttotalbal.Name = "txttotalbal"
        Me.txttotalbal.ReadOnly = True
        Me.txttotalbal.Size = New System.Drawing.Size(179, 25)
        Me.txttotalbal.TabIndex = 3
        Me.txttotalbal.Visible = False
        '
        'txtcno
        '
        Me.txtcno.Location = New System.Drawing.Point(478, 50)
        Me.txtcno.Margin = New System.Windows.Forms.Padding(4)
        Me.txtcno.Name = "txtcno"
        Me.txtcno.Size = New System.Drawing.Size(127, 25)
        Me.txtcno.TabIndex = 4
        '
        'txtbank
        '
        Me.txtbank.Location = New System.Drawing.Point(478, 21)
        Me.txtbank.Margin = New System.Windows.Forms.Padding(4)
        Me.txtbank.Name = "txtbank"
        Me.txtbank.Size = New System.Drawing.Size(127, 25)
        Me.txtbank.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(319, 567)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(106, 17)
        Me.Label2.TabIndex = 153
        Me.Label2.Text = "Total Payment :"
        Me.Label2.Visible = False
        '
        'txttotalpaid
        '
        Me.txttotalpaid.Location = New System.Drawing.Point(433, 565)
        Me.txttotalpaid.Name = "txttotalpaid"
        Me.txttotalpaid.ReadOnly = True
        Me.txttotalpaid.Size = New System.Drawing.Size(167, 25)
        Me.txttotalpaid.TabIndex = 2
        Me.txttotalpaid.Visible = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.cb1)
        Me.Panel2.Controls.Add(Me.PanelEx1)
        Me.Panel2.Location = New System.Drawing.Point(5, 35)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(878, 199)
        Me.Panel2.TabIndex = 1
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.Controls.Add(Me.Label20)
        Me.PanelEx1.Controls.Add(Me.Label21)
        Me.PanelEx1.Controls.Add(Me.txtTotal)
        Me.PanelEx1.Controls.Add(Me.txtSGST)
        Me.PanelEx1.Controls.Add(Me.txtCGST)
        Me.PanelEx1.Controls.Add(Me.txtTaxper)
        Me.PanelEx1.Controls.Add(Me.lblpid)
        Me.PanelEx1.Controls.Add(Me.btnprint1)
        Me.PanelEx1.Controls.Add(Me.txt2old)
        Me.PanelEx1.Controls.Add(Me.txtchequeold)
        Me.PanelEx1.Controls.Add(Me.txtcamt)
        Me.PanelEx1.Controls.Add(Me.dtpcdate)
        Me.PanelEx1.Controls.Add(Me.txtPayment)
        Me.PanelEx1.Controls.Add(Me.cbostation)
        Me.PanelEx1.Controls.Add(Me.txtcheque)
        Me.PanelEx1.Controls.Add(Me.dtpPaydate)
        Me.PanelEx1.Controls.Add(Me.txtcinhand)
        Me.PanelEx1.Controls.Add(Me.txtcno)
        Me.PanelEx1.Controls.Add(Me.GroupBox5)
        Me.PanelEx1.Controls.Add(Me.txtincharge)
        Me.PanelEx1.Controls.Add(Me.txtbank)
        Me.PanelEx1.Controls.Add(Me.txt2)
        Me.PanelEx1.Controls.Add(Me.cbobranch)
        Me.PanelEx1.Controls.Add(Me.txt1)
        Me.PanelEx1.Controls.Add(Me.Label17)
        Me.PanelEx1.Controls.Add(Me.txtaccno)
        Me.PanelEx1.Controls.Add(Me.txttobank)
        Me.PanelEx1.Controls.Add(Me.btnrefresh)
        Me.PanelEx1.Controls.Add(Me.Label12)
        Me.PanelEx1.Controls.Add(Me.Label8)
        Me.PanelEx1.Controls.Add(Me.Label16)
        Me.PanelEx1.Controls.Add(Me.btnPay)
        Me.PanelEx1.Controls.Add(Me.btndelete)
        Me.PanelEx1.Controls.Add(Me.Label15)
        Me.PanelEx1.Controls.Add(Me.Label5)
        Me.PanelEx1.Controls.Add(Me.Label14)
        Me.PanelEx1.Controls.Add(Me.Label10)
        Me.PanelEx1.Controls.Add(Me.Label4)
        Me.PanelEx1.Controls.Add(Me.Label13)
        Me.PanelEx1.Controls.Add(Me.Label6)
        Me.PanelEx1.Controls.Add(Me.lblid)
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(876, 197)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 0
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Location = New System.Drawing.Point(647, 106)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(34, 17)
        Me.Label20.TabIndex = 303
        Me.Label20.Text = "Tax:"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Location = New System.Drawing.Point(679, 138)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(47, 17)
        Me.Label21.TabIndex = 302
        Me.Label21.Text = "Total :"
        '
        'txtTotal
        '
        Me.txtTotal.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtTotal.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtTotal.Location = New System.Drawing.Point(732, 130)
        Me.txtTotal.Margin = New System.Windows.Forms.Padding(4)
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.ReadOnly = True
        Me.txtTotal.Size = New System.Drawing.Size(127, 25)
        Me.txtTotal.TabIndex = 301
        '
        'txtSGST
        '
        '
        '
        '
        Me.txtSGST.Border.Class = "TextBoxBorder"
        Me.txtSGST.Location = New System.Drawing.Point(797, 101)
        Me.txtSGST.Name = "txtSGST"
        Me.txtSGST.ReadOnly = True
        Me.txtSGST.Size = New System.Drawing.Size(62, 25)
        Me.txtSGST.TabIndex = 300
        Me.txtSGST.WatermarkText = "SGST"
        '
        'txtCGST
        '
        '
        '
        '
        Me.txtCGST.Border.Class = "TextBoxBorder"
        Me.txtCGST.Location = New System.Drawing.Point(732, 101)
        Me.txtCGST.Name = "txtCGST"
        Me.txtCGST.ReadOnly = True
        Me.txtCGST.Size = New System.Drawing.Size(64, 25)
        Me.txtCGST.TabIndex = 299
        Me.txtCGST.WatermarkText = "CGST"
        '
        'txtTaxper
        '
        '
        '
        '
        Me.txtTaxper.Border.Class = "TextBoxBorder"
        Me.txtTaxper.Location = New System.Drawing.Point(684, 101)
        Me.txtTaxper.Name = "txtTaxper"
        Me.txtTaxper.Size = New System.Drawing.Size(47, 25)
        Me.txtTaxper.TabIndex = 298
        Me.txtTaxper.WatermarkText = "Tax%"
        '
        'lblpid
        '
        Me.lblpid.AutoSize = True
        Me.lblpid.BackColor = System.Drawing.Color.Transparent
        Me.lblpid.Location = New System.Drawing.Point(645, 5)
        Me.lblpid.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblpid.Name = "lblpid"
        Me.lblpid.Size = New System.Drawing.Size(28, 17)
        Me.lblpid.TabIndex = 29
        Me.lblpid.Text = "pid"
        Me.lblpid.Visible = False
        '
        'btnprint1
        '
        Me.btnprint1.Location = New System.Drawing.Point(812, 160)
        Me.btnprint1.Name = "btnprint1"
        Me.btnprint1.Size = New System.Drawing.Size(48, 27)
        Me.btnprint1.TabIndex = 290
        Me.btnprint1.Text = "&Print"
        Me.btnprint1.UseVisualStyleBackColor = True
        '
        'txt2old
        '
        Me.txt2old.Location = New System.Drawing.Point(390, 0)
        Me.txt2old.Margin = New System.Windows.Forms.Padding(4)
        Me.txt2old.Name = "txt2old"
        Me.txt2old.Size = New System.Drawing.Size(83, 25)
        Me.txt2old.TabIndex = 197
        Me.txt2old.Visible = False
        '
        'txtchequeold
        '
        Me.txtchequeold.Enabled = False
        Me.txtchequeold.Location = New System.Drawing.Point(490, -2)
        Me.txtchequeold.Name = "txtchequeold"
        Me.txtchequeold.Size = New System.Drawing.Size(97, 25)
        Me.txtchequeold.TabIndex = 197
        Me.txtchequeold.Visible = False
        '
        'cbostation
        '
        Me.cbostation.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbostation.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.cbostation.Location = New System.Drawing.Point(107, 4)
        Me.cbostation.Margin = New System.Windows.Forms.Padding(4)
        Me.cbostation.Name = "cbostation"
        Me.cbostation.Size = New System.Drawing.Size(276, 25)
        Me.cbostation.TabIndex = 0
        '
        'txtcheque
        '
        Me.txtcheque.Location = New System.Drawing.Point(867, 85)
        Me.txtcheque.Margin = New System.Windows.Forms.Padding(4)
        Me.txtcheque.Name = "txtcheque"
        Me.txtcheque.Size = New System.Drawing.Size(42, 25)
        Me.txtcheque.TabIndex = 190
        Me.txtcheque.Visible = False
        '
        'txtcinhand
        '
        Me.txtcinhand.Location = New System.Drawing.Point(862, 63)
        Me.txtcinhand.Margin = New System.Windows.Forms.Padding(4)
        Me.txtcinhand.Name = "txtcinhand"
        Me.txtcinhand.Size = New System.Drawing.Size(46, 25)
        Me.txtcinhand.TabIndex = 189
        Me.txtcinhand.Visible = False
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox5.Controls.Add(Me.Label18)
        Me.GroupBox5.Controls.Add(Me.txtaccno1)
        Me.GroupBox5.Controls.Add(Me.ExpandablePanel1)
        Me.GroupBox5.Controls.Add(Me.rb4)
        Me.GroupBox5.Controls.Add(Me.txttobank1)
        Me.GroupBox5.Controls.Add(Me.Label11)
        Me.GroupBox5.Controls.Add(Me.rb2)
        Me.GroupBox5.Controls.Add(Me.rb3)
        Me.GroupBox5.Controls.Add(Me.rb1)
        Me.GroupBox5.Location = New System.Drawing.Point(3, 63)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(384, 125)
        Me.GroupBox5.TabIndex = 2
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Payment Mode"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.ForeColor = System.Drawing.Color.Red
        Me.Label18.Location = New System.Drawing.Point(5, 20)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(88, 17)
        Me.Label18.TabIndex = 1
        Me.Label18.Text = "Cash in Hand"
        '
        'txtaccno1
        '
        Me.txtaccno1.Location = New System.Drawing.Point(5, 91)
        Me.txtaccno1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtaccno1.Name = "txtaccno1"
        Me.txtaccno1.Size = New System.Drawing.Size(39, 25)
        Me.txtaccno1.TabIndex = 148
        Me.txtaccno1.Visible = False
        '
        'ExpandablePanel1
        '
        Me.ExpandablePanel1.AnimationTime = 500
        Me.ExpandablePanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.ExpandablePanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.ExpandablePanel1.Controls.Add(Me.rb6)
        Me.ExpandablePanel1.Controls.Add(Me.rb5)
        Me.ExpandablePanel1.Location = New System.Drawing.Point(245, 60)
        Me.ExpandablePanel1.Name = "ExpandablePanel1"
        Me.ExpandablePanel1.Size = New System.Drawing.Size(137, 55)
        Me.ExpandablePanel1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandablePanel1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ExpandablePanel1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.ExpandablePanel1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.ExpandablePanel1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.ExpandablePanel1.Style.GradientAngle = 90
        Me.ExpandablePanel1.TabIndex = 3
        Me.ExpandablePanel1.TitleStyle.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel1.TitleStyle.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandablePanel1.TitleStyle.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ExpandablePanel1.TitleStyle.Border = DevComponents.DotNetBar.eBorderType.RaisedInner
        Me.ExpandablePanel1.TitleStyle.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandablePanel1.TitleStyle.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.ExpandablePanel1.TitleStyle.GradientAngle = 90
        Me.ExpandablePanel1.TitleText = "Select Anyone"
        '
        'rb6
        '
        Me.rb6.AutoSize = True
        Me.rb6.Location = New System.Drawing.Point(74, 28)
        Me.rb6.Name = "rb6"
        Me.rb6.Size = New System.Drawing.Size(55, 21)
        Me.rb6.TabIndex = 1
        Me.rb6.TabStop = True
        Me.rb6.Text = "Cash"
        Me.rb6.UseVisualStyleBackColor = True
        '
        'rb5
        '
        Me.rb5.AutoSize = True
        Me.rb5.Location = New System.Drawing.Point(3, 28)
        Me.rb5.Name = "rb5"
        Me.rb5.Size = New System.Drawing.Size(72, 21)
        Me.rb5.TabIndex = 0
        Me.rb5.TabStop = True
        Me.rb5.Text = "Cheque"
        Me.rb5.UseVisualStyleBackColor = True
        '
        'rb4
        '
        Me.rb4.AutoSize = True
        Me.rb4.Location = New System.Drawing.Point(248, 31)
        Me.rb4.Name = "rb4"
        Me.rb4.Size = New System.Drawing.Size(56, 21)
        Me.rb4.TabIndex = 1
        Me.rb4.TabStop = True
        Me.rb4.Text = "Both"
        Me.rb4.UseVisualStyleBackColor = True
        '
        'txttobank1
        '
        Me.txttobank1.Location = New System.Drawing.Point(52, 91)
        Me.txttobank1.Margin = New System.Windows.Forms.Padding(4)
        Me.txttobank1.Name = "txttobank1"
        Me.txttobank1.Size = New System.Drawing.Size(39, 25)
        Me.txttobank1.TabIndex = 146
        Me.txttobank1.Visible = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.ForeColor = System.Drawing.Color.Red
        Me.Label11.Location = New System.Drawing.Point(131, 25)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(97, 17)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "Through Bank"
        '
        'rb2
        '
        Me.rb2.AutoSize = True
        Me.rb2.Location = New System.Drawing.Point(125, 45)
        Me.rb2.Name = "rb2"
        Me.rb2.Size = New System.Drawing.Size(72, 21)
        Me.rb2.TabIndex = 1
        Me.rb2.TabStop = True
        Me.rb2.Text = "Cheque"
        Me.rb2.UseVisualStyleBackColor = True
        '
        'rb3
        '
        Me.rb3.AutoSize = True
        Me.rb3.Location = New System.Drawing.Point(125, 72)
        Me.rb3.Name = "rb3"
        Me.rb3.Size = New System.Drawing.Size(55, 21)
        Me.rb3.TabIndex = 2
        Me.rb3.TabStop = True
        Me.rb3.Text = "Cash"
        Me.rb3.UseVisualStyleBackColor = True
        '
        'rb1
        '
        Me.rb1.AutoSize = True
        Me.rb1.Location = New System.Drawing.Point(4, 41)
        Me.rb1.Name = "rb1"
        Me.rb1.Size = New System.Drawing.Size(55, 21)
        Me.rb1.TabIndex = 0
        Me.rb1.TabStop = True
        Me.rb1.Text = "Cash"
        Me.rb1.UseVisualStyleBackColor = True
        '
        'txt2
        '
        Me.txt2.Location = New System.Drawing.Point(872, 115)
        Me.txt2.Margin = New System.Windows.Forms.Padding(4)
        Me.txt2.Name = "txt2"
        Me.txt2.Size = New System.Drawing.Size(46, 25)
        Me.txt2.TabIndex = 152
        Me.txt2.Visible = False
        '
        'cbobranch
        '
        Me.cbobranch.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbobranch.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbobranch.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbobranch.FormattingEnabled = True
        Me.cbobranch.Location = New System.Drawing.Point(478, 136)
        Me.cbobranch.Name = "cbobranch"
        Me.cbobranch.Size = New System.Drawing.Size(127, 25)
        Me.cbobranch.TabIndex = 7
        '
        'txt1
        '
        Me.txt1.Location = New System.Drawing.Point(863, 35)
        Me.txt1.Margin = New System.Windows.Forms.Padding(4)
        Me.txt1.Name = "txt1"
        Me.txt1.Size = New System.Drawing.Size(46, 25)
        Me.txt1.TabIndex = 12
        Me.txt1.Visible = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Location = New System.Drawing.Point(419, 142)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(57, 17)
        Me.Label17.TabIndex = 187
        Me.Label17.Text = "Branch:"
        '
        'txtaccno
        '
        Me.txtaccno.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txtaccno.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.txtaccno.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtaccno.FormattingEnabled = True
        Me.txtaccno.Location = New System.Drawing.Point(478, 163)
        Me.txtaccno.Name = "txtaccno"
        Me.txtaccno.Size = New System.Drawing.Size(127, 25)
        Me.txtaccno.TabIndex = 8
        '
        'txttobank
        '
        Me.txttobank.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txttobank.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.txttobank.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txttobank.FormattingEnabled = True
        Me.txttobank.Location = New System.Drawing.Point(478, 108)
        Me.txttobank.Name = "txttobank"
        Me.txttobank.Size = New System.Drawing.Size(127, 25)
        Me.txttobank.TabIndex = 6
        '
        'btnrefresh
        '
        Me.btnrefresh.Location = New System.Drawing.Point(749, 160)
        Me.btnrefresh.Name = "btnrefresh"
        Me.btnrefresh.Size = New System.Drawing.Size(64, 27)
        Me.btnrefresh.TabIndex = 16
        Me.btnrefresh.Text = "Refresh"
        Me.btnrefresh.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Location = New System.Drawing.Point(652, 74)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(76, 17)
        Me.Label12.TabIndex = 101
        Me.Label12.Text = "Bank Amt :"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(683, 21)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(44, 17)
        Me.Label8.TabIndex = 29
        Me.Label8.Text = "Date :"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Location = New System.Drawing.Point(391, 168)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(85, 17)
        Me.Label16.TabIndex = 147
        Me.Label16.Text = "Account No:"
        '
        'btnPay
        '
        Me.btnPay.Location = New System.Drawing.Point(634, 160)
        Me.btnPay.Margin = New System.Windows.Forms.Padding(4)
        Me.btnPay.Name = "btnPay"
        Me.btnPay.Size = New System.Drawing.Size(52, 27)
        Me.btnPay.TabIndex = 13
        Me.btnPay.Text = "Pay"
        Me.btnPay.UseVisualStyleBackColor = True
        '
        'btndelete
        '
        Me.btndelete.Location = New System.Drawing.Point(685, 160)
        Me.btndelete.Name = "btndelete"
        Me.btndelete.Size = New System.Drawing.Size(65, 27)
        Me.btndelete.TabIndex = 15
        Me.btndelete.Text = "Delete"
        Me.btndelete.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Location = New System.Drawing.Point(410, 109)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(66, 17)
        Me.Label15.TabIndex = 145
        Me.Label15.Text = "To Bank :"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(429, 26)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(47, 17)
        Me.Label5.TabIndex = 95
        Me.Label5.Text = "Bank :"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(2, 8)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(67, 17)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "Purpose :"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(391, 54)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(85, 17)
        Me.Label10.TabIndex = 97
        Me.Label10.Text = "Cheque No. :"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(6, 36)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 17)
        Me.Label4.TabIndex = 21
        Me.Label4.Text = "Name:"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Location = New System.Drawing.Point(383, 83)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(93, 17)
        Me.Label13.TabIndex = 105
        Me.Label13.Text = "Cheque Date :"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(683, 47)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(44, 17)
        Me.Label6.TabIndex = 99
        Me.Label6.Text = "Cash :"
        '
        'lblid
        '
        Me.lblid.AutoSize = True
        Me.lblid.BackColor = System.Drawing.Color.Transparent
        Me.lblid.Location = New System.Drawing.Point(866, 79)
        Me.lblid.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblid.Name = "lblid"
        Me.lblid.Size = New System.Drawing.Size(16, 17)
        Me.lblid.TabIndex = 103
        Me.lblid.Text = "0"
        Me.lblid.Visible = False
        '
        'btnmodify
        '
        Me.btnmodify.Location = New System.Drawing.Point(584, 233)
        Me.btnmodify.Name = "btnmodify"
        Me.btnmodify.Size = New System.Drawing.Size(69, 27)
        Me.btnmodify.TabIndex = 14
        Me.btnmodify.Text = "Modify"
        Me.btnmodify.UseVisualStyleBackColor = True
        Me.btnmodify.Visible = False
        '
        'txtBalance
        '
        Me.txtBalance.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtBalance.Location = New System.Drawing.Point(497, 6)
        Me.txtBalance.Margin = New System.Windows.Forms.Padding(4)
        Me.txtBalance.Name = "txtBalance"
        Me.txtBalance.ReadOnly = True
        Me.txtBalance.Size = New System.Drawing.Size(33, 25)
        Me.txtBalance.TabIndex = 28
        Me.txtBalance.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(424, 7)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(64, 17)
        Me.Label7.TabIndex = 27
        Me.Label7.Text = "Balance :"
        Me.Label7.Visible = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(14, 567)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(100, 17)
        Me.Label9.TabIndex = 155
        Me.Label9.Text = "Total Amount :"
        Me.Label9.Visible = False
        '
        'txttotalamount
        '
        Me.txttotalamount.Location = New System.Drawing.Point(121, 565)
        Me.txttotalamount.Name = "txttotalamount"
        Me.txttotalamount.ReadOnly = True
        Me.txttotalamount.Size = New System.Drawing.Size(173, 25)
        Me.txttotalamount.TabIndex = 1
        Me.txttotalamount.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Font = New System.Drawing.Font("Cambria", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(8, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(78, 24)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Receipt"
        '
        'txtactual
        '
        Me.txtactual.Location = New System.Drawing.Point(343, 5)
        Me.txtactual.Margin = New System.Windows.Forms.Padding(4)
        Me.txtactual.Name = "txtactual"
        Me.txtactual.Size = New System.Drawing.Size(82, 25)
        Me.txtactual.TabIndex = 148
        Me.txtactual.Visible = False
        '
        'txtid
        '
        Me.txtid.Location = New System.Drawing.Point(191, 4)
        Me.txtid.Margin = New System.Windows.Forms.Padding(4)
        Me.txtid.Name = "txtid"
        Me.txtid.Size = New System.Drawing.Size(83, 25)
        Me.txtid.TabIndex = 156
        Me.txtid.Visible = False
        '
        'PanelEx2
        '
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.Controls.Add(Me.Label3)
        Me.PanelEx2.Controls.Add(Me.Label19)
        Me.PanelEx2.Controls.Add(Me.txtid)
        Me.PanelEx2.Controls.Add(Me.Label2)
        Me.PanelEx2.Controls.Add(Me.Label7)
        Me.PanelEx2.Controls.Add(Me.txtfyear)
        Me.PanelEx2.Controls.Add(Me.txtoeid)
        Me.PanelEx2.Controls.Add(Me.Label9)
        Me.PanelEx2.Controls.Add(Me.dgv1)
        Me.PanelEx2.Controls.Add(Me.Panel2)
        Me.PanelEx2.Controls.Add(Me.Label1)
        Me.PanelEx2.Controls.Add(Me.txtactual)
        Me.PanelEx2.Controls.Add(Me.btnmodify)
        Me.PanelEx2.Location = New System.Drawing.Point(1, 2)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(938, 606)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.PanelEx2.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 0
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label19.Font = New System.Drawing.Font("Cambria", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Red
        Me.Label19.Location = New System.Drawing.Point(507, 9)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(376, 17)
        Me.Label19.TabIndex = 196
        Me.Label19.Text = "* Click Select corresponding to the Record to Modify/Remove"
        '
        'txtfyear
        '
        Me.txtfyear.Enabled = False
        Me.txtfyear.Location = New System.Drawing.Point(92, 4)
        Me.txtfyear.Name = "txtfyear"
        Me.txtfyear.Size = New System.Drawing.Size(97, 25)
        Me.txtfyear.TabIndex = 195
        Me.txtfyear.Visible = False
        '
        'txtoeid
        '
        Me.txtoeid.Location = New System.Drawing.Point(275, 4)
        Me.txtoeid.Margin = New System.Windows.Forms.Padding(4)
        Me.txtoeid.Name = "txtoeid"
        Me.txtoeid.Size = New System.Drawing.Size(65, 25)
        Me.txtoeid.TabIndex = 191
        Me.txtoeid.Visible = False
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle5.Format = "d"
        DataGridViewCellStyle5.NullValue = Nothing
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn1.HeaderText = "Distributer"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 167
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle6.Format = "d"
        DataGridViewCellStyle6.NullValue = Nothing
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn2.HeaderText = "Pay Date"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 166
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle7.Format = "C1"
        DataGridViewCellStyle7.NullValue = Nothing
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn3.HeaderText = "Payment"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 167
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle9.Format = "C1"
        DataGridViewCellStyle9.NullValue = Nothing
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewTextBoxColumn4.HeaderText = "Balance"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 166
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle10.Format = "N2"
        DataGridViewCellStyle10.NullValue = Nothing
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridViewTextBoxColumn5.HeaderText = "Balance"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 200
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle11.Format = "N2"
        DataGridViewCellStyle11.NullValue = Nothing
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewTextBoxColumn6.HeaderText = "sid"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Visible = False
        Me.DataGridViewTextBoxColumn6.Width = 200
        '
        'DataGridViewTextBoxColumn7
        '
        DataGridViewCellStyle12.Format = "N2"
        DataGridViewCellStyle12.NullValue = Nothing
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewTextBoxColumn7.HeaderText = "state"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Visible = False
        Me.DataGridViewTextBoxColumn7.Width = 200
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "Bank Name"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Visible = False
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "Cheque no."
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Visible = False
        Me.DataGridViewTextBoxColumn9.Width = 140
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "Cheque no."
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Width = 140
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.HeaderText = "Cheque Date"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.HeaderText = "Mode"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Width = 120
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.HeaderText = "To Bank"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Width = 120
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.HeaderText = "Account No"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.HeaderText = "Account No"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.Width = 120
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.HeaderText = "Account No"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.Width = 120
        '
        'DataGridViewTextBoxColumn17
        '
        DataGridViewCellStyle13.Format = "C2"
        DataGridViewCellStyle13.NullValue = Nothing
        Me.DataGridViewTextBoxColumn17.DefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridViewTextBoxColumn17.HeaderText = "Tax %"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        '
        'DataGridViewTextBoxColumn18
        '
        DataGridViewCellStyle14.Format = "C2"
        DataGridViewCellStyle14.NullValue = Nothing
        Me.DataGridViewTextBoxColumn18.DefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridViewTextBoxColumn18.HeaderText = "Taxable"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        '
        'DataGridViewTextBoxColumn19
        '
        DataGridViewCellStyle15.Format = "C2"
        DataGridViewCellStyle15.NullValue = Nothing
        Me.DataGridViewTextBoxColumn19.DefaultCellStyle = DataGridViewCellStyle15
        Me.DataGridViewTextBoxColumn19.HeaderText = "CGST"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        '
        'DataGridViewTextBoxColumn20
        '
        DataGridViewCellStyle16.Format = "C2"
        DataGridViewCellStyle16.NullValue = Nothing
        Me.DataGridViewTextBoxColumn20.DefaultCellStyle = DataGridViewCellStyle16
        Me.DataGridViewTextBoxColumn20.HeaderText = "SGST"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        '
        'DataGridViewTextBoxColumn21
        '
        DataGridViewCellStyle17.Format = "C2"
        DataGridViewCellStyle17.NullValue = Nothing
        Me.DataGridViewTextBoxColumn21.DefaultCellStyle = DataGridViewCellStyle17
        Me.DataGridViewTextBoxColumn21.HeaderText = "SGST"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        '
        'DataGridViewTextBoxColumn22
        '
        DataGridViewCellStyle18.Format = "N2"
        DataGridViewCellStyle18.NullValue = Nothing
        Me.DataGridViewTextBoxColumn22.DefaultCellStyle = DataGridViewCellStyle18
        Me.DataGridViewTextBoxColumn22.HeaderText = "Total"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        '
        'payment
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(888, 594)
        Me.Controls.Add(Me.txttotalbal)
        Me.Controls.Add(Me.txttotalpaid)
        Me.Controls.Add(Me.txttotalamount)
        Me.Controls.Add(Me.txtBalance)
        Me.Controls.Add(Me.PanelEx2)
        Me.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.Name = "payment"
        Me.Text = "                                          "
        CType(Me.dgv1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx1.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.ExpandablePanel1.ResumeLayout(False)
        Me.ExpandablePanel1.PerformLayout()
        Me.PanelEx2.ResumeLayout(False)
        Me.PanelEx2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
