' Data-access helpers for sales entry that run against SQL Server through the shared connection
' con.dupcon. One method writes a salesdetails row on a connection and transaction supplied by the
' caller. The other writer adds a salesaccounts row on con.dupcon, outside any transaction. The
' readers look up stock and item rows by barcode or serial, read per-company invoice start numbers
' and a named column from Companymaster for com.fetch_company, and load simple lists and tables.
' Most readers open con.dupcon if it is closed and always close it afterwards, whatever its state
' on entry; getitemcompanyduplicatebcode1, loadsubcategoryduplicate and loaditemsduplicatescat1
' neither open nor close it, so they must be called while it is already open.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports MySql.Data.MySqlClient
Partial Public Class operations
    'DUPLICATE ENTRY DETAILS  INSERTED WITH BAR CODE


    Public Function insertsalesdetailsduplicatebarcode(ByVal invoiceno As String, ByVal itemslno As Integer, ByVal company As String, ByVal item As String, ByVal qty As Double, ByVal rack As String, ByVal up As Double, ByVal taxpercent As Double, ByVal netvalue As Double, ByVal taxamt As Double, ByVal total As Double, ByVal sop As Date, ByVal bcode As String, ByVal ventor As String, ByVal fyear As String, ByVal barcode As String, ByVal tax_type As String, ByVal mrp As Double, ByVal subcategory As String, ByVal nos As Double, ByVal pcs As Double, ByVal discount As Double, ByVal companyname As String, ByVal uid As String, ByVal macid As String, ByVal freeqty As String, ByVal taxableval As Double, ByVal Extaxper As Double, ByVal ExTax As Double, ByVal SlNo As String, ByVal CGSTper As Double, ByVal CGSTamt As Double, ByVal SGSTper As Double, ByVal SGSTamt As Double, ByVal itemcode As String, ByVal s_qty As Double, ByVal s_unit As String, ByVal cess As Double, ByVal route As String, ByVal bonus As Double, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As Integer
        ' Writes one invoice line with 40 columns and returns the affected-row count from
        ' ExecuteNonQuery. It uses only con1 and trans, never touching con.dupcon, so the caller
        ' must have con1 open and must commit or roll back trans. Parameters are matched by name,
        ' so the order in which they are added below does not have to follow the column list.
        Dim cmd = New SqlClient.SqlCommand("insert into salesdetails(invoiceno,itemslno,company,item,qty,rack,up,taxpercent,netvalue,taxamt,total,SOP,bcode,ventor,fina_year,barcode,tax_type,mrp1,subcategory,nos,pcs,discount,companyname,uid,macid,FreeQty,taxableval,ExTaxper,ExTax,battery_slno,CGSTper,CGSTamt,SGSTper,SGSTamt,itemcode,s_qty,s_unit,cess,route,bonus)values(@invoiceno,@itemslno,@company,@item,@qty,@rack,@up,@taxpercent,@netvalue,@taxamt,@total,@SOP,@bcode,@ventor,@fina_year,@barcode,@tax_type,@mrp1,@subcategory,@nos,@pcs,@discount,@companyname,@uid,@macid,@FreeQty,@taxableval,@ExTaxper,@ExTax,@battery_slno,@CGSTper,@CGSTamt,@SGSTper,@SGSTamt,@itemcode,@s_qty,@s_unit,@cess,@route,@bonus)", con1, trans)
        Dim param, param1, param2, param3, param4, param5, param6, param7 As SqlParameter
        param = cmd.Parameters.Add("@invoiceno", SqlDbType.VarChar, 50)
        param.Value = invoiceno
        param1 = cmd.Parameters.Add("@itemslno", SqlDbType.BigInt, 300)
        param1.Value = itemslno
        param2 = cmd.Parameters.Add("@company", SqlDbType.VarChar, 300)
        param2.Value = company
        param3 = cmd.Parameters.Add("@rack", SqlDbType.VarChar, 300)
        param3.Value = rack
        param4 = cmd.Parameters.Add("@item", SqlDbType.VarChar, 1000)
        param4.Value = item
        param5 = cmd.Parameters.Add("@qty", SqlDbType.Float, 300)
        param5.Value = qty
        param6 = cmd.Parameters.Add("@up", SqlDbType.Money, 300)
        param6.Value = up
        param7 = cmd.Parameters.Add("@total", SqlDbType.Money, 300)
        param7.Value = total
        cmd.Parameters.Add("@netvalue", SqlDbType.Money, 100).Value = netvalue

        Dim par, par2 As SqlParameter

        par = cmd.Parameters.Add("@taxamt", SqlDbType.Money, 300)
        par.Value = taxamt
        par2 = cmd.Parameters.Add("@taxpercent", SqlDbType.Money, 300)
        par2.Value = taxpercent
        cmd.Parameters.Add("@SOP", SqlDbType.DateTime, 100).Value = sop
        cmd.Parameters.Add("@bcode", SqlDbType.VarChar, 500).Value = bcode

        cmd.Parameters.Add("@nos", SqlDbType.Float, 50).Value = nos
        cmd.Parameters.Add("@pcs", SqlDbType.Float, 50).Value = pcs
        cmd.Parameters.Add("@ventor", SqlDbType.VarChar, 500).Value = ventor

        cmd.Parameters.Add("@barcode", SqlDbType.VarChar, 500).Value = barcode
        cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = subcategory

        cmd.Parameters.Add("@companyname", SqlDbType.VarChar, 500).Value = companyname
        cmd.Parameters.Add("@uid", SqlDbType.VarChar, 500).Value = uid
        cmd.Parameters.Add("@macid", SqlDbType.VarChar, 500).Value = macid
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 300).Value = fyear
        cmd.Parameters.Add("@tax_type", SqlDbType.VarChar, 500).Value = tax_type
        cmd.Parameters.Add("@mrp1", SqlDbType.Money, 300).Value = mrp
        cmd.Parameters.Add("@discount", SqlDbType.Money, 300).Value = discount

        cmd.Parameters.Add("@FreeQty", SqlDbType.VarChar, 200).Value = freeqty
        cmd.Parameters.Add("@taxableval", SqlDbType.Money).Value = taxableval
        cmd.Parameters.Add("@ExTaxper", SqlDbType.Money).Value = Extaxper
        cmd.Parameters.Add("@ExTax", SqlDbType.Money).Value = ExTax
        ' An empty serial number is stored as the literal text "nill" rather than an empty string,
        ' so downstream queries can match on that marker.
        cmd.Parameters.Add("@battery_slno", SqlDbType.VarChar, 500).Value = IIf(SlNo = "", "nill", SlNo)

        cmd.Parameters.Add("@CGSTper", SqlDbType.Money).Value = CGSTper
        cmd.Parameters.Add("@CGSTamt", SqlDbType.Money).Value = CGSTamt
        cmd.Parameters.Add("@SGSTper", SqlDbType.Money).Value = SGSTper
        cmd.Parameters.Add("@SGSTamt", SqlDbType.Money).Value = SGSTamt
        cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 100).Value = itemcode

        cmd.Parameters.Add("@s_qty", SqlDbType.Money).Value = s_qty
        cmd.Parameters.Add("@s_unit", SqlDbType.VarChar, 500).Value = s_unit

        cmd.Parameters.Add("@route", SqlDbType.VarChar, 500).Value = route
        cmd.Parameters.Add("@cess", SqlDbType.Money).Value = cess
        cmd.Parameters.Add("@bonus", SqlDbType.Money).Value = bonus
        Dim r As Integer
        r = cmd.ExecuteNonQuery()
        Return r
    End Function

    Function fetchdetailsfromitemcodeduplicate1(ByVal itemcode As String) As ArrayList
        Dim k As New ArrayList

        ' Returns a flat list holding three entries per matching stock row: company, item and
        ' subcategory. Two matching rows give six entries, and a caller reading indexes 0 to 2
        ' sees the first row. Only rows with status 0 and positive qty count, and an unknown
        ' barcode gives an empty list.
        Dim cmd As New SqlCommand("select company,item,subcategory from stockreport where barcode=@itemcode  and status=0 and qty>0 ", con.dupcon)
        Dim dr As SqlDataReader
        cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 500).Value = itemcode
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()

        End If

        dr = cmd.ExecuteReader

        While dr.Read

            k.Add(dr(0))
            k.Add(dr(1))
            k.Add(dr(2))
        End While
        dr.Close()
        ' Closes the shared connection even if it was open before the call, so a caller that still
        ' needs it must reopen it.
        con.dupcon.Close()
        Return k
    End Function
    Function fetchdetailsfromitemcodeduplicate1_slno(ByVal itemcode As String) As ArrayList
        Dim k As New ArrayList

        ' Matches on computer_slno instead of barcode and adds batchcode, so each matching row
        ' contributes four consecutive entries: company, item, subcategory, batchcode.
        Dim cmd As New SqlCommand("select company,item,subcategory,batchcode from stockreport where computer_slno=@itemcode  and status=0 and qty>0 ", con.dupcon)
        Dim dr As SqlDataReader
        cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 500).Value = itemcode
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()

        End If

        dr = cmd.ExecuteReader

        While dr.Read

            k.Add(dr(0))
            k.Add(dr(1))
            k.Add(dr(2))
            k.Add(dr(3))
        End While
        dr.Close()
        con.dupcon.Close()
        Return k
    End Function
    Function fetchdetailsfromitemcodeduplicate1_tmr(ByVal itemcode As String) As ArrayList
        Dim k As New ArrayList

        ' Reads itemmaster through barcode1 with no quantity filter, so an item is found even when
        ' none is in stock. Entries come in triples as in fetchdetailsfromitemcodeduplicate1.
        Dim cmd As New SqlCommand("select company,item,subcategory from itemmaster where barcode1=@itemcode  and status=0 ", con.dupcon)
        Dim dr As SqlDataReader
        cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 500).Value = itemcode
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()

        End If

        dr = cmd.ExecuteReader

        While dr.Read

            k.Add(dr(0))
            k.Add(dr(1))
            k.Add(dr(2))
        End While
        dr.Close()
        con.dupcon.Close()
        Return k
    End Function
    Function getitemcompanyduplicatebcode1(ByVal barcode As String) As ArrayList
        Dim v As New ArrayList
        v.Clear()
        ' Needs con.dupcon already open, because the method neither opens nor closes it. Returns
        ' the distinct non-null companies holding a status-0 stock row for the barcode, with no
        ' quantity check.
        Dim cmd As New SqlCommand("select distinct(company) from stockreport  where  status=0 and barcode=@barcode ", con.dupcon)
        Dim dr As SqlDataReader
        cmd.Parameters.Add("@barcode", SqlDbType.VarChar, 100).Value = barcode

        dr = cmd.ExecuteReader
        While dr.Read
            If dr(0) Is DBNull.Value Then

            Else
                v.Add(dr(0))
            End If
        End While
        dr.Close()
        Return v
    End Function
    Function fetchform8Startinvoice() As Integer
        Dim s As Integer
        Dim dt As New DataTable
        Dim cmd As SqlCommand
        ' Reads the starting invoice number for the current company, as returned by
        ' com.fetch_company.
        cmd = New SqlCommand("select form8invoicestart from Companymaster where company=@company", con.dupcon)
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 450).Value = com.fetch_company
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If

        ' ExecuteScalar returns an Object that is converted implicitly to Integer. When no
        ' Companymaster row matches, the Nothing result becomes 0.
        s = cmd.ExecuteScalar()
        con.dupcon.Close()
        Return s
    End Function
    Function fetchprefix(ByVal fld As String) As String
        Dim s As String
        Dim dt As New DataTable
        Dim cmd As SqlCommand
        ' A column name cannot be passed as a parameter, so fld is placed inside square brackets
        ' with each "]" doubled. For example, fld "a]b" becomes [a]]b], which keeps the value one
        ' identifier. The company filter is still parameterised.
        cmd = New SqlCommand("select [" & Replace(fld, "]", "]]") & "] from Companymaster where company=@company", con.dupcon)
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 450).Value = com.fetch_company
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If

        s = cmd.ExecuteScalar()
        con.dupcon.Close()
        Return s
    End Function
    Function fetchform8bStartinvoice() As Integer
        Dim s As Integer

        ' Works like fetchform8Startinvoice, but reads the form8binvoicestart column.
        Dim cmd As New SqlCommand("select form8binvoicestart from Companymaster where company=@company", con.dupcon)
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 450).Value = com.fetch_company
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If

        s = cmd.ExecuteScalar()
        con.dupcon.Close()
        Return s

    End Function
    Function fetchform8dStartinvoice() As Integer
        Dim s As Integer
        ' Works like fetchform8Startinvoice, but reads the form8dinvoicestart column.
        Dim cmd As New SqlCommand("select form8dinvoicestart from Companymaster where company=@company", con.dupcon)
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 450).Value = com.fetch_company
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If

        s = cmd.ExecuteScalar()
        con.dupcon.Close()
        Return s

    End Function
    Function fetchform8hStartinvoice() As Integer
        Dim s As Integer
        ' Works like fetchform8Startinvoice, but reads the form8hinvoicestart column.
        Dim cmd As New SqlCommand("select form8hinvoicestart from Companymaster where company=@company", con.dupcon)
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 450).Value = com.fetch_company
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If

        s = cmd.ExecuteScalar()
        con.dupcon.Close()
        Return s

    End Function
    Function insertsalesaccountduplicate1(ByVal invoiceno As String, ByVal dop As Date, ByVal customer As String, ByVal custcode As String, ByVal actualamt As Double, ByVal paidamt As Double, ByVal balamt As Double, ByVal place As String, ByVal camt As Double, ByVal billno As String, ByVal billamt As Double, ByVal chno As String, ByVal bankname As String, ByVal mode As String, ByVal fright As Double, ByVal branch As String, ByVal accno As String, ByVal fyear As String) As Integer


        Dim cmd As SqlCommand
        ' Inserts one account row on con.dupcon, opening and closing it here, with no transaction.
        ' It therefore cannot be rolled back together with lines written through
        ' insertsalesdetailsduplicatebarcode. Returns the affected-row count.
        cmd = New SqlCommand("insert into salesaccounts(invoiceno,dop,customer,custcode,actualamt,paidamt,balamt,place,camt,billno,billamt,chno,bankname,mode,sid,fright,branch,accno,fina_year)values(@invoiceno,@dop,@customer,@custcode,@actualamt,@paidamt,@balamt,@place,@camt,@billno,@billamt,@chno,@bankname,@mode,@sid,@fright,@branch,@accno,@fina_year)", con.dupcon)
        Dim param, param1, param2, param3, param4, param5, param6, param7, param8 As SqlParameter
        param = cmd.Parameters.Add("@dop", SqlDbType.DateTime, 300)
        param.Value = dop
        param1 = cmd.Parameters.Add("@billno", SqlDbType.VarChar, 300)
        param1.Value = billno
        param2 = cmd.Parameters.Add("@customer", SqlDbType.VarChar, 300)
        param2.Value = customer
        param3 = cmd.Parameters.Add("@invoiceno", SqlDbType.VarChar, 300)
        param3.Value = invoiceno
        param4 = cmd.Parameters.Add("@custcode", SqlDbType.VarChar, 300)
        param4.Value = custcode
        param5 = cmd.Parameters.Add("@actualamt", SqlDbType.Money, 300)
        param5.Value = actualamt
        param6 = cmd.Parameters.Add("@paidamt", SqlDbType.Money, 300)
        param6.Value = paidamt
        param7 = cmd.Parameters.Add("@billamt", SqlDbType.Money, 300)
        param7.Value = billamt
        param8 = cmd.Parameters.Add("@camt", SqlDbType.Money, 300)
        param8.Value = camt
        Dim par, par1, par3, par4 As SqlParameter
        par = cmd.Parameters.Add("@balamt", SqlDbType.Money, 300)
        par.Value = balamt

        par1 = cmd.Parameters.Add("@place", SqlDbType.VarChar, 1000)
        par1.Value = place
        par4 = cmd.Parameters.Add("@chno", SqlDbType.VarChar, 500)
        par4.Value = chno
        par3 = cmd.Parameters.Add("@bankname", SqlDbType.VarChar, 500)
        par3.Value = bankname
        cmd.Parameters.Add("@mode", SqlDbType.VarChar, 300).Value = mode
        ' sid is always written as 0; no argument controls it.
        cmd.Parameters.Add("@sid", SqlDbType.Bit, 100).Value = 0
        cmd.Parameters.Add("@fright", SqlDbType.Money, 100).Value = fright
        cmd.Parameters.Add("@branch", SqlDbType.VarChar, 300).Value = branch
        cmd.Parameters.Add("@accno", SqlDbType.VarChar, 300).Value = accno
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 300).Value = fyear
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim r As Integer
        r = cmd.ExecuteNonQuery()
        con.dupcon.Close()

        Return r


    End Function
    ''' <summary>
    ''' Any exception, including a closed connection, is passed on to the caller after the reader
    ''' is closed. This also relies on con.dupcon being open already.
    ''' </summary>
    Function loadsubcategoryduplicate() As ArrayList
        Dim j As New ArrayList
        Dim dr As SqlDataReader = Nothing
        Try
            j.Clear()
            Dim cmd As New SqlCommand("select distinct(subcategory) from  itemmaster where status=0", con.dupcon)
            dr = cmd.ExecuteReader
            While dr.Read
                ' Null subcategories are not filtered out, so a DBNull entry can appear in the
                ' list.
                j.Add(dr(0))
            End While
            ' On the normal path the reader is closed here. The Finally check stops a second Close
            ' and still closes the reader when ExecuteReader or Read throws and the Catch
            ' rethrows.
            dr.Close()

        Catch ex As Exception
            Throw
        Finally
            If dr IsNot Nothing AndAlso Not dr.IsClosed Then dr.Close()
        End Try
        Return j
    End Function
    Function loaditemsduplicatescatp(ByVal company As String, ByVal item As String) As ArrayList
        Dim j As New ArrayList
        ' Reads from itemmaster, not stock, and leaves out the FIXED ASSET category. There is no
        ' DISTINCT, so repeated master rows produce repeated subcategories.
        Dim cmd As New SqlCommand("select subcategory from itemmaster where status=0 and company=@company and item=@item and category<>'FIXED ASSET'   ", con.dupcon)

        Dim dr As SqlDataReader

        cmd.Parameters.Add("@company", SqlDbType.VarChar, 100).Value = company
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 100).Value = item



        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        dr = cmd.ExecuteReader

        While dr.Read
            j.Add(dr(0))

        End While
        dr.Close()
        con.dupcon.Close()
        Return j
    End Function
    Function loaditemsduplicatescat(ByVal company As String, ByVal item As String) As ArrayList
        Dim j As New ArrayList
        ' Only subcategories of the company and item that still have stock (qty > 0) are returned,
        ' each listed once.
        Dim cmd As New SqlCommand("select distinct(subcategory) from stockreport where status=0 and company=@company and item=@item and qty>0", con.dupcon)

        Dim dr As SqlDataReader

        cmd.Parameters.Add("@company", SqlDbType.VarChar, 100).Value = company
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 100).Value = item



        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        dr = cmd.ExecuteReader

        While dr.Read
            j.Add(dr(0))

        End While
        dr.Close()
        con.dupcon.Close()
        Return j
    End Function
    Function loaditemsduplicatescat1(ByVal company As String, ByVal item As String) As ArrayList
        Dim j As New ArrayList
        ' Unlike loaditemsduplicatescat, this has no quantity filter, so subcategories whose stock
        ' is used up are still listed. The connection must already be open and is left open.
        Dim cmd As New SqlCommand("select distinct(subcategory) from stockreport where status=0 and company=@company and item=@item ", con.dupcon)

        Dim dr As SqlDataReader

        cmd.Parameters.Add("@company", SqlDbType.VarChar, 100).Value = company
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 100).Value = item


        dr = cmd.ExecuteReader
        While dr.Read
            j.Add(dr(0))
        End While
        dr.Close()

        Return j
    End Function
    Function fetch_Activation() As DataTable

        ' Returns every Activation row with only the bankcreation column.
        Dim da As New SqlDataAdapter("Select bankcreation from Activation ", con.dupcon)
        Dim dt As New DataTable
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        ' Because the connection is opened first, Fill leaves it open, and the next line closes it
        ' explicitly.
        da.Fill(dt)
        con.dupcon.Close()
        Return dt
    End Function
    Function fetchcompanydetails() As DataTable
        Dim dt As New DataTable
        Dim str As String
        ' Loads contact and tax-registration columns for every company whose status is 0.
        str = ("select company,caption,address,phone,mobile,email,cst,tin from companymaster where status=0")
        Dim da As New SqlClient.SqlDataAdapter(str, con.dupcon)
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        da.Fill(dt)
        con.dupcon.Close()

        Return dt
    End Function

    Function fetchphone(ByVal invoiceno As String) As String
        Dim cmd As SqlCommand
        Dim r As SqlDataReader

        Dim exi As String = ""
        ' Returns the custcode column of CUSTOMERRECORDS for the invoice, whatever the method name
        ' suggests.
        cmd = New SqlCommand("SELECT  custcode  FROM   CUSTOMERRECORDS  where  INVOICENO=@invoiceno", con.dupcon)
        cmd.Parameters.Add("@invoiceno", SqlDbType.VarChar, 500).Value = invoiceno
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()

        End If

        r = cmd.ExecuteReader
        ' If several rows match, the last non-null custcode wins. With no match, or only nulls,
        ' the empty string set above is returned.
        While r.Read
            If (Not (IsDBNull(r(0)))) Then
                exi = r(0)
            End If


        End While
        r.Close()
        con.dupcon.Close()
        Return exi
    End Function

    Public Function fetchDistributor() As ArrayList
        Dim list As ArrayList

        ' Distinct dealer names from every purchase row, with no status filter.
        Dim cmd As New SqlCommand("SELECT  distinct(dealer)  FROM  purchasemaster  ", con.dupcon)
        Dim r As SqlDataReader
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()

        End If

        r = cmd.ExecuteReader
        list = New ArrayList
        While r.Read
            ' A null dealer is skipped, so the list holds only actual names.
            If (Not (IsDBNull(r(0)))) Then
                list.Add(r(0))
            End If


        End While
        r.Close()
        con.dupcon.Close()

        Return list
    End Function


End Class
