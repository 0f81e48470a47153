Partial Public Class report8bdataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class All_Bill_Master1DataTable
        Inherits Global.System.Data.TypedTableBase(Of All_Bill_Master1Row)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property nosColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnos
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Total1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotal1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property statusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnstatus
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property company1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columncompany1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property address1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnaddress1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property phone1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnphone1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property mobileColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmobile
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tinColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntin
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property cstColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncst
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property emailColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnemail
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AddressColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAddress
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property pcsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpcs
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property textileColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntextile
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property batchcodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbatchcode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property subcategoryColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsubcategory
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CaptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCaption
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property roundoffColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnroundoff
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property decnoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndecno
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property BillTypeInPrintColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBillTypeInPrint
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property forcomColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnforcom
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property gsd_noColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columngsd_no
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CGSTperColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCGSTper
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CGSTamtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCGSTamt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SGSTperColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSGSTper
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SGSTamtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSGSTamt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As All_Bill_Master1Row
            Get
                Return CType(Me.Rows(index),All_Bill_Master1Row)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddAll_Bill_Master1Row(ByVal row As All_Bill_Master1Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddAll_Bill_Master1Row( _
                    ByVal Bill_No As String,  _
                    ByVal Cus_name As String,  _
                    ByVal Cus_tin As String,  _
                    ByVal Cus_Cst As String,  _
                    ByVal BILL_DATE As Date,  _
                    ByVal company As String,  _
                    ByVal Item_name As String,  _
                    ByVal Tax As Double,  _
                    ByVal Qty As Double,  _
                    ByVal Unit_Price As Decimal,  _
                    ByVal Tax_Amt As Decimal,  _
                    ByVal Total As Decimal,  _
                    ByVal SubTotal As Decimal,  _
                    ByVal Vat_AmOUNT As Decimal,  _
                    ByVal Cess_amount As Decimal,  _
                    ByVal Grant_Total As Decimal,  _
                    ByVal Discount As Decimal,  _
                    ByVal GrantTotal1 As Decimal,  _
                    ByVal dis As Decimal,  _
                    ByVal Taxable As Decimal,  _
                    ByVal tindetails As String,  _
                    ByVal nos As Double,  _
                    ByVal rate As Decimal,  _
                    ByVal Total1 As Decimal,  _
                    ByVal status As Boolean,  _
                    ByVal company1 As String,  _
                    ByVal address1 As String,  _
                    ByVal phone1 As String,  _
                    ByVal mobile As String,  _
                    ByVal tin As String,  _
                    ByVal cst As String,  _
                    ByVal email As String,  _
                    ByVal Address As String,  _
                    ByVal pcs As Integer,  _
                    ByVal textile As String,  _
                    ByVal batchcode As String,  _
                    ByVal subcategory As String,  _
                    ByVal Caption As String,  _
                    ByVal roundoff As Decimal,  _
                    ByVal decno As Integer,  _
                    ByVal BillTypeInPrint As String,  _
                    ByVal forcom As String,  _
                    ByVal gsd_no As String,  _
                    ByVal CGSTper As Double,  _
                    ByVal CGSTamt As Decimal,  _
                    ByVal SGSTper As Double,  _
                    ByVal SGSTamt As Decimal) As All_Bill_Master1Row
            Dim rowAll_Bill_Master1Row As All_Bill_Master1Row = CType(Me.NewRow,All_Bill_Master1Row)
            Dim columnValuesArray() As Object = New Object() {Nothing, Bill_No, Nothing, Cus_name, Cus_tin, Cus_Cst, BILL_DATE, company, Item_name, Tax, Qty, Unit_Price, Tax_Amt, Total, SubTotal, Vat_AmOUNT, Cess_amount, Grant_Total, Discount, GrantTotal1, dis, Taxable, tindetails, nos, rate, Total1, status, company1, address1, phone1, mobile, tin, cst, email, Address, pcs, textile, batchcode, subcategory, Caption, roundoff, decno, BillTypeInPrint, forcom, gsd_no, CGSTper, CGSTamt, SGSTper, SGSTamt}
            rowAll_Bill_Master1Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowAll_Bill_Master1Row)
            Return rowAll_Bill_Master1Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As All_Bill_Master1DataTable = CType(MyBase.Clone,All_Bill_Master1DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New All_Bill_Master1DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnBill_Sl_No = MyBase.Columns("Bill_Sl_No")
            Me.columnBill_No = MyBase.Columns("Bill_No")
            Me.columnSl_no = MyBase.Columns("Sl_no")
            Me.columnCus_name = MyBase.Columns("Cus_name")
            Me.columnCus_tin = MyBase.Columns("Cus_tin")
            Me.columnCus_Cst = MyBase.Columns("Cus_Cst")
            Me.columnBILL_DATE = MyBase.Columns("BILL_DATE")
            Me.columncompany = MyBase.Columns("company")
            Me.columnItem_name = MyBase.Columns("Item_name")
            Me.columnTax = MyBase.Columns("Tax")
            Me.columnQty = MyBase.Columns("Qty")
            Me.columnUnit_Price = MyBase.Columns("Unit_Price")
            Me.columnTax_Amt = MyBase.Columns("Tax_Amt")
            Me.columnTotal = MyBase.Columns("Total")
            Me.columnSubTotal = MyBase.Columns("SubTotal")
            Me.columnVat_AmOUNT = MyBase.Columns("Vat_AmOUNT")
            Me.columnCess_amount = MyBase.Columns("Cess_amount")
            Me.columnGrant_Total = MyBase.Columns("Grant_Total")
            Me.columnDiscount = MyBase.Columns("Discount")
            Me.columnGrantTotal1 = MyBase.Columns("GrantTotal1")
            Me.columndis = MyBase.Columns("dis")
            Me.columnTaxable = MyBase.Columns("Taxable")
            Me.columntindetails = MyBase.Columns("tindetails")
            Me.columnnos = MyBase.Columns("nos")
            Me.columnrate = MyBase.Columns("rate")
            Me.columnTotal1 = MyBase.Columns("Total1")
            Me.columnstatus = MyBase.Columns("status")
            Me.columncompany1 = MyBase.Columns("company1")
            Me.columnaddress1 = MyBase.Columns("address1")
            Me.columnphone1 = MyBase.Columns("phone1")
            Me.columnmobile = MyBase.Columns("mobile")
            Me.columntin = MyBase.Columns("tin")
            Me.columncst = MyBase.Columns("cst")
            Me.columnemail = MyBase.Columns("email")
            Me.columnAddress = MyBase.Columns("Address")
            Me.columnpcs = MyBase.Columns("pcs")
            Me.columntextile = MyBase.Columns("textile")
            Me.columnbatchcode = MyBase.Columns("batchcode")
            Me.columnsubcategory = MyBase.Columns("subcategory")
            Me.columnCaption = MyBase.Columns("Caption")
            Me.columnroundoff = MyBase.Columns("roundoff")
            Me.columndecno = MyBase.Columns("decno")
            Me.columnBillTypeInPrint = MyBase.Columns("BillTypeInPrint")
            Me.columnforcom = MyBase.Columns("forcom")
            Me.columngsd_no = MyBase.Columns("gsd_no")
            Me.columnCGSTper = MyBase.Columns("CGSTper")
            Me.columnCGSTamt = MyBase.Columns("CGSTamt")
            Me.columnSGSTper = MyBase.Columns("SGSTper")
            Me.columnSGSTamt = MyBase.Columns("SGSTamt")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnBill_Sl_No = New Global.System.Data.DataColumn("Bill_Sl_No", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBill_Sl_No)
            Me.columnBill_No = New Global.System.Data.DataColumn("Bill_No", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBill_No)
            Me.columnSl_no = New Global.System.Data.DataColumn("Sl_no", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSl_no)
            Me.columnCus_name = New Global.System.Data.DataColumn("Cus_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCus_name)
            Me.columnCus_tin = New Global.System.Data.DataColumn("Cus_tin", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCus_tin)
            Me.columnCus_Cst = New Global.System.Data.DataColumn("Cus_Cst", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCus_Cst)
            Me.columnBILL_DATE = New Global.System.Data.DataColumn("BILL_DATE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBILL_DATE)
            Me.columncompany = New Global.System.Data.DataColumn("company", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncompany)
            Me.columnItem_name = New Global.System.Data.DataColumn("Item_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnItem_name)
            Me.columnTax = New Global.System.Data.DataColumn("Tax", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTax)
            Me.columnQty = New Global.System.Data.DataColumn("Qty", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQty)
            Me.columnUnit_Price = New Global.System.Data.DataColumn("Unit_Price", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnit_Price)
            Me.columnTax_Amt = New Global.System.Data.DataColumn("Tax_Amt", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTax_Amt)
            Me.columnTotal = New Global.System.Data.DataColumn("Total", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal)
            Me.columnSubTotal = New Global.System.Data.DataColumn("SubTotal", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSubTotal)
            Me.columnVat_AmOUNT = New Global.System.Data.DataColumn("Vat_AmOUNT", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVat_AmOUNT)
            Me.columnCess_amount = New Global.System.Data.DataColumn("Cess_amount", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCess_amount)
            Me.columnGrant_Total = New Global.System.Data.DataColumn("Grant_Total", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGrant_Total)
            Me.columnDiscount = New Global.System.Data.DataColumn("Discount", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDiscount)
            Me.columnGrantTotal1 = New Global.System.Data.DataColumn("GrantTotal1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGrantTotal1)
            Me.columndis = New Global.System.Data.DataColumn("dis", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndis)
            Me.columnTaxable = New Global.System.Data.DataColumn("Taxable", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTaxable)
            Me.columntindetails = New Global.System.Data.DataColumn("tindetails", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntindetails)
            Me.columnnos = New Global.System.Data.DataColumn("nos", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnos)
            Me.columnrate = New Global.System.Data.DataColumn("rate", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrate)
            Me.columnTotal1 = New Global.System.Data.DataColumn("Total1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal1)
            Me.columnstatus = New Global.System.Data.DataColumn("status", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnstatus)
            Me.columncompany1 = New Global.System.Data.DataColumn("company1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncompany1)
            Me.columnaddress1 = New Global.System.Data.DataColumn("address1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnaddress1)
            Me.columnphone1 = New Global.System.Data.DataColumn("phone1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnphone1)
            Me.columnmobile = New Global.System.Data.DataColumn("mobile", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmobile)
            Me.columntin = New Global.System.Data.DataColumn("tin", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntin)
            Me.columncst = New Global.System.Data.DataColumn("cst", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncst)
            Me.columnemail = New Global.System.Data.DataColumn("email", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnemail)
            Me.columnAddress = New Global.System.Data.DataColumn("Address", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAddress)
            Me.columnpcs = New Global.System.Data.DataColumn("pcs", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpcs)
            Me.columntextile = New Global.System.Data.DataColumn("textile", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntextile)
            Me.columnbatchcode = New Global.System.Data.DataColumn("batchcode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbatchcode)
            Me.columnsubcategory = New Global.System.Data.DataColumn("subcategory", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsubcategory)
            Me.columnCaption = New Global.System.Data.DataColumn("Caption", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCaption)
            Me.columnroundoff = New Global.System.Data.DataColumn("roundoff", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnroundoff)
            Me.columndecno = New Global.System.Data.DataColumn("decno", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndecno)
            Me.columnBillTypeInPrint = New Global.System.Data.DataColumn("BillTypeInPrint", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBillTypeInPrint)
            Me.columnforcom = New Global.System.Data.DataColumn("forcom", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnforcom)
            Me.columngsd_no = New Global.System.Data.DataColumn("gsd_no", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngsd_no)
            Me.columnCGSTper = New Global.System.Data.DataColumn("CGSTper", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCGSTper)
            Me.columnCGSTamt = New Global.System.Data.DataColumn("CGSTamt", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCGSTamt)
            Me.columnSGSTper = New Global.System.Data.DataColumn("SGSTper", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSGSTper)
            Me.columnSGSTamt = New Global.System.Data.DataColumn("SGSTamt", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSGSTamt)
            Me.columnBill_Sl_No.AutoIncrement = true
            Me.columnBill_Sl_No.AutoIncrementSeed = -1
            Me.columnBill_Sl_No.AutoIncrementStep = -1
            Me.columnBill_Sl_No.AllowDBNull = false
            Me.columnBill_Sl_No.ReadOnly = true
            Me.columnBill_No.MaxLength = 50
            Me.columnSl_no.AutoIncrement = true
            Me.columnSl_no.AutoIncrementSeed = -1
            Me.columnSl_no.AutoIncrementStep = -1
            Me.columnCus_name.MaxLength = 900
            Me.columnCus_tin.MaxLength = 100
            Me.columnCus_Cst.MaxLength = 100
            Me.columncompany.MaxLength = 50
            Me.columnItem_name.MaxLength = 300
            Me.columntindetails.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewAll_Bill_Master1Row() As All_Bill_Master1Row
            Return CType(Me.NewRow,All_Bill_Master1Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New All_Bill_Master1Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(All_Bill_Master1Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.All_Bill_Master1RowChangedEvent) Is Nothing) Then
                RaiseEvent All_Bill_Master1RowChanged(Me, New All_Bill_Master1RowChangeEvent(CType(e.Row,All_Bill_Master1Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.All_Bill_Master1RowChangingEvent) Is Nothing) Then
                RaiseEvent All_Bill_Master1RowChanging(Me, New All_Bill_Master1RowChangeEvent(CType(e.Row,All_Bill_Master1Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.All_Bill_Master1RowDeletedEvent) Is Nothing) Then
                RaiseEvent All_Bill_Master1RowDeleted(Me, New All_Bill_Master1RowChangeEvent(CType(e.Row,All_Bill_Master1Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.All_Bill_Master1RowDeletingEvent) Is Nothing) Then
                RaiseEvent All_Bill_Master1RowDeleting(Me, New All_Bill_Master1RowChangeEvent(CType(e.Row,All_Bill_Master1Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveAll_Bill_Master1Row(ByVal row As All_Bill_Master1Row)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
