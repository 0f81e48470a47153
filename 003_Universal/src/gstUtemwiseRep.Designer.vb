Partial Class gstUtemwiseRep
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle42 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle43 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle44 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle45 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle46 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle69 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle70 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle71 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle72 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle73 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle74 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle75 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle76 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle77 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle78 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle79 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle47 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle48 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle49 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle50 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle51 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle52 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle53 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle54 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle55 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle56 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle57 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle58 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle59 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle60 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle61 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle62 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle63 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle64 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle65 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle66 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.chkGrpbyTax = New System.Windows.Forms.CheckBox()
        Me.btnSaletaxPrint = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.dgv1 = New System.Windows.Forms.DataGridView()
        Me.coldate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colinvoice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colcusto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colplace = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.coltin = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colstate1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colgst1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colcompany = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colitem = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colsub = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colhsn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colbatch = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colqty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colup = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.coltaxable = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colcgst2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colcgstamt1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colSGST2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colsgstamt1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.coligst1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.coligstamt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colitemdis = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colitemtottax1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colitemcess = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.coltotdis = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colfright = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.coltottax = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colcess = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colrou = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colnet = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.coltype1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgv = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column30 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colstate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colgst = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colhsn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colpunit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCGST = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colcgstamt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colSGST = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colsgstamt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colitemtottax = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPno1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.coltpe = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cmbTax = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cmbSubcat = New System.Windows.Forms.ComboBox()
        Me.cmbinvty = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.btnpri1 = New System.Windows.Forms.Button()
        Me.cmbstate = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmbTin = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Btnclear = New System.Windows.Forms.Button()
        Me.cmbCat = New System.Windows.Forms.ComboBox()
        Me.cmbItem = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cmbCompany = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmbDist = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnprint = New System.Windows.Forms.Button()
        Me.txtfyear = New System.Windows.Forms.TextBox()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.dtTo = New System.Windows.Forms.DateTimePicker()
        Me.dtfrom = New System.Windows.Forms.DateTimePicker()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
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
        Me.DataGridViewTextBoxColumn34 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn35 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn36 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn37 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn38 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn39 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn40 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn41 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn42 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn43 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn44 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn45 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn46 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn47 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn48 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn49 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn50 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn51 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn52 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn53 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn54 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn55 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn56 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn57 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn58 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn59 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn60 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn61 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn62 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn63 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn64 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn65 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn66 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn67 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn68 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn69 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn70 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn71 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel1.SuspendLayout()
        CType(Me.dgv1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.Panel1.Controls.Add(Me.chkGrpbyTax)
        Me.Panel1.Controls.Add(Me.btnSaletaxPrint)
        Me.Panel1.Controls.Add(Me.Button2)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.dgv1)
        Me.Panel1.Controls.Add(Me.dgv)
        Me.Panel1.Controls.Add(Me.cmbTax)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.cmbSubcat)
        Me.Panel1.Controls.Add(Me.cmbinvty)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.btnpri1)
        Me.Panel1.Controls.Add(Me.cmbstate)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.cmbTin)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.Btnclear)
        Me.Panel1.Controls.Add(Me.cmbCat)
        Me.Panel1.Controls.Add(Me.cmbItem)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.cmbCompany)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.cmbDist)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.btnprint)
        Me.Panel1.Controls.Add(Me.txtfyear)
        Me.Panel1.Controls.Add(Me.btnSearch)
        Me.Panel1.Controls.Add(Me.dtTo)
        Me.Panel1.Controls.Add(Me.dtfrom)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Location = New System.Drawing.Point(0, 2)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(9, 12, 9, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(908, 455)
        Me.Panel1.TabIndex = 2
        '
        'chkGrpbyTax
        '
        Me.chkGrpbyTax.AutoSize = True
        Me.chkGrpbyTax.Location = New System.Drawing.Point(201, 106)
        Me.chkGrpbyTax.Name = "chkGrpbyTax"
        Me.chkGrpbyTax.Size = New System.Drawing.Size(121, 23)
        Me.chkGrpbyTax.TabIndex = 219
        Me.chkGrpbyTax.Text = "Group by Tax"
        Me.chkGrpbyTax.UseVisualStyleBackColor = True
        Me.chkGrpbyTax.Visible = False
        '
        'btnSaletaxPrint
        '
        Me.btnSaletaxPrint.Location = New System.Drawing.Point(540, 103)
        Me.btnSaletaxPrint.Margin = New System.Windows.Forms.Padding(4)
        Me.btnSaletaxPrint.Name = "btnSaletaxPrint"
        Me.btnSaletaxPrint.Size = New System.Drawing.Size(145, 26)
        Me.btnSaletaxPrint.TabIndex = 218
        Me.btnSaletaxPrint.Text = "&Sale_Tax_Print"
        Me.btnSaletaxPrint.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(685, 103)
        Me.Button2.Margin = New System.Windows.Forms.Padding(6, 8, 6, 8)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(74, 26)
        Me.Button2.TabIndex = 155
        Me.Button2.Text = "&Ex_Print"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(821, 101)
        Me.Button1.Margin = New System.Windows.Forms.Padding(6, 8, 6, 8)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(74, 26)
        Me.Button1.TabIndex = 154
        Me.Button1.Text = "Print crystal"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'dgv1
        '
        Me.dgv1.AllowUserToDeleteRows = False
        Me.dgv1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.coldate, Me.colinvoice, Me.colcusto, Me.colplace, Me.coltin, Me.colstate1, Me.colgst1, Me.colcompany, Me.colitem, Me.colsub, Me.colhsn2, Me.colbatch, Me.colqty, Me.colup, Me.coltaxable, Me.colcgst2, Me.colcgstamt1, Me.colSGST2, Me.colsgstamt1, Me.coligst1, Me.coligstamt, Me.colitemdis, Me.colitemtottax1, Me.colitemcess, Me.coltotdis, Me.colfright, Me.coltottax, Me.colcess, Me.colrou, Me.colnet, Me.colPNo, Me.coltype1})
        Me.dgv1.Location = New System.Drawing.Point(1, 136)
        Me.dgv1.Name = "dgv1"
        Me.dgv1.ReadOnly = True
        Me.dgv1.Size = New System.Drawing.Size(884, 317)
        Me.dgv1.TabIndex = 150
        '
        'coldate
        '
        DataGridViewCellStyle15.Format = "d"
        DataGridViewCellStyle15.NullValue = Nothing
        Me.coldate.DefaultCellStyle = DataGridViewCellStyle15
        Me.coldate.HeaderText = "InvoiceDate"
        Me.coldate.Name = "coldate"
        Me.coldate.ReadOnly = True
        '
        'colinvoice
        '
        Me.colinvoice.HeaderText = "InvoiceNo"
        Me.colinvoice.Name = "colinvoice"
        Me.colinvoice.ReadOnly = True
        '
        'colcusto
        '
        Me.colcusto.HeaderText = "Customer_Name"
        Me.colcusto.Name = "colcusto"
        Me.colcusto.ReadOnly = True
        '
        'colplace
        '
        Me.colplace.HeaderText = "Place"
        Me.colplace.Name = "colplace"
        Me.colplace.ReadOnly = True
        '
        'coltin
        '
        Me.coltin.HeaderText = "s_unit"
        Me.coltin.Name = "coltin"
        Me.coltin.ReadOnly = True
        '
        'colstate1
        '
        Me.colstate1.HeaderText = "State"
        Me.colstate1.Name = "colstate1"
        Me.colstate1.ReadOnly = True
        '
        'colgst1
        '
        Me.colgst1.HeaderText = "GST"
        Me.colgst1.Name = "colgst1"
        Me.colgst1.ReadOnly = True
        '
        'colcompany
        '
        Me.colcompany.HeaderText = "Company"
        Me.colcompany.Name = "colcompany"
        Me.colcompany.ReadOnly = True
        '
        'colitem
        '
        Me.colitem.HeaderText = "Item_Name"
        Me.colitem.Name = "colitem"
        Me.colitem.ReadOnly = True
        '
        'colsub
        '
        Me.colsub.HeaderText = "Subcategory"
        Me.colsub.Name = "colsub"
        Me.colsub.ReadOnly = True
        '
        'colhsn2
        '
        Me.colhsn2.HeaderText = "HSNCode"
        Me.colhsn2.Name = "colhsn2"
        Me.colhsn2.ReadOnly = True
        '
        'colbatch
        '
        Me.colbatch.HeaderText = "Batch"
        Me.colbatch.Name = "colbatch"
        Me.colbatch.ReadOnly = True
        '
        'colqty
        '
        DataGridViewCellStyle16.Format = "N2"
        Me.colqty.DefaultCellStyle = DataGridViewCellStyle16
        Me.colqty.HeaderText = "Qty"
        Me.colqty.Name = "colqty"
        Me.colqty.ReadOnly = True
        '
        'colup
        '
        DataGridViewCellStyle17.Format = "N2"
        Me.colup.DefaultCellStyle = DataGridViewCellStyle17
        Me.colup.HeaderText = "UnitPrice"
        Me.colup.Name = "colup"
        Me.colup.ReadOnly = True
        '
        'coltaxable
        '
        DataGridViewCellStyle18.Format = "N2"
        Me.coltaxable.DefaultCellStyle = DataGridViewCellStyle18
        Me.coltaxable.HeaderText = "Taxable"
        Me.coltaxable.Name = "coltaxable"
        Me.coltaxable.ReadOnly = True
        '
        'colcgst2
        '
        Me.colcgst2.HeaderText = "CGST_Per"
        Me.colcgst2.Name = "colcgst2"
        Me.colcgst2.ReadOnly = True
        '
        'colcgstamt1
        '
        Me.colcgstamt1.HeaderText = "CGsT_Amt"
        Me.colcgstamt1.Name = "colcgstamt1"
        Me.colcgstamt1.ReadOnly = True
        '
        'colSGST2
        '
        Me.colSGST2.HeaderText = "SGST_Per"
        Me.colSGST2.Name = "colSGST2"
        Me.colSGST2.ReadOnly = True
        '
        'colsgstamt1
        '
        Me.colsgstamt1.HeaderText = "SGST_Amt"
        Me.colsgstamt1.Name = "colsgstamt1"
        Me.colsgstamt1.ReadOnly = True
        '
        'coligst1
        '
        DataGridViewCellStyle19.Format = "N2"
        Me.coligst1.DefaultCellStyle = DataGridViewCellStyle19
        Me.coligst1.HeaderText = "IGST_Per"
        Me.coligst1.Name = "coligst1"
        Me.coligst1.ReadOnly = True
        '
        'coligstamt
        '
        DataGridViewCellStyle20.Format = "N2"
        Me.coligstamt.DefaultCellStyle = DataGridViewCellStyle20
        Me.coligstamt.HeaderText = "IGST_Amt"
        Me.coligstamt.Name = "coligstamt"
        Me.coligstamt.ReadOnly = True
        '
        'colitemdis
        '
        DataGridViewCellStyle21.Format = "N2"
        Me.colitemdis.DefaultCellStyle = DataGridViewCellStyle21
        Me.colitemdis.HeaderText = "ItemDiscount"
        Me.colitemdis.Name = "colitemdis"
        Me.colitemdis.ReadOnly = True
        '
        'colitemtottax1
        '
        Me.colitemtottax1.HeaderText = "ItemWiseTotTax"
        Me.colitemtottax1.Name = "colitemtottax1"
        Me.colitemtottax1.ReadOnly = True
        '
        'colitemcess
        '
        Me.colitemcess.HeaderText = "ItemCess"
        Me.colitemcess.Name = "colitemcess"
        Me.colitemcess.ReadOnly = True
        '
        'coltotdis
        '
        DataGridViewCellStyle14.Format = "N2"
        Me.coltotdis.DefaultCellStyle = DataGridViewCellStyle14
        Me.coltotdis.HeaderText = "Tot_Discount"
        Me.coltotdis.Name = "coltotdis"
        Me.coltotdis.ReadOnly = True
        '
        'colfright
        '
        DataGridViewCellStyle5.Format = "N2"
        Me.colfright.DefaultCellStyle = DataGridViewCellStyle5
        Me.colfright.HeaderText = "Freight"
        Me.colfright.Name = "colfright"
        Me.colfright.ReadOnly = True
        '
        'coltottax
        '
        DataGridViewCellStyle7.Format = "N2"
        DataGridViewCellStyle7.NullValue = Nothing
        Me.coltottax.DefaultCellStyle = DataGridViewCellStyle7
        Me.coltottax.HeaderText = "Tot_Tax"
        Me.coltottax.Name = "coltottax"
        Me.coltottax.ReadOnly = True
        '
        'colcess
        '
        Me.colcess.HeaderText = "Tot_Cess"
        Me.colcess.Name = "colcess"
        Me.colcess.ReadOnly = True
        '
        'colrou
        '
        DataGridViewCellStyle8.Format = "N2"
        DataGridViewCellStyle8.NullValue = Nothing
        Me.colrou.DefaultCellStyle = DataGridViewCellStyle8
        Me.colrou.HeaderText = "RoundOff"
        Me.colrou.Name = "colrou"
        Me.colrou.ReadOnly = True
        '
        'colnet
        '
        DataGridViewCellStyle9.Format = "N2"
        Me.colnet.DefaultCellStyle = DataGridViewCellStyle9
        Me.colnet.HeaderText = "Netvalue"
        Me.colnet.Name = "colnet"
        Me.colnet.ReadOnly = True
        '
        'colPNo
        '
        Me.colPNo.HeaderText = "Pno"
        Me.colPNo.Name = "colPNo"
        Me.colPNo.ReadOnly = True
        Me.colPNo.Visible = False
        '
        'coltype1
        '
        Me.coltype1.HeaderText = "Type"
        Me.coltype1.Name = "coltype1"
        Me.coltype1.ReadOnly = True
        '
        'dgv
        '
        Me.dgv.AllowUserToDeleteRows = False
        Me.dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column29, Me.Column30, Me.colstate, Me.colgst, Me.Column5, Me.Column6, Me.Column7, Me.Column8, Me.colhsn, Me.Column12, Me.Column10, Me.colpunit, Me.Column9, Me.Column11, Me.colCGST, Me.colcgstamt, Me.colSGST, Me.colsgstamt, Me.Column13, Me.Column14, Me.Column15, Me.Column16, Me.Column17, Me.colitemtottax, Me.Column18, Me.Column19, Me.Column20, Me.Column21, Me.Column22, Me.Column23, Me.Column27, Me.Column24, Me.Column25, Me.colPno1, Me.coltpe})
        Me.dgv.Location = New System.Drawing.Point(2, 134)
        Me.dgv.Name = "dgv"
        Me.dgv.ReadOnly = True
        Me.dgv.Size = New System.Drawing.Size(895, 319)
        Me.dgv.TabIndex = 130
        '
        'Column1
        '
        DataGridViewCellStyle29.Format = "d"
        DataGridViewCellStyle29.NullValue = Nothing
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle29
        Me.Column1.HeaderText = "InvoiceDate"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        '
        'Column2
        '
        Me.Column2.HeaderText = "PurchaseNo"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        '
        'Column3
        '
        Me.Column3.HeaderText = "InvoiceNo"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        '
        'Column4
        '
        Me.Column4.HeaderText = "Distributor"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        '
        'Column29
        '
        Me.Column29.HeaderText = "Place"
        Me.Column29.Name = "Column29"
        Me.Column29.ReadOnly = True
        '
        'Column30
        '
        Me.Column30.HeaderText = "TIN"
        Me.Column30.Name = "Column30"
        Me.Column30.ReadOnly = True
        '
        'colstate
        '
        Me.colstate.HeaderText = "State"
        Me.colstate.Name = "colstate"
        Me.colstate.ReadOnly = True
        '
        'colgst
        '
        Me.colgst.HeaderText = "Gst"
        Me.colgst.Name = "colgst"
        Me.colgst.ReadOnly = True
        '
        'Column5
        '
        Me.Column5.HeaderText = "Category"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        '
        'Column6
        '
        Me.Column6.HeaderText = "Company"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        '
        'Column7
        '
        Me.Column7.HeaderText = "Item"
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        '
        'Column8
        '
        Me.Column8.HeaderText = "Subcategory"
        Me.Column8.Name = "Column8"
        Me.Column8.ReadOnly = True
        '
        'colhsn
        '
        Me.colhsn.HeaderText = "HSNCode"
        Me.colhsn.Name = "colhsn"
        Me.colhsn.ReadOnly = True
        '
        'Column12
        '
        Me.Column12.HeaderText = "Batch"
        Me.Column12.Name = "Column12"
        Me.Column12.ReadOnly = True
        '
        'Column10
        '
        DataGridViewCellStyle30.Format = "N2"
        Me.Column10.DefaultCellStyle = DataGridViewCellStyle30
        Me.Column10.HeaderText = "Qty"
        Me.Column10.Name = "Column10"
        Me.Column10.ReadOnly = True
        '
        'colpunit
        '
        Me.colpunit.HeaderText = "punit"
        Me.colpunit.Name = "colpunit"
        Me.colpunit.ReadOnly = True
        '
        'Column9
        '
        DataGridViewCellStyle31.Format = "N2"
        Me.Column9.DefaultCellStyle = DataGridViewCellStyle31
        Me.Column9.HeaderText = "UnitPrice"
        Me.Column9.Name = "Column9"
        Me.Column9.ReadOnly = True
        '
        'Column11
        '
        DataGridViewCellStyle32.Format = "N2"
        Me.Column11.DefaultCellStyle = DataGridViewCellStyle32
        Me.Column11.HeaderText = "Taxable"
        Me.Column11.Name = "Column11"
        Me.Column11.ReadOnly = True
        '
        'colCGST
        '
        Me.colCGST.HeaderText = "Cgst"
        Me.colCGST.Name = "colCGST"
        Me.colCGST.ReadOnly = True
        '
        'colcgstamt
        '
        Me.colcgstamt.HeaderText = "CGSTAmt"
        Me.colcgstamt.Name = "colcgstamt"
        Me.colcgstamt.ReadOnly = True
        '
        'colSGST
        '
        Me.colSGST.HeaderText = "SGSTPer"
        Me.colSGST.Name = "colSGST"
        Me.colSGST.ReadOnly = True
        '
        'colsgstamt
        '
        Me.colsgstamt.HeaderText = "SGSTAmt"
        Me.colsgstamt.Name = "colsgstamt"
        Me.colsgstamt.ReadOnly = True
        '
        'Column13
        '
        DataGridViewCellStyle33.Format = "N2"
        Me.Column13.DefaultCellStyle = DataGridViewCellStyle33
        Me.Column13.HeaderText = "IGSTPer"
        Me.Column13.Name = "Column13"
        Me.Column13.ReadOnly = True
        '
        'Column14
        '
        DataGridViewCellStyle34.Format = "N2"
        Me.Column14.DefaultCellStyle = DataGridViewCellStyle34
        Me.Column14.HeaderText = "IGSTAmt"
        Me.Column14.Name = "Column14"
        Me.Column14.ReadOnly = True
        '
        'Column15
        '
        DataGridViewCellStyle35.Format = "N2"
        Me.Column15.DefaultCellStyle = DataGridViewCellStyle35
        Me.Column15.HeaderText = "ItemDiscount"
        Me.Column15.Name = "Column15"
        Me.Column15.ReadOnly = True
        '
        'Column16
        '
        DataGridViewCellStyle36.Format = "N2"
        Me.Column16.DefaultCellStyle = DataGridViewCellStyle36
        Me.Column16.HeaderText = "DutyTaxPer"
        Me.Column16.Name = "Column16"
        Me.Column16.ReadOnly = True
        '
        'Column17
        '
        DataGridViewCellStyle37.Format = "N2"
        Me.Column17.DefaultCellStyle = DataGridViewCellStyle37
        Me.Column17.HeaderText = "DutyTax"
        Me.Column17.Name = "Column17"
        Me.Column17.ReadOnly = True
        '
        'colitemtottax
        '
        Me.colitemtottax.HeaderText = "ItemWiseTottax"
        Me.colitemtottax.Name = "colitemtottax"
        Me.colitemtottax.ReadOnly = True
        '
        'Column18
        '
        DataGridViewCellStyle38.Format = "N2"
        Me.Column18.DefaultCellStyle = DataGridViewCellStyle38
        Me.Column18.HeaderText = "Freight"
        Me.Column18.Name = "Column18"
        Me.Column18.ReadOnly = True
        '
        'Column19
        '
        DataGridViewCellStyle39.Format = "N2"
        Me.Column19.DefaultCellStyle = DataGridViewCellStyle39
        Me.Column19.HeaderText = "Tot_Discount"
        Me.Column19.Name = "Column19"
        Me.Column19.ReadOnly = True
        '
        'Column20
        '
        DataGridViewCellStyle40.Format = "N2"
        Me.Column20.DefaultCellStyle = DataGridViewCellStyle40
        Me.Column20.HeaderText = "EdCessPer"
        Me.Column20.Name = "Column20"
        Me.Column20.ReadOnly = True
        '
        'Column21
        '
        DataGridViewCellStyle41.Format = "N2"
        Me.Column21.DefaultCellStyle = DataGridViewCellStyle41
        Me.Column21.HeaderText = "EdCess"
        Me.Column21.Name = "Column21"
        Me.Column21.ReadOnly = True
        '
        'Column22
        '
        DataGridViewCellStyle42.Format = "N2"
        Me.Column22.DefaultCellStyle = DataGridViewCellStyle42
        Me.Column22.HeaderText = "HedCessPer"
        Me.Column22.Name = "Column22"
        Me.Column22.ReadOnly = True
        '
        'Column23
        '
        DataGridViewCellStyle43.Format = "N2"
        Me.Column23.DefaultCellStyle = DataGridViewCellStyle43
        Me.Column23.HeaderText = "HedCess"
        Me.Column23.Name = "Column23"
        Me.Column23.ReadOnly = True
        '
        'Column27
        '
        DataGridViewCellStyle44.Format = "N2"
        DataGridViewCellStyle44.NullValue = Nothing
        Me.Column27.DefaultCellStyle = DataGridViewCellStyle44
        Me.Column27.HeaderText = "Tot_Tax"
        Me.Column27.Name = "Column27"
        Me.Column27.ReadOnly = True
        '
        'Column24
        '
        DataGridViewCellStyle45.Format = "N2"
        DataGridViewCellStyle45.NullValue = Nothing
        Me.Column24.DefaultCellStyle = DataGridViewCellStyle45
        Me.Column24.HeaderText = "RoundOff"
        Me.Column24.Name = "Column24"
        Me.Column24.ReadOnly = True
        '
        'Column25
        '
        DataGridViewCellStyle46.Format = "N2"
        Me.Column25.DefaultCellStyle = DataGridViewCellStyle46
        Me.Column25.HeaderText = "Netvalue"
        Me.Column25.Name = "Column25"
        Me.Column25.ReadOnly = True
        '
        'colPno1
        '
        Me.colPno1.HeaderText = "PNO"
        Me.colPno1.Name = "colPno1"
        Me.colPno1.ReadOnly = True
        Me.colPno1.Visible = False
        '
        'coltpe
        '
        Me.coltpe.HeaderText = "Type"
        Me.coltpe.Name = "coltpe"
        Me.coltpe.ReadOnly = True
        '
        'cmbTax
        '
        Me.cmbTax.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbTax.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbTax.FormattingEnabled = True
        Me.cmbTax.Location = New System.Drawing.Point(768, 42)
        Me.cmbTax.Name = "cmbTax"
        Me.cmbTax.Size = New System.Drawing.Size(136, 27)
        Me.cmbTax.TabIndex = 5
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(716, 45)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(55, 19)
        Me.Label11.TabIndex = 6
        Me.Label11.Text = "Tax% :"
        '
        'cmbSubcat
        '
        Me.cmbSubcat.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbSubcat.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbSubcat.FormattingEnabled = True
        Me.cmbSubcat.Location = New System.Drawing.Point(551, 12)
        Me.cmbSubcat.Name = "cmbSubcat"
        Me.cmbSubcat.Size = New System.Drawing.Size(135, 27)
        Me.cmbSubcat.TabIndex = 138
        '
        'cmbinvty
        '
        Me.cmbinvty.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbinvty.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbinvty.FormattingEnabled = True
        Me.cmbinvty.Items.AddRange(New Object() {"< All>", "B2B", "B2C"})
        Me.cmbinvty.Location = New System.Drawing.Point(768, 10)
        Me.cmbinvty.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbinvty.Name = "cmbinvty"
        Me.cmbinvty.Size = New System.Drawing.Size(136, 27)
        Me.cmbinvty.TabIndex = 152
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(693, 15)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(81, 19)
        Me.Label9.TabIndex = 153
        Me.Label9.Text = "INV Type :"
        '
        'btnpri1
        '
        Me.btnpri1.Location = New System.Drawing.Point(684, 102)
        Me.btnpri1.Margin = New System.Windows.Forms.Padding(6, 8, 6, 8)
        Me.btnpri1.Name = "btnpri1"
        Me.btnpri1.Size = New System.Drawing.Size(74, 26)
        Me.btnpri1.TabIndex = 151
        Me.btnpri1.Text = "&Ex_Print"
        Me.btnpri1.UseVisualStyleBackColor = False
        Me.btnpri1.Visible = False
        '
        'cmbstate
        '
        Me.cmbstate.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbstate.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbstate.Enabled = False
        Me.cmbstate.FormattingEnabled = True
        Me.cmbstate.Location = New System.Drawing.Point(550, 72)
        Me.cmbstate.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbstate.Name = "cmbstate"
        Me.cmbstate.Size = New System.Drawing.Size(135, 27)
        Me.cmbstate.TabIndex = 148
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(504, 75)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(51, 19)
        Me.Label3.TabIndex = 149
        Me.Label3.Text = "State :"
        '
        'cmbTin
        '
        Me.cmbTin.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbTin.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbTin.FormattingEnabled = True
        Me.cmbTin.Items.AddRange(New Object() {"< All>", "Intra State", "Inter State"})
        Me.cmbTin.Location = New System.Drawing.Point(551, 42)
        Me.cmbTin.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbTin.Name = "cmbTin"
        Me.cmbTin.Size = New System.Drawing.Size(135, 27)
        Me.cmbTin.TabIndex = 146
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(504, 45)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(51, 19)
        Me.Label10.TabIndex = 147
        Me.Label10.Text = "Type :"
        '
        'Btnclear
        '
        Me.Btnclear.Location = New System.Drawing.Point(759, 101)
        Me.Btnclear.Name = "Btnclear"
        Me.Btnclear.Size = New System.Drawing.Size(63, 27)
        Me.Btnclear.TabIndex = 145
        Me.Btnclear.Text = "&Cancel"
        Me.Btnclear.UseVisualStyleBackColor = True
        '
        'cmbCat
        '
        Me.cmbCat.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbCat.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbCat.FormattingEnabled = True
        Me.cmbCat.Location = New System.Drawing.Point(287, 76)
        Me.cmbCat.Name = "cmbCat"
        Me.cmbCat.Size = New System.Drawing.Size(135, 27)
        Me.cmbCat.TabIndex = 134
        '
        'cmbItem
        '
        Me.cmbItem.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbItem.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbItem.FormattingEnabled = True
        Me.cmbItem.Location = New System.Drawing.Point(287, 41)
        Me.cmbItem.Name = "cmbItem"
        Me.cmbItem.Size = New System.Drawing.Size(135, 27)
        Me.cmbItem.TabIndex = 137
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(238, 44)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(48, 19)
        Me.Label8.TabIndex = 141
        Me.Label8.Text = "Item :"
        '
        'cmbCompany
        '
        Me.cmbCompany.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbCompany.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbCompany.FormattingEnabled = True
        Me.cmbCompany.Location = New System.Drawing.Point(287, 7)
        Me.cmbCompany.Name = "cmbCompany"
        Me.cmbCompany.Size = New System.Drawing.Size(135, 27)
        Me.cmbCompany.TabIndex = 135
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(207, 15)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(82, 19)
        Me.Label6.TabIndex = 140
        Me.Label6.Text = "Company :"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(207, 80)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(79, 19)
        Me.Label5.TabIndex = 139
        Me.Label5.Text = "Category :"
        '
        'cmbDist
        '
        Me.cmbDist.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbDist.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbDist.FormattingEnabled = True
        Me.cmbDist.Location = New System.Drawing.Point(64, 76)
        Me.cmbDist.Name = "cmbDist"
        Me.cmbDist.Size = New System.Drawing.Size(142, 27)
        Me.cmbDist.TabIndex = 133
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(5, 79)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(57, 19)
        Me.Label4.TabIndex = 136
        Me.Label4.Text = "Name :"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(24, 45)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(38, 19)
        Me.Label2.TabIndex = 132
        Me.Label2.Text = "To : "
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(3, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 19)
        Me.Label1.TabIndex = 131
        Me.Label1.Text = "From : "
        '
        'btnprint
        '
        Me.btnprint.Location = New System.Drawing.Point(685, 102)
        Me.btnprint.Margin = New System.Windows.Forms.Padding(6, 8, 6, 8)
        Me.btnprint.Name = "btnprint"
        Me.btnprint.Size = New System.Drawing.Size(74, 26)
        Me.btnprint.TabIndex = 127
        Me.btnprint.Text = "&Ex_Print"
        Me.btnprint.UseVisualStyleBackColor = True
        Me.btnprint.Visible = False
        '
        'txtfyear
        '
        Me.txtfyear.Enabled = False
        Me.txtfyear.Location = New System.Drawing.Point(298, 133)
        Me.txtfyear.Margin = New System.Windows.Forms.Padding(6, 8, 6, 8)
        Me.txtfyear.Name = "txtfyear"
        Me.txtfyear.Size = New System.Drawing.Size(316, 26)
        Me.txtfyear.TabIndex = 129
        Me.txtfyear.Visible = False
        '
        'btnSearch
        '
        Me.btnSearch.Location = New System.Drawing.Point(467, 102)
        Me.btnSearch.Margin = New System.Windows.Forms.Padding(9, 12, 9, 12)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(71, 26)
        Me.btnSearch.TabIndex = 9
        Me.btnSearch.Text = "&Search"
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'dtTo
        '
        Me.dtTo.Location = New System.Drawing.Point(64, 45)
        Me.dtTo.Margin = New System.Windows.Forms.Padding(9, 12, 9, 12)
        Me.dtTo.Name = "dtTo"
        Me.dtTo.Size = New System.Drawing.Size(142, 26)
        Me.dtTo.TabIndex = 5
        '
        'dtfrom
        '
        Me.dtfrom.Location = New System.Drawing.Point(64, 10)
        Me.dtfrom.Margin = New System.Windows.Forms.Padding(9, 12, 9, 12)
        Me.dtfrom.Name = "dtfrom"
        Me.dtfrom.Size = New System.Drawing.Size(142, 26)
        Me.dtfrom.TabIndex = 3
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(451, 17)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(103, 19)
        Me.Label7.TabIndex = 142
        Me.Label7.Text = "Subcategory :"
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle69.Format = "d"
        DataGridViewCellStyle69.NullValue = Nothing
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle69
        Me.DataGridViewTextBoxColumn1.HeaderText = "Date"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "PurchaseNo"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "InvoiceNo"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Distributor"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "Place"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "TIN"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "Category"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "Company"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "Item"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "Subcategory"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.HeaderText = "Batch"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        '
        'DataGridViewTextBoxColumn12
        '
        DataGridViewCellStyle70.Format = "N2"
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle70
        Me.DataGridViewTextBoxColumn12.HeaderText = "Qty"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        '
        'DataGridViewTextBoxColumn13
        '
        DataGridViewCellStyle71.Format = "N2"
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle71
        Me.DataGridViewTextBoxColumn13.HeaderText = "UnitPrice"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        '
        'DataGridViewTextBoxColumn14
        '
        DataGridViewCellStyle72.Format = "N2"
        Me.DataGridViewTextBoxColumn14.DefaultCellStyle = DataGridViewCellStyle72
        Me.DataGridViewTextBoxColumn14.HeaderText = "Taxable"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        '
        'DataGridViewTextBoxColumn15
        '
        DataGridViewCellStyle73.Format = "N2"
        Me.DataGridViewTextBoxColumn15.DefaultCellStyle = DataGridViewCellStyle73
        Me.DataGridViewTextBoxColumn15.HeaderText = "CGST %"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.HeaderText = "CGST Amt"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.HeaderText = "SGST %"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.HeaderText = "SGST Amt"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        '
        'DataGridViewTextBoxColumn19
        '
        DataGridViewCellStyle74.Format = "N2"
        Me.DataGridViewTextBoxColumn19.DefaultCellStyle = DataGridViewCellStyle74
        Me.DataGridViewTextBoxColumn19.HeaderText = "IGST %"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        '
        'DataGridViewTextBoxColumn20
        '
        DataGridViewCellStyle75.Format = "N2"
        Me.DataGridViewTextBoxColumn20.DefaultCellStyle = DataGridViewCellStyle75
        Me.DataGridViewTextBoxColumn20.HeaderText = "IGST Amt"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        '
        'DataGridViewTextBoxColumn21
        '
        DataGridViewCellStyle76.Format = "N2"
        Me.DataGridViewTextBoxColumn21.DefaultCellStyle = DataGridViewCellStyle76
        Me.DataGridViewTextBoxColumn21.HeaderText = "ItemDiscount"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        '
        'DataGridViewTextBoxColumn22
        '
        DataGridViewCellStyle77.Format = "N2"
        Me.DataGridViewTextBoxColumn22.DefaultCellStyle = DataGridViewCellStyle77
        Me.DataGridViewTextBoxColumn22.HeaderText = "DutyTax%"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        '
        'DataGridViewTextBoxColumn23
        '
        DataGridViewCellStyle78.Format = "N2"
        Me.DataGridViewTextBoxColumn23.DefaultCellStyle = DataGridViewCellStyle78
        Me.DataGridViewTextBoxColumn23.HeaderText = "DutyTax"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        '
        'DataGridViewTextBoxColumn24
        '
        DataGridViewCellStyle79.Format = "N2"
        Me.DataGridViewTextBoxColumn24.DefaultCellStyle = DataGridViewCellStyle79
        Me.DataGridViewTextBoxColumn24.HeaderText = "Freight"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.ReadOnly = True
        '
        'DataGridViewTextBoxColumn25
        '
        DataGridViewCellStyle47.Format = "N2"
        Me.DataGridViewTextBoxColumn25.DefaultCellStyle = DataGridViewCellStyle47
        Me.DataGridViewTextBoxColumn25.HeaderText = "Tot_Discount"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.ReadOnly = True
        '
        'DataGridViewTextBoxColumn26
        '
        DataGridViewCellStyle48.Format = "N2"
        Me.DataGridViewTextBoxColumn26.DefaultCellStyle = DataGridViewCellStyle48
        Me.DataGridViewTextBoxColumn26.HeaderText = "EdCess%"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.ReadOnly = True
        '
        'DataGridViewTextBoxColumn27
        '
        DataGridViewCellStyle49.Format = "N2"
        Me.DataGridViewTextBoxColumn27.DefaultCellStyle = DataGridViewCellStyle49
        Me.DataGridViewTextBoxColumn27.HeaderText = "EdCess"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.ReadOnly = True
        Me.DataGridViewTextBoxColumn27.Visible = False
        '
        'DataGridViewTextBoxColumn28
        '
        DataGridViewCellStyle50.Format = "N2"
        Me.DataGridViewTextBoxColumn28.DefaultCellStyle = DataGridViewCellStyle50
        Me.DataGridViewTextBoxColumn28.HeaderText = "HedCess%"
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.ReadOnly = True
        Me.DataGridViewTextBoxColumn28.Visible = False
        '
        'DataGridViewTextBoxColumn29
        '
        DataGridViewCellStyle51.Format = "N2"
        Me.DataGridViewTextBoxColumn29.DefaultCellStyle = DataGridViewCellStyle51
        Me.DataGridViewTextBoxColumn29.HeaderText = "HedCess"
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        Me.DataGridViewTextBoxColumn29.ReadOnly = True
        Me.DataGridViewTextBoxColumn29.Visible = False
        '
        'DataGridViewTextBoxColumn30
        '
        DataGridViewCellStyle52.Format = "N2"
        DataGridViewCellStyle52.NullValue = Nothing
        Me.DataGridViewTextBoxColumn30.DefaultCellStyle = DataGridViewCellStyle52
        Me.DataGridViewTextBoxColumn30.HeaderText = "Tot_Tax"
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        Me.DataGridViewTextBoxColumn30.ReadOnly = True
        '
        'DataGridViewTextBoxColumn31
        '
        DataGridViewCellStyle53.Format = "N2"
        DataGridViewCellStyle53.NullValue = Nothing
        Me.DataGridViewTextBoxColumn31.DefaultCellStyle = DataGridViewCellStyle53
        Me.DataGridViewTextBoxColumn31.HeaderText = "RoundOff"
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        Me.DataGridViewTextBoxColumn31.ReadOnly = True
        Me.DataGridViewTextBoxColumn31.Visible = False
        '
        'DataGridViewTextBoxColumn32
        '
        DataGridViewCellStyle54.Format = "N2"
        Me.DataGridViewTextBoxColumn32.DefaultCellStyle = DataGridViewCellStyle54
        Me.DataGridViewTextBoxColumn32.HeaderText = "Netvalue"
        Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        Me.DataGridViewTextBoxColumn32.ReadOnly = True
        '
        'DataGridViewTextBoxColumn33
        '
        DataGridViewCellStyle55.Format = "d"
        DataGridViewCellStyle55.NullValue = Nothing
        Me.DataGridViewTextBoxColumn33.DefaultCellStyle = DataGridViewCellStyle55
        Me.DataGridViewTextBoxColumn33.HeaderText = "PNO"
        Me.DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        Me.DataGridViewTextBoxColumn33.ReadOnly = True
        Me.DataGridViewTextBoxColumn33.Visible = False
        '
        'DataGridViewTextBoxColumn34
        '
        Me.DataGridViewTextBoxColumn34.HeaderText = "TIN"
        Me.DataGridViewTextBoxColumn34.Name = "DataGridViewTextBoxColumn34"
        Me.DataGridViewTextBoxColumn34.ReadOnly = True
        '
        'DataGridViewTextBoxColumn35
        '
        Me.DataGridViewTextBoxColumn35.HeaderText = "State"
        Me.DataGridViewTextBoxColumn35.Name = "DataGridViewTextBoxColumn35"
        Me.DataGridViewTextBoxColumn35.ReadOnly = True
        '
        'DataGridViewTextBoxColumn36
        '
        Me.DataGridViewTextBoxColumn36.HeaderText = "Gst"
        Me.DataGridViewTextBoxColumn36.Name = "DataGridViewTextBoxColumn36"
        Me.DataGridViewTextBoxColumn36.ReadOnly = True
        '
        'DataGridViewTextBoxColumn37
        '
        Me.DataGridViewTextBoxColumn37.HeaderText = "Category"
        Me.DataGridViewTextBoxColumn37.Name = "DataGridViewTextBoxColumn37"
        Me.DataGridViewTextBoxColumn37.ReadOnly = True
        '
        'DataGridViewTextBoxColumn38
        '
        Me.DataGridViewTextBoxColumn38.HeaderText = "Company"
        Me.DataGridViewTextBoxColumn38.Name = "DataGridViewTextBoxColumn38"
        Me.DataGridViewTextBoxColumn38.ReadOnly = True
        '
        'DataGridViewTextBoxColumn39
        '
        Me.DataGridViewTextBoxColumn39.HeaderText = "Item"
        Me.DataGridViewTextBoxColumn39.Name = "DataGridViewTextBoxColumn39"
        Me.DataGridViewTextBoxColumn39.ReadOnly = True
        '
        'DataGridViewTextBoxColumn40
        '
        Me.DataGridViewTextBoxColumn40.HeaderText = "Subcategory"
        Me.DataGridViewTextBoxColumn40.Name = "DataGridViewTextBoxColumn40"
        Me.DataGridViewTextBoxColumn40.ReadOnly = True
        '
        'DataGridViewTextBoxColumn41
        '
        Me.DataGridViewTextBoxColumn41.HeaderText = "HSN Code"
        Me.DataGridViewTextBoxColumn41.Name = "DataGridViewTextBoxColumn41"
        Me.DataGridViewTextBoxColumn41.ReadOnly = True
        '
        'DataGridViewTextBoxColumn42
        '
        Me.DataGridViewTextBoxColumn42.HeaderText = "Batch"
        Me.DataGridViewTextBoxColumn42.Name = "DataGridViewTextBoxColumn42"
        Me.DataGridViewTextBoxColumn42.ReadOnly = True
        '
        'DataGridViewTextBoxColumn43
        '
        DataGridViewCellStyle1.Format = "N2"
        Me.DataGridViewTextBoxColumn43.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewTextBoxColumn43.HeaderText = "Qty"
        Me.DataGridViewTextBoxColumn43.Name = "DataGridViewTextBoxColumn43"
        Me.DataGridViewTextBoxColumn43.ReadOnly = True
        '
        'DataGridViewTextBoxColumn44
        '
        DataGridViewCellStyle2.Format = "N2"
        Me.DataGridViewTextBoxColumn44.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn44.HeaderText = "UnitPrice"
        Me.DataGridViewTextBoxColumn44.Name = "DataGridViewTextBoxColumn44"
        Me.DataGridViewTextBoxColumn44.ReadOnly = True
        '
        'DataGridViewTextBoxColumn45
        '
        DataGridViewCellStyle3.Format = "N2"
        Me.DataGridViewTextBoxColumn45.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn45.HeaderText = "Taxable"
        Me.DataGridViewTextBoxColumn45.Name = "DataGridViewTextBoxColumn45"
        Me.DataGridViewTextBoxColumn45.ReadOnly = True
        '
        'DataGridViewTextBoxColumn46
        '
        DataGridViewCellStyle4.Format = "N2"
        Me.DataGridViewTextBoxColumn46.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn46.HeaderText = "CGST %"
        Me.DataGridViewTextBoxColumn46.Name = "DataGridViewTextBoxColumn46"
        Me.DataGridViewTextBoxColumn46.ReadOnly = True
        '
        'DataGridViewTextBoxColumn47
        '
        DataGridViewCellStyle6.Format = "N2"
        Me.DataGridViewTextBoxColumn47.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn47.HeaderText = "CGST Amt"
        Me.DataGridViewTextBoxColumn47.Name = "DataGridViewTextBoxColumn47"
        Me.DataGridViewTextBoxColumn47.ReadOnly = True
        '
        'DataGridViewTextBoxColumn48
        '
        DataGridViewCellStyle10.Format = "N2"
        Me.DataGridViewTextBoxColumn48.DefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridViewTextBoxColumn48.HeaderText = "SGST %"
        Me.DataGridViewTextBoxColumn48.Name = "DataGridViewTextBoxColumn48"
        Me.DataGridViewTextBoxColumn48.ReadOnly = True
        '
        'DataGridViewTextBoxColumn49
        '
        DataGridViewCellStyle11.Format = "N2"
        Me.DataGridViewTextBoxColumn49.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewTextBoxColumn49.HeaderText = "SGST Amt"
        Me.DataGridViewTextBoxColumn49.Name = "DataGridViewTextBoxColumn49"
        Me.DataGridViewTextBoxColumn49.ReadOnly = True
        '
        'DataGridViewTextBoxColumn50
        '
        DataGridViewCellStyle22.Format = "N2"
        Me.DataGridViewTextBoxColumn50.DefaultCellStyle = DataGridViewCellStyle22
        Me.DataGridViewTextBoxColumn50.HeaderText = "IGST %"
        Me.DataGridViewTextBoxColumn50.Name = "DataGridViewTextBoxColumn50"
        Me.DataGridViewTextBoxColumn50.ReadOnly = True
        '
        'DataGridViewTextBoxColumn51
        '
        DataGridViewCellStyle23.Format = "N2"
        Me.DataGridViewTextBoxColumn51.DefaultCellStyle = DataGridViewCellStyle23
        Me.DataGridViewTextBoxColumn51.HeaderText = "IGST Amt"
        Me.DataGridViewTextBoxColumn51.Name = "DataGridViewTextBoxColumn51"
        Me.DataGridViewTextBoxColumn51.ReadOnly = True
        '
        'DataGridViewTextBoxColumn52
        '
        DataGridViewCellStyle12.Format = "N2"
        Me.DataGridViewTextBoxColumn52.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewTextBoxColumn52.HeaderText = "ItemDiscount"
        Me.DataGridViewTextBoxColumn52.Name = "DataGridViewTextBoxColumn52"
        Me.DataGridViewTextBoxColumn52.ReadOnly = True
        '
        'DataGridViewTextBoxColumn53
        '
        DataGridViewCellStyle13.Format = "N2"
        Me.DataGridViewTextBoxColumn53.DefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridViewTextBoxColumn53.HeaderText = "DutyTax%"
        Me.DataGridViewTextBoxColumn53.Name = "DataGridViewTextBoxColumn53"
        Me.DataGridViewTextBoxColumn53.ReadOnly = True
        '
        'DataGridViewTextBoxColumn54
        '
        DataGridViewCellStyle24.Format = "N2"
        Me.DataGridViewTextBoxColumn54.DefaultCellStyle = DataGridViewCellStyle24
        Me.DataGridViewTextBoxColumn54.HeaderText = "DutyTax"
        Me.DataGridViewTextBoxColumn54.Name = "DataGridViewTextBoxColumn54"
        Me.DataGridViewTextBoxColumn54.ReadOnly = True
        '
        'DataGridViewTextBoxColumn55
        '
        DataGridViewCellStyle25.Format = "N2"
        Me.DataGridViewTextBoxColumn55.DefaultCellStyle = DataGridViewCellStyle25
        Me.DataGridViewTextBoxColumn55.HeaderText = "Freight"
        Me.DataGridViewTextBoxColumn55.Name = "DataGridViewTextBoxColumn55"
        Me.DataGridViewTextBoxColumn55.ReadOnly = True
        '
        'DataGridViewTextBoxColumn56
        '
        DataGridViewCellStyle26.Format = "N2"
        Me.DataGridViewTextBoxColumn56.DefaultCellStyle = DataGridViewCellStyle26
        Me.DataGridViewTextBoxColumn56.HeaderText = "Tot_Discount"
        Me.DataGridViewTextBoxColumn56.Name = "DataGridViewTextBoxColumn56"
        Me.DataGridViewTextBoxColumn56.ReadOnly = True
        '
        'DataGridViewTextBoxColumn57
        '
        DataGridViewCellStyle27.Format = "N2"
        Me.DataGridViewTextBoxColumn57.DefaultCellStyle = DataGridViewCellStyle27
        Me.DataGridViewTextBoxColumn57.HeaderText = "EdCess%"
        Me.DataGridViewTextBoxColumn57.Name = "DataGridViewTextBoxColumn57"
        Me.DataGridViewTextBoxColumn57.ReadOnly = True
        '
        'DataGridViewTextBoxColumn58
        '
        DataGridViewCellStyle28.Format = "N2"
        Me.DataGridViewTextBoxColumn58.DefaultCellStyle = DataGridViewCellStyle28
        Me.DataGridViewTextBoxColumn58.HeaderText = "EdCess"
        Me.DataGridViewTextBoxColumn58.Name = "DataGridViewTextBoxColumn58"
        Me.DataGridViewTextBoxColumn58.ReadOnly = True
        '
        'DataGridViewTextBoxColumn59
        '
        DataGridViewCellStyle56.Format = "N2"
        Me.DataGridViewTextBoxColumn59.DefaultCellStyle = DataGridViewCellStyle56
        Me.DataGridViewTextBoxColumn59.HeaderText = "HedCess%"
        Me.DataGridViewTextBoxColumn59.Name = "DataGridViewTextBoxColumn59"
        Me.DataGridViewTextBoxColumn59.ReadOnly = True
        '
        'DataGridViewTextBoxColumn60
        '
        DataGridViewCellStyle57.Format = "N2"
        Me.DataGridViewTextBoxColumn60.DefaultCellStyle = DataGridViewCellStyle57
        Me.DataGridViewTextBoxColumn60.HeaderText = "HedCess"
        Me.DataGridViewTextBoxColumn60.Name = "DataGridViewTextBoxColumn60"
        Me.DataGridViewTextBoxColumn60.ReadOnly = True
        '
        'DataGridViewTextBoxColumn61
        '
        DataGridViewCellStyle58.Format = "N2"
        DataGridViewCellStyle58.NullValue = Nothing
        Me.DataGridViewTextBoxColumn61.DefaultCellStyle = DataGridViewCellStyle58
        Me.DataGridViewTextBoxColumn61.HeaderText = "Tot_Tax"
        Me.DataGridViewTextBoxColumn61.Name = "DataGridViewTextBoxColumn61"
        Me.DataGridViewTextBoxColumn61.ReadOnly = True
        '
        'DataGridViewTextBoxColumn62
        '
        DataGridViewCellStyle59.Format = "N2"
        DataGridViewCellStyle59.NullValue = Nothing
        Me.DataGridViewTextBoxColumn62.DefaultCellStyle = DataGridViewCellStyle59
        Me.DataGridViewTextBoxColumn62.HeaderText = "RoundOff"
        Me.DataGridViewTextBoxColumn62.Name = "DataGridViewTextBoxColumn62"
        Me.DataGridViewTextBoxColumn62.ReadOnly = True
        '
        'DataGridViewTextBoxColumn63
        '
        DataGridViewCellStyle60.Format = "N2"
        Me.DataGridViewTextBoxColumn63.DefaultCellStyle = DataGridViewCellStyle60
        Me.DataGridViewTextBoxColumn63.HeaderText = "Netvalue"
        Me.DataGridViewTextBoxColumn63.Name = "DataGridViewTextBoxColumn63"
        Me.DataGridViewTextBoxColumn63.ReadOnly = True
        '
        'DataGridViewTextBoxColumn64
        '
        DataGridViewCellStyle61.Format = "N2"
        Me.DataGridViewTextBoxColumn64.DefaultCellStyle = DataGridViewCellStyle61
        Me.DataGridViewTextBoxColumn64.HeaderText = "PNO"
        Me.DataGridViewTextBoxColumn64.Name = "DataGridViewTextBoxColumn64"
        Me.DataGridViewTextBoxColumn64.ReadOnly = True
        Me.DataGridViewTextBoxColumn64.Visible = False
        '
        'DataGridViewTextBoxColumn65
        '
        DataGridViewCellStyle62.Format = "N2"
        DataGridViewCellStyle62.NullValue = Nothing
        Me.DataGridViewTextBoxColumn65.DefaultCellStyle = DataGridViewCellStyle62
        Me.DataGridViewTextBoxColumn65.HeaderText = "Type"
        Me.DataGridViewTextBoxColumn65.Name = "DataGridViewTextBoxColumn65"
        Me.DataGridViewTextBoxColumn65.ReadOnly = True
        Me.DataGridViewTextBoxColumn65.Visible = False
        '
        'DataGridViewTextBoxColumn66
        '
        DataGridViewCellStyle63.Format = "N2"
        Me.DataGridViewTextBoxColumn66.DefaultCellStyle = DataGridViewCellStyle63
        Me.DataGridViewTextBoxColumn66.HeaderText = "Type"
        Me.DataGridViewTextBoxColumn66.Name = "DataGridViewTextBoxColumn66"
        Me.DataGridViewTextBoxColumn66.ReadOnly = True
        '
        'DataGridViewTextBoxColumn67
        '
        DataGridViewCellStyle64.Format = "N2"
        DataGridViewCellStyle64.NullValue = Nothing
        Me.DataGridViewTextBoxColumn67.DefaultCellStyle = DataGridViewCellStyle64
        Me.DataGridViewTextBoxColumn67.HeaderText = "PNO"
        Me.DataGridViewTextBoxColumn67.Name = "DataGridViewTextBoxColumn67"
        Me.DataGridViewTextBoxColumn67.ReadOnly = True
        Me.DataGridViewTextBoxColumn67.Visible = False
        '
        'DataGridViewTextBoxColumn68
        '
        DataGridViewCellStyle65.Format = "N2"
        Me.DataGridViewTextBoxColumn68.DefaultCellStyle = DataGridViewCellStyle65
        Me.DataGridViewTextBoxColumn68.HeaderText = "Type"
        Me.DataGridViewTextBoxColumn68.Name = "DataGridViewTextBoxColumn68"
        Me.DataGridViewTextBoxColumn68.ReadOnly = True
        '
        'DataGridViewTextBoxColumn69
        '
        DataGridViewCellStyle66.Format = "N2"
        Me.DataGridViewTextBoxColumn69.DefaultCellStyle = DataGridViewCellStyle66
        Me.DataGridViewTextBoxColumn69.HeaderText = "PNO"
        Me.DataGridViewTextBoxColumn69.Name = "DataGridViewTextBoxColumn69"
        Me.DataGridViewTextBoxColumn69.Visible = False
        '
        'DataGridViewTextBoxColumn70
        '
        Me.DataGridViewTextBoxColumn70.HeaderText = "Type"
        Me.DataGridViewTextBoxColumn70.Name = "DataGridViewTextBoxColumn70"
        Me.DataGridViewTextBoxColumn70.Visible = False
        '
        'DataGridViewTextBoxColumn71
        '
        Me.DataGridViewTextBoxColumn71.HeaderText = "Type"
        Me.DataGridViewTextBoxColumn71.Name = "DataGridViewTextBoxColumn71"
        '
        'gstUtemwiseRep
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(909, 486)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Cambria", 12.0!)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "gstUtemwiseRep"
        Me.Text = "Tax Report GST Based-Itemwise"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.dgv1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
