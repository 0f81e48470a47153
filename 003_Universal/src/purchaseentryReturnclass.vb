' Reads and writes purchase-entry data in SQL Server: next serial and batch numbers, item
' attributes, bank and cash flags, account balances, purchase master and detail rows, stock and
' rack quantities, sundry balances and payment records. Most operations come in pairs, one on
' con.sqlcon and one on con.dupcon, or one that manages its own connection and one that runs on a
' connection and transaction the caller supplies. Self-managed methods open the shared connection
' only when it is closed and close it before returning. Transactional methods neither open, close,
' commit nor roll back. Reader-based lookups keep the value from the last row read and fall back
' to a default when no row matches.
Imports System.Data.SqlClient
''' <summary>
''' Every non-transactional method on an instance reuses the same connection object and the two
''' scratch fields below, so connection state carries over from one call to the next on that
''' instance.
''' </summary>
Public Class purchaseentryReturnclass
    ''' <summary>
    ''' Created with the instance. Its sqlcon and dupcon members are used as SqlConnection objects:
    ''' each self-managed method opens one of them if needed and closes it at the end. Methods that
    ''' take con1 and trans never touch this field.
    ''' </summary>
    Dim con As New connection
    ''' <summary>
    ''' Many methods store their SQL text here before building a command. Each call overwrites it,
    ''' and no method reads a value left by another call.
    ''' </summary>
    Dim qry As String
    ''' <summary>
    ''' Holds the result that many insert, update and number methods return. Methods that declare
    ''' their own local i shadow this field and leave it untouched, so its value between calls is
    ''' whatever the last non-shadowing method stored.
    ''' </summary>
    Dim i As Integer
    ''' <summary>
    ''' Computes the next purchase serial on con.sqlcon as max(slno) plus one. For example, a
    ''' highest slno of 41 returns 42. The value is only read here; nothing is inserted or reserved,
    ''' so the caller must use it when it writes the purchasemaster row.
    ''' </summary>
    Public Function fetchpno() As Integer
        qry = "select max(slno) from purchasemaster"
        Dim cmd As New SqlCommand(qry, con.sqlcon)
        Dim obj As Object
        ' Opening only when Closed means a connection the caller already opened is reused rather
        ' than reopened, which would throw. The Close at the end still closes it, though, whatever
        ' its state before the call.
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        obj = cmd.ExecuteScalar
        ' max over an empty purchasemaster is SQL NULL, which ExecuteScalar returns as
        ' DBNull.Value, so numbering starts at 1 on an empty table.
        If obj Is DBNull.Value Then
            i = 1
        Else
            ' obj is an Object holding the numeric max. VB late binding adds 1 to it and converts
            ' the sum to Integer for the field.
            i = obj + 1
        End If
        con.sqlcon.Close()
        Return (i)
    End Function
    ''' <summary>
    ''' Same numbering rule as fetchpno, but it reads purchasemaster through con.dupcon. The two
    ''' connections are queried independently, so the two methods can return different numbers when
    ''' their tables hold different rows.
    ''' </summary>
    Public Function fetchpno_dup() As Integer
        qry = "select max(slno) from purchasemaster"
        Dim cmd As New SqlCommand(qry, con.dupcon)
        Dim obj As Object
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        obj = cmd.ExecuteScalar
        If obj Is DBNull.Value Then
            i = 1
        Else
            i = obj + 1
        End If
        con.dupcon.Close()
        Return (i)
    End Function
    ''' <summary>
    ''' Looks up an item's category on con.sqlcon by company and item name, among rows with status
    ''' 0. With no matching row, category is never assigned and the function returns Nothing. A
    ''' matching row whose category is NULL returns the literal text "null" instead, so callers must
    ''' tell these two cases apart.
    ''' </summary>
    Public Function fetchcategory(ByVal company As String, ByVal item As String) As String
        Dim category As String
        Dim cmd As New SqlCommand("select category from itemmaster where company=@company and item=@item and status=0", con.sqlcon)
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = item
        Dim reader As SqlDataReader
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        reader = cmd.ExecuteReader
        ' If several active rows share the same company and item, each pass overwrites category,
        ' so the last row the reader delivers decides the result.
        While reader.Read
            If reader.Item(0) Is DBNull.Value Then
                category = "null"
            Else
                category = reader.Item(0)
            End If
        End While
        reader.Close()
        con.sqlcon.Close()
        Return (category)
    End Function
    ''' <summary>
    ''' Reads the bankstate flag of one active bank account, matched on name, place (passed as
    ''' branch) and account number, through con.dupcon. It returns 1 when the flag is set, 0 when it
    ''' is clear, and 0 when no account matches, because the local i starts at 0. This local i hides
    ''' the class field.
    ''' </summary>
    Public Function checkbankstate1(ByVal bankname As String, ByVal branch As String, ByVal accno As String) As Integer
        Dim cmd1 As SqlCommand
        Dim reader As SqlDataReader
        Dim i As Integer = 0

        cmd1 = New SqlCommand("select bankstate from bankcreation where status=0 and bname=@bname and place=@place and accno=@accno", con.dupcon)
        cmd1.Parameters.Add("@bname", SqlDbType.VarChar, 500).Value = bankname
        cmd1.Parameters.Add("@place", SqlDbType.VarChar, 500).Value = branch
        cmd1.Parameters.Add("@accno", SqlDbType.VarChar, 500).Value = accno
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        reader = cmd1.ExecuteReader
        While reader.Read
            ' The flag counts as set when the column value compares equal to the string "True" or
            ' to the number 1, which lets the check work whether the column comes back as text or
            ' as a number. With several matching rows, only the last one read decides the result.
            If reader.Item(0) = "True" Or reader.Item(0) = 1 Then
                i = 1
            Else
                i = 0
            End If
        End While
        reader.Close()
        con.dupcon.Close()
        Return (i)
    End Function
    ''' <summary>
    ''' Sets bankstate to 1 for the matching active account and returns the number of rows changed.
    ''' The bankstate=0 condition makes this a one-way switch: the first call on a clear flag
    ''' returns 1, and later calls return 0 because no row still has bankstate 0. A 0 therefore also
    ''' results when the account does not exist.
    ''' </summary>
    Public Function changebankstate(ByVal bankname As String, ByVal branch As String, ByVal accno As String) As Integer
        Dim cmd As New SqlCommand("update bankcreation set bankstate=1 where status=0 and bankstate=0 and bname=@bname and place=@place and accno=@accno", con.dupcon)
        cmd.Parameters.Add("@bname", SqlDbType.VarChar, 500).Value = bankname
        cmd.Parameters.Add("@place", SqlDbType.VarChar, 500).Value = branch
        cmd.Parameters.Add("@accno", SqlDbType.VarChar, 500).Value = accno
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim i As Integer = cmd.ExecuteNonQuery
        con.dupcon.Close()
        Return (i)
    End Function
    ''' <summary>
    ''' Runs exactly the same statement on the same connection as changebankstate, with the same
    ''' row-count result, so callers get identical behaviour from either method.
    ''' </summary>
    Public Function changebankstate1(ByVal bankname As String, ByVal branch As String, ByVal accno As String) As Integer
        Dim cmd As New SqlCommand("update bankcreation set bankstate=1 where status=0 and bankstate=0 and bname=@bname and place=@place and accno=@accno", con.dupcon)
        cmd.Parameters.Add("@bname", SqlDbType.VarChar, 500).Value = bankname
        cmd.Parameters.Add("@place", SqlDbType.VarChar, 500).Value = branch
        cmd.Parameters.Add("@accno", SqlDbType.VarChar, 500).Value = accno
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim i As Integer = cmd.ExecuteNonQuery
        con.dupcon.Close()
        Return (i)
    End Function
    ''' <summary>
    ''' Transactional form of checkbankstate1. It uses the same query and the same True/1 test, but
    ''' runs on con1 within trans. The caller must pass an open connection. When that connection has
    ''' a pending transaction, every command on it must carry that transaction, which is why trans
    ''' goes into the SqlCommand constructor.
    ''' </summary>
    Public Function checkbankstate(ByVal bankname As String, ByVal branch As String, ByVal accno As String, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As Integer
        Dim cmd1 As SqlCommand
        Dim reader As SqlDataReader
        Dim i As Integer = 0
        cmd1 = New SqlCommand("select bankstate from bankcreation where status=0 and bname=@bname and place=@place and accno=@accno", con1, trans)
        cmd1.Parameters.Add("@bname", SqlDbType.VarChar, 500).Value = bankname
        cmd1.Parameters.Add("@place", SqlDbType.VarChar, 500).Value = branch
        cmd1.Parameters.Add("@accno", SqlDbType.VarChar, 500).Value = accno

        ' No Open here, because con1 belongs to the caller and must already be open with trans
        ' started on it.
        reader = cmd1.ExecuteReader
        While reader.Read
            If reader.Item(0) = "True" Or reader.Item(0) = 1 Then
                i = 1
            Else
                i = 0
            End If
        End While
        ' The reader is closed before returning so the caller can run further commands on con1. A
        ' connection without multiple active result sets allows only one open reader at a time.
        reader.Close()

        Return (i)
    End Function
    ''' <summary>
    ''' Reads the cashstate flag of the active cash row for a company on con.dupcon and applies the
    ''' same True/1 test as the bank checks. The local Integer starts at 0, so a company with no
    ''' active cash row yields 0. With several rows, the last one read wins.
    ''' </summary>
    Public Function checkcashstate(ByVal company As String) As Integer
        Dim i As Integer
        Dim cmd As New SqlCommand("select cashstate from cash where status=0 and company=@company", con.dupcon)
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
        Dim reader As SqlDataReader
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        reader = cmd.ExecuteReader
        While reader.Read
            If reader.Item(0) = "True" Or reader.Item(0) = 1 Then
                i = 1
            Else
                i = 0
            End If
        End While
        reader.Close()
        con.dupcon.Close()
        Return (i)
    End Function
    ''' <summary>
    ''' Sets cashstate to 1 for the company's active cash rows that still have cashstate 0, and
    ''' returns how many rows changed. A second call returns 0 once the flag is set, matching the
    ''' one-way behaviour of changebankstate.
    ''' </summary>
    Public Function changecashstate(ByVal company As String) As Integer
        Dim cmd As New SqlCommand("update cash set cashstate=1 where status=0 and cashstate=0 and company=@company", con.dupcon)
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim i As Integer = cmd.ExecuteNonQuery
        con.dupcon.Close()
        Return (i)
    End Function
    ''' <summary>
    ''' Returns the cancelstate of the active bank_details row for a bank and cheque number, read
    ''' through con.dupcon. If no row matches, or the only matching value is NULL, sta is never
    ''' assigned and Nothing is returned. With several rows, the last non-NULL value read wins.
    ''' </summary>
    Public Function getcancelstate(ByVal bankname As String, ByVal chno As String) As String
        Dim sta As String
        Dim cmd As New SqlCommand("select cancelstate from bank_details where status=0 and bankname=@bankname and chno=@chno", con.dupcon)
        cmd.Parameters.Add("@bankname", SqlDbType.VarChar, 500).Value = bankname
        cmd.Parameters.Add("@chno", SqlDbType.VarChar, 500).Value = chno
        Dim reader As SqlDataReader
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        reader = cmd.ExecuteReader
        While reader.Read
            ' The empty Then branch skips NULLs, so a NULL in a later row does not erase a value
            ' taken from an earlier row.
            If reader.Item(0) Is DBNull.Value Then
            Else
                sta = reader.Item(0)
            End If
        End While
        reader.Close()
        con.dupcon.Close()
        Return (sta)
    End Function
    ''' <summary>
    ''' Fetches the itemcode of an active item, by company and item name, from con.sqlcon. When no
    ''' row matches, icode stays unassigned and Nothing is returned. When several rows match, the
    ''' last one read wins.
    ''' </summary>
    Public Function fetchitemcode(ByVal company As String, ByVal item As String) As String
        Dim icode As String
        Dim cmd As New SqlCommand("select itemcode from itemmaster where company=@company and item=@item and status=0", con.sqlcon)
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = item
        Dim reader As SqlDataReader
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        reader = cmd.ExecuteReader
        While reader.Read
            icode = reader.Item(0)
        End While
        reader.Close()
        con.sqlcon.Close()
        Return (icode)
    End Function
    ''' <summary>
    ''' Same lookup as fetchitemcode(company, item), but against con.dupcon, so the result reflects
    ''' the data reached through that connection.
    ''' </summary>
    Public Function fetchitemcodeduplicate(ByVal company As String, ByVal item As String) As String
        Dim icode As String
        Dim cmd As New SqlCommand("select itemcode from itemmaster where company=@company and item=@item and status=0", con.dupcon)
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = item
        Dim reader As SqlDataReader
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        reader = cmd.ExecuteReader
        While reader.Read
            icode = reader.Item(0)
        End While
        reader.Close()
        con.dupcon.Close()
        Return (icode)
    End Function
    ''' <summary>
    ''' Same lookup and the same NULL-to-"null" rule as fetchcategory, run through con.dupcon. No
    ''' match returns Nothing, a NULL category returns "null", and with several rows the last one
    ''' wins.
    ''' </summary>
    Public Function fetchcategoryduplicate(ByVal company As String, ByVal item As String) As String
        Dim category As String
        Dim cmd As New SqlCommand("select category from itemmaster where company=@company and item=@item and status=0", con.dupcon)
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = item
        Dim reader As SqlDataReader
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        reader = cmd.ExecuteReader
        While reader.Read
            If reader.Item(0) Is DBNull.Value Then
                category = "null"
            Else
                category = reader.Item(0)
            End If
        End While
        reader.Close()
        con.dupcon.Close()
        Return (category)
    End Function
    ''' <summary>
    ''' Loads company, item, qty and rack from active rack_details rows whose company matches the
    ''' argument with SQL LIKE. The caller supplies any % or _ wildcards; without them LIKE behaves
    ''' as an exact match. The parameter is sized to 100 characters.
    ''' </summary>
    Public Function loaddgvbycompany(ByVal company As String) As DataTable
        Try
            Dim dt As New DataTable
            qry = "select company,item,qty,rack from rack_details where status=0 and company like @company"
            Dim da As New SqlDataAdapter(qry, con.sqlcon)
            da.SelectCommand.Parameters.Add("@company", SqlDbType.VarChar, 100).Value = company
            If con.sqlcon.State = ConnectionState.Closed Then
                con.sqlcon.Open()
            End If
            ' Fill opens and closes a closed connection by itself, but it leaves an already open
            ' one open. The explicit Open above therefore keeps the connection open until the
            ' Close calls below.
            da.Fill(dt)
            ' When the table has no rows, Rows(0) throws IndexOutOfRangeException. The Catch
            ' swallows it and the function ends without a Return, so the caller receives Nothing.
            ' A first row whose company is NULL also leads to Nothing. Only a first row with a
            ' non-NULL first column returns the table.
            If dt.Rows(0).Item(0) Is DBNull.Value Then
            Else
                con.sqlcon.Close()
                Return (dt)
            End If
        Catch ex As IndexOutOfRangeException
        Finally
            ' This runs after every path, including the early Return above. Calling Close on an
            ' already closed SqlConnection is allowed, so the double close has no effect.
            con.sqlcon.Close()
        End Try
    End Function
    ''' <summary>
    ''' Same as loaddgvbycompany, but filters on item with LIKE. It returns Nothing when no rows
    ''' match or when the first row's company column is NULL.
    ''' </summary>
    Public Function loaddgvbyitem(ByVal item As String) As DataTable
        Try
            Dim dt As New DataTable
            qry = "select company,item,qty,rack from rack_details where status=0 and item like @item"
            Dim da As New SqlDataAdapter(qry, con.sqlcon)
            da.SelectCommand.Parameters.Add("@item", SqlDbType.VarChar, 100).Value = item
            If con.sqlcon.State = ConnectionState.Closed Then
                con.sqlcon.Open()
            End If
            da.Fill(dt)
            If dt.Rows(0).Item(0) Is DBNull.Value Then
            Else
                con.sqlcon.Close()
                Return (dt)
            End If
        Catch ex As IndexOutOfRangeException
        Finally
            con.sqlcon.Close()
        End Try
    End Function
    ''' <summary>
    ''' Same as loaddgvbycompany, but filters on rack with LIKE. The Nothing-on-empty rule and the
    ''' company-column NULL test apply unchanged.
    ''' </summary>
    Public Function loaddgvbyrack(ByVal rack As String) As DataTable
        Try
            Dim dt As New DataTable
            qry = "select company,item,qty,rack from rack_details where status=0 and rack like @rack"
            Dim da As New SqlDataAdapter(qry, con.sqlcon)
            da.SelectCommand.Parameters.Add("@rack", SqlDbType.VarChar, 100).Value = rack
            If con.sqlcon.State = ConnectionState.Closed Then
                con.sqlcon.Open()
            End If
            da.Fill(dt)
            If dt.Rows(0).Item(0) Is DBNull.Value Then
            Else
                con.sqlcon.Close()
                Return (dt)
            End If
        Catch ex As IndexOutOfRangeException
        Finally
            con.sqlcon.Close()
        End Try
    End Function
    ''' <summary>
    ''' Builds a text purchase number on con.dupcon by prefixing P to max(slno) plus one. In VB, +
    ''' binds tighter than &amp;, so the sum is computed first: a max of 41 gives "P42", not "P411".
    ''' An empty table gives "P1".
    ''' </summary>
    Public Function fetchpnoduplicate() As String
        qry = "select max(slno) from purchasemaster"
        Dim cmd As New SqlCommand(qry, con.dupcon)
        Dim obj As Object
        Dim pno As String
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        obj = cmd.ExecuteScalar
        If obj Is DBNull.Value Then
            pno = "P" & 1
        Else
            pno = "P" & obj + 1
        End If
        con.dupcon.Close()
        Return pno
    End Function

    ''' <summary>
    ''' Overload that finds itemcode by item name alone, across all companies with status 0. If the
    ''' same item name exists under several companies, the last row read decides the code. When
    ''' nothing matches, Nothing is returned.
    ''' </summary>
    Public Function fetchitemcode(ByVal item As String) As String
        Dim itemcode As String
        qry = "select itemcode from itemmaster where item=@item and status=0"
        Dim cmd As New SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 100).Value = item
        Dim reader As SqlDataReader
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        reader = cmd.ExecuteReader
        While reader.Read
            itemcode = reader.Item(0)
        End While
        reader.Close()
        con.sqlcon.Close()
        Return (itemcode)
    End Function

    ''' <summary>
    ''' Returns an active item's tax on con.sqlcon by item name. With no matching row, the Double
    ''' default of 0 is returned, so 0 cannot distinguish a zero tax from a missing item. A NULL tax
    ''' value cannot be converted from DBNull to Double.
    ''' </summary>
    Public Function fetchitemtax(ByVal item As String) As Double
        Dim tax As Double
        qry = "select tax from itemmaster where item=@item and status=0"
        Dim cmd As New SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 100).Value = item
        Dim reader As SqlDataReader
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        reader = cmd.ExecuteReader
        While reader.Read
            tax = reader.Item(0)
        End While
        reader.Close()
        con.sqlcon.Close()
        Return (tax)
    End Function

    ''' <summary>
    ''' Returns the uppcs column for an active item by name, with the same rules as fetchitemtax: 0
    ''' when nothing matches, and the last row wins when several match.
    ''' </summary>
    Public Function fetchup(ByVal item As String) As Double
        Dim up As Double
        qry = "select uppcs from itemmaster where item=@item and status=0"
        Dim cmd As New SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 100).Value = item
        Dim reader As SqlDataReader
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        reader = cmd.ExecuteReader
        While reader.Read
            up = reader.Item(0)
        End While
        reader.Close()
        con.sqlcon.Close()
        Return (up)
    End Function

    ''' <summary>
    ''' Inserts one PurchaseMaster row on con.sqlcon with 23 columns. It returns ExecuteNonQuery's
    ''' row count, 1 for a successful insert, through the shared field i. Columns left out of the
    ''' list, such as status, take whatever default the table defines.
    ''' </summary>
    Public Function insertpurchasemaster(ByVal purchaseno As String, ByVal invoiceno As String, ByVal DOP As Date, ByVal Dealer As String, ByVal Place As String, ByVal mode As String, ByVal cno As String, ByVal camt As Double, ByVal netvalue As Double, ByVal taxamt As Double, ByVal cess As Double, ByVal ActualAmt As Double, ByVal PaidAmt As Double, ByVal BalAmt As Double, ByVal oldbalance As Double, ByVal chdate As Date, ByVal remarks As String, ByVal bank As String, ByVal checkstate As Integer, ByVal branch As String, ByVal accno As String, ByVal fright As Double, ByVal discount As Double) As Integer

        qry = "INSERT INTO PurchaseMaster(purchaseno, invoiceno, DOP, Dealer, Place, mode, cno, camt, netvalue, taxamt, cess, ActualAmt, PaidAmt, BalAmt,oldbalance,chdate,remarks,Bankname,checkstate,branch,accno,fright,discount)VALUES(@purchaseno,@invoiceno, @DOP, @Dealer, @Place, @mode, @cno, @camt, @netvalue, @taxamt, @cess, @ActualAmt, @PaidAmt, @BalAmt,@oldbalance,@chdate,@remarks,@Bankname,@checkstate,@branch,@accno,@fright,@discount)"
        Dim cmd As New SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@purchaseno", SqlDbType.VarChar, 100).Value = purchaseno
        cmd.Parameters.Add("@invoiceno", SqlDbType.VarChar, 100).Value = invoiceno
        cmd.Parameters.Add("@DOP", SqlDbType.DateTime, 100).Value = DOP
        cmd.Parameters.Add("@chdate", SqlDbType.DateTime, 100).Value = chdate
        cmd.Parameters.Add("@Dealer", SqlDbType.VarChar, 100).Value = Dealer
        cmd.Parameters.Add("@remarks", SqlDbType.VarChar, 100).Value = remarks
        cmd.Parameters.Add("@Place", SqlDbType.VarChar, 100).Value = Place
        cmd.Parameters.Add("@mode", SqlDbType.VarChar, 100).Value = mode
        cmd.Parameters.Add("@cno", SqlDbType.VarChar, 100).Value = cno
        cmd.Parameters.Add("@camt", SqlDbType.Money, 100).Value = camt
        cmd.Parameters.Add("@netvalue", SqlDbType.Money, 100).Value = netvalue
        cmd.Parameters.Add("@taxamt", SqlDbType.Money, 100).Value = taxamt
        cmd.Parameters.Add("@cess", SqlDbType.Money, 100).Value = cess
        cmd.Parameters.Add("@ActualAmt", SqlDbType.Money, 100).Value = ActualAmt
        cmd.Parameters.Add("@PaidAmt", SqlDbType.Money, 100).Value = PaidAmt
        cmd.Parameters.Add("@BalAmt", SqlDbType.Money, 100).Value = BalAmt
        cmd.Parameters.Add("@oldbalance", SqlDbType.Money, 100).Value = oldbalance
        cmd.Parameters.Add("@Bankname", SqlDbType.VarChar, 500).Value = bank
        ' checkstate goes into a Bit column, so callers pass 0 or 1 as the Integer.
        cmd.Parameters.Add("@checkstate", SqlDbType.Bit, 100).Value = checkstate
        cmd.Parameters.Add("@branch", SqlDbType.VarChar, 500).Value = branch
        cmd.Parameters.Add("@accno", SqlDbType.VarChar, 500).Value = accno
        cmd.Parameters.Add("@fright", SqlDbType.Money, 100).Value = fright
        cmd.Parameters.Add("@discount", SqlDbType.Money, 100).Value = discount
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        i = cmd.ExecuteNonQuery
        con.sqlcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Transactional insert into PurchaseMaster. It adds bankstate, tin, fina_year, clientname and
    ''' RoundOff to the columns of insertpurchasemaster. It runs on con1 within trans and leaves
    ''' opening, committing and rolling back to the caller. If the transaction is rolled back, the
    ''' inserted row disappears, but the returned count of 1 does not change.
    ''' </summary>
    Public Function insertpurchasemaster_dup(ByVal purchaseno As String, ByVal invoiceno As String, ByVal DOP As Date, ByVal Dealer As String, ByVal Place As String, ByVal mode As String, ByVal cno As String, ByVal camt As Double, ByVal netvalue As Double, ByVal taxamt As Double, ByVal cess As Double, ByVal ActualAmt As Double, ByVal PaidAmt As Double, ByVal BalAmt As Double, ByVal oldbalance As Double, ByVal chdate As Date, ByVal remarks As String, ByVal bank As String, ByVal checkstate As Integer, ByVal branch As String, ByVal accno As String, ByVal fright As Double, ByVal discount As Double, ByVal bankstate As Integer, ByVal tin As String, ByVal fyear As String, ByVal cust As String, ByVal roundoff As Double, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As Integer

        qry = "INSERT INTO PurchaseMaster(purchaseno, invoiceno, DOP, Dealer, Place, mode, cno, camt, netvalue, taxamt, cess, ActualAmt, PaidAmt, BalAmt,oldbalance,chdate,remarks,Bankname,checkstate,branch,accno,fright,discount,bankstate,tin,fina_year,clientname,RoundOff)VALUES(@purchaseno,@invoiceno, @DOP, @Dealer, @Place, @mode, @cno, @camt, @netvalue, @taxamt, @cess, @ActualAmt, @PaidAmt, @BalAmt,@oldbalance,@chdate,@remarks,@Bankname,@checkstate,@branch,@accno,@fright,@discount,@bankstate,@tin,@fina_year,@clientname,@RoundOff)"
        Dim cmd As New SqlCommand(qry, con1, trans)
        cmd.Parameters.Add("@purchaseno", SqlDbType.VarChar, 100).Value = purchaseno
        cmd.Parameters.Add("@invoiceno", SqlDbType.VarChar, 100).Value = invoiceno
        cmd.Parameters.Add("@DOP", SqlDbType.DateTime, 100).Value = DOP
        cmd.Parameters.Add("@chdate", SqlDbType.DateTime, 100).Value = chdate
        cmd.Parameters.Add("@Dealer", SqlDbType.VarChar, 100).Value = Dealer
        cmd.Parameters.Add("@clientname", SqlDbType.VarChar, 100).Value = cust
        cmd.Parameters.Add("@remarks", SqlDbType.VarChar, 100).Value = remarks
        cmd.Parameters.Add("@Place", SqlDbType.VarChar, 100).Value = Place
        cmd.Parameters.Add("@mode", SqlDbType.VarChar, 100).Value = mode
        cmd.Parameters.Add("@cno", SqlDbType.VarChar, 100).Value = cno
        cmd.Parameters.Add("@camt", SqlDbType.Money, 100).Value = camt
        cmd.Parameters.Add("@netvalue", SqlDbType.Money, 100).Value = netvalue
        cmd.Parameters.Add("@taxamt", SqlDbType.Money, 100).Value = taxamt
        cmd.Parameters.Add("@cess", SqlDbType.Money, 100).Value = cess
        cmd.Parameters.Add("@ActualAmt", SqlDbType.Money, 100).Value = ActualAmt
        cmd.Parameters.Add("@PaidAmt", SqlDbType.Money, 100).Value = PaidAmt
        cmd.Parameters.Add("@BalAmt", SqlDbType.Money, 100).Value = BalAmt
        cmd.Parameters.Add("@oldbalance", SqlDbType.Money, 100).Value = oldbalance
        cmd.Parameters.Add("@Bankname", SqlDbType.VarChar, 500).Value = bank
        cmd.Parameters.Add("@checkstate", SqlDbType.Bit, 100).Value = checkstate
        cmd.Parameters.Add("@branch", SqlDbType.VarChar, 500).Value = branch
        cmd.Parameters.Add("@accno", SqlDbType.VarChar, 500).Value = accno
        cmd.Parameters.Add("@fright", SqlDbType.Money, 100).Value = fright
        cmd.Parameters.Add("@discount", SqlDbType.Money, 100).Value = discount
        cmd.Parameters.Add("@bankstate", SqlDbType.Bit, 500).Value = bankstate
        cmd.Parameters.Add("@tin", SqlDbType.VarChar, 500).Value = tin
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = fyear
        ' RoundOff is sent as a Float with no size, unlike the Money parameters. A fractional
        ' value such as 0.35 is passed as a double.
        cmd.Parameters.Add("@RoundOff", SqlDbType.Float).Value = roundoff
        i = cmd.ExecuteNonQuery
        Return i
    End Function

    ''' <summary>
    ''' Checks whether name is already used among active sundry_details rows of the given type. It
    ''' returns a warning message if any row matches and Nothing otherwise, so callers test for
    ''' Nothing to accept the name. Every active name of that type is read and compared on the
    ''' client side, one row at a time.
    ''' </summary>
    Public Function checkduplicationsundrydetails(ByVal name As String, ByVal type As String) As String
        Dim na As String
        qry = "select name from sundry_details where type=@type and status=0"
        Dim cmd As New SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@type", SqlDbType.VarChar, 100).Value = type
        Dim reader As SqlDataReader
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        reader = cmd.ExecuteReader
        While reader.Read
            ' Once a match sets na, later rows never clear it, so a single match anywhere in the
            ' result is enough to return the message.
            If name = reader.Item(0) Then
                na = "The name is already entered !,Please enter another one"
            End If
        End While
        reader.Close()
        con.sqlcon.close()
        Return na
    End Function
    ''' <summary>
    ''' Transactional form of checkduplicationsundrydetails. It runs on the caller's open con1 and
    ''' trans, so it also sees rows inserted earlier in the same transaction. The reader is closed
    ''' before returning, so con1 can run the next command.
    ''' </summary>
    Public Function checkduplicationsundrydetailsduplicate(ByVal name As String, ByVal type As String, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As String
        Dim na As String
        qry = "select name from sundry_details where type=@type and status=0"
        Dim cmd As New SqlCommand(qry, con1, trans)
        cmd.Parameters.Add("@type", SqlDbType.VarChar, 100).Value = type
        Dim reader As SqlDataReader = cmd.ExecuteReader
        While reader.Read
            If name = reader.Item(0) Then
                na = "The name is already entered !,Please enter another one"
            End If
        End While
        reader.Close()
        Return na
    End Function
    ''' <summary>
    ''' Updates bal for the active sundry_details row with this name and type on con.sqlcon, and
    ''' returns the rows affected, 0 if none. type is assigned the same value it was matched on, so
    ''' only bal actually changes. The local i hides the class field.
    ''' </summary>
    Public Function modifysundrydetails(ByVal name As String, ByVal bal As Double, ByVal type As String) As Integer
        Dim cmd As SqlCommand
        Dim i As Integer = 0
        cmd = New SqlCommand("update sundry_details set bal=@bal,type=@type  where name=@name and status=0 and type=@type", con.sqlcon)
        cmd.Parameters.Add("@name", SqlDbType.VarChar, 100).Value = name
        cmd.Parameters.Add("@bal", SqlDbType.Money, 100).Value = bal
        cmd.Parameters.Add("@type", SqlDbType.VarChar, 100).Value = type
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        i = cmd.ExecuteNonQuery
        con.sqlcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Transactional form of modifysundrydetails, with the same statement, run on con1 within
    ''' trans. Its row count covers only the uncommitted change.
    ''' </summary>
    Public Function modifysundrydetails1(ByVal name As String, ByVal bal As Double, ByVal type As String, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As Integer
        Dim cmd As SqlCommand
        Dim i As Integer = 0
        cmd = New SqlCommand("update sundry_details set bal=@bal,type=@type  where name=@name and status=0 and type=@type", con1, trans)
        cmd.Parameters.Add("@name", SqlDbType.VarChar, 100).Value = name
        cmd.Parameters.Add("@bal", SqlDbType.Money, 100).Value = bal
        cmd.Parameters.Add("@type", SqlDbType.VarChar, 100).Value = type

        i = cmd.ExecuteNonQuery
        Return i
    End Function
    ''' <summary>
    ''' Sets bal for the matching active name and type through con.dupcon and returns the affected
    ''' count through the shared field i. Unlike modifysundrydetails, type is not in the SET list.
    ''' </summary>
    Public Function modifysundrydetailsduplicate(ByVal name As String, ByVal bal As Double, ByVal type As String) As Integer
        Dim cmd As New SqlCommand("update sundry_details set bal=@bal  where name=@name and type=@type and status=0", con.dupcon)
        cmd.Parameters.Add("@name", SqlDbType.VarChar, 100).Value = name
        cmd.Parameters.Add("@bal", SqlDbType.Money, 100).Value = bal
        cmd.Parameters.Add("@type", SqlDbType.VarChar, 100).Value = type
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        i = cmd.ExecuteNonQuery
        con.dupcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Transactional form of modifysundrydetailsduplicate, run on the caller's con1 and trans. The
    ''' count goes to the shared field i.
    ''' </summary>
    Public Function modifysundrydetailsduplicate1(ByVal name As String, ByVal bal As Double, ByVal type As String, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As Integer
        Dim cmd As New SqlCommand("update sundry_details set bal=@bal where name=@name and type=@type  and status=0", con1, trans)
        cmd.Parameters.Add("@name", SqlDbType.VarChar, 100).Value = name
        cmd.Parameters.Add("@bal", SqlDbType.Money, 100).Value = bal
        cmd.Parameters.Add("@type", SqlDbType.VarChar, 100).Value = type
        i = cmd.ExecuteNonQuery
        Return i
    End Function
    ''' <summary>
    ''' Computes a customer's outstanding sales balance on con.sqlcon as total actualamt minus the
    ''' sum of total paidamt and total camt, over active rows. For example, actualamt 1000 and 500,
    ''' paidamt 600 and 200, and camt 50 and 0 give 1500 - (800 + 50) = 650. The type argument is
    ''' not used by the query.
    ''' </summary>
    Public Function getbalancesalesaccounts(ByVal dealer As String, ByVal type As String) As Double
        Dim bal As Double = 0
        Dim cmd As New SqlCommand("select sum(actualamt)-(sum(paidamt)+sum(camt)) as bal from salesaccounts where status=0 and customer=@dealer", con.sqlcon)
        cmd.Parameters.Add("@dealer", SqlDbType.VarChar, 100).Value = dealer
        Dim reader As SqlDataReader
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        reader = cmd.ExecuteReader
        While reader.Read
            ' An aggregate over no rows is NULL, and so is the whole expression when any one of
            ' the three sums is NULL. Both cases become 0 here instead of a cast failure.
            If reader.Item(0) Is DBNull.Value Then
                bal = 0
            Else
                bal = reader.Item(0)
            End If
        End While
        reader.Close()
        con.sqlcon.Close()
        Return bal
    End Function
    ''' <summary>
    ''' Same balance formula as getbalancesalesaccounts, evaluated through con.dupcon, with the
    ''' dealer parameter sized to 500. A NULL result gives 0.
    ''' </summary>
    Public Function getbalancesalesaccountsduplicate(ByVal dealer As String, ByVal type As String) As Double
        Dim bal As Double
        Dim cmd As New SqlCommand("select (sum(actualamt))-(sum(paidamt)+sum(camt)) as bal  from salesaccounts where status=0 and customer=@dealer", con.dupcon)
        cmd.Parameters.Add("@dealer", SqlDbType.VarChar, 500).Value = dealer
        Dim reader As SqlDataReader
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        reader = cmd.ExecuteReader
        While reader.Read
            If reader.Item(0) Is DBNull.Value Then
                bal = 0
            Else
                bal = reader.Item(0)
            End If
        End While
        reader.Close()
        con.dupcon.Close()
        Return bal
    End Function
    ''' <summary>
    ''' Same formula on con.dupcon, but without the status=0 filter, so rows with any status count
    ''' toward the balance. This result can differ from getbalancesalesaccountsduplicate for the
    ''' same customer.
    ''' </summary>
    Public Function getbalancesalesaccountsduplicate1(ByVal dealer As String, ByVal type As String) As Double
        Dim bal As Double
        Dim cmd As New SqlCommand("select sum(actualamt)-(sum(paidamt)+sum(camt)) as bal  from salesaccounts where customer=@dealer", con.dupcon)
        cmd.Parameters.Add("@dealer", SqlDbType.VarChar, 500).Value = dealer
        Dim reader As SqlDataReader
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        reader = cmd.ExecuteReader
        While reader.Read
            If reader.Item(0) Is DBNull.Value Then
                bal = 0
            Else
                bal = reader.Item(0)
            End If
        End While
        reader.Close()
        con.dupcon.Close()
        Return bal
    End Function
    ''' <summary>
    ''' Computes a dealer's outstanding purchase balance, actualamt minus (paidamt plus camt) over
    ''' active PurchaseAccounts rows, through con.dupcon. For example, 2000 bought, 1200 paid and
    ''' 100 in camt leave 700. No rows, or a NULL sum, give 0.
    ''' </summary>
    Public Function getbalancepurchaseaccounts(ByVal dealer As String, ByVal type As String) As Double
        Dim bal As Double
        Dim cmd As New SqlCommand("select sum(actualamt)-(sum(paidamt)+sum(camt)) as bal from PurchaseAccounts where status=0 and dealer=@dealer", con.dupcon)
        cmd.Parameters.Add("@dealer", SqlDbType.VarChar, 100).Value = dealer
        Dim reader As SqlDataReader
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        reader = cmd.ExecuteReader
        While reader.Read
            If reader.Item(0) Is DBNull.Value Then
                bal = 0
            Else
                bal = reader.Item(0)
            End If
        End While
        reader.Close()
        con.dupcon.Close()
        Return bal
    End Function
    ''' <summary>
    ''' Same purchase balance as getbalancepurchaseaccounts, also on con.dupcon, with the same
    ''' NULL-to-0 rule. The table name differs only in letter case.
    ''' </summary>
    Public Function getbalancepurchaseaccountsduplicate(ByVal dealer As String, ByVal type As String) As Double
        Dim bal As Double
        Dim cmd As New SqlCommand("select sum(actualamt)-(sum(paidamt)+sum(camt)) as bal from purchaseaccounts where status=0 and dealer=@dealer", con.dupcon)
        cmd.Parameters.Add("@dealer", SqlDbType.VarChar, 100).Value = dealer
        Dim reader As SqlDataReader
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        reader = cmd.ExecuteReader
        While reader.Read
            If reader.Item(0) Is DBNull.Value Then
                bal = 0
            Else
                bal = reader.Item(0)
            End If
        End While
        reader.Close()
        con.dupcon.Close()
        Return bal
    End Function
    ''' <summary>
    ''' Transactional form of the purchase balance. Because it reads on con1 within trans, it
    ''' includes PurchaseAccounts changes the caller has made but not yet committed. The reader is
    ''' closed before returning.
    ''' </summary>
    Public Function getbalancepurchaseaccountsduplicatePA(ByVal dealer As String, ByVal type As String, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As Double
        Dim bal As Double
        Dim cmd As New SqlCommand("select sum(actualamt)-(sum(paidamt)+sum(camt)) as bal from purchaseaccounts where status=0 and dealer=@dealer", con1, trans)
        cmd.Parameters.Add("@dealer", SqlDbType.VarChar, 100).Value = dealer
        Dim reader As SqlDataReader = cmd.ExecuteReader
        While reader.Read
            If reader.Item(0) Is DBNull.Value Then
                bal = 0
            Else
                bal = reader.Item(0)
            End If
        End While
        reader.Close()

        Return bal
    End Function

    ''' <summary>
    ''' Totals extrapayamt for a dealer over all statuses, because no status filter is applied, on
    ''' the caller's con1 and trans. No rows, or only NULL amounts, return 0.
    ''' </summary>
    Public Function getextrapaypurchaseaccountsduplicate(ByVal dealer As String, ByVal type As String, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As Double
        Dim bal As Double
        Dim cmd As New SqlCommand("select sum(extrapayamt)  from purchaseaccounts where  dealer=@dealer", con1, trans)
        cmd.Parameters.Add("@dealer", SqlDbType.VarChar, 100).Value = dealer
        Dim reader As SqlDataReader = cmd.ExecuteReader
        While reader.Read
            If reader.Item(0) Is DBNull.Value Then
                bal = 0
            Else
                bal = reader.Item(0)
            End If
        End While
        reader.Close()

        Return bal
    End Function
    ''' <summary>
    ''' Same extra-payment total as the transactional version, but opened and closed on con.sqlcon.
    ''' Rows of every status count.
    ''' </summary>
    Public Function getextrapaypurchaseaccounts(ByVal dealer As String, ByVal type As String) As Double
        Dim bal As Double
        Dim cmd As New SqlCommand("select sum(extrapayamt)  from purchaseaccounts where  dealer=@dealer", con.sqlcon)
        cmd.Parameters.Add("@dealer", SqlDbType.VarChar, 100).Value = dealer
        Dim reader As SqlDataReader
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        reader = cmd.ExecuteReader
        While reader.Read
            If reader.Item(0) Is DBNull.Value Then
                bal = 0
            Else
                bal = reader.Item(0)
            End If
        End While
        reader.Close()
        con.sqlcon.Close()
        Return bal
    End Function
    ''' <summary>
    ''' Reads bal from active sundry_details rows whose dealer column matches, through con.dupcon.
    ''' NULL gives 0, and with several matching rows the last value read is returned rather than a
    ''' sum.
    ''' </summary>
    Public Function getbalancesundryduplicate(ByVal dealer As String, ByVal type As String) As Double
        Dim bal As Double
        Dim cmd As New SqlCommand("select bal as bal from sundry_details where status=0  and dealer=@dealer", con.dupcon)
        cmd.Parameters.Add("@dealer", SqlDbType.VarChar, 100).Value = dealer
        Dim reader As SqlDataReader
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        reader = cmd.ExecuteReader
        While reader.Read
            If reader.Item(0) Is DBNull.Value Then
                bal = 0
            Else
                bal = reader.Item(0)
            End If
        End While
        reader.Close()
        con.dupcon.Close()
        Return bal
    End Function

    ''' <summary>
    ''' Inserts a sundry_details row with id, name, bal and type on con.sqlcon and returns the row
    ''' count through the shared field i. Other columns, such as status, take the table's defaults.
    ''' </summary>
    Public Function insertsundrydetails(ByVal id As String, ByVal name As String, ByVal bal As Double, ByVal type As String) As Integer
        Dim cmd As New SqlCommand("insert into sundry_details(id,name,bal,type)values(@id,@name,@bal,@type)", con.sqlcon)
        cmd.Parameters.Add("@name", SqlDbType.VarChar, 500).Value = name
        cmd.Parameters.Add("@bal", SqlDbType.Money, 100).Value = bal
        cmd.Parameters.Add("@type", SqlDbType.VarChar, 500).Value = type
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 500).Value = id
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        i = cmd.ExecuteNonQuery
        con.sqlcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Transactional insert of the same four sundry_details columns on con1 within trans. name and
    ''' type parameters are sized 100 here, against 500 in insertsundrydetails.
    ''' </summary>
    Public Function insertsundrydetailsduplicate(ByVal id As String, ByVal name As String, ByVal bal As Double, ByVal type As String, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As Integer
        Dim cmd As New SqlCommand("insert into sundry_details(id,name,bal,type)values(@id,@name,@bal,@type)", con1, trans)
        cmd.Parameters.Add("@name", SqlDbType.VarChar, 100).Value = name
        cmd.Parameters.Add("@bal", SqlDbType.Money, 100).Value = bal
        cmd.Parameters.Add("@type", SqlDbType.VarChar, 100).Value = type
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 500).Value = id
        i = cmd.ExecuteNonQuery
        Return i
    End Function
    ''' <summary>
    ''' Overwrites every editable column of the active PurchaseMaster row with this purchaseno on
    ''' con.sqlcon. The function declares no return type, so callers receive the row count as
    ''' Object: 1 when the row exists, 0 when it does not.
    ''' </summary>
    Public Function modifypurchasemaster(ByVal purchaseno As String, ByVal invoiceno As String, ByVal DOP As Date, ByVal Dealer As String, ByVal Place As String, ByVal mode As String, ByVal cno As String, ByVal camt As Double, ByVal netvalue As Double, ByVal taxamt As Double, ByVal cess As Double, ByVal ActualAmt As Double, ByVal PaidAmt As Double, ByVal BalAmt As Double, ByVal oldbalance As Double, ByVal chdate As Date, ByVal remarks As String, ByVal checkstate As Integer, ByVal bankname As String, ByVal fright As Double, ByVal discount As Double)

        qry = "update PurchaseMaster set invoiceno=@invoiceno, DOP=@DOP, Dealer=@Dealer, Place=@Place, mode=@mode, cno=@cno, camt=@camt, netvalue=@netvalue, taxamt=@taxamt, cess=@cess, ActualAmt=@ActualAmt, PaidAmt=@PaidAmt, BalAmt=@BalAmt,oldbalance=@oldbalance,chdate=@chdate,remarks=@remarks,checkstate=@checkstate,Bankname=@Bankname,fright=@fright,discount=@discount where purchaseno=@purchaseno and status=0"
        Dim cmd As New SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@purchaseno", SqlDbType.VarChar, 100).Value = purchaseno
        cmd.Parameters.Add("@invoiceno", SqlDbType.VarChar, 100).Value = invoiceno
        cmd.Parameters.Add("@DOP", SqlDbType.DateTime, 100).Value = DOP
        cmd.Parameters.Add("@chdate", SqlDbType.DateTime, 100).Value = chdate
        cmd.Parameters.Add("@Dealer", SqlDbType.VarChar, 100).Value = Dealer
        cmd.Parameters.Add("@remarks", SqlDbType.VarChar, 100).Value = remarks
        cmd.Parameters.Add("@Place", SqlDbType.VarChar, 100).Value = Place
        cmd.Parameters.Add("@mode", SqlDbType.VarChar, 100).Value = mode
        cmd.Parameters.Add("@cno", SqlDbType.VarChar, 100).Value = cno
        cmd.Parameters.Add("@camt", SqlDbType.Money, 100).Value = camt
        cmd.Parameters.Add("@netvalue", SqlDbType.Money, 100).Value = netvalue
        cmd.Parameters.Add("@taxamt", SqlDbType.Money, 100).Value = taxamt
        cmd.Parameters.Add("@cess", SqlDbType.Money, 100).Value = cess
        cmd.Parameters.Add("@ActualAmt", SqlDbType.Money, 100).Value = ActualAmt
        cmd.Parameters.Add("@PaidAmt", SqlDbType.Money, 100).Value = PaidAmt
        cmd.Parameters.Add("@BalAmt", SqlDbType.Money, 100).Value = BalAmt
        cmd.Parameters.Add("@oldbalance", SqlDbType.Money, 100).Value = oldbalance
        cmd.Parameters.Add("@checkstate", SqlDbType.Bit, 100).Value = checkstate
        cmd.Parameters.Add("@Bankname", SqlDbType.VarChar, 200).Value = bankname
        cmd.Parameters.Add("@fright", SqlDbType.Money, 100).Value = fright
        cmd.Parameters.Add("@discount", SqlDbType.Money, 100).Value = discount

        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        i = cmd.ExecuteNonQuery
        con.sqlcon.Close()
        Return (i)
    End Function
    ''' <summary>
    ''' Inserts a PurchaseMaster row through con.dupcon. The account number goes to a column named
    ''' acno, not the accno used by the other inserts. Like the modify methods, it declares no
    ''' return type, so the row count comes back as Object.
    ''' </summary>
    Public Function insertpurchasemasterduplicate(ByVal purchaseno As String, ByVal invoiceno As String, ByVal DOP As Date, ByVal Dealer As String, ByVal Place As String, ByVal mode As String, ByVal cno As String, ByVal camt As Double, ByVal netvalue As Double, ByVal taxamt As Double, ByVal cess As Double, ByVal ActualAmt As Double, ByVal PaidAmt As Double, ByVal BalAmt As Double, ByVal oldbalance As Double, ByVal chdate As Date, ByVal remarks As String, ByVal bank As String, ByVal checkstate As Integer, ByVal fright As Double, ByVal discount As Double, ByVal branch As String, ByVal acno As String)


        qry = "INSERT INTO PurchaseMaster(purchaseno, invoiceno, DOP, Dealer, Place, mode, cno, camt, netvalue, taxamt, cess, ActualAmt, PaidAmt, BalAmt,oldbalance,chdate,remarks,Bankname,checkstate,fright,discount,branch,acno)VALUES(@purchaseno,@invoiceno, @DOP, @Dealer, @Place, @mode, @cno, @camt, @netvalue, @taxamt, @cess, @ActualAmt, @PaidAmt, @BalAmt ,@oldbalance,@chdate,@remarks,@Bankname,@checkstate,@fright,@discount,@branch,@acno)"
        Dim cmd As New SqlCommand(qry, con.dupcon)
        cmd.Parameters.Add("@purchaseno", SqlDbType.VarChar, 100).Value = purchaseno
        cmd.Parameters.Add("@invoiceno", SqlDbType.VarChar, 100).Value = invoiceno
        cmd.Parameters.Add("@DOP", SqlDbType.DateTime, 100).Value = DOP
        cmd.Parameters.Add("@chdate", SqlDbType.DateTime, 100).Value = chdate
        cmd.Parameters.Add("@Dealer", SqlDbType.VarChar, 100).Value = Dealer
        cmd.Parameters.Add("@Place", SqlDbType.VarChar, 100).Value = Place
        cmd.Parameters.Add("@remarks", SqlDbType.VarChar, 100).Value = remarks
        cmd.Parameters.Add("@mode", SqlDbType.VarChar, 100).Value = mode
        cmd.Parameters.Add("@cno", SqlDbType.VarChar, 100).Value = cno
        cmd.Parameters.Add("@camt", SqlDbType.Money, 100).Value = camt
        cmd.Parameters.Add("@netvalue", SqlDbType.Money, 100).Value = netvalue
        cmd.Parameters.Add("@taxamt", SqlDbType.Money, 100).Value = taxamt
        cmd.Parameters.Add("@cess", SqlDbType.Money, 100).Value = cess
        cmd.Parameters.Add("@ActualAmt", SqlDbType.Money, 100).Value = ActualAmt
        cmd.Parameters.Add("@PaidAmt", SqlDbType.Money, 100).Value = PaidAmt
        cmd.Parameters.Add("@BalAmt", SqlDbType.Money, 100).Value = BalAmt
        cmd.Parameters.Add("@oldbalance", SqlDbType.Money, 100).Value = oldbalance
        cmd.Parameters.Add("@Bankname", SqlDbType.VarChar, 500).Value = bank
        cmd.Parameters.Add("@checkstate", SqlDbType.Bit, 100).Value = checkstate
        cmd.Parameters.Add("@fright", SqlDbType.Money, 100).Value = fright
        cmd.Parameters.Add("@discount", SqlDbType.Money, 100).Value = discount
        cmd.Parameters.Add("@branch", SqlDbType.VarChar, 500).Value = branch
        cmd.Parameters.Add("@acno", SqlDbType.VarChar, 500).Value = acno

        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        i = cmd.ExecuteNonQuery
        con.dupcon.Close()
        Return (i)
    End Function
    ''' <summary>
    ''' Transactional update of the active PurchaseMaster row for purchaseno. It also writes branch,
    ''' accno, tin, clientname, roundoff and the four ed/hed cess fields. The affected count comes
    ''' back as Object, because no return type is declared. A 0 means no active row had that
    ''' purchaseno.
    ''' </summary>
    Public Function modifypurchasemasterduplicate(ByVal purchaseno As String, ByVal invoiceno As String, ByVal DOP As Date, ByVal Dealer As String, ByVal Place As String, ByVal mode As String, ByVal cno As String, ByVal camt As Double, ByVal netvalue As Double, ByVal taxamt As Double, ByVal cess As Double, ByVal ActualAmt As Double, ByVal PaidAmt As Double, ByVal BalAmt As Double, ByVal oldbalance As Double, ByVal chdate As Date, ByVal remarks As String, ByVal checkstate As Integer, ByVal bankname As String, ByVal fright As Double, ByVal discount As Double, ByVal branch As String, ByVal accno As String, ByVal tin As String, ByVal cust As String, ByVal roundoff As Double, ByVal ed_cess As Double, ByVal ed_cessper As Double, ByVal Hed_cess As Double, ByVal hed_cessper As Double, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction)

        qry = "update PurchaseMaster set invoiceno=@invoiceno, DOP=@DOP, Dealer=@Dealer, Place=@Place, mode=@mode, cno=@cno, camt=@camt, netvalue=@netvalue, taxamt=@taxamt, cess=@cess, ActualAmt=@ActualAmt, PaidAmt=@PaidAmt, BalAmt=@BalAmt,oldbalance=@oldbalance,chdate=@chdate,remarks=@remarks,checkstate=@checkstate,bankname=@bankname,fright=@fright,discount=@discount,branch=@branch,accno=@accno,tin=@tin,clientname=@clientname,roundoff=@roundoff, ed_cess=@ed_cess , ed_cessper=@ed_cessper, hed_cessper=@hed_cessper,hed_cess=@hed_cess where purchaseno=@purchaseno and status=0"
        Dim cmd As New SqlCommand(qry, con1, trans)
        cmd.Parameters.Add("@purchaseno", SqlDbType.VarChar, 100).Value = purchaseno
        cmd.Parameters.Add("@invoiceno", SqlDbType.VarChar, 100).Value = invoiceno
        cmd.Parameters.Add("@DOP", SqlDbType.DateTime, 100).Value = DOP
        cmd.Parameters.Add("@chdate", SqlDbType.DateTime, 100).Value = chdate
        cmd.Parameters.Add("@Dealer", SqlDbType.VarChar, 100).Value = Dealer
        cmd.Parameters.Add("@remarks", SqlDbType.VarChar, 100).Value = remarks
        cmd.Parameters.Add("@clientname", SqlDbType.VarChar, 100).Value = cust
        cmd.Parameters.Add("@Place", SqlDbType.VarChar, 100).Value = Place
        cmd.Parameters.Add("@mode", SqlDbType.VarChar, 100).Value = mode
        cmd.Parameters.Add("@cno", SqlDbType.VarChar, 100).Value = cno
        cmd.Parameters.Add("@camt", SqlDbType.Money, 100).Value = camt
        cmd.Parameters.Add("@netvalue", SqlDbType.Money, 100).Value = netvalue
        cmd.Parameters.Add("@taxamt", SqlDbType.Money, 100).Value = taxamt
        cmd.Parameters.Add("@cess", SqlDbType.Money, 100).Value = cess
        cmd.Parameters.Add("@ActualAmt", SqlDbType.Money, 100).Value = ActualAmt
        cmd.Parameters.Add("@PaidAmt", SqlDbType.Money, 100).Value = PaidAmt
        cmd.Parameters.Add("@BalAmt", SqlDbType.Money, 100).Value = BalAmt
        cmd.Parameters.Add("@oldbalance", SqlDbType.Money, 100).Value = oldbalance
        cmd.Parameters.Add("@checkstate", SqlDbType.Bit, 100).Value = checkstate
        cmd.Parameters.Add("@Bankname", SqlDbType.VarChar, 200).Value = bankname
        cmd.Parameters.Add("@fright", SqlDbType.Money, 100).Value = fright
        cmd.Parameters.Add("@discount", SqlDbType.Money, 100).Value = discount
        cmd.Parameters.Add("@branch", SqlDbType.VarChar, 300).Value = branch
        cmd.Parameters.Add("@accno", SqlDbType.VarChar, 200).Value = accno
        cmd.Parameters.Add("@tin", SqlDbType.VarChar, 500).Value = tin
        ' These five values are sent as untyped-length Float parameters, unlike the Money amounts
        ' above, so fractions are passed as doubles.
        cmd.Parameters.Add("@roundoff", SqlDbType.Float).Value = roundoff
        cmd.Parameters.Add("@ed_cess", SqlDbType.Float).Value = ed_cess
        cmd.Parameters.Add("@hed_cess", SqlDbType.Float).Value = Hed_cess
        cmd.Parameters.Add("@ed_cessper", SqlDbType.Float).Value = ed_cessper
        cmd.Parameters.Add("@hed_cessper", SqlDbType.Float).Value = hed_cessper
        i = cmd.ExecuteNonQuery

        Return (i)
    End Function
    ''' <summary>
    ''' Updates up, sp, tax and bcode of the active ItemMaster row for item and company through
    ''' con.dupcon, and returns the row count as Object. tax is sent as Money here, although other
    ''' methods send tax as Float.
    ''' </summary>
    Public Function modifyitemmasterduplicate(ByVal company As String, ByVal up As Double, ByVal sp As Double, ByVal bcode As String, ByVal tax As Double, ByVal item As String)

        qry = "update ItemMaster set up=@up,sp=@sp,tax=@tax,bcode=@bcode where  item=@item and company=@company and status=0"
        Dim cmd As New SqlCommand(qry, con.dupcon)
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 300).Value = company
        cmd.Parameters.Add("@up", SqlDbType.Money, 100).Value = up
        cmd.Parameters.Add("@sp", SqlDbType.Money, 100).Value = sp
        cmd.Parameters.Add("@tax", SqlDbType.Money, 100).Value = tax
        cmd.Parameters.Add("@bcode", SqlDbType.VarChar, 300).Value = bcode
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 200).Value = item
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        i = cmd.ExecuteNonQuery
        con.dupcon.Close()
        Return (i)
    End Function
    ''' <summary>
    ''' Same ItemMaster update as modifyitemmasterduplicate, applied through con.sqlcon. Callers
    ''' that keep both connections in step call both methods.
    ''' </summary>
    Public Function modifyitemmasteroriginal(ByVal company As String, ByVal up As Double, ByVal sp As Double, ByVal bcode As String, ByVal tax As Double, ByVal item As String)

        qry = "update ItemMaster set up=@up,sp=@sp,tax=@tax,bcode=@bcode where  item=@item and company=@company and status=0"
        Dim cmd As New SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 300).Value = company
        cmd.Parameters.Add("@up", SqlDbType.Money, 100).Value = up
        cmd.Parameters.Add("@sp", SqlDbType.Money, 100).Value = sp
        cmd.Parameters.Add("@tax", SqlDbType.Money, 100).Value = tax
        cmd.Parameters.Add("@bcode", SqlDbType.VarChar, 300).Value = bcode
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 200).Value = item
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        i = cmd.ExecuteNonQuery
        con.sqlcon.Close()
        Return (i)
    End Function
    ''' <summary>
    ''' Inserts one PurchaseDetails line on con.sqlcon, keyed by an Integer purchase number and line
    ''' serial. Both are sent as BigInt. The unit price arrives as a String and is converted to
    ''' Money when the command runs, so it must hold a numeric text such as "12.50".
    ''' </summary>
    Public Function insertpurchasedetails(ByVal PurchaseNo As Integer, ByVal ItemSlno As Integer, ByVal company As String, ByVal item As String, ByVal up As String, ByVal Quantity As Double, ByVal tax As Double, ByVal taxamt As Double, ByVal cess As Double, ByVal total As Double, ByVal rack As String, ByVal category As String, ByVal dop As DateTime, ByVal free As Integer, ByVal sp As Double, ByVal bcode As String, ByVal ventor As String) As Integer

        qry = "INSERT INTO PurchaseDetails(PurchaseNo, ItemSlno, company,item, up, Quantity,tax,taxamt,cess,total,rack,category,DOP,free_qty,sp,ventor,bcode)VALUES(@PurchaseNo, @ItemSlno, @company,@item,@up, @Quantity,@tax,@taxamt,@cess,@total,@rack,@category,@DOP,@free_qty,@sp,@ventor,@bcode)"
        Dim cmd As New SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@purchaseno", SqlDbType.BigInt, 100).Value = PurchaseNo
        cmd.Parameters.Add("@ItemSlno", SqlDbType.BigInt, 100).Value = ItemSlno
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 100).Value = company
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 100).Value = item
        cmd.Parameters.Add("@rack", SqlDbType.VarChar, 100).Value = rack
        cmd.Parameters.Add("@category", SqlDbType.VarChar, 100).Value = category
        cmd.Parameters.Add("@up", SqlDbType.Money, 100).Value = up
        cmd.Parameters.Add("@Quantity", SqlDbType.Float, 100).Value = Quantity
        cmd.Parameters.Add("@tax", SqlDbType.Float, 100).Value = tax
        cmd.Parameters.Add("@taxamt", SqlDbType.Money, 100).Value = taxamt
        cmd.Parameters.Add("@cess", SqlDbType.Money, 100).Value = cess
        cmd.Parameters.Add("@total", SqlDbType.Money, 100).Value = total
        cmd.Parameters.Add("@DOP", SqlDbType.DateTime, 100).Value = dop
        cmd.Parameters.Add("@free_qty", SqlDbType.BigInt, 100).Value = free
        cmd.Parameters.Add("@bcode", SqlDbType.VarChar, 500).Value = bcode
        cmd.Parameters.Add("@sp", SqlDbType.Money, 500).Value = sp
        cmd.Parameters.Add("@ventor", SqlDbType.VarChar, 300).Value = ventor
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        i = cmd.ExecuteNonQuery
        con.sqlcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Inserts a fuller PurchaseDetails line through con.dupcon, with a text purchase number such
    ''' as the "P42" form from fetchpnoduplicate. It also stores wsp, the discount percent and
    ''' amount, comm, wcomm and mrp1. up is again a numeric String converted to Money.
    ''' </summary>
    Public Function insertpurchasedetailsduplicate(ByVal PurchaseNo As String, ByVal ItemSlno As Integer, ByVal company As String, ByVal item As String, ByVal up As String, ByVal Quantity As Double, ByVal tax As Double, ByVal taxamt As Double, ByVal cess As Double, ByVal total As Double, ByVal rack As String, ByVal category As String, ByVal dop As DateTime, ByVal free As Integer, ByVal bcode As String, ByVal sp As Double, ByVal ventor As String, ByVal fyear As String, ByVal wsp As Double, ByVal disper As Double, ByVal disamt As Double, ByVal comm As Double, ByVal wcomm As Double, ByVal mrp As Double) As Integer

        qry = "INSERT INTO PurchaseDetails(PurchaseNo, ItemSlno, company,item, up, Quantity,tax,taxamt,cess,total,rack,category,DOP,free_qty,bcode,sp,ventor,fina_year,wsp,discountper,discountamt,comm,wcomm,mrp1)VALUES(@PurchaseNo, @ItemSlno, @company,@item,@up, @Quantity,@tax,@taxamt,@cess,@total,@rack,@category,@DOP,@free_qty,@bcode,@sp,@ventor,@fina_year,@wsp,@discountper,@discountamt,@comm,@wcomm,@mrp1)"
        Dim cmd As New SqlCommand(qry, con.dupcon)
        cmd.Parameters.Add("@purchaseno", SqlDbType.VarChar, 100).Value = PurchaseNo
        cmd.Parameters.Add("@ItemSlno", SqlDbType.BigInt, 100).Value = ItemSlno
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 100).Value = company
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 100).Value = item
        cmd.Parameters.Add("@category", SqlDbType.VarChar, 500).Value = category
        cmd.Parameters.Add("@rack", SqlDbType.VarChar, 100).Value = rack
        cmd.Parameters.Add("@up", SqlDbType.Money, 100).Value = up
        cmd.Parameters.Add("@Quantity", SqlDbType.Float, 100).Value = Quantity
        cmd.Parameters.Add("@tax", SqlDbType.Float, 100).Value = tax
        cmd.Parameters.Add("@taxamt", SqlDbType.Money, 100).Value = taxamt
        cmd.Parameters.Add("@cess", SqlDbType.Money, 100).Value = cess
        cmd.Parameters.Add("@total", SqlDbType.Money, 100).Value = total
        cmd.Parameters.Add("@DOP", SqlDbType.DateTime, 100).Value = dop
        cmd.Parameters.Add("@free_qty", SqlDbType.BigInt, 100).Value = free
        cmd.Parameters.Add("@bcode", SqlDbType.VarChar, 500).Value = bcode
        cmd.Parameters.Add("@sp", SqlDbType.Money, 500).Value = sp
        cmd.Parameters.Add("@ventor", SqlDbType.VarChar, 300).Value = ventor
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = fyear
        cmd.Parameters.Add("@wsp", SqlDbType.Money, 500).Value = wsp
        cmd.Parameters.Add("@discountper", SqlDbType.Float, 500).Value = disper
        cmd.Parameters.Add("@discountamt", SqlDbType.Money, 500).Value = disamt
        cmd.Parameters.Add("@comm", SqlDbType.Float, 500).Value = comm
        cmd.Parameters.Add("@wcomm", SqlDbType.Float, 500).Value = wcomm
        cmd.Parameters.Add("@mrp1", SqlDbType.Money, 500).Value = mrp
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        i = cmd.ExecuteNonQuery
        con.dupcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Reports whether stockreport already holds a row with this rack, company, item and batch code
    ''' on con.sqlcon: 1 if so, 0 otherwise. No status filter is applied, so rows of any status
    ''' count. Callers can use the result to choose between updatestock and insertstock, which share
    ''' these key columns.
    ''' </summary>
    Public Function rackexists(ByVal rack As String, ByVal company As String, ByVal item As String, ByVal bcode As String) As Integer
        qry = "select * from stockreport where rack=@rack and company=@company and item=@item and batchcode=@batchcode "
        Dim cmd As New SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 300).Value = company
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 300).Value = item
        cmd.Parameters.Add("@rack", SqlDbType.VarChar, 300).Value = rack
        cmd.Parameters.Add("@batchcode", SqlDbType.VarChar, 300).Value = bcode
        Dim dr As SqlDataReader
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        dr = cmd.ExecuteReader
        ' HasRows is read before Close because a closed reader cannot be queried. Only row
        ' presence matters, so no row is ever read.
        Dim found As Boolean = dr.HasRows
        dr.Close()
        con.sqlcon.Close()
        If found Then
            Return 1
        Else
            Return 0
        End If
    End Function
    ''' <summary>
    ''' Existence check on rack, batchcode and itemcode only. It returns 1 when any stockreport row
    ''' of any status matches, and 0 otherwise. The other parameters are added to the command, but
    ''' the WHERE clause does not refer to them.
    ''' </summary>
    Public Function rackexistsnew(ByVal rack As String, ByVal company As String, ByVal item As String, ByVal bcode As String, ByVal Subcat As String, ByVal itemcode As String) As Integer
        qry = "select * from stockreport where rack=@rack and batchcode=@batchcode and itemcode=@itemcode"
        Dim cmd As New SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 300).Value = company
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 300).Value = item
        cmd.Parameters.Add("@rack", SqlDbType.VarChar, 300).Value = rack
        cmd.Parameters.Add("@batchcode", SqlDbType.VarChar, 300).Value = bcode
        cmd.Parameters.Add("@Subcat", SqlDbType.VarChar, 300).Value = Subcat
        cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 100).Value = itemcode
        Dim dr As SqlDataReader
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        dr = cmd.ExecuteReader
        Dim found As Boolean = dr.HasRows
        dr.Close()
        con.sqlcon.Close()
        If found Then
            Return 1
        Else
            Return 0
        End If
    End Function

    ''' <summary>
    ''' Existence check through con.dupcon that also requires subcategory to match, so the same
    ''' rack, company, item and batch under another subcategory returns 0. No status filter is
    ''' applied.
    ''' </summary>
    Public Function rackexistsduplicate(ByVal rack As String, ByVal company As String, ByVal item As String, ByVal bcode As String, ByVal subcategory As String) As Integer
        qry = "select * from stockreport where rack=@rack and company=@company and item=@item and batchcode=@batchcode and subcategory=@subcategory"
        Dim cmd As New SqlCommand(qry, con.dupcon)
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 300).Value = company
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 300).Value = item
        cmd.Parameters.Add("@rack", SqlDbType.VarChar, 300).Value = rack
        cmd.Parameters.Add("@batchcode", SqlDbType.VarChar, 300).Value = bcode
        cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 300).Value = subcategory
        Dim dr As SqlDataReader
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        dr = cmd.ExecuteReader
        Dim found As Boolean = dr.HasRows
        dr.Close()
        con.dupcon.Close()
        If found Then
            Return 1
        Else
            Return 0
        End If
    End Function
    ''' <summary>
    ''' Inserts a new stockreport row on con.sqlcon with quantity, item code, tax, purchase, sale
    ''' and wholesale prices, batch code and ventor. It returns the row count through the shared
    ''' field i. Run it only when rackexists returns 0, or a second row with the same key is
    ''' created.
    ''' </summary>
    Public Function insertstock(ByVal company As String, ByVal item As String, ByVal qty As Double, ByVal rack As String, ByVal ItemCode As String, ByVal tax As Double, ByVal s_price As Double, ByVal p_price As Double, ByVal bcode As String, ByVal ventor As String, ByVal w_s_price As Double) As Integer
        qry = "insert into stockreport(company,item,qty,rack,ItemCode,tax,p_price,s_price,batchcode,ventor,w_s_price)values(@company,@item,@qty,@rack,@ItemCode,@tax,@p_price,@s_price,@batchcode,@ventor,@w_s_price)"
        Dim cmd As New SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@rack", SqlDbType.VarChar, 100).Value = rack
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 300).Value = company
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 300).Value = item
        cmd.Parameters.Add("@itemCode", SqlDbType.VarChar, 100).Value = ItemCode
        cmd.Parameters.Add("@qty", SqlDbType.Float, 100).Value = qty
        cmd.Parameters.Add("@tax", SqlDbType.Float, 100).Value = tax
        cmd.Parameters.Add("@s_price", SqlDbType.Money, 100).Value = s_price
        cmd.Parameters.Add("@p_price", SqlDbType.Money, 100).Value = p_price
        cmd.Parameters.Add("@batchcode", SqlDbType.VarChar, 300).Value = bcode
        cmd.Parameters.Add("@ventor", SqlDbType.VarChar, 300).Value = ventor
        cmd.Parameters.Add("@w_s_price", SqlDbType.Money, 300).Value = w_s_price
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        i = cmd.ExecuteNonQuery
        con.sqlcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Inserts a minimal stockreport row with only company, item, qty and rack on con.sqlcon. The
    ''' price and batch columns are left to the table's defaults.
    ''' </summary>
    Public Function insertstock_Purchase(ByVal company As String, ByVal item As String, ByVal qty As Double, ByVal rack As String) As Integer
        qry = "insert into stockreport(company,item,qty,rack)values(@company,@item,@qty,@rack)"
        Dim cmd As New SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@rack", SqlDbType.VarChar, 100).Value = rack
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 100).Value = company
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 100).Value = item
        cmd.Parameters.Add("@qty", SqlDbType.Float, 100).Value = qty
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        i = cmd.ExecuteNonQuery
        con.sqlcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Inserts a stockreport row through con.dupcon. Beyond insertstock, it carries category,
    ''' fina_year, comm, wcomm, mrp and discount percent. Here sp goes to s_price and pamt to
    ''' p_price.
    ''' </summary>
    Public Function insertstockduplicate(ByVal company As String, ByVal item As String, ByVal qty As Double, ByVal rack As String, ByVal itemcode As String, ByVal tax As Double, ByVal sp As Double, ByVal pamt As Double, ByVal ventor As String, ByVal bcode As String, ByVal category As String, ByVal fyear As String, ByVal wsp As Double, ByVal comm As Double, ByVal wcomm As Double, ByVal mrp As Double, ByVal disper As Double) As Integer

        qry = "insert into stockreport(company,item,qty,rack,ItemCode,tax,s_price,p_price,batchcode,ventor,category,fina_year,w_s_price,comm,wcomm,mrp,discountper)values(@company,@item,@qty,@rack,@ItemCode,@tax,@s_price,@p_price,@batchcode,@ventor,@category,@fina_year,@w_s_price,@comm,@wcomm,@mrp,@discountper)"
        Dim cmd As New SqlCommand(qry, con.dupcon)
        cmd.Parameters.Add("@rack", SqlDbType.VarChar, 100).Value = rack
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 100).Value = company
        cmd.Parameters.Add("@ItemCode", SqlDbType.VarChar, 100).Value = itemcode
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 100).Value = item
        cmd.Parameters.Add("@qty", SqlDbType.Float, 100).Value = qty
        cmd.Parameters.Add("@tax", SqlDbType.Float, 100).Value = tax
        cmd.Parameters.Add("@s_price", SqlDbType.Money, 100).Value = sp
        cmd.Parameters.Add("@p_price", SqlDbType.Money, 100).Value = pamt
        cmd.Parameters.Add("@batchcode", SqlDbType.VarChar, 300).Value = bcode
        cmd.Parameters.Add("@ventor", SqlDbType.VarChar, 300).Value = ventor
        cmd.Parameters.Add("@category", SqlDbType.VarChar, 300).Value = category
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = fyear
        cmd.Parameters.Add("@w_s_price", SqlDbType.Money, 300).Value = wsp
        cmd.Parameters.Add("@comm", SqlDbType.Float, 300).Value = comm
        cmd.Parameters.Add("@wcomm", SqlDbType.Float, 300).Value = wcomm
        cmd.Parameters.Add("@mrp", SqlDbType.Money, 300).Value = mrp
        cmd.Parameters.Add("@discountper", SqlDbType.Float, 300).Value = disper
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        i = cmd.ExecuteNonQuery
        con.dupcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Minimal stockreport insert through con.dupcon that also records fina_year. Only company,
    ''' item, qty, rack and fina_year are set.
    ''' </summary>
    Public Function insertstockduplicate_Purchase(ByVal company As String, ByVal item As String, ByVal qty As Double, ByVal rack As String, ByVal fyear As String) As Integer

        qry = "insert into stockreport(company,item,qty,rack,fina_year)values(@company,@item,@qty,@rack,@fina_year)"
        Dim cmd As New SqlCommand(qry, con.dupcon)
        cmd.Parameters.Add("@rack", SqlDbType.VarChar, 5100).Value = rack
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = fyear
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = item
        cmd.Parameters.Add("@qty", SqlDbType.Float, 100).Value = qty
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        i = cmd.ExecuteNonQuery
        con.dupcon.Close()
        Return i
    End Function

    ''' <summary>
    ''' Adds qty to the current quantity of the active rack_details row for rack, company and item
    ''' on con.sqlcon, and returns the rows changed. For example, a stored 10 plus qty 4 gives 14,
    ''' and a negative qty such as -3 reduces it to 7. A NULL stored quantity stays NULL, because
    ''' NULL plus a number is NULL.
    ''' </summary>
    Public Function modifyrack(ByVal rack As String, ByVal company As String, ByVal item As String, ByVal qty As Double) As Integer
        qry = "update rack_details set qty=qty+@qty where rack=@rack and company=@company and item=@item and status=0"
        Dim cmd As New SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@rack", SqlDbType.VarChar, 100).Value = rack
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 100).Value = company
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 100).Value = item
        cmd.Parameters.Add("@qty", SqlDbType.Float, 100).Value = qty
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        i = cmd.ExecuteNonQuery
        con.sqlcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Overload that inserts a PurchaseDetails line keyed by uom instead of company and item,
    ''' through con.dupcon. It sets only the listed columns, and up must be a numeric String.
    ''' </summary>
    Public Function insertpurchasedetailsduplicate(ByVal PurchaseNo As String, ByVal ItemSlno As Integer, ByVal uom As String, ByVal up As String, ByVal Quantity As Double, ByVal tax As Double, ByVal taxamt As Double, ByVal cess As Double, ByVal total As Double, ByVal bcode As String, ByVal ventor As String, ByVal sp As Double, ByVal freeqty As Integer, ByVal fyear As String) As Integer
        qry = "INSERT INTO PurchaseDetails(PurchaseNo, ItemSlno, uom, up, Quantity,tax,taxamt,cess,total,bcode,ventor,free_qty,sp,fina_year)VALUES(@PurchaseNo, @ItemSlno, @uom,@up, @Quantity,@tax,@taxamt,@cess,@total,@bcode,@ventor,@free_qty,@sp,@fina_year)"
        Dim cmd As New SqlCommand(qry, con.dupcon)
        cmd.Parameters.Add("@purchaseno", SqlDbType.VarChar, 100).Value = PurchaseNo
        cmd.Parameters.Add("@ItemSlno", SqlDbType.BigInt, 100).Value = ItemSlno
        cmd.Parameters.Add("@uom", SqlDbType.VarChar, 100).Value = uom
        cmd.Parameters.Add("@up", SqlDbType.Money, 100).Value = up
        cmd.Parameters.Add("@Quantity", SqlDbType.Float, 100).Value = Quantity
        cmd.Parameters.Add("@tax", SqlDbType.Float, 100).Value = tax
        cmd.Parameters.Add("@taxamt", SqlDbType.Money, 100).Value = taxamt
        cmd.Parameters.Add("@cess", SqlDbType.Money, 100).Value = cess
        cmd.Parameters.Add("@total", SqlDbType.Money, 100).Value = total
        cmd.Parameters.Add("@sp", SqlDbType.Money, 100).Value = sp
        cmd.Parameters.Add("@free_qty", SqlDbType.BigInt, 100).Value = freeqty
        cmd.Parameters.Add("@bcode", SqlDbType.VarChar, 300).Value = bcode
        cmd.Parameters.Add("@ventor", SqlDbType.VarChar, 300).Value = ventor
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = fyear

        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        i = cmd.ExecuteNonQuery
        con.dupcon.Close()
        Return i
    End Function

    ''' <summary>
    ''' Adds qty to the stock of the active stockreport row matching item, company, rack and batch
    ''' code on con.sqlcon. It also overwrites tax, the three prices and ventor. For example, a
    ''' stored 20 and qty 5 leave 25. The result is 0 when no active row matches, so nothing is
    ''' added in that case.
    ''' </summary>
    Public Function updatestock(ByVal company As String, ByVal item As String, ByVal qty As Double, ByVal rack As String, ByVal tax As Double, ByVal s_price As Double, ByVal p_price As Double, ByVal bcode As String, ByVal ventor As String, ByVal w_s_price As Double) As Integer
        qry = "update stockreport set qty=@qty+qty,tax=@tax,s_price=@s_price,p_price=@p_price,ventor=@ventor,w_s_price=@w_s_price where item=@item and company=@company and rack=@rack and status=0 and batchcode=@batchcode"
        Dim cmd As New SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@qty", SqlDbType.Float, 100).Value = qty
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 100).Value = item
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 100).Value = company
        cmd.Parameters.Add("@rack", SqlDbType.VarChar, 100).Value = rack
        cmd.Parameters.Add("@tax", SqlDbType.Float, 100).Value = tax
        cmd.Parameters.Add("@s_price", SqlDbType.Money, 100).Value = s_price
        cmd.Parameters.Add("@p_price", SqlDbType.Money, 100).Value = p_price
        cmd.Parameters.Add("@batchcode", SqlDbType.VarChar, 300).Value = bcode
        cmd.Parameters.Add("@ventor", SqlDbType.VarChar, 300).Value = ventor
        cmd.Parameters.Add("@w_s_price", SqlDbType.Money, 300).Value = w_s_price
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        i = cmd.ExecuteNonQuery
        con.sqlcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Transactional stock top-up on con1 within trans. The match key also includes subcategory. It
    ''' overwrites prices, ventor, fina_year and ExpiryDate, and adds qty to the stored quantity.
    ''' The PRate argument is not sent to the query.
    ''' </summary>
    Public Function updatestockduplicate(ByVal company As String, ByVal item As String, ByVal qty As Double, ByVal rack As String, ByVal s_price As Double, ByVal p_price As Double, ByVal ventor As String, ByVal bcode As String, ByVal fyear As String, ByVal w_s_price As Double, ByVal subcategory As String, ByVal expdate As Date, ByVal PRate As Double, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As Integer
        qry = "update stockreport set qty=@qty+qty,s_price=@s_price,p_price=@p_price,ventor=@ventor,fina_year=@fina_year,w_s_price=@w_s_price,ExpiryDate=@ExpiryDate where item=@item and company=@company and rack=@rack and status=0 and batchcode=@batchcode and subcategory=@subcategory"
        Dim cmd As New SqlCommand(qry, con1, trans)
        cmd.Parameters.Add("@qty", SqlDbType.Float, 100).Value = qty
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 100).Value = item
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 100).Value = company
        cmd.Parameters.Add("@rack", SqlDbType.VarChar, 100).Value = rack
        cmd.Parameters.Add("@s_price", SqlDbType.Money, 100).Value = s_price
        cmd.Parameters.Add("@w_s_price", SqlDbType.Money, 100).Value = w_s_price
        cmd.Parameters.Add("@p_price", SqlDbType.Money, 100).Value = p_price
        cmd.Parameters.Add("@batchcode", SqlDbType.VarChar, 300).Value = bcode
        cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 300).Value = subcategory
        cmd.Parameters.Add("@ventor", SqlDbType.VarChar, 300).Value = ventor
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = fyear
        cmd.Parameters.Add("@ExpiryDate", SqlDbType.DateTime).Value = expdate
        i = cmd.ExecuteNonQuery
        Return i
    End Function
    ''' <summary>
    ''' Same quantity addition and price overwrite as the transactional updatestockduplicate, but
    ''' through con.dupcon, without subcategory in the key, and leaving ExpiryDate unchanged.
    ''' </summary>
    Public Function updatestockduplicate12(ByVal company As String, ByVal item As String, ByVal qty As Double, ByVal rack As String, ByVal s_price As Double, ByVal p_price As Double, ByVal ventor As String, ByVal bcode As String, ByVal fyear As String, ByVal w_s_price As Double) As Integer
        qry = "update stockreport set qty=@qty+qty,s_price=@s_price,p_price=@p_price,ventor=@ventor,fina_year=@fina_year,w_s_price=@w_s_price where item=@item and company=@company and rack=@rack and status=0 and batchcode=@batchcode"
        Dim cmd As New SqlCommand(qry, con.dupcon)
        cmd.Parameters.Add("@qty", SqlDbType.Float, 100).Value = qty
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 100).Value = item
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 100).Value = company
        cmd.Parameters.Add("@rack", SqlDbType.VarChar, 100).Value = rack
        cmd.Parameters.Add("@s_price", SqlDbType.Money, 100).Value = s_price
        cmd.Parameters.Add("@w_s_price", SqlDbType.Money, 100).Value = w_s_price
        cmd.Parameters.Add("@p_price", SqlDbType.Money, 100).Value = p_price
        cmd.Parameters.Add("@batchcode", SqlDbType.VarChar, 300).Value = bcode
        cmd.Parameters.Add("@ventor", SqlDbType.VarChar, 300).Value = ventor
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = fyear
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        i = cmd.ExecuteNonQuery
        con.dupcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Overload that adds qty and overwrites prices, ventor, category, fina_year and ExpiryDate
    ''' through con.dupcon. It matches on item, company, rack and batch code only, and it does not
    ''' change w_s_price.
    ''' </summary>
    Public Function updatestockduplicate(ByVal company As String, ByVal item As String, ByVal qty As Double, ByVal rack As String, ByVal s_price As Double, ByVal p_price As Double, ByVal ventor As String, ByVal bcode As String, ByVal category As String, ByVal fyear As String, ByVal expdate As Date) As Integer
        qry = "update stockreport set qty=@qty+qty,s_price=@s_price,p_price=@p_price,ventor=@ventor,category=@category,fina_year=@fina_year,ExpiryDate=@ExpiryDate where item=@item and company=@company and rack=@rack and status=0 and batchcode=@batchcode"
        Dim cmd As New SqlCommand(qry, con.dupcon)
        cmd.Parameters.Add("@qty", SqlDbType.Float, 100).Value = qty
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 100).Value = item
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 100).Value = company
        cmd.Parameters.Add("@rack", SqlDbType.VarChar, 100).Value = rack
        cmd.Parameters.Add("@s_price", SqlDbType.Money, 100).Value = s_price
        cmd.Parameters.Add("@p_price", SqlDbType.Money, 100).Value = p_price
        cmd.Parameters.Add("@batchcode", SqlDbType.VarChar, 300).Value = bcode
        cmd.Parameters.Add("@ventor", SqlDbType.VarChar, 300).Value = ventor
        cmd.Parameters.Add("@category", SqlDbType.VarChar, 300).Value = category
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = fyear
        cmd.Parameters.Add("@ExpiryDate", SqlDbType.DateTime).Value = expdate
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        i = cmd.ExecuteNonQuery
        con.dupcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Adds kilo to the kilo column of every active stockreport row, not just one item, and returns
    ''' how many rows changed. For example, kilo 2.5 turns a stored 10 into 12.5. Rows whose kilo is
    ''' NULL stay NULL.
    ''' </summary>
    Public Function updatestockinkilo(ByVal kilo As Double) As Integer
        qry = "update stockreport set kilo=@kilo+kilo where  status=0"
        Dim cmd As New SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@kilo", SqlDbType.Float, 100).Value = kilo
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        i = cmd.ExecuteNonQuery
        con.sqlcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Same table-wide addition as updatestockinkilo, applied to the litre column of every active
    ''' row.
    ''' </summary>
    Public Function updatestockinlitre(ByVal litre As Double) As Integer
        qry = "update stockreport set litre=@litre+litre where  status=0"
        Dim cmd As New SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@litre", SqlDbType.Float, 100).Value = litre
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        i = cmd.ExecuteNonQuery
        con.sqlcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Confirms an item exists by scanning every active itemmaster row on the client. It returns
    ''' Nothing when company and item both match a row. Otherwise it returns a not-found message.
    ''' When itemmaster has no active rows, str1 is never set, so Nothing is returned there as well.
    ''' </summary>
    Public Function itemcheck(ByVal company As String, ByVal item As String) As String
        Dim cmd As New SqlCommand("select company,item from itemmaster where status=0 ", con.sqlcon)
        Dim reader As SqlDataReader
        Dim str, str1 As String
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        reader = cmd.ExecuteReader
        While reader.Read
            ' VB And evaluates both comparisons even when the first is false. The row counts as a
            ' match only when both columns equal the arguments.
            If company = reader.Item(0) And item = reader.Item(1) Then
                reader.Close()
                con.sqlcon.Close()
                ' The reader and the connection are closed before this early return, because the
                ' trailing closes below are skipped on this path. str is still Nothing at this
                ' point.
                Return str
            Else
                str1 = "The item does not exist!,Please try another one"
            End If
        End While
        reader.Close()
        con.sqlcon.Close()
        str = str1
        Return str
    End Function
    ''' <summary>
    ''' Same client-side existence scan as itemcheck, run through con.dupcon. It returns Nothing on
    ''' a match or on an empty table, and the not-found message otherwise.
    ''' </summary>
    Public Function itemcheckduplicate(ByVal company As String, ByVal item As String) As String
        Dim cmd As New SqlCommand("select company,item from itemmaster where status=0 ", con.dupcon)
        Dim reader As SqlDataReader
        Dim str, str1 As String
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        reader = cmd.ExecuteReader
        While reader.Read
            If company = reader.Item(0) And item = reader.Item(1) Then
                reader.Close()
                con.dupcon.Close()
                Return str
            Else
                str1 = "The item does not exist!,Please try another one"
            End If
        End While
        reader.Close()
        con.dupcon.Close()
        str = str1
        Return str
    End Function
    ''' <summary>
    ''' Reports whether an active stockreport row holds this batch code, through con.dupcon. No
    ''' matching row leaves bc unassigned, so the result is Nothing rather than "Not exist".
    ''' </summary>
    Public Function batcodecheckduplicate(ByVal bcode As String) As String
        Dim bc As String
        Dim cmd As New SqlCommand("select batchcode from stockreport where status=0 and batchcode=@batchcode ", con.dupcon)
        cmd.Parameters.Add("@batchcode", SqlDbType.VarChar, 500).Value = bcode
        Dim reader As SqlDataReader
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        reader = cmd.ExecuteReader
        While reader.Read
            ' The SQL filter already returns only rows equal to bcode under the database's
            ' collation. "Not exist" is set only for a returned row that the VB = comparison
            ' judges unequal to bcode, and the last row read decides.
            If bcode = reader.Item(0) Then
                bc = "Exist"
            Else
                bc = "Not exist"
            End If
        End While
        reader.Close()
        con.dupcon.Close()
        Return bc
    End Function
    ''' <summary>
    ''' Returns the batch code when an active stockreport row matches the batch code, company and
    ''' item together, through con.dupcon, and Nothing when none does. Callers can therefore test
    ''' the result for Nothing to validate the batch code against that item.
    ''' </summary>
    Public Function validatebacod(ByVal bcode As String, ByVal company As String, ByVal item As String) As String
        Dim bc As String
        Dim cmd As New SqlCommand("select batchcode from stockreport where status=0 and batchcode=@batchcode and company=@company and item=@item ", con.dupcon)
        cmd.Parameters.Add("@batchcode", SqlDbType.VarChar, 500).Value = bcode
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = item
        Dim reader As SqlDataReader
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        reader = cmd.ExecuteReader
        While reader.Read
            bc = reader.Item(0)

        End While
        reader.Close()
        con.dupcon.Close()
        Return bc
    End Function

    'purchase accounts

    Public Function update_purchaseaccount(ByVal dealer As String, ByVal balamt As Double, ByVal paidamt As Double, ByVal camt As Double, ByVal dop As Date, ByVal id As String, ByVal cname As String, ByVal site As String, ByVal pid As Integer, ByVal fyear As String) As Integer
        ' Updates dop, paid, balance, camt and fina_year on the PURCHASEACCOUNTS row for this
        ' dealer, client, site and pid through con.dupcon, and returns the rows changed. There is
        ' no status condition, so the row is located only by these keys plus pstate.
        Dim cmd As New SqlCommand("Update  PURCHASEACCOUNTS set  dop=@dop, Paidamt=@Paidamt,BalAmt=@BalAmt,camt=@camt,fina_year=@fina_year where dealer=@dealer and clientid=@clientid and clientname=@clientname and site=@site and pstate=@pstate and pid=@pid", con.dupcon)
        cmd.Parameters.Add("@Dealer", SqlDbType.VarChar, 100).Value = dealer
        cmd.Parameters.Add("@balamt", SqlDbType.Money, 100).Value = balamt
        cmd.Parameters.Add("@paidamt", SqlDbType.Money, 100).Value = paidamt
        cmd.Parameters.Add("@camt", SqlDbType.Money, 100).Value = camt
        cmd.Parameters.Add("@dop", SqlDbType.DateTime, 100).Value = dop
        cmd.Parameters.Add("@clientid", SqlDbType.VarChar, 100).Value = id
        cmd.Parameters.Add("@clientname", SqlDbType.VarChar, 500).Value = cname
        cmd.Parameters.Add("@site", SqlDbType.VarChar, 500).Value = site
        ' pstate is always sent as 1, so only account rows whose pstate is set can be updated by
        ' this method.
        cmd.Parameters.Add("@pstate", SqlDbType.Bit, 10).Value = 1
        cmd.Parameters.Add("@pid", SqlDbType.BigInt, 100).Value = pid
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = fyear
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim i As Integer = cmd.ExecuteNonQuery
        con.dupcon.Close()
        Return (i)
    End Function
    ''' <summary>
    ''' Updates date, amount, purpose, amount type and fina_year of the other_expenses row
    ''' identified by client, site and pid, restricted to pstate 1, through con.dupcon. The row
    ''' count goes to the shared field i. The expense parameter is added but does not appear in the
    ''' statement.
    ''' </summary>
    Public Function update_other_expenses(ByVal paydate As Date, ByVal amount As Double, ByVal purpose As String, ByVal amounttype As String, ByVal clientid As String, ByVal clientname As String, ByVal site As String, ByVal pid As Integer, ByVal expense As String, ByVal fyear As String) As Integer
        qry = "Update other_expenses set pdate=@paydate, amount=@amount,purpose=@purpose,amounttype=@amounttype,fina_year=@fina_year where clientid=@clientid and clientname=@clientname and site=@site and pstate=@pstate and pid=@pid"
        Dim cmd As New SqlCommand(qry, con.dupcon)
        cmd.Parameters.Add("@paydate", SqlDbType.DateTime, 100).Value = paydate
        cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        cmd.Parameters.Add("@purpose", SqlDbType.VarChar, 500).Value = purpose
        cmd.Parameters.Add("@amounttype", SqlDbType.VarChar, 500).Value = amounttype
        cmd.Parameters.Add("@clientid", SqlDbType.VarChar, 500).Value = clientid
        cmd.Parameters.Add("@clientname", SqlDbType.VarChar, 500).Value = clientname
        cmd.Parameters.Add("@site", SqlDbType.VarChar, 500).Value = site
        cmd.Parameters.Add("@expense", SqlDbType.VarChar, 500).Value = expense
        cmd.Parameters.Add("@pstate", SqlDbType.Bit, 10).Value = 1
        cmd.Parameters.Add("@pid", SqlDbType.BigInt, 10).Value = pid
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = fyear
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        i = cmd.ExecuteNonQuery
        con.dupcon.Close()
        Return i
    End Function

    ''' <summary>
    ''' Updates the bank_details row with this id and pid and pstate 1 through con.dupcon. It sets
    ''' date, purpose, amount, amount type and fina_year, and returns the count through the shared
    ''' field i.
    ''' </summary>
    Public Function update_bank_details(ByVal id As String, ByVal pdate As Date, ByVal purpose As String, ByVal amount As Double, ByVal amounttype As String, ByVal pid As Integer, ByVal fyear As String) As Integer
        qry = "update bank_details set pdate=@pdate,purpose=@purpose,amount=@amount,amounttype=@amounttype,fina_year=@fina_year where id=@id and pstate=@pstate and pid=@pid"
        Dim cmd As New SqlCommand(qry, con.dupcon)
        cmd.Parameters.Add("@pdate", SqlDbType.DateTime, 100).Value = pdate
        cmd.Parameters.Add("@purpose", SqlDbType.VarChar, 500).Value = purpose
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 500).Value = id
        cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        cmd.Parameters.Add("@amounttype", SqlDbType.VarChar, 500).Value = amounttype
        cmd.Parameters.Add("@pstate", SqlDbType.Bit, 10).Value = 1
        cmd.Parameters.Add("@pid", SqlDbType.BigInt, 100).Value = pid
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = fyear
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        i = cmd.ExecuteNonQuery
        con.dupcon.Close()
        Return i
    End Function


    ''' <summary>
    ''' Same PURCHASEACCOUNTS update as update_purchaseaccount, with the same pstate 1 rule, applied
    ''' through con.sqlcon and without the fina_year column. The local i hides the class field.
    ''' </summary>
    Public Function update_purchaseaccount_orig(ByVal dealer As String, ByVal balamt As Double, ByVal paidamt As Double, ByVal camt As Double, ByVal dop As Date, ByVal id As String, ByVal cname As String, ByVal site As String, ByVal pid As Integer) As Integer
        Dim cmd As New SqlCommand("Update  PURCHASEACCOUNTS set  dop=@dop, Paidamt=@Paidamt,BalAmt=@BalAmt,camt=@camt where dealer=@dealer and clientid=@clientid and clientname=@clientname and site=@site and pstate=@pstate and pid=@pid", con.sqlcon)
        cmd.Parameters.Add("@Dealer", SqlDbType.VarChar, 100).Value = dealer
        cmd.Parameters.Add("@balamt", SqlDbType.Money, 100).Value = balamt
        cmd.Parameters.Add("@paidamt", SqlDbType.Money, 100).Value = paidamt
        cmd.Parameters.Add("@camt", SqlDbType.Money, 100).Value = camt
        cmd.Parameters.Add("@dop", SqlDbType.DateTime, 100).Value = dop
        cmd.Parameters.Add("@clientid", SqlDbType.VarChar, 100).Value = id
        cmd.Parameters.Add("@clientname", SqlDbType.VarChar, 500).Value = cname
        cmd.Parameters.Add("@site", SqlDbType.VarChar, 500).Value = site
        cmd.Parameters.Add("@pstate", SqlDbType.Bit, 10).Value = 1
        cmd.Parameters.Add("@pid", SqlDbType.BigInt, 100).Value = pid

        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        Dim i As Integer = cmd.ExecuteNonQuery
        con.sqlcon.Close()
        Return (i)
    End Function
    ''' <summary>
    ''' Same other_expenses update as update_other_expenses, applied through con.sqlcon, without
    ''' fina_year, and with its text parameters sized to 100.
    ''' </summary>
    Public Function update_other_expenses_orig(ByVal paydate As Date, ByVal amount As Double, ByVal purpose As String, ByVal amounttype As String, ByVal clientid As String, ByVal clientname As String, ByVal site As String, ByVal pid As Integer, ByVal expense As String) As Integer
        qry = "Update other_expenses set pdate=@paydate, amount=@amount,purpose=@purpose,amounttype=@amounttype where clientid=@clientid and clientname=@clientname and site=@site and pstate=@pstate and pid=@pid"
        Dim cmd As New SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@paydate", SqlDbType.DateTime, 100).Value = paydate
        cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        cmd.Parameters.Add("@purpose", SqlDbType.VarChar, 100).Value = purpose
        cmd.Parameters.Add("@amounttype", SqlDbType.VarChar, 100).Value = amounttype
        cmd.Parameters.Add("@clientid", SqlDbType.VarChar, 100).Value = clientid
        cmd.Parameters.Add("@clientname", SqlDbType.VarChar, 100).Value = clientname
        cmd.Parameters.Add("@site", SqlDbType.VarChar, 100).Value = site
        cmd.Parameters.Add("@expense", SqlDbType.VarChar, 100).Value = expense
        cmd.Parameters.Add("@pstate", SqlDbType.Bit, 10).Value = 1
        cmd.Parameters.Add("@pid", SqlDbType.BigInt, 10).Value = pid
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        i = cmd.ExecuteNonQuery
        con.sqlcon.Close()
        Return i
    End Function

    ''' <summary>
    ''' Same bank_details update as update_bank_details, applied through con.sqlcon without
    ''' fina_year. The pstate filter is still fixed at 1.
    ''' </summary>
    Public Function update_bank_details_orig(ByVal id As String, ByVal pdate As Date, ByVal purpose As String, ByVal amount As Double, ByVal amounttype As String, ByVal pid As Integer) As Integer
        qry = "update bank_details set pdate=@pdate,purpose=@purpose,amount=@amount,amounttype=@amounttype where id=@id and pstate=@pstate and pid=@pid"
        Dim cmd As New SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@pdate", SqlDbType.DateTime, 100).Value = pdate
        cmd.Parameters.Add("@purpose", SqlDbType.VarChar, 100).Value = purpose
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 100).Value = id
        cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        cmd.Parameters.Add("@amounttype", SqlDbType.VarChar, 100).Value = amounttype
        cmd.Parameters.Add("@pstate", SqlDbType.Bit, 10).Value = 1
        cmd.Parameters.Add("@pid", SqlDbType.BigInt, 100).Value = pid
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        i = cmd.ExecuteNonQuery
        con.sqlcon.Close()
        Return i
    End Function


    'for batchcode generations

    Public Function fetch_bcode_dup() As String
        ' Builds the next batch code through con.dupcon as B followed by max(slno) of StockReport
        ' plus one, over rows of every status. For example, a max of 57 gives "B58", and an empty
        ' table gives "B1".
        qry = "select max(slno) from StockReport"
        Dim cmd As New SqlCommand(qry, con.dupcon)
        Dim bcode As String
        Dim obj As Object
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        obj = cmd.ExecuteScalar
        If obj Is DBNull.Value Then
            bcode = "B" & 1
        Else
            ' + binds tighter than &, so obj + 1 is computed before the B is prefixed. A max of 9
            ' yields "B10", not "B91".
            bcode = "B" & obj + 1
        End If
        con.dupcon.Close()
        Return bcode
    End Function
    ''' <summary>
    ''' Batch code generator on con.sqlcon that considers only active StockReport rows. If the
    ''' highest slno belongs to an inactive row, this method can return a lower code than
    ''' fetch_bcode_dup would for the same data. An empty result yields "B1".
    ''' </summary>
    Public Function fetch_bcode_origin() As String
        qry = "select max(slno) from StockReport where status=0"
        Dim cmd As New SqlCommand(qry, con.sqlcon)
        Dim bcode As String
        Dim obj As Object
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        obj = cmd.ExecuteScalar
        If obj Is DBNull.Value Then
            bcode = "B" & 1
        Else
            bcode = "B" & obj + 1
        End If
        con.sqlcon.Close()
        Return bcode
    End Function
End Class
