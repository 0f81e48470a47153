' Applies edits to a saved purchase: it moves stock quantities up or down in stockreport, rewrites
' the amounts on purchasemaster and purchaseaccounts, inserts purchasedetails lines and retires a
' stock batch. Most operations come in pairs, one run on con.sqlcon and a "duplicate" twin run on
' con.dupcon, with matching SQL apart from a batchcode filter in one pair and a VarChar purchase
' number in others. Every method builds a parameterized command, opens its connection if it is
' closed, runs ExecuteNonQuery, then closes the connection and returns the affected row count. No
' transaction spans calls, so when a caller chains master, details and stock updates, each one
' commits on its own and a failure midway leaves the earlier ones applied.
Imports System.Data.SqlClient
''' <summary>
''' Holds no state other than con, so the only ordering rule between calls is the stock status flag:
''' rows that stockremove marks with status=1 are skipped by every other stock update here.
''' </summary>
Public Class purchasemodificationclass
    ''' <summary>
    ''' Shared by all methods of one instance, each of which opens and closes the same two
    ''' connections in turn.
    ''' </summary>
    Dim con As New connection
    ''' <summary>
    ''' Subtracts qty from the active (status=0) stockreport rows for one company, item and rack.
    ''' Example: a row at qty 10 with qty 3 passed ends at 7. Nothing stops the result going
    ''' negative, so 2 minus 5 leaves -3. Returns 0 when no active row matches, and more than 1 when
    ''' several active rows share the same company, item and rack.
    ''' </summary>
    Public Function stockreduction(company As String, item As String, qty As Integer, rack As String) As Integer
        Dim cmd As New SqlCommand("update stockreport set qty=(qty-@qty) where item=@ITEM and company=@company and rack=@rack and status=0", con.sqlcon)
        ' The variable names are crossed (company1 carries the item, item1 the company), but
        ' binding goes by the parameter name string, so each value still reaches the right
        ' placeholder.
        Dim company1 As SqlParameter = cmd.Parameters.Add("@item", SqlDbType.VarChar, 300)
        company1.Value = item
        Dim item1 As SqlParameter = cmd.Parameters.Add("@company", SqlDbType.VarChar, 300)
        item1.Value = company
        Dim rack1 As SqlParameter = cmd.Parameters.Add("@rack", SqlDbType.VarChar, 300)
        rack1.Value = rack
        ' Int is a fixed-size type, so the size argument of 300 has no effect here.
        Dim dealer1 As SqlParameter = cmd.Parameters.Add("@qty", SqlDbType.Int, 300)
        dealer1.Value = qty
        ' The connection is opened only if it is closed and is then closed at the end even if it
        ' was already open, so a caller that kept it open finds it closed after the call.
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        ' Try/Finally closes the connection even when the update throws; this is the only method
        ' here that does that.
        Try
            stockreduction = cmd.ExecuteNonQuery()
        Finally
            con.sqlcon.Close()
        End Try
        ' The function name doubles as the local result variable, so this returns the row count
        ' from ExecuteNonQuery.
        Return stockreduction
    End Function
    ''' <summary>
    ''' Like stockreduction, but runs on con.dupcon and also matches batchcode, so only the active
    ''' rows of one batch are reduced, and an empty match returns 0.
    ''' </summary>
    Public Function stockreductionduplicate(company As String, item As String, qty As Integer, rack As String, bcode As String) As Integer
        Dim cmd As New SqlCommand("update stockreport set qty=(qty-@qty) where item=@ITEM and company=@company and rack=@rack and status=0 and batchcode=@batchcode", con.dupcon)
        Dim company1 As SqlParameter = cmd.Parameters.Add("@item", SqlDbType.VarChar, 300)
        company1.Value = item
        Dim item1 As SqlParameter = cmd.Parameters.Add("@company", SqlDbType.VarChar, 300)
        item1.Value = company
        Dim rack1 As SqlParameter = cmd.Parameters.Add("@rack", SqlDbType.VarChar, 300)
        rack1.Value = rack
        Dim dealer1 As SqlParameter = cmd.Parameters.Add("@qty", SqlDbType.Int, 300)
        dealer1.Value = qty
        Dim batchcode As SqlParameter = cmd.Parameters.Add("@batchcode", SqlDbType.VarChar, 300)
        batchcode.Value = bcode
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        stockreductionduplicate = cmd.ExecuteNonQuery()
        ' Closing follows the execute directly, so the connection is not closed if ExecuteNonQuery
        ' throws.
        con.dupcon.Close()
        Return stockreductionduplicate
    End Function
    ''' <summary>
    ''' Marks every stockreport row carrying this batchcode as status=1 on con.dupcon, without
    ''' checking the current status. Afterwards the status=0 filters in the addition and reduction
    ''' methods no longer match those rows. Returns the number of rows flagged, or 0 for an unknown
    ''' batchcode.
    ''' </summary>
    Public Function stockremove(bcode As String) As Integer
        Dim cmd As New SqlCommand("update stockreport set status=1 where  batchcode=@batchcode", con.dupcon)

        Dim batchcode As SqlParameter = cmd.Parameters.Add("@batchcode", SqlDbType.VarChar, 300)
        batchcode.Value = bcode
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        stockremove = cmd.ExecuteNonQuery()
        con.dupcon.Close()
        Return stockremove
    End Function
    ''' <summary>
    ''' Overwrites the tax, cess, payment and balance figures of one active purchasemaster row
    ''' identified by an integer purchase number. The values replace the stored ones rather than
    ''' being added to them, so the caller must pass final totals. It returns 0 when the purchase is
    ''' missing or no longer has status 0.
    ''' </summary>
    Public Function updatepurchasemaster(purchaseno As Integer, cess As Double, taxamt As Double, actualamt As Double, mode As String, cno As String, camt As Double, chdate As Date, balamt As Double, paidamt As Double) As Integer
        Dim cmd As New SqlCommand("update purchasemaster set cess=@cess,taxamt=@taxamt,actualamt=@actualamt,mode=@mode,cno=@cno,camt=@camt,chdate=@chdate,balamt=@balamt,paidamt=@paidamt where purchaseno=@purchaseno and status=0", con.sqlcon)
        ' The purchase number is bound as BigInt here, while the duplicate variant binds it as
        ' VarChar, so the two connections are called with differently typed keys.
        Dim purchaseno1 As SqlParameter = cmd.Parameters.Add("@purchaseno", SqlDbType.BigInt, 50)
        purchaseno1.Value = purchaseno
        Dim mode1 As SqlParameter = cmd.Parameters.Add("@mode", SqlDbType.VarChar, 50)
        mode1.Value = mode
        Dim cno1 As SqlParameter = cmd.Parameters.Add("@cno", SqlDbType.VarChar, 50)
        cno1.Value = cno
        Dim camt1 As SqlParameter = cmd.Parameters.Add("@camt", SqlDbType.Money, 50)
        camt1.Value = camt
        ' chdate goes to a SQL datetime, whose range starts in 1753, so an unset VB Date (year 1)
        ' makes the command fail.
        Dim chdate1 As SqlParameter = cmd.Parameters.Add("@chdate", SqlDbType.DateTime, 50)
        chdate1.Value = chdate
        ' Money holds at most four decimal places, so any extra precision in the Double is lost on
        ' the server.
        Dim cess1 As SqlParameter = cmd.Parameters.Add("@cess", SqlDbType.Money, 300)
        cess1.Value = cess
        Dim taxamt1 As SqlParameter = cmd.Parameters.Add("@taxamt", SqlDbType.Money, 300)
        taxamt1.Value = taxamt
        Dim actualamt1 As SqlParameter = cmd.Parameters.Add("@actualamt", SqlDbType.Money, 300)
        actualamt1.Value = actualamt
        Dim balamt1 As SqlParameter = cmd.Parameters.Add("@balamt", SqlDbType.Money, 100)
        balamt1.Value = balamt
        Dim paidamt1 As SqlParameter = cmd.Parameters.Add("@paidamt", SqlDbType.Money, 100)
        paidamt1.Value = paidamt
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        updatepurchasemaster = cmd.ExecuteNonQuery()
        con.sqlcon.Close()
        Return updatepurchasemaster
    End Function
    ''' <summary>
    ''' Twin of updatepurchasemaster for con.dupcon; the purchase number arrives as a String and is
    ''' compared as VarChar(50), so it must match the stored text exactly.
    ''' </summary>
    Public Function updatepurchasemasterduplicate(purchaseno As String, cess As Double, taxamt As Double, actualamt As Double, mode As String, cno As String, camt As Double, chdate As Date, balamt As Double, paidamt As Double) As Integer
        Dim cmd As New SqlCommand("update purchasemaster set cess=@cess,taxamt=@taxamt,actualamt=@actualamt,mode=@mode,cno=@cno,camt=@camt,chdate=@chdate,balamt=@balamt,paidamt=@paidamt where purchaseno=@purchaseno and status=0", con.dupcon)
        Dim purchaseno1 As SqlParameter = cmd.Parameters.Add("@purchaseno", SqlDbType.VarChar, 50)
        purchaseno1.Value = purchaseno
        Dim mode1 As SqlParameter = cmd.Parameters.Add("@mode", SqlDbType.VarChar, 50)
        mode1.Value = mode
        Dim cno1 As SqlParameter = cmd.Parameters.Add("@cno", SqlDbType.VarChar, 50)
        cno1.Value = cno
        Dim camt1 As SqlParameter = cmd.Parameters.Add("@camt", SqlDbType.Money, 50)
        camt1.Value = camt
        Dim chdate1 As SqlParameter = cmd.Parameters.Add("@chdate", SqlDbType.DateTime, 50)
        chdate1.Value = chdate
        Dim cess1 As SqlParameter = cmd.Parameters.Add("@cess", SqlDbType.Money, 300)
        cess1.Value = cess
        Dim taxamt1 As SqlParameter = cmd.Parameters.Add("@taxamt", SqlDbType.Money, 300)
        taxamt1.Value = taxamt
        Dim actualamt1 As SqlParameter = cmd.Parameters.Add("@actualamt", SqlDbType.Money, 300)
        actualamt1.Value = actualamt
        Dim balamt1 As SqlParameter = cmd.Parameters.Add("@balamt", SqlDbType.Money, 100)
        balamt1.Value = balamt
        Dim paidamt1 As SqlParameter = cmd.Parameters.Add("@paidamt", SqlDbType.Money, 100)
        paidamt1.Value = paidamt
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        updatepurchasemasterduplicate = cmd.ExecuteNonQuery()
        con.dupcon.Close()
        Return updatepurchasemasterduplicate
    End Function
    ''' <summary>
    ''' Adds qty back to the active stockreport rows for one company, item and rack, the reverse of
    ''' stockreduction. Example: a row at 7 with qty 3 passed ends at 10. qty is a Double sent as
    ''' Float, unlike the Int used for reduction, so fractional quantities pass through. No row is
    ''' created when none matches, and the method then returns 0.
    ''' </summary>
    Public Function stockaddition(company As String, item As String, qty As Double, rack As String) As Integer
        Dim cmd As New SqlCommand("update stockreport set qty=(qty+@qty) where item=@item and company=@company and rack=@rack and status=0", con.sqlcon)
        ' Parameters may be added in any order, since each binds to its named placeholder in the
        ' SQL text.
        Dim qty1 As SqlParameter = cmd.Parameters.Add("@qty", SqlDbType.Float, 300)
        qty1.Value = qty
        Dim item1 As SqlParameter = cmd.Parameters.Add("@item", SqlDbType.VarChar, 300)
        item1.Value = item
        Dim rack1 As SqlParameter = cmd.Parameters.Add("@rack", SqlDbType.VarChar, 300)
        rack1.Value = rack
        Dim company1 As SqlParameter = cmd.Parameters.Add("@company", SqlDbType.VarChar, 300)
        company1.Value = company

        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        stockaddition = cmd.ExecuteNonQuery()
        con.sqlcon.Close()
        Return stockaddition
    End Function
    ''' <summary>
    ''' Same addition on con.dupcon; unlike stockreductionduplicate it has no batchcode filter, so
    ''' every active row for the company, item and rack is raised.
    ''' </summary>
    Public Function stockadditionduplicate(company As String, item As String, qty As Double, rack As String) As Integer
        Dim cmd As New SqlCommand("update stockreport set qty=(qty+@qty) where item=@item and company=@company and rack=@rack and status=0", con.dupcon)
        Dim qty1 As SqlParameter = cmd.Parameters.Add("@qty", SqlDbType.Float, 300)
        qty1.Value = qty
        Dim item1 As SqlParameter = cmd.Parameters.Add("@item", SqlDbType.VarChar, 300)
        item1.Value = item
        Dim rack1 As SqlParameter = cmd.Parameters.Add("@rack", SqlDbType.VarChar, 300)
        rack1.Value = rack
        Dim company1 As SqlParameter = cmd.Parameters.Add("@company", SqlDbType.VarChar, 300)
        company1.Value = company

        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        stockadditionduplicate = cmd.ExecuteNonQuery()
        con.dupcon.Close()
        Return stockadditionduplicate
    End Function
    Public Function insertpurchasedetails(purchaseno As Integer, itemslno As Integer, company As String, item As String, qty As Integer, rack As String, up As Double, tax As Double, taxamt As Double, total As Double, category As String) As Integer
        Dim cmd As New SqlCommand("insert into purchasedetails(purchaseno,itemslno,company,item,quantity,rack,up,tax,taxamt,total,category)values(@purchaseno,@itemslno,@company,@item,@qty,@rack,@up,@tax,@taxamt,@total,@category)", con.sqlcon)
        Dim purchaseno1 As SqlParameter = cmd.Parameters.Add("@purchaseno", SqlDbType.BigInt, 50)
        purchaseno1.Value = purchaseno
        Dim itemslno1 As SqlParameter = cmd.Parameters.Add("@itemslno", SqlDbType.BigInt, 300)
        itemslno1.Value = itemslno
        Dim company1 As SqlParameter = cmd.Parameters.Add("@company", SqlDbType.VarChar, 300)
        company1.Value = company
        Dim category1 As SqlParameter = cmd.Parameters.Add("@category", SqlDbType.VarChar, 300)
        category1.Value = category
        Dim rack1 As SqlParameter = cmd.Parameters.Add("@rack", SqlDbType.VarChar, 300)
        rack1.Value = rack
        Dim item1 As SqlParameter = cmd.Parameters.Add("@item", SqlDbType.VarChar, 300)
        item1.Value = item
        ' The quantity is an Integer here even though stockaddition accepts a Double, so a
        ' fractional amount cannot be recorded as a detail line.
        Dim qty1 As SqlParameter = cmd.Parameters.Add("@qty", SqlDbType.Int, 300)
        qty1.Value = qty
        Dim up1 As SqlParameter = cmd.Parameters.Add("@up", SqlDbType.Money, 300)
        up1.Value = up
        Dim total1 As SqlParameter = cmd.Parameters.Add("@total", SqlDbType.Money, 300)
        total1.Value = total
        Dim taxamt1 As SqlParameter = cmd.Parameters.Add("@taxamt", SqlDbType.Money, 300)
        taxamt1.Value = taxamt
        ' The tax rate or amount is sent as Money, so it is also limited to four decimal places.
        Dim tax1 As SqlParameter = cmd.Parameters.Add("@tax", SqlDbType.Money, 300)
        tax1.Value = tax


        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        ' A failed insert, such as a constraint violation, throws out of here instead of returning
        ' 0.
        insertpurchasedetails = cmd.ExecuteNonQuery()
        con.sqlcon.Close()
        Return insertpurchasedetails
    End Function
    ''' <summary>
    ''' Twin of insertpurchasedetails for con.dupcon, with the purchase number bound as VarChar(50)
    ''' to match updatepurchasemasterduplicate.
    ''' </summary>
    Public Function insertpurchasedetailsduplicate(purchaseno As String, itemslno As Integer, company As String, item As String, qty As Integer, rack As String, up As Double, tax As Double, taxamt As Double, total As Double, category As String) As Integer
        Dim cmd As New SqlCommand("insert into purchasedetails(purchaseno,itemslno,company,item,quantity,rack,up,tax,taxamt,total,category)values(@purchaseno,@itemslno,@company,@item,@qty,@rack,@up,@tax,@taxamt,@total,@category)", con.dupcon)
        Dim purchaseno1 As SqlParameter = cmd.Parameters.Add("@purchaseno", SqlDbType.VarChar, 50)
        purchaseno1.Value = purchaseno
        Dim itemslno1 As SqlParameter = cmd.Parameters.Add("@itemslno", SqlDbType.BigInt, 300)
        itemslno1.Value = itemslno
        Dim company1 As SqlParameter = cmd.Parameters.Add("@company", SqlDbType.VarChar, 300)
        company1.Value = company
        Dim rack1 As SqlParameter = cmd.Parameters.Add("@rack", SqlDbType.VarChar, 300)
        rack1.Value = rack
        Dim item1 As SqlParameter = cmd.Parameters.Add("@item", SqlDbType.VarChar, 300)
        item1.Value = item
        Dim category1 As SqlParameter = cmd.Parameters.Add("@category", SqlDbType.VarChar, 300)
        category1.Value = category
        Dim qty1 As SqlParameter = cmd.Parameters.Add("@qty", SqlDbType.Int, 300)
        qty1.Value = qty
        Dim up1 As SqlParameter = cmd.Parameters.Add("@up", SqlDbType.Money, 300)
        up1.Value = up
        Dim total1 As SqlParameter = cmd.Parameters.Add("@total", SqlDbType.Money, 300)
        total1.Value = total
        Dim taxamt1 As SqlParameter = cmd.Parameters.Add("@taxamt", SqlDbType.Money, 300)
        taxamt1.Value = taxamt
        Dim tax1 As SqlParameter = cmd.Parameters.Add("@tax", SqlDbType.Money, 300)
        tax1.Value = tax


        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        insertpurchasedetailsduplicate = cmd.ExecuteNonQuery()
        con.dupcon.Close()
        Return insertpurchasedetailsduplicate
    End Function
    ''' <summary>
    ''' Replaces the actual, paid and balance amounts on the active purchaseaccounts row for one
    ''' dealer and purchase number. The figures are stored as given, so the caller works out the
    ''' balance; for example actual 1000 and paid 400 would normally be sent with balance 600. It
    ''' returns 0 when the dealer and number pair has no status=0 row.
    ''' </summary>
    Public Function updatepurchaseaccounts(pno As String, dealer As String, actualamt As Double, paidamt As Double, balamt As Double) As Integer
        Dim cmd As New SqlCommand("update purchaseaccounts set actualamt=@actualamt,paidamt=@paidamt,balamt=@balamt where dealer=@dealer and pno=@pno and status=0", con.sqlcon)
        Dim pno1 As SqlParameter = cmd.Parameters.Add("@pno", SqlDbType.VarChar, 300)
        pno1.Value = pno
        Dim dealer1 As SqlParameter = cmd.Parameters.Add("@dealer", SqlDbType.VarChar, 300)
        dealer1.Value = dealer
        Dim actualamt1 As SqlParameter = cmd.Parameters.Add("@actualamt", SqlDbType.Money, 300)
        actualamt1.Value = actualamt
        Dim paidamt1 As SqlParameter = cmd.Parameters.Add("@paidamt", SqlDbType.Money, 300)
        paidamt1.Value = paidamt
        Dim balamt1 As SqlParameter = cmd.Parameters.Add("@balamt", SqlDbType.Money, 300)
        balamt1.Value = balamt

        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        updatepurchaseaccounts = cmd.ExecuteNonQuery()
        con.sqlcon.Close()
        Return updatepurchaseaccounts
    End Function
    ''' <summary>
    ''' Same as updatepurchaseaccounts, but it also overwrites camt, for callers that record that
    ''' amount on the account row as well.
    ''' </summary>
    Public Function updatepurchaseaccountscamt(pno As String, dealer As String, actualamt As Double, paidamt As Double, balamt As Double, camt As Double) As Integer
        Dim cmd As New SqlCommand("update purchaseaccounts set actualamt=@actualamt,paidamt=@paidamt,balamt=@balamt,camt=@camt where dealer=@dealer and pno=@pno and status=0", con.sqlcon)
        Dim pno1 As SqlParameter = cmd.Parameters.Add("@pno", SqlDbType.VarChar, 300)
        pno1.Value = pno
        Dim dealer1 As SqlParameter = cmd.Parameters.Add("@dealer", SqlDbType.VarChar, 300)
        dealer1.Value = dealer
        Dim actualamt1 As SqlParameter = cmd.Parameters.Add("@actualamt", SqlDbType.Money, 300)
        actualamt1.Value = actualamt
        Dim camt1 As SqlParameter = cmd.Parameters.Add("@camt", SqlDbType.Money, 300)
        camt1.Value = camt
        Dim paidamt1 As SqlParameter = cmd.Parameters.Add("@paidamt", SqlDbType.Money, 300)
        paidamt1.Value = paidamt
        Dim balamt1 As SqlParameter = cmd.Parameters.Add("@balamt", SqlDbType.Money, 300)
        balamt1.Value = balamt

        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        updatepurchaseaccountscamt = cmd.ExecuteNonQuery()
        con.sqlcon.Close()
        Return updatepurchaseaccountscamt
    End Function
    ''' <summary>
    ''' Twin of updatepurchaseaccounts that writes to con.dupcon and leaves camt untouched.
    ''' </summary>
    Public Function updatepurchaseaccountsduplicate(pno As String, dealer As String, actualamt As Double, paidamt As Double, balamt As Double) As Integer
        Dim cmd As New SqlCommand("update purchaseaccounts set actualamt=@actualamt,paidamt=@paidamt,balamt=@balamt where dealer=@dealer and pno=@pno and status=0", con.dupcon)
        Dim pno1 As SqlParameter = cmd.Parameters.Add("@pno", SqlDbType.VarChar, 300)
        pno1.Value = pno
        Dim dealer1 As SqlParameter = cmd.Parameters.Add("@dealer", SqlDbType.VarChar, 300)
        dealer1.Value = dealer
        Dim actualamt1 As SqlParameter = cmd.Parameters.Add("@actualamt", SqlDbType.Money, 300)
        actualamt1.Value = actualamt
        Dim paidamt1 As SqlParameter = cmd.Parameters.Add("@paidamt", SqlDbType.Money, 300)
        paidamt1.Value = paidamt
        Dim balamt1 As SqlParameter = cmd.Parameters.Add("@balamt", SqlDbType.Money, 300)
        balamt1.Value = balamt

        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        updatepurchaseaccountsduplicate = cmd.ExecuteNonQuery()
        con.dupcon.Close()
        Return updatepurchaseaccountsduplicate
    End Function
    ''' <summary>
    ''' Twin of updatepurchaseaccountscamt for con.dupcon, setting camt together with the three
    ''' amounts.
    ''' </summary>
    Public Function updatepurchaseaccountsduplicatecamt(pno As String, dealer As String, actualamt As Double, paidamt As Double, balamt As Double, camt As Double) As Integer
        Dim cmd As New SqlCommand("update purchaseaccounts set actualamt=@actualamt,paidamt=@paidamt,balamt=@balamt,camt=@camt where dealer=@dealer and pno=@pno and status=0", con.dupcon)
        Dim pno1 As SqlParameter = cmd.Parameters.Add("@pno", SqlDbType.VarChar, 300)
        pno1.Value = pno
        Dim dealer1 As SqlParameter = cmd.Parameters.Add("@dealer", SqlDbType.VarChar, 300)
        dealer1.Value = dealer
        Dim actualamt1 As SqlParameter = cmd.Parameters.Add("@actualamt", SqlDbType.Money, 300)
        actualamt1.Value = actualamt
        Dim paidamt1 As SqlParameter = cmd.Parameters.Add("@paidamt", SqlDbType.Money, 300)
        paidamt1.Value = paidamt
        Dim balamt1 As SqlParameter = cmd.Parameters.Add("@balamt", SqlDbType.Money, 300)
        balamt1.Value = balamt
        Dim camt1 As SqlParameter = cmd.Parameters.Add("@camt", SqlDbType.Money, 300)
        camt1.Value = camt
        ' As in the other duplicate methods, the connection is closed only after a successful
        ' execute.
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        updatepurchaseaccountsduplicatecamt = cmd.ExecuteNonQuery()
        con.dupcon.Close()
        Return updatepurchaseaccountsduplicatecamt
    End Function
End Class
