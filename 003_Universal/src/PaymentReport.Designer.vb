<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class paymentreport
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
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.btnSearch = New System.Windows.Forms.Button
        Me.txtfyear = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.cbxName = New System.Windows.Forms.ComboBox
        Me.cbxPurpose = New System.Windows.Forms.ComboBox
        Me.dtpFrom = New System.Windows.Forms.DateTimePicker
        Me.dtpTo = New System.Windows.Forms.DateTimePicker
        Me.dgv1 = New System.Windows.Forms.DataGridView
        Me.colslno = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colid = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.coldate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colpurpose = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colincharge = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colbank = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colbranch = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colaccno = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colmode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colamt = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colchequeno = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colchequedate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colchequeamt = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colpaymode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colTaxable = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colTaxPer = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colCGST = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colSGST = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtTotal = New System.Windows.Forms.TextBox
        Me.cbxPaymode = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.btnPrint = New System.Windows.Forms.Button
        Me.btneprint = New System.Windows.Forms.Button
        Me.Label7 = New System.Windows.Forms.Label
        Me.cmbTax = New System.Windows.Forms.ComboBox
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.dgv1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(9, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(51, 19)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "From:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(127, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(30, 19)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "To:"
        '
        'btnSearch
        '
        Me.btnSearch.Location = New System.Drawing.Point(850, 29)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(68, 29)
        Me.btnSearch.TabIndex = 4
        Me.btnSearch.Text = "Search"
        Me.btnSearch.UseVisualStyleBackColor = True
        Me.btnSearch.Visible = False
        '
        'txtfyear
        '
        Me.txtfyear.Location = New System.Drawing.Point(804, -1)
        Me.txtfyear.Name = "txtfyear"
        Me.txtfyear.Size = New System.Drawing.Size(122, 26)
        Me.txtfyear.TabIndex = 5
        Me.txtfyear.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(372, 10)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(49, 19)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "Name"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(240, 10)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(67, 19)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Purpose"
        '
        'cbxName
        '
        Me.cbxName.FormattingEnabled = True
        Me.cbxName.Items.AddRange(New Object() {"All"})
        Me.cbxName.Location = New System.Drawing.Point(368, 30)
        Me.cbxName.Name = "cbxName"
        Me.cbxName.Size = New System.Drawing.Size(142, 27)
        Me.cbxName.TabIndex = 11
        '
        'cbxPurpose
        '
        Me.cbxPurpose.FormattingEnabled = True
        Me.cbxPurpose.Items.AddRange(New Object() {"All"})
        Me.cbxPurpose.Location = New System.Drawing.Point(239, 30)
        Me.cbxPurpose.Name = "cbxPurpose"
        Me.cbxPurpose.Size = New System.Drawing.Size(127, 27)
        Me.cbxPurpose.TabIndex = 12
        '
        'dtpFrom
        '
        Me.dtpFrom.Location = New System.Drawing.Point(6, 31)
        Me.dtpFrom.Name = "dtpFrom"
        Me.dtpFrom.Size = New System.Drawing.Size(113, 26)
        Me.dtpFrom.TabIndex = 14
        '
        'dtpTo
        '
        Me.dtpTo.Location = New System.Drawing.Point(123, 31)
        Me.dtpTo.Name = "dtpTo"
        Me.dtpTo.Size = New System.Drawing.Size(114, 26)
        Me.dtpTo.TabIndex = 15
        '
        'dgv1
        '
        Me.dgv1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colslno, Me.colid, Me.coldate, Me.colpurpose, Me.colincharge, Me.colbank, Me.colbranch, Me.colaccno, Me.colmode, Me.colamt, Me.colchequeno, Me.colchequedate, Me.colchequeamt, Me.colpaymode, Me.colTaxable, Me.colTaxPer, Me.colCGST, Me.colSGST})
        Me.dgv1.Location = New System.Drawing.Point(4, 74)
        Me.dgv1.Name = "dgv1"
        Me.dgv1.Size = New System.Drawing.Size(923, 516)
        Me.dgv1.TabIndex = 180
        '
        'colslno
        '
        Me.colslno.HeaderText = "Slno"
        Me.colslno.Name = "colslno"
        Me.colslno.ReadOnly = True
        Me.colslno.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colslno.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colslno.Width = 80
        '
        'colid
        '
        Me.colid.HeaderText = "PayNo"
        Me.colid.Name = "colid"
        Me.colid.ReadOnly = True
        '
        'coldate
        '
        DataGridViewCellStyle1.NullValue = Nothing
        Me.coldate.DefaultCellStyle = DataGridViewCellStyle1
        Me.coldate.HeaderText = "PayDate"
        Me.coldate.Name = "coldate"
        Me.coldate.ReadOnly = True
        '
        'colpurpose
        '
        Me.colpurpose.HeaderText = "Purpose"
        Me.colpurpose.Name = "colpurpose"
        Me.colpurpose.ReadOnly = True
        Me.colpurpose.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colpurpose.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colpurpose.Width = 150
        '
        'colincharge
        '
        Me.colincharge.HeaderText = "Incharge"
        Me.colincharge.Name = "colincharge"
        Me.colincharge.ReadOnly = True
        Me.colincharge.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colincharge.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colincharge.Width = 120
        '
        'colbank
        '
        Me.colbank.HeaderText = "BankName"
        Me.colbank.Name = "colbank"
        Me.colbank.ReadOnly = True
        Me.colbank.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colbank.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colbank.Width = 150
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
        Me.colaccno.HeaderText = "AccountNo"
        Me.colaccno.Name = "colaccno"
        Me.colaccno.ReadOnly = True
        Me.colaccno.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colaccno.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colaccno.Width = 150
        '
        'colmode
        '
        Me.colmode.HeaderText = "Mode"
        Me.colmode.Name = "colmode"
        Me.colmode.ReadOnly = True
        Me.colmode.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colmode.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'colamt
        '
        DataGridViewCellStyle16.Format = "N2"
        DataGridViewCellStyle16.NullValue = Nothing
        Me.colamt.DefaultCellStyle = DataGridViewCellStyle16
        Me.colamt.HeaderText = "Amount"
        Me.colamt.Name = "colamt"
        Me.colamt.ReadOnly = True
        Me.colamt.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colamt.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'colchequeno
        '
        Me.colchequeno.HeaderText = "ChequeNo"
        Me.colchequeno.Name = "colchequeno"
        Me.colchequeno.ReadOnly = True
        Me.colchequeno.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colchequeno.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colchequeno.Width = 160
        '
        'colchequedate
        '
        DataGridViewCellStyle17.NullValue = Nothing
        Me.colchequedate.DefaultCellStyle = DataGridViewCellStyle17
        Me.colchequedate.HeaderText = "ChequeDate"
        Me.colchequedate.Name = "colchequedate"
        Me.colchequedate.ReadOnly = True
        Me.colchequedate.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colchequedate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'colchequeamt
        '
        DataGridViewCellStyle9.Format = "N2"
        DataGridViewCellStyle9.NullValue = Nothing
        Me.colchequeamt.DefaultCellStyle = DataGridViewCellStyle9
        Me.colchequeamt.HeaderText = "ChequeAmount"
        Me.colchequeamt.Name = "colchequeamt"
        Me.colchequeamt.ReadOnly = True
        '
        'colpaymode
        '
        Me.colpaymode.HeaderText = "Paymode"
        Me.colpaymode.Name = "colpaymode"
        Me.colpaymode.ReadOnly = True
        '
        'colTaxable
        '
        DataGridViewCellStyle10.Format = "N2"
        DataGridViewCellStyle10.NullValue = Nothing
        Me.colTaxable.DefaultCellStyle = DataGridViewCellStyle10
        Me.colTaxable.HeaderText = "Taxable"
        Me.colTaxable.Name = "colTaxable"
        Me.colTaxable.ReadOnly = True
        '
        'colTaxPer
        '
        DataGridViewCellStyle11.Format = "N2"
        DataGridViewCellStyle11.NullValue = Nothing
        Me.colTaxPer.DefaultCellStyle = DataGridViewCellStyle11
        Me.colTaxPer.HeaderText = "TaxPer"
        Me.colTaxPer.Name = "colTaxPer"
        Me.colTaxPer.ReadOnly = True
        '
        'colCGST
        '
        DataGridViewCellStyle12.Format = "N2"
        DataGridViewCellStyle12.NullValue = Nothing
        Me.colCGST.DefaultCellStyle = DataGridViewCellStyle12
        Me.colCGST.HeaderText = "CGST"
        Me.colCGST.Name = "colCGST"
        Me.colCGST.ReadOnly = True
        '
        'colSGST
        '
        DataGridViewCellStyle13.Format = "N2"
        DataGridViewCellStyle13.NullValue = Nothing
        Me.colSGST.DefaultCellStyle = DataGridViewCellStyle13
        Me.colSGST.HeaderText = "SGST"
        Me.colSGST.Name = "colSGST"
        Me.colSGST.ReadOnly = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(694, 594)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(43, 19)
        Me.Label5.TabIndex = 181
        Me.Label5.Text = "Total"
        '
        'txtTotal
        '
        Me.txtTotal.Location = New System.Drawing.Point(752, 591)
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.Size = New System.Drawing.Size(174, 26)
        Me.txtTotal.TabIndex = 182
        '
        'cbxPaymode
        '
        Me.cbxPaymode.FormattingEnabled = True
        Me.cbxPaymode.Items.AddRange(New Object() {"All", "Self", "Other"})
        Me.cbxPaymode.Location = New System.Drawing.Point(512, 30)
        Me.cbxPaymode.Name = "cbxPaymode"
        Me.cbxPaymode.Size = New System.Drawing.Size(126, 27)
        Me.cbxPaymode.TabIndex = 183
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(513, 10)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(73, 19)
        Me.Label6.TabIndex = 184
        Me.Label6.Text = "Paymode"
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(715, 29)
        Me.btnPrint.Margin = New System.Windows.Forms.Padding(4)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(64, 29)
        Me.btnPrint.TabIndex = 198
        Me.btnPrint.Text = "Print"
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'btneprint
        '
        Me.btneprint.Location = New System.Drawing.Point(781, 29)
        Me.btneprint.Name = "btneprint"
        Me.btneprint.Size = New System.Drawing.Size(68, 29)
        Me.btneprint.TabIndex = 199
        Me.btneprint.Text = "&EPrint"
        Me.btneprint.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(641, 10)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(51, 19)
        Me.Label7.TabIndex = 201
        Me.Label7.Text = "Tax %"
        '
        'cmbTax
        '
        Me.cmbTax.FormattingEnabled = True
        Me.cmbTax.Items.AddRange(New Object() {"All", "Self", "Other"})
        Me.cmbTax.Location = New System.Drawing.Point(641, 30)
        Me.cmbTax.Name = "cmbTax"
        Me.cmbTax.Size = New System.Drawing.Size(67, 27)
        Me.cmbTax.TabIndex = 200
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Id"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 80
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Purpose"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn2.Visible = False
        Me.DataGridViewTextBoxColumn2.Width = 180
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle22.Format = "d"
        DataGridViewCellStyle22.NullValue = Nothing
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle22
        Me.DataGridViewTextBoxColumn3.HeaderText = "Name"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle23.Format = "D"
        DataGridViewCellStyle23.NullValue = Nothing
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle23
        Me.DataGridViewTextBoxColumn4.HeaderText = "Pay Date"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn4.Width = 130
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle24.Format = "N2"
        DataGridViewCellStyle24.NullValue = Nothing
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle24
        Me.DataGridViewTextBoxColumn5.HeaderText = "Payment"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn5.Width = 180
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle25.Format = "N2"
        DataGridViewCellStyle25.NullValue = Nothing
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle25
        Me.DataGridViewTextBoxColumn6.HeaderText = "Though Bank"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn6.Width = 180
        '
        'DataGridViewTextBoxColumn7
        '
        DataGridViewCellStyle26.Format = "N2"
        DataGridViewCellStyle26.NullValue = Nothing
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle26
        Me.DataGridViewTextBoxColumn7.HeaderText = "Balance"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Visible = False
        Me.DataGridViewTextBoxColumn7.Width = 200
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "sid"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn8.Visible = False
        Me.DataGridViewTextBoxColumn8.Width = 150
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "state"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn9.Visible = False
        '
        'DataGridViewTextBoxColumn10
        '
        DataGridViewCellStyle27.Format = "N2"
        DataGridViewCellStyle27.NullValue = Nothing
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle27
        Me.DataGridViewTextBoxColumn10.HeaderText = "Bank Name"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn10.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn10.Width = 140
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.HeaderText = "Cheque no."
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn11.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn11.Width = 160
        '
        'DataGridViewTextBoxColumn12
        '
        DataGridViewCellStyle14.Format = "d"
        DataGridViewCellStyle14.NullValue = Nothing
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridViewTextBoxColumn12.HeaderText = "Cheque Date"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn12.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn13
        '
        DataGridViewCellStyle15.Format = "N2"
        DataGridViewCellStyle15.NullValue = Nothing
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle15
        Me.DataGridViewTextBoxColumn13.HeaderText = "Mode"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Width = 120
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.HeaderText = "To Bank"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        '
        'DataGridViewTextBoxColumn15
        '
        DataGridViewCellStyle2.Format = "N2"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.DataGridViewTextBoxColumn15.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn15.HeaderText = "Branch"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.Width = 120
        '
        'DataGridViewTextBoxColumn16
        '
        DataGridViewCellStyle3.Format = "N2"
        DataGridViewCellStyle3.NullValue = Nothing
        Me.DataGridViewTextBoxColumn16.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn16.HeaderText = "Account No"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        '
        'DataGridViewTextBoxColumn17
        '
        DataGridViewCellStyle4.Format = "N2"
        DataGridViewCellStyle4.NullValue = Nothing
        Me.DataGridViewTextBoxColumn17.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn17.HeaderText = "SGST"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        '
        'DataGridViewTextBoxColumn18
        '
        DataGridViewCellStyle5.Format = "N2"
        DataGridViewCellStyle5.NullValue = Nothing
        Me.DataGridViewTextBoxColumn18.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn18.HeaderText = "Taxable"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        '
        'paymentreport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.ClientSize = New System.Drawing.Size(934, 626)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.cmbTax)
        Me.Controls.Add(Me.btneprint)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.cbxPaymode)
        Me.Controls.Add(Me.txtTotal)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.dgv1)
        Me.Controls.Add(Me.dtpTo)
        Me.Controls.Add(Me.dtpFrom)
        Me.Controls.Add(Me.cbxPurpose)
        Me.Controls.Add(Me.cbxName)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtfyear)
        Me.Controls.Add(Me.btnSearch)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MaximizeBox = False
        Me.Name = "paymentreport"
        Me.Text = "PaymentReport"
        CType(Me.dgv1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents txtfyear As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cbxName As System.Windows.Forms.ComboBox
    Friend WithEvents cbxPurpose As System.Windows.Forms.ComboBox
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
    Friend WithEvents dtpFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents dgv1 As System.Windows.Forms.DataGridView
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtTotal As System.Windows.Forms.TextBox
    Friend WithEvents cbxPaymode As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents btneprint As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cmbTax As System.Windows.Forms.ComboBox
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents colslno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colid As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents coldate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colpurpose As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colincharge As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colbank As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colbranch As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colaccno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colmode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colamt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colchequeno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colchequedate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colchequeamt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colpaymode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTaxable As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTaxPer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCGST As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSGST As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
