Option Strict Off
Option Explicit On

Partial Public Class report8dataset
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class All_Bill_MasterDataTable
        Inherits Global.System.Data.TypedTableBase(Of All_Bill_MasterRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnBill_Sl_No = MyBase.Columns("Bill_Sl_No")
            Me.columnformtype = MyBase.Columns("formtype")
            Me.columnBill_No = MyBase.Columns("Bill_No")
            Me.columnSl_No = MyBase.Columns("Sl_No")
            Me.columnCus_name = MyBase.Columns("Cus_name")
            Me.columnCus_Tin = MyBase.Columns("Cus_Tin")
            Me.columnCus_Cst = MyBase.Columns("Cus_Cst")
            Me.columnBill_Date = MyBase.Columns("Bill_Date")
            Me.columncompany = MyBase.Columns("company")
            Me.columnItem_Name = MyBase.Columns("Item_Name")
            Me.columnTax = MyBase.Columns("Tax")
            Me.columnQty = MyBase.Columns("Qty")
            Me.columnUnit_Price = MyBase.Columns("Unit_Price")
            Me.columnTax_amt = MyBase.Columns("Tax_amt")
            Me.columnTotal = MyBase.Columns("Total")
            Me.columnSubTotal = MyBase.Columns("SubTotal")
            Me.columnVat_Amount = MyBase.Columns("Vat_Amount")
            Me.columnCess_Amount = MyBase.Columns("Cess_Amount")
            Me.columnGrant_Total = MyBase.Columns("Grant_Total")
            Me.columnDiscount = MyBase.Columns("Discount")
            Me.columnGrantTotal1 = MyBase.Columns("GrantTotal1")
            Me.columndis = MyBase.Columns("dis")
            Me.columntaxable = MyBase.Columns("taxable")
            Me.columnTotal1 = MyBase.Columns("Total1")
            Me.columntindetails = MyBase.Columns("tindetails")
            Me.columnnos = MyBase.Columns("nos")
            Me.columnrate = MyBase.Columns("rate")
            Me.columnAddress = MyBase.Columns("Address")
            Me.columnmrp = MyBase.Columns("mrp")
            Me.columnStatus = MyBase.Columns("Status")
            Me.columncompany1 = MyBase.Columns("company1")
            Me.columnaddress1 = MyBase.Columns("address1")
            Me.columnphone1 = MyBase.Columns("phone1")
            Me.columnmobile = MyBase.Columns("mobile")
            Me.columntin = MyBase.Columns("tin")
            Me.columncst = MyBase.Columns("cst")
            Me.columnemail = MyBase.Columns("email")
            Me.columnpcs = MyBase.Columns("pcs")
            Me.columnbatchcode = MyBase.Columns("batchcode")
            Me.columnsubcategory = MyBase.Columns("subcategory")
            Me.columnCaption = MyBase.Columns("Caption")
            Me.columnroundoff = MyBase.Columns("roundoff")
            Me.columndecno = MyBase.Columns("decno")
            Me.columnBillTypeInPrint = MyBase.Columns("BillTypeInPrint")
            Me.columnCashCredit = MyBase.Columns("CashCredit")
            Me.columnforcom = MyBase.Columns("forcom")
            Me.columngsd_no = MyBase.Columns("gsd_no")
            Me.columnCGSTper = MyBase.Columns("CGSTper")
            Me.columnCGSTamt = MyBase.Columns("CGSTamt")
            Me.columnSGSTper = MyBase.Columns("SGSTper")
            Me.columnSGSTamt = MyBase.Columns("SGSTamt")
            Me.columnIGSTper = MyBase.Columns("IGSTper")
            Me.columnIGSTamt = MyBase.Columns("IGSTamt")
            Me.columnremarks = MyBase.Columns("Remarks")
            Me.columnfreight = MyBase.Columns("freight")
            Me.columncgstprint = MyBase.Columns("cgstprint")
            Me.columnsgstprint = MyBase.Columns("sgstprint")
            Me.columncgsttot = MyBase.Columns("cgsttot")
            Me.columnsgsttot = MyBase.Columns("sgsttot")
            Me.columnbox_pcs = MyBase.Columns("box_pcs")
            Me.columncess_new = MyBase.Columns("cess_new")
            Me.columnNum2Words = MyBase.Columns("Num2Words")
            Me.columnfina_year = MyBase.Columns("fina_year")
            Me.columnlogo = MyBase.Columns("logo")
            Me.columnbcess = MyBase.Columns("bcess")
            Me.columnpurseal = MyBase.Columns("purseal")
            Me.columnupicode = MyBase.Columns("upicode")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnBill_Sl_No = New Global.System.Data.DataColumn("Bill_Sl_No", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBill_Sl_No)
            Me.columnformtype = New Global.System.Data.DataColumn("formtype", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnformtype)
            Me.columnBill_No = New Global.System.Data.DataColumn("Bill_No", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBill_No)
            Me.columnSl_No = New Global.System.Data.DataColumn("Sl_No", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSl_No)
            Me.columnCus_name = New Global.System.Data.DataColumn("Cus_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCus_name)
            Me.columnCus_Tin = New Global.System.Data.DataColumn("Cus_Tin", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCus_Tin)
            Me.columnCus_Cst = New Global.System.Data.DataColumn("Cus_Cst", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCus_Cst)
            Me.columnBill_Date = New Global.System.Data.DataColumn("Bill_Date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBill_Date)
            Me.columncompany = New Global.System.Data.DataColumn("company", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncompany)
            Me.columnItem_Name = New Global.System.Data.DataColumn("Item_Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnItem_Name)
            Me.columnTax = New Global.System.Data.DataColumn("Tax", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTax)
            Me.columnQty = New Global.System.Data.DataColumn("Qty", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQty)
            Me.columnUnit_Price = New Global.System.Data.DataColumn("Unit_Price", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnit_Price)
            Me.columnTax_amt = New Global.System.Data.DataColumn("Tax_amt", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTax_amt)
            Me.columnTotal = New Global.System.Data.DataColumn("Total", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal)
            Me.columnSubTotal = New Global.System.Data.DataColumn("SubTotal", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSubTotal)
            Me.columnVat_Amount = New Global.System.Data.DataColumn("Vat_Amount", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVat_Amount)
            Me.columnCess_Amount = New Global.System.Data.DataColumn("Cess_Amount", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCess_Amount)
            Me.columnGrant_Total = New Global.System.Data.DataColumn("Grant_Total", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGrant_Total)
            Me.columnDiscount = New Global.System.Data.DataColumn("Discount", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDiscount)
            Me.columnGrantTotal1 = New Global.System.Data.DataColumn("GrantTotal1", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGrantTotal1)
            Me.columndis = New Global.System.Data.DataColumn("dis", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndis)
            Me.columntaxable = New Global.System.Data.DataColumn("taxable", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntaxable)
            Me.columnTotal1 = New Global.System.Data.DataColumn("Total1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal1)
            Me.columntindetails = New Global.System.Data.DataColumn("tindetails", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntindetails)
            Me.columnnos = New Global.System.Data.DataColumn("nos", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnos)
            Me.columnrate = New Global.System.Data.DataColumn("rate", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrate)
            Me.columnAddress = New Global.System.Data.DataColumn("Address", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAddress)
            Me.columnmrp = New Global.System.Data.DataColumn("mrp", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmrp)
            Me.columnStatus = New Global.System.Data.DataColumn("Status", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatus)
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
            Me.columnpcs = New Global.System.Data.DataColumn("pcs", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpcs)
            Me.columnbatchcode = New Global.System.Data.DataColumn("batchcode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbatchcode)
            Me.columnsubcategory = New Global.System.Data.DataColumn("subcategory", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsubcategory)
            Me.columnCaption = New Global.System.Data.DataColumn("Caption", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCaption)
            Me.columnroundoff = New Global.System.Data.DataColumn("roundoff", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnroundoff)
            Me.columndecno = New Global.System.Data.DataColumn("decno", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndecno)
            Me.columnBillTypeInPrint = New Global.System.Data.DataColumn("BillTypeInPrint", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBillTypeInPrint)
            Me.columnCashCredit = New Global.System.Data.DataColumn("CashCredit", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCashCredit)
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
            Me.columnIGSTper = New Global.System.Data.DataColumn("IGSTper", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIGSTper)
            Me.columnIGSTamt = New Global.System.Data.DataColumn("IGSTamt", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIGSTamt)
            Me.columnremarks = New Global.System.Data.DataColumn("Remarks", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.columnremarks.ExtendedProperties.Add("Generator_ColumnPropNameInRow", "remarks")
            Me.columnremarks.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "remarksColumn")
            Me.columnremarks.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columnremarks")
            Me.columnremarks.ExtendedProperties.Add("Generator_UserColumnName", "Remarks")
            MyBase.Columns.Add(Me.columnremarks)
            Me.columnfreight = New Global.System.Data.DataColumn("freight", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfreight)
            Me.columncgstprint = New Global.System.Data.DataColumn("cgstprint", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncgstprint)
            Me.columnsgstprint = New Global.System.Data.DataColumn("sgstprint", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsgstprint)
            Me.columncgsttot = New Global.System.Data.DataColumn("cgsttot", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncgsttot)
            Me.columnsgsttot = New Global.System.Data.DataColumn("sgsttot", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsgsttot)
            Me.columnbox_pcs = New Global.System.Data.DataColumn("box_pcs", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbox_pcs)
            Me.columncess_new = New Global.System.Data.DataColumn("cess_new", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncess_new)
            Me.columnNum2Words = New Global.System.Data.DataColumn("Num2Words", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNum2Words)
            Me.columnfina_year = New Global.System.Data.DataColumn("fina_year", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfina_year)
            Me.columnlogo = New Global.System.Data.DataColumn("logo", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlogo)
            Me.columnbcess = New Global.System.Data.DataColumn("bcess", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbcess)
            Me.columnpurseal = New Global.System.Data.DataColumn("purseal", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpurseal)
            Me.columnupicode = New Global.System.Data.DataColumn("upicode", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnupicode)
            Me.columnBill_Sl_No.AutoIncrement = true
            Me.columnBill_Sl_No.AutoIncrementSeed = -1
            Me.columnBill_Sl_No.AutoIncrementStep = -1
            Me.columnBill_Sl_No.AllowDBNull = false
            Me.columnBill_Sl_No.ReadOnly = true
            Me.columnformtype.MaxLength = 5000
            Me.columnBill_No.MaxLength = 50
            Me.columnSl_No.AutoIncrement = true
            Me.columnSl_No.AutoIncrementSeed = -1
            Me.columnSl_No.AutoIncrementStep = -1
            Me.columnCus_name.MaxLength = 500
            Me.columnCus_Tin.MaxLength = 5000
            Me.columnCus_Cst.MaxLength = 5000
            Me.columncompany.MaxLength = 50
            Me.columnItem_Name.MaxLength = 100
            Me.columntindetails.MaxLength = 50
            Me.columnAddress.MaxLength = 500
            Me.columnStatus.AllowDBNull = false
            Me.columnsgsttot.DefaultValue = CType(0,Double)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewAll_Bill_MasterRow() As All_Bill_MasterRow
            Return CType(Me.NewRow,All_Bill_MasterRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New All_Bill_MasterRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(All_Bill_MasterRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent All_Bill_MasterRowChanged(Me, New All_Bill_MasterRowChangeEvent(CType(e.Row,All_Bill_MasterRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent All_Bill_MasterRowChanging(Me, New All_Bill_MasterRowChangeEvent(CType(e.Row,All_Bill_MasterRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent All_Bill_MasterRowDeleted(Me, New All_Bill_MasterRowChangeEvent(CType(e.Row,All_Bill_MasterRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent All_Bill_MasterRowDeleting(Me, New All_Bill_MasterRowChangeEvent(CType(e.Row,All_Bill_MasterRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveAll_Bill_MasterRow(ByVal row As All_Bill_MasterRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As report8dataset = New report8dataset()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "All_Bill_MasterDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
        
        Private Sub All_Bill_MasterDataTable_ColumnChanging(ByVal sender As Object, ByVal e As Global.System.Data.DataColumnChangeEventArgs)
            If (e.Column.ColumnName = Me.decnoColumn.ColumnName) Then
            End If
        End Sub
        
        Private Sub All_Bill_MasterDataTable_All_Bill_MasterRowChanging(ByVal sender As Object, ByVal e As All_Bill_MasterRowChangeEvent)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class TermsDataTable
        Inherits Global.System.Data.TypedTableBase(Of TermsRow)
        
        Private columnform8 As Global.System.Data.DataColumn
        
        Private columnform8b As Global.System.Data.DataColumn
        
        Private columnterms1 As Global.System.Data.DataColumn
        
        Private columnterms2 As Global.System.Data.DataColumn
        
        Private columnterms3 As Global.System.Data.DataColumn
        
        Private columnterms4 As Global.System.Data.DataColumn
        
        Private columnterms5 As Global.System.Data.DataColumn
        
        Private columnbank As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Terms"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property form8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnform8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property form8bColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnform8b
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property terms1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnterms1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property terms2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnterms2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property terms3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnterms3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property terms4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnterms4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property terms5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnterms5
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event TermsRowChanging As TermsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event TermsRowChanged As TermsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event TermsRowDeleting As TermsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event TermsRowDeleted As TermsRowChangeEventHandler
        
    End Class
    
End Class
