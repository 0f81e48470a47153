' Reads and writes sales invoice lines, bill headers, creditor balances, a quantity check table
' and stock quantities through parameterised SQL commands. The methods follow two connection
' patterns. Methods that take con1 and trans run inside a transaction the caller has already
' begun, and they never open, close, commit or roll back. The caller must keep the connection open
' and decide the outcome. All other methods get their connection from con.sqlcon() or
' con.dupcon(), open it if it is closed, run one statement and close it again, so each call stands
' alone. Every method returns either the rows-affected count or one value read from the last row
' returned.
Imports System.Data.SqlClient
Imports System.Windows.Forms
Partial Public Class operations
    ''' <summary>
    ''' Marks matching TranscationHistory rows with status 1 where payid equals invoiceno. It runs
    ''' on the caller's connection and transaction, so the change only lasts if the caller commits.
    ''' The return is the rows-affected count: 0 when no payid matches, and more than 1 if several
    ''' rows share that payid.
    ''' </summary>
    Public Function updatebanktrans(ByVal invoiceno As String, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As Int32
        Dim cmd00 As New SqlCommand("update TranscationHistory set status=1  where payid=@invoiceno", con1, trans)
        ' For a VarChar parameter the size is the most it sends, so a value longer than 300
        ' characters is cut to that length.
        cmd00.Parameters.Add("@invoiceno", SqlDbType.VarChar, 300).Value = invoiceno
        i = cmd00.ExecuteNonQuery()
        Return i
    End Function
    ''' <summary>
    ''' Works like updatebanktrans but sets status 1 on other_expenses rows whose id matches, inside
    ''' the caller's transaction, and returns the rows-affected count.
    ''' </summary>
    Public Function update_otherexp(ByVal invoiceno As String, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As Int32
        Dim cmd00 As New SqlCommand("update other_expenses set status=1  where id=@invoiceno", con1, trans)
        cmd00.Parameters.Add("@invoiceno", SqlDbType.VarChar, 300).Value = invoiceno
        i = cmd00.ExecuteNonQuery()
        Return i
    End Function
    ''' <summary>
    ''' Inserts one salesdetails row inside the caller's transaction, with 39 columns taken straight
    ''' from the arguments. It calculates nothing, so tax, total and taxable figures must already
    ''' agree when they arrive. The SqlTransaction has to belong to con1, otherwise SqlClient
    ''' refuses to run the command.
    ''' </summary>
    Public Function insertsalesdetailsduplicate(ByVal invoiceno As String, ByVal itemslno As Integer, ByVal company As String, ByVal item As String, ByVal qty As Double, ByVal rack As String, ByVal up As Double, ByVal taxpercent As Double, ByVal netvalue As Double, ByVal taxamt As Double, ByVal total As Double, ByVal sop As Date, ByVal bcode As String, ByVal ventor As String, ByVal fyear As String, ByVal tax_type As String, ByVal mrp As Double, ByVal discount As Double, ByVal subcategory As String, ByVal pcs As Double, ByVal nos As Double, ByVal companyname As String, ByVal uid As String, ByVal macid As String, ByVal freeqty As String, ByVal Taxable As Double, ByVal ExTaxper As Double, ByVal ExTax As Double, ByVal SLNO As String, ByVal CGSTper As Double, ByVal CGSTamt As Double, ByVal SGSTper As Double, ByVal SGSTamt As Double, ByVal itemcode As String, ByVal s_qty As Double, ByVal s_unit As String, ByVal cess As Double, ByVal route As String, ByVal BONUS As Double, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As Int32
        Dim cmd0 As New SqlCommand("insert into salesdetails(invoiceno,itemslno,company,item,qty,rack,up,taxpercent,netvalue,taxamt,total,SOP,bcode,ventor,fina_year,tax_type,mrp1,Discount,subcategory,nos,pcs,companyname,uid,macid,FreeQty,taxableval,ExTaxper,ExTax,battery_slno,CGSTper,CGSTamt,SGSTper,SGSTamt,itemcode,s_qty,s_unit,cess,route,bonus)values(@invoiceno,@itemslno,@company,@item,@qty,@rack,@up,@taxpercent,@netvalue,@taxamt,@total,@SOP,@bcode,@ventor,@fina_year,@tax_type,@mrp1,@Discount,@subcategory,@nos,@pcs,@companyname,@uid,@macid,@FreeQty,@taxableval,@ExTaxper,@ExTax,@battery_slno,@CGSTper,@CGSTamt,@SGSTper,@SGSTamt,@itemcode,@s_qty,@s_unit,@cess,@route,@bonus)", con1, trans)
        Dim rows As Integer
        ' SqlClient binds parameters by name, not by position, so the order of these Add calls
        ' need not match the column list in the SQL. The pcs and nos arguments swap places here
        ' for the same reason without harm.
        Dim parainvoiceno As SqlParameter = cmd0.Parameters.Add("@invoiceno", SqlDbType.VarChar, 50)
        parainvoiceno.Value = invoiceno
        ' For fixed-length types such as BigInt, Float and Money the size argument is ignored. The
        ' Integer itemslno is simply widened to BigInt.
        Dim paraitemslno As SqlParameter = cmd0.Parameters.Add("@itemslno", SqlDbType.BigInt, 300)
        paraitemslno.Value = itemslno
        Dim paracompany As SqlParameter = cmd0.Parameters.Add("@company", SqlDbType.VarChar, 300)
        paracompany.Value = company
        Dim pararack As SqlParameter = cmd0.Parameters.Add("@rack", SqlDbType.VarChar, 300)
        pararack.Value = rack
        ' The item text may be up to 1000 characters here, while insertsalesdetailsduplicate1 cuts
        ' it at 300.
        Dim paraitem As SqlParameter = cmd0.Parameters.Add("@item", SqlDbType.VarChar, 1000)
        paraitem.Value = item
        Dim paraqty As SqlParameter = cmd0.Parameters.Add("@qty", SqlDbType.Float, 300)
        paraqty.Value = qty
        ' Money columns hold four decimal places, so a Double such as 12.34567 reaches the table
        ' as 12.3457.
        Dim paraup As SqlParameter = cmd0.Parameters.Add("@up", SqlDbType.Money, 300)
        paraup.Value = up
        Dim paratotal As SqlParameter = cmd0.Parameters.Add("@total", SqlDbType.Money, 300)
        paratotal.Value = total
        cmd0.Parameters.Add("@netvalue", SqlDbType.Money, 100).Value = netvalue
        Dim parataxamt As SqlParameter = cmd0.Parameters.Add("@taxamt", SqlDbType.Money, 300)
        parataxamt.Value = taxamt
        Dim parataxpercent As SqlParameter = cmd0.Parameters.Add("@taxpercent", SqlDbType.Money, 300)
        parataxpercent.Value = taxpercent
        ' A SQL datetime parameter only accepts dates from 1753 onward, so passing an unset Date
        ' (year 1) makes the insert fail.
        cmd0.Parameters.Add("@SOP", SqlDbType.DateTime, 100).Value = sop
        cmd0.Parameters.Add("@nos", SqlDbType.Float, 100).Value = nos
        cmd0.Parameters.Add("@pcs", SqlDbType.Float, 100).Value = pcs
        cmd0.Parameters.Add("@bcode", SqlDbType.VarChar, 500).Value = bcode
        cmd0.Parameters.Add("@ventor", SqlDbType.VarChar, 500).Value = ventor
        cmd0.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = subcategory
        cmd0.Parameters.Add("@companyname", SqlDbType.VarChar, 500).Value = companyname
        cmd0.Parameters.Add("@uid", SqlDbType.VarChar, 500).Value = uid
        cmd0.Parameters.Add("@macid", SqlDbType.VarChar, 500).Value = macid
        cmd0.Parameters.Add("@mrp1", SqlDbType.Money, 500).Value = mrp
        cmd0.Parameters.Add("@fina_year", SqlDbType.VarChar, 300).Value = fyear
        cmd0.Parameters.Add("@tax_type", SqlDbType.VarChar, 200).Value = tax_type
        cmd0.Parameters.Add("@Discount", SqlDbType.Money, 200).Value = discount
        ' The free quantity travels as text, unlike qty and bonus, which are sent as Float.
        cmd0.Parameters.Add("@FreeQty", SqlDbType.VarChar, 200).Value = freeqty
        cmd0.Parameters.Add("@taxableval", SqlDbType.Money).Value = Taxable
        cmd0.Parameters.Add("@ExTaxper", SqlDbType.Money).Value = ExTaxper
        cmd0.Parameters.Add("@ExTax", SqlDbType.Money).Value = ExTax
        ' The SLNO argument fills the battery_slno column.
        cmd0.Parameters.Add("@battery_slno", SqlDbType.VarChar, 200).Value = SLNO
        cmd0.Parameters.Add("@CGSTper", SqlDbType.Money).Value = CGSTper
        cmd0.Parameters.Add("@CGSTamt", SqlDbType.Money).Value = CGSTamt
        cmd0.Parameters.Add("@SGSTper", SqlDbType.Money).Value = SGSTper
        cmd0.Parameters.Add("@SGSTamt", SqlDbType.Money).Value = SGSTamt
        cmd0.Parameters.Add("@itemcode", SqlDbType.VarChar, 100).Value = itemcode
        ' s_qty goes out as Money, so it keeps only four decimal places, unlike qty, which is sent
        ' as Float.
        cmd0.Parameters.Add("@s_qty", SqlDbType.Money).Value = s_qty
        cmd0.Parameters.Add("@s_unit", SqlDbType.VarChar, 500).Value = s_unit
        cmd0.Parameters.Add("@cess", SqlDbType.Float, 100).Value = cess
        cmd0.Parameters.Add("@route", SqlDbType.VarChar, 500).Value = route
        cmd0.Parameters.Add("@bonus", SqlDbType.Float, 100).Value = BONUS
        ' A successful insert returns 1. A constraint or conversion error throws to the caller,
        ' which still holds the open transaction.
        rows = cmd0.ExecuteNonQuery()
        Return rows
    End Function
    ''' <summary>
    ''' Performs the same insert as insertsalesdetailsduplicate but writes only the first 33
    ''' columns. It leaves out itemcode, s_qty, s_unit, cess, route and bonus, so those columns get
    ''' whatever the table supplies for omitted columns. The item text here is limited to 300
    ''' characters.
    ''' </summary>
    Public Function insertsalesdetailsduplicate1(ByVal invoiceno As String, ByVal itemslno As Integer, ByVal company As String, ByVal item As String, ByVal qty As Double, ByVal rack As String, ByVal up As Double, ByVal taxpercent As Double, ByVal netvalue As Double, ByVal taxamt As Double, ByVal total As Double, ByVal sop As Date, ByVal bcode As String, ByVal ventor As String, ByVal fyear As String, ByVal tax_type As String, ByVal mrp As Double, ByVal discount As Double, ByVal subcategory As String, ByVal pcs As Double, ByVal nos As Double, ByVal companyname As String, ByVal uid As String, ByVal macid As String, ByVal freeqty As String, ByVal Taxable As Double, ByVal ExTaxper As Double, ByVal ExTax As Double, ByVal SLNO As String, ByVal CGSTper As Double, ByVal CGSTamt As Double, ByVal SGSTper As Double, ByVal SGSTamt As Double, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As Int32
        ' The Catch block rethrows the original exception unchanged, so callers see the same error
        ' and stack trace as they would with no handler at all.
        Try
            Dim cmd0 As New SqlCommand("insert into salesdetails(invoiceno,itemslno,company,item,qty,rack,up,taxpercent,netvalue,taxamt,total,SOP,bcode,ventor,fina_year,tax_type,mrp1,Discount,subcategory,nos,pcs,companyname,uid,macid,FreeQty,taxableval,ExTaxper,ExTax,battery_slno,CGSTper,CGSTamt,SGSTper,SGSTamt)values(@invoiceno,@itemslno,@company,@item,@qty,@rack,@up,@taxpercent,@netvalue,@taxamt,@total,@SOP,@bcode,@ventor,@fina_year,@tax_type,@mrp1,@Discount,@subcategory,@nos,@pcs,@companyname,@uid,@macid,@FreeQty,@taxableval,@ExTaxper,@ExTax,@battery_slno,@CGSTper,@CGSTamt,@SGSTper,@SGSTamt)", con1, trans)
            Dim parainvoiceno As SqlParameter = cmd0.Parameters.Add("@invoiceno", SqlDbType.VarChar, 50)
            parainvoiceno.Value = invoiceno
            Dim paraitemslno As SqlParameter = cmd0.Parameters.Add("@itemslno", SqlDbType.BigInt, 300)
            paraitemslno.Value = itemslno
            Dim paracompany As SqlParameter = cmd0.Parameters.Add("@company", SqlDbType.VarChar, 300)
            paracompany.Value = company
            Dim pararack As SqlParameter = cmd0.Parameters.Add("@rack", SqlDbType.VarChar, 300)
            pararack.Value = rack
            Dim paraitem As SqlParameter = cmd0.Parameters.Add("@item", SqlDbType.VarChar, 300)
            paraitem.Value = item
            Dim paraqty As SqlParameter = cmd0.Parameters.Add("@qty", SqlDbType.Float, 300)
            paraqty.Value = qty
            Dim paraup As SqlParameter = cmd0.Parameters.Add("@up", SqlDbType.Money, 300)
            paraup.Value = up
            Dim paratotal As SqlParameter = cmd0.Parameters.Add("@total", SqlDbType.Money, 300)
            paratotal.Value = total
            cmd0.Parameters.Add("@netvalue", SqlDbType.Money, 100).Value = netvalue
            Dim parataxamt As SqlParameter = cmd0.Parameters.Add("@taxamt", SqlDbType.Money, 300)
            parataxamt.Value = taxamt
            Dim parataxpercent As SqlParameter = cmd0.Parameters.Add("@taxpercent", SqlDbType.Money, 300)
            parataxpercent.Value = taxpercent
            cmd0.Parameters.Add("@SOP", SqlDbType.DateTime, 100).Value = sop
            cmd0.Parameters.Add("@nos", SqlDbType.Float, 100).Value = nos
            cmd0.Parameters.Add("@pcs", SqlDbType.Float, 100).Value = pcs
            cmd0.Parameters.Add("@bcode", SqlDbType.VarChar, 500).Value = bcode
            cmd0.Parameters.Add("@ventor", SqlDbType.VarChar, 500).Value = ventor
            cmd0.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = subcategory
            cmd0.Parameters.Add("@companyname", SqlDbType.VarChar, 500).Value = companyname
            cmd0.Parameters.Add("@uid", SqlDbType.VarChar, 500).Value = uid
            cmd0.Parameters.Add("@macid", SqlDbType.VarChar, 500).Value = macid
            cmd0.Parameters.Add("@mrp1", SqlDbType.Money, 500).Value = mrp
            cmd0.Parameters.Add("@fina_year", SqlDbType.VarChar, 300).Value = fyear
            cmd0.Parameters.Add("@tax_type", SqlDbType.VarChar, 200).Value = tax_type
            cmd0.Parameters.Add("@Discount", SqlDbType.Money, 200).Value = discount
            cmd0.Parameters.Add("@FreeQty", SqlDbType.VarChar, 200).Value = freeqty
            cmd0.Parameters.Add("@taxableval", SqlDbType.Money).Value = Taxable
            cmd0.Parameters.Add("@ExTaxper", SqlDbType.Money).Value = ExTaxper
            cmd0.Parameters.Add("@ExTax", SqlDbType.Money).Value = ExTax
            cmd0.Parameters.Add("@battery_slno", SqlDbType.VarChar, 200).Value = SLNO
            cmd0.Parameters.Add("@CGSTper", SqlDbType.Money).Value = CGSTper
            cmd0.Parameters.Add("@CGSTamt", SqlDbType.Money).Value = CGSTamt
            cmd0.Parameters.Add("@SGSTper", SqlDbType.Money).Value = SGSTper
            cmd0.Parameters.Add("@SGSTamt", SqlDbType.Money).Value = SGSTamt

            i = cmd0.ExecuteNonQuery()

        Catch ex As Exception
            Throw
        End Try
        Return i
    End Function
    ''' <summary>
    ''' Returns the bal value from the sundry_details row whose name matches dealer, whose type is
    ''' Creditor and whose status is 0, read through con.sqlcon(). If no row matches, the result is
    ''' 0.
    ''' </summary>
    Public Function fetcholdbalance(ByVal dealer As String) As Double
        Dim ob As Double
        Dim cmd3 As New SqlCommand("select bal from sundry_details where  name=@dealer and status=0 and type=@type", con.sqlcon())
        Dim parainvoice As SqlParameter = cmd3.Parameters.Add("@dealer", SqlDbType.VarChar, 300)
        parainvoice.Value = dealer
        ' The type filter is fixed, so this lookup only ever finds creditor accounts.
        cmd3.Parameters.Add("@type", SqlDbType.VarChar, 500).Value = "Creditor"
        ' The connection is opened only when it is closed. The Finally block below closes it again
        ' after the read.
        If con.sqlcon().State = ConnectionState.Closed Then
            con.sqlcon().Open()
        End If
        Dim dr As SqlDataReader
        dr = cmd3.ExecuteReader()
        Try
            ' Every row returned overwrites ob, so when several rows match, the last one read
            ' wins. For example, balances 500 then 750 return 750.
            While (dr.Read())
                ' A NULL bal would make CDbl throw an InvalidCastException instead of returning 0.
                ob = CDbl(dr.Item(0))
            End While
        Finally
            ' Closing in Finally releases the reader and the connection even when a conversion
            ' inside the loop throws.
            dr.Close()
            con.sqlcon.Close()
        End Try
        Return ob
    End Function
    ''' <summary>
    ''' Runs the same creditor balance lookup as fetcholdbalance, but on the connection from
    ''' con.dupcon(), which it opens if closed and closes afterwards.
    ''' </summary>
    Public Function fetcholdbalanceduplicate(ByVal dealer As String) As Double
        Dim ob As Double
        Dim cmd3 As New SqlCommand("select bal from sundry_details where  name=@dealer and status=0 and type=@type", con.dupcon())
        Dim parainvoice As SqlParameter = cmd3.Parameters.Add("@dealer", SqlDbType.VarChar, 300)
        parainvoice.Value = dealer
        cmd3.Parameters.Add("@type", SqlDbType.VarChar, 500).Value = "Creditor"
        If con.dupcon().State = ConnectionState.Closed Then
            con.dupcon().Open()
        End If
        Dim dr As SqlDataReader
        dr = cmd3.ExecuteReader()
        Try
            While (dr.Read())
                ob = CDbl(dr.Item(0))
            End While
        Finally
            dr.Close()
            con.dupcon.Close()
        End Try
        Return ob
    End Function
    ''' <summary>
    ''' Adds one invoiceno, itemslno, item and qty row to supply2 on its own connection, which it
    ''' closes after the insert. The quantity is a whole number.
    ''' </summary>
    Public Function insertcheckqty(ByVal invoiceno As String, ByVal itemslno As Integer, ByVal item As String, ByVal qty As Integer) As Int32
        Dim cmd0 As New SqlCommand("insert into supply2(invoiceno,itemslno,item,qty)values(@invoiceno,@itemslno,@item,@qty)", con.sqlcon())
        Dim parainvoiceno As SqlParameter = cmd0.Parameters.Add("@invoiceno", SqlDbType.VarChar, 50)
        parainvoiceno.Value = invoiceno
        Dim paraitemslno As SqlParameter = cmd0.Parameters.Add("@itemslno", SqlDbType.Int, 4)
        paraitemslno.Value = itemslno
        Dim paraitem As SqlParameter = cmd0.Parameters.Add("@item", SqlDbType.VarChar, 300)
        paraitem.Value = item
        ' The size 300 has no effect on an Int parameter.
        Dim paraqty As SqlParameter = cmd0.Parameters.Add("@qty", SqlDbType.Int, 300)
        paraqty.Value = qty
        If con.sqlcon().State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        i = cmd0.ExecuteNonQuery()
        con.sqlcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Overwrites qty on the supply2 rows that match all three of invoiceno, itemslno and item. It
    ''' returns 0 when no row matches, in which case nothing is inserted.
    ''' </summary>
    Public Function updatecheckqty(ByVal invoiceno As String, ByVal itemslno As Integer, ByVal item As String, ByVal qty As Integer) As Int32
        Dim cmd0 As New SqlCommand("update supply2 set qty=@qty where invoiceno=@invoiceno and itemslno=@itemslno and item=@item", con.sqlcon())
        Dim parainvoiceno As SqlParameter = cmd0.Parameters.Add("@invoiceno", SqlDbType.VarChar, 50)
        parainvoiceno.Value = invoiceno
        Dim paraitemslno As SqlParameter = cmd0.Parameters.Add("@itemslno", SqlDbType.BigInt, 300)
        paraitemslno.Value = itemslno
        Dim paraitem As SqlParameter = cmd0.Parameters.Add("@item", SqlDbType.VarChar, 300)
        paraitem.Value = item
        Dim paraqty As SqlParameter = cmd0.Parameters.Add("@qty", SqlDbType.Int, 300)
        paraqty.Value = qty
        If con.sqlcon().State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        i = cmd0.ExecuteNonQuery()
        con.sqlcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Reads qty from stockreport for the item across all companies, racks and statuses, and keeps
    ''' the last row returned. It returns 0 when the item has no row.
    ''' </summary>
    Public Function getstock(ByVal item As String) As Int32
        Dim qty As Int32
        Dim cmd3 As New SqlCommand("select qty from stockreport where item=@item", con.sqlcon())
        Dim paraitem As SqlParameter = cmd3.Parameters.Add("@item", SqlDbType.VarChar, 300)
        paraitem.Value = item
        If con.sqlcon().State = ConnectionState.Closed Then
            con.sqlcon().Open()
        End If
        Dim dr As SqlDataReader
        dr = cmd3.ExecuteReader()
        Try
            While (dr.Read())
                ' CInt rounds halves to the nearest even number, so a stored 2.5 becomes 2 and 3.5
                ' becomes 4. A NULL qty throws.
                qty = CInt(dr.Item(0))
            End While
        Finally
            dr.Close()
            con.sqlcon.Close()
        End Try
        Return qty
    End Function
    ''' <summary>
    ''' Rewrites one invoice line, identified by invoiceno plus itemslno, on a self-managed
    ''' connection with no status filter. It also writes columns named mrp and taxvalue, which the
    ''' insert methods here do not set.
    ''' </summary>
    Public Function updatesalesdetails(ByVal invoiceno As String, ByVal itemslno As Integer, ByVal item As String, ByVal qty As Integer, ByVal up As Double, ByVal discount As Double, ByVal taxableval As Double, ByVal taxvalue As Double, ByVal taxamt As Double, ByVal taxpercent As Double, ByVal total As Double, ByVal mrp As Double, ByVal bcode As String, ByVal ventor As String) As Int32
        Dim cmd0 As New SqlCommand("update salesdetails set item=@item,qty=@qty,up=@up,discount=@discount,taxableval=@taxableval,taxvalue=@taxvalue,taxamt=@taxamt,taxpercent=@taxpercent,total=@total,mrp=@mrp,bcode=@bcode,ventor=@ventor where invoiceno=@invoiceno and itemslno=@itemslno", con.sqlcon())
        Dim rows As Integer
        Dim parainvoiceno As SqlParameter = cmd0.Parameters.Add("@invoiceno", SqlDbType.VarChar, 50)
        parainvoiceno.Value = invoiceno
        Dim paraitemslno As SqlParameter = cmd0.Parameters.Add("@itemslno", SqlDbType.BigInt, 300)
        paraitemslno.Value = itemslno
        Dim paraitem As SqlParameter = cmd0.Parameters.Add("@item", SqlDbType.VarChar, 300)
        paraitem.Value = item
        ' qty is sent as Int on this update, although the inserts send it as Float.
        Dim paraqty As SqlParameter = cmd0.Parameters.Add("@qty", SqlDbType.Int, 300)
        paraqty.Value = qty
        Dim paraup As SqlParameter = cmd0.Parameters.Add("@up", SqlDbType.Money, 300)
        paraup.Value = up
        Dim paradiscount As SqlParameter = cmd0.Parameters.Add("@discount", SqlDbType.Money, 300)
        paradiscount.Value = discount
        Dim paratotal As SqlParameter = cmd0.Parameters.Add("@total", SqlDbType.Money, 300)
        paratotal.Value = total
        Dim parataxableval As SqlParameter = cmd0.Parameters.Add("@taxableval", SqlDbType.Money, 300)
        parataxableval.Value = taxableval
        Dim parataxvalue As SqlParameter = cmd0.Parameters.Add("@taxvalue", SqlDbType.Money, 300)
        parataxvalue.Value = taxvalue
        Dim parataxamt As SqlParameter = cmd0.Parameters.Add("@taxamt", SqlDbType.Money, 300)
        parataxamt.Value = taxamt
        Dim parataxpercent As SqlParameter = cmd0.Parameters.Add("@taxpercent", SqlDbType.Money, 300)
        parataxpercent.Value = taxpercent
        ' The size 8 is ignored because Money has a fixed size.
        cmd0.Parameters.Add("@mrp", SqlDbType.Money, 8).Value = mrp
        cmd0.Parameters.Add("@bcode", SqlDbType.VarChar, 300).Value = bcode
        cmd0.Parameters.Add("@ventor", SqlDbType.VarChar, 300).Value = ventor
        If con.sqlcon().State = ConnectionState.Closed Then
            con.sqlcon().Open()
        End If
        rows = cmd0.ExecuteNonQuery()
        con.sqlcon().Close()
        Return rows
    End Function
    ''' <summary>
    ''' Deletes every salesdetails line of the invoice, whatever its status, and returns how many
    ''' were removed. For example, an invoice with 4 lines returns 4, and an unknown invoice returns
    ''' 0.
    ''' </summary>
    Public Function deletesalesfdetails(ByVal invoiceno As String) As Int32
        Dim cmd4 As New SqlCommand("delete  from salesdetails where invoiceno=@invoiceno", con.sqlcon())
        Dim parainvoiceno As SqlParameter = cmd4.Parameters.Add("@invoiceno", SqlDbType.VarChar, 50)
        parainvoiceno.Value = invoiceno
        If con.sqlcon().State = ConnectionState.Closed Then
            con.sqlcon().Open()
        End If
        i = cmd4.ExecuteNonQuery()
        con.sqlcon().Close()
        Return i
    End Function
    ''' <summary>
    ''' This overload has no itemslno or mrp, and SQL Server matches it by invoiceno and status 0
    ''' alone. Every open line of the invoice therefore receives the same item, qty and amounts. For
    ''' example, an invoice with 3 open lines ends up with 3 identical lines and returns 3.
    ''' </summary>
    Public Function updatesalesdetails(ByVal invoiceno As String, ByVal item As String, ByVal qty As Integer, ByVal up As Double, ByVal discount As Double, ByVal taxableval As Double, ByVal taxvalue As Double, ByVal taxamt As Double, ByVal taxpercent As Double, ByVal total As Double, ByVal bcode As String, ByVal ventor As String) As Int32
        Dim cmd0 As New SqlCommand("update salesdetails set item=@item,qty=@qty,up=@up,discount=@discount,taxableval=@taxableval,taxvalue=@taxvalue,taxamt=@taxamt,taxpercent=@taxpercent,total=@total,bcode=@bcode,ventor=@ventor where invoiceno=@invoiceno and status=0", con.sqlcon())
        Dim rows As Integer
        Dim parainvoiceno As SqlParameter = cmd0.Parameters.Add("@invoiceno", SqlDbType.VarChar, 50)
        parainvoiceno.Value = invoiceno
        Dim paraitem As SqlParameter = cmd0.Parameters.Add("@item", SqlDbType.VarChar, 300)
        paraitem.Value = item
        Dim paraqty As SqlParameter = cmd0.Parameters.Add("@qty", SqlDbType.Int, 300)
        paraqty.Value = qty
        Dim paraup As SqlParameter = cmd0.Parameters.Add("@up", SqlDbType.Money, 300)
        paraup.Value = up
        Dim paradiscount As SqlParameter = cmd0.Parameters.Add("@discount", SqlDbType.Money, 300)
        paradiscount.Value = discount
        Dim paratotal As SqlParameter = cmd0.Parameters.Add("@total", SqlDbType.Money, 300)
        paratotal.Value = total
        Dim parataxableval As SqlParameter = cmd0.Parameters.Add("@taxableval", SqlDbType.Money, 300)
        parataxableval.Value = taxableval
        Dim parataxvalue As SqlParameter = cmd0.Parameters.Add("@taxvalue", SqlDbType.Money, 300)
        parataxvalue.Value = taxvalue
        Dim parataxamt As SqlParameter = cmd0.Parameters.Add("@taxamt", SqlDbType.Money, 300)
        parataxamt.Value = taxamt
        Dim parataxpercent As SqlParameter = cmd0.Parameters.Add("@taxpercent", SqlDbType.Money, 300)
        parataxpercent.Value = taxpercent
        cmd0.Parameters.Add("@bcode", SqlDbType.VarChar, 300).Value = bcode
        cmd0.Parameters.Add("@ventor", SqlDbType.VarChar, 300).Value = ventor
        If con.sqlcon().State = ConnectionState.Closed Then
            con.sqlcon().Open()
        End If
        rows = cmd0.ExecuteNonQuery()
        con.sqlcon().Close()
        Return rows
    End Function
    ''' <summary>
    ''' Overwrites the header totals of an open (status 0) BillMaster row on the connection from
    ''' con.dupcon(). It returns 0 if the invoice is missing or its status is not 0.
    ''' </summary>
    Public Function updatebillmasterduplicate(ByVal invoiceno As String, ByVal subtotal As Double, ByVal cess As Double, ByVal total1 As Double, ByVal discount As Double, ByVal granttotal As Double, ByVal taxamt As Double) As Int32
        Dim cmd5 As New SqlCommand("update BillMaster set  Subtotal=@Subtotal, Cess=@Cess, Total1=@Total1,Discount=@Discount,GrantTotal=@GrantTotal,taxamt=@taxamt where invoiceno=@invoiceno and status=0", con.dupcon())
        Dim rows As Integer
        ' Some names added here differ in case from the SQL text, such as @subtotal against
        ' @Subtotal and @granttotal against @GrantTotal. The binding relies on the server
        ' comparing variable names without regard to case.
        Dim parainvoiceno As SqlParameter = cmd5.Parameters.Add("@invoiceno", SqlDbType.VarChar, 50)
        parainvoiceno.Value = invoiceno
        Dim parasubtotal As SqlParameter = cmd5.Parameters.Add("@subtotal", SqlDbType.Money, 300)
        parasubtotal.Value = subtotal
        Dim paradiscount As SqlParameter = cmd5.Parameters.Add("@Discount", SqlDbType.Money, 300)
        paradiscount.Value = discount
        Dim paracess As SqlParameter = cmd5.Parameters.Add("@cess", SqlDbType.Money, 300)
        paracess.Value = cess
        Dim parataxamt As SqlParameter = cmd5.Parameters.Add("@taxamt", SqlDbType.Money, 300)
        parataxamt.Value = taxamt
        Dim paratotal1 As SqlParameter = cmd5.Parameters.Add("@total1", SqlDbType.Money, 300)
        paratotal1.Value = total1
        Dim paragrandtotal As SqlParameter = cmd5.Parameters.Add("@granttotal", SqlDbType.Money, 300)
        paragrandtotal.Value = granttotal
        If con.dupcon().State = ConnectionState.Closed Then
            con.dupcon().Open()
        End If
        rows = cmd5.ExecuteNonQuery()
        con.dupcon().Close()
        Return rows
    End Function
    ''' <summary>
    ''' Applies the same status-0 BillMaster header update as updatebillmasterduplicate, but on the
    ''' connection from con.sqlcon().
    ''' </summary>
    Public Function updatebillmaster(ByVal invoiceno As String, ByVal subtotal As Double, ByVal cess As Double, ByVal total1 As Double, ByVal discount As Double, ByVal granttotal As Double, ByVal taxamt As Double) As Int32
        Dim cmd5 As New SqlCommand("update BillMaster set  Subtotal=@Subtotal, Cess=@Cess, Total1=@Total1,Discount=@Discount,GrantTotal=@GrantTotal,taxamt=@taxamt where invoiceno=@invoiceno and status=0", con.sqlcon())
        Dim rows As Integer
        Dim parainvoiceno As SqlParameter = cmd5.Parameters.Add("@invoiceno", SqlDbType.VarChar, 50)
        parainvoiceno.Value = invoiceno
        Dim parasubtotal As SqlParameter = cmd5.Parameters.Add("@subtotal", SqlDbType.Money, 300)
        parasubtotal.Value = subtotal
        Dim paradiscount As SqlParameter = cmd5.Parameters.Add("@Discount", SqlDbType.Money, 300)
        paradiscount.Value = discount
        Dim paracess As SqlParameter = cmd5.Parameters.Add("@cess", SqlDbType.Money, 300)
        paracess.Value = cess
        Dim parataxamt As SqlParameter = cmd5.Parameters.Add("@taxamt", SqlDbType.Money, 300)
        parataxamt.Value = taxamt
        Dim paratotal1 As SqlParameter = cmd5.Parameters.Add("@total1", SqlDbType.Money, 300)
        paratotal1.Value = total1
        Dim paragrandtotal As SqlParameter = cmd5.Parameters.Add("@granttotal", SqlDbType.Money, 300)
        paragrandtotal.Value = granttotal
        If con.sqlcon().State = ConnectionState.Closed Then
            con.sqlcon().Open()
        End If
        rows = cmd5.ExecuteNonQuery()
        con.sqlcon().Close()
        Return rows
    End Function
    ''' <summary>
    ''' Counts the invoice's lines that have a non-null itemslno. An aggregate always yields exactly
    ''' one row, so an invoice with no lines returns 0 rather than nothing.
    ''' </summary>
    Public Function getslnocount(ByVal invoiceno As String) As Int32
        Dim count As Int32
        Dim cmd3 As New SqlCommand("select count(itemslno) from  salesdetails where invoiceno=@invoiceno ", con.sqlcon())
        Dim parainvoice As SqlParameter = cmd3.Parameters.Add("@invoiceno", SqlDbType.VarChar, 50)
        parainvoice.Value = invoiceno
        If con.sqlcon().State = ConnectionState.Closed Then
            con.sqlcon().Open()
        End If
        Dim dr As SqlDataReader
        dr = cmd3.ExecuteReader()
        While (dr.Read())
            count = CInt(dr.Item(0))
        End While
        ' The reader and connection are closed only after the loop finishes, with no Finally block
        ' around them.
        dr.Close()
        con.sqlcon.Close()
        Return count
    End Function
    ''' <summary>
    ''' Subtracts a whole-number qty from stockreport for the matching item and company where status
    ''' is 0, across every rack. For example, stock 10 minus 3 leaves 7. Nothing stops the result
    ''' from going below zero. The return is the number of rows changed, so several racks can each
    ''' be reduced by the full amount.
    ''' </summary>
    Public Function stockentry(ByVal company As String, ByVal item As String, ByVal qty As Integer) As Int32
        Dim cmd6 As New SqlCommand("update stockreport set qty=(qty-@qty) where item=@item and company=@company and status=0", con.sqlcon())
        Dim rows As Integer
        Dim paraitem As SqlParameter = cmd6.Parameters.Add("@item", SqlDbType.VarChar, 300)
        paraitem.Value = item
        Dim paracompany As SqlParameter = cmd6.Parameters.Add("@company", SqlDbType.VarChar, 300)
        paracompany.Value = company
        Dim paraqty As SqlParameter = cmd6.Parameters.Add("@qty", SqlDbType.Int, 300)
        paraqty.Value = qty
        If con.sqlcon().State = ConnectionState.Closed Then
            con.sqlcon().Open()
        End If
        rows = cmd6.ExecuteNonQuery()
        con.sqlcon().Close()
        Return rows

    End Function
    ''' <summary>
    ''' Subtracts tin from the tin column of every stockreport row with status 0, with no item or
    ''' company filter. For example, a tin of 5 lowers each open row by 5. The return is how many
    ''' rows were touched.
    ''' </summary>
    Public Function stockreductiontin(ByVal tin As Double) As Int32
        Dim cmd6 As New SqlCommand("update stockreport set tin=(tin-@tin) where status=0", con.sqlcon())
        Dim rows As Integer
        Dim paraitem As SqlParameter = cmd6.Parameters.Add("@tin", SqlDbType.Float, 300)
        paraitem.Value = tin
        If con.sqlcon().State = ConnectionState.Closed Then
            con.sqlcon().Open()
        End If
        rows = cmd6.ExecuteNonQuery()
        con.sqlcon().Close()
        Return rows

    End Function
    ''' <summary>
    ''' Works like stockentry but also filters on rack and takes a fractional qty. For example, 12.5
    ''' minus 2.5 leaves 10 on that one rack's row.
    ''' </summary>
    Public Function stockreduction(ByVal company As String, ByVal item As String, ByVal qty As Double, ByVal rack As String) As Int32
        Dim cmd6 As New SqlCommand("update stockreport set qty=(qty-@qty) where item=@item and company=@company and rack=@rack and status=0", con.sqlcon())
        Dim rows As Integer
        ' The local variable names do not match the parameters they carry, for instance paraitem
        ' holds @qty. The string passed to Add is what binds each value.
        Dim paraitem As SqlParameter = cmd6.Parameters.Add("@qty", SqlDbType.Float, 300)
        paraitem.Value = qty
        Dim paracompany As SqlParameter = cmd6.Parameters.Add("@item", SqlDbType.VarChar, 300)
        paracompany.Value = item
        Dim pararack As SqlParameter = cmd6.Parameters.Add("@rack", SqlDbType.VarChar, 300)
        pararack.Value = rack
        Dim paraqty As SqlParameter = cmd6.Parameters.Add("@company", SqlDbType.VarChar, 300)
        paraqty.Value = company
        If con.sqlcon().State = ConnectionState.Closed Then
            con.sqlcon().Open()
        End If
        rows = cmd6.ExecuteNonQuery()
        con.sqlcon().Close()
        Return rows

    End Function

End Class
