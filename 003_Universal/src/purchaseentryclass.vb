' Runs the purchase-side SQL Server work: numbering purchases and batch codes, looking up item
' fields, reading and flipping bank and cash flags, summing account balances, and inserting or
' updating purchase header, purchase line, stock, rack, sundry and payment rows. Every method
' builds a parameterized SqlCommand against one of the two connections held by the con object,
' sqlcon or dupcon, or against a connection and transaction the caller passes in as con1 and
' trans. Methods on con's connections open it only when it is closed and most close it again
' before returning, so each such call stands alone. Methods taking con1 and trans never open,
' close, commit or roll back, so the caller owns the connection and decides whether the work
' persists. Most lookups read every matching row and keep the value of the last one read.
Imports System.Data.SqlClient
Public Class purchaseentryclass
    ''' <summary>
    ''' Holds the two connections, sqlcon and dupcon, used by every method without a con1 argument;
    ''' each purchaseentryclass instance has its own, so calls on one object share that connection's
    ''' open or closed state.
    ''' </summary>
    Dim con As New connection
    ''' <summary>
    ''' SQL text buffer that each method overwrites before use; nothing carries over from one call
    ''' to the next through it.
    ''' </summary>
    Dim qry As String
    ''' <summary>
    ''' Shared slot for scalar results and row counts; methods that declare their own local i shadow
    ''' this field and leave it untouched.
    ''' </summary>
    Dim i As Integer

    '==========================FETCH P.NO=================================

    Function fetchpno() As Integer
        ' MAX over an empty table still returns one row holding NULL, which ExecuteScalar hands
        ' back as DBNull.Value rather than Nothing, hence the DBNull test below.
        qry = "select max(slno) from purchasemaster"
        Dim cmd As New SqlCommand(qry, con.sqlcon) 'using parent function

        ' Opens only when closed, so a connection an earlier call left open is reused instead of
        ' failing on a second Open.
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If

        ' ExecuteScalar returns the first column of the first row, here the single MAX value.
        Dim o As Object = cmd.ExecuteScalar()

        If o Is DBNull.Value Then  ''checking for the database NULL
            ' Empty purchasemaster: numbering starts at 1.
            i = 1
        Else
            ' Example: a highest slno of 41 gives 42. With Option Strict off the Object is added
            ' to 1 late-bound and the result lands in the shared field i.
            i = o + 1 'increment u can use integer parsing or Object +
        End If
        ' Closed after the read so the next method starts from a closed connection and reopens it.
        con.sqlcon.Close()

        Return (i)

    End Function

    ''' <summary>
    ''' Computes the next purchase number from the numeric part of purchaseno on dupcon, returning
    ''' it as an Integer without any prefix.
    ''' </summary>
    Function fetchpno_dup() As Integer
        ' SUBSTRING from position 2 drops the first character; for 'P17' the cast yields 17 and
        ' the method returns 18. MAX compares the cast numbers, so 'P9' ranks below 'P10'. The
        ' cast applies to every row, so a purchaseno whose tail is not numeric makes ExecuteScalar
        ' throw.
        qry = "select MAX(CAST(SUBSTRING(purchaseno, 2, LEN(purchaseno)) AS int)) from purchasemaster"
        Dim cmd As New SqlCommand(qry, con.dupcon) 'using parent function

        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If

        Dim o As Object = cmd.ExecuteScalar()

        ' No rows, or only rows whose tail casts to NULL, give DBNull and so the number 1.
        If o Is DBNull.Value Then  ''checking for the database NULL
            i = 1
        Else
            i = o + 1 'increment u can use integer parsing or Object +
        End If
        con.dupcon.Close()

        Return (i)

    End Function

    '==========================FETCH CATRGORY=================================

    Function fetchcategory(ByVal company As String, ByVal item As String, ByVal itemcode As String) As String
        ' Stays Nothing when no row matches, which callers can tell apart from the literal text
        ' 'null' set for a NULL category.
        Dim cat As String
        ' Filters on itemcode and status=0 only; if several rows match, the loop overwrites cat
        ' each time and the last row read decides.
        Dim cmd As New SqlCommand("select category from itemmaster where itemcode=@itemcode and status=0", con.sqlcon)
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = item
        cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 100).Value = itemcode


        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        ' The open reader keeps sqlcon busy until it is closed below; no other command can run on
        ' it in between.
        Dim r As SqlDataReader = cmd.ExecuteReader
        While r.Read
            If r(0) Is DBNull.Value Then

                ' A NULL category comes back as the text 'null', not as Nothing.
                cat = "null"

            Else

                cat = r(0)

            End If

        End While

        ' The reader is closed before the connection; both closes are skipped if ExecuteReader or
        ' the read throws.
        r.Close()
        con.sqlcon.Close()
        Return (cat)
    End Function

    ''' <summary>
    ''' Reads the bankstate flag of one account on dupcon and returns 1 when set, 0 when unset, and
    ''' also 0 when no status=0 row matches bname, place and accno.
    ''' </summary>
    Function checkbankstate1(ByVal bankname As String, ByVal branch As String, ByVal accno As String) As Integer

        ' Starts at 0, which is the answer when the loop never runs.
        Dim bs As Integer = 0


        Dim cmd As New SqlCommand("select bankstate from bankcreation where status=0 and bname=@bname and place=@place and accno=@accno", con.dupcon)
        cmd.Parameters.Add("@bname", SqlDbType.VarChar, 500).Value = bankname
        cmd.Parameters.Add("@place", SqlDbType.VarChar, 500).Value = branch
        cmd.Parameters.Add("@accno", SqlDbType.VarChar, 500).Value = accno

        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim r As SqlDataReader = cmd.ExecuteReader
        While r.Read
            ' Or evaluates both comparisons; a value equal to the text 'True' or to 1 counts as
            ' set, anything else as unset. With several matching rows the last one read decides.
            If r(0) = "True" Or r(0) = 1 Then

                bs = 1

            Else

                bs = 0

            End If

        End While

        r.Close()
        ' dupcon is closed here, so a following call on this object reopens it.
        con.dupcon.Close()
        Return bs

    End Function

    ''' <summary>
    ''' Sets bankstate to 1 only where it is still 0, so the returned row count says whether this
    ''' call made the change: 1 on the first call for a single matching account, 0 once already set
    ''' or when no status=0 row matches.
    ''' </summary>
    Function changebankstate(ByVal bankname As String, ByVal branch As String, ByVal accno As String) As Integer
        Dim cmd As New SqlCommand("update bankcreation set bankstate=1 where status=0 and bankstate=0 and bname=@bname and place=@place and accno=@accno", con.dupcon)
        cmd.Parameters.Add("@bname", SqlDbType.VarChar, 500).Value = bankname
        cmd.Parameters.Add("@place", SqlDbType.VarChar, 500).Value = branch
        cmd.Parameters.Add("@accno", SqlDbType.VarChar, 500).Value = accno
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        ' Local i shadows the shared field, so this method leaves the field unchanged.
        Dim i As Integer
        i = cmd.ExecuteNonQuery
        con.dupcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Same update and row-count meaning as changebankstate, on dupcon with its own local i.
    ''' </summary>
    Function changebankstate1(ByVal bankname As String, ByVal branch As String, ByVal accno As String) As Integer
        Dim cmd As New SqlCommand("update bankcreation set bankstate=1 where status=0 and bankstate=0 and bname=@bname and place=@place and accno=@accno", con.dupcon)
        cmd.Parameters.Add("@bname", SqlDbType.VarChar, 500).Value = bankname
        cmd.Parameters.Add("@place", SqlDbType.VarChar, 500).Value = branch
        cmd.Parameters.Add("@accno", SqlDbType.VarChar, 500).Value = accno
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim i As Integer
        i = cmd.ExecuteNonQuery
        con.dupcon.Close()
        Return i
    End Function

    ''' <summary>
    ''' Transactional form of the bankstate check: it runs on the caller's con1 inside trans, so it
    ''' sees rows that transaction has written but not yet committed. con1 must already be open.
    ''' </summary>
    Function checkbankstate(ByVal bankname As String, ByVal branch As String, ByVal accno As String, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As Integer

        Dim bs As Integer = 0

        ' Passing trans matters: SqlClient rejects a command on a connection with a pending local
        ' transaction unless the command is enlisted in that transaction.
        Dim cmd As New SqlCommand("select bankstate from bankcreation where status=0 and bname=@bname and place=@place and accno=@accno", con1, trans)
        cmd.Parameters.Add("@bname", SqlDbType.VarChar, 500).Value = bankname
        cmd.Parameters.Add("@place", SqlDbType.VarChar, 500).Value = branch
        cmd.Parameters.Add("@accno", SqlDbType.VarChar, 500).Value = accno

        Dim r As SqlDataReader = cmd.ExecuteReader
        While r.Read
            ' Same rule as checkbankstate1: 'True' or 1 means set, the last matching row decides,
            ' and no row leaves 0.
            If r(0) = "True" Or r(0) = 1 Then

                bs = 1

            Else

                bs = 0

            End If

        End While

        ' Closing the reader frees con1 for the caller's next command, since a connection without
        ' multiple active result sets cannot run another command while a reader is open; con1
        ' itself stays open.
        r.Close()
        Return bs

    End Function

    ''' <summary>
    ''' Returns the cashstate flag for a company through the function-name variable: 1 when set, 0
    ''' when unset, and 0 when no status=0 row matches, because an Integer function that never
    ''' assigns its name returns 0.
    ''' </summary>
    Function checkcashstate(ByVal company As String) As Integer

        Dim cmd As New SqlCommand("select cashstate from cash where status=0 and company=@company", con.dupcon)
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company


        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim r As SqlDataReader = cmd.ExecuteReader
        While r.Read
            ' 'True' or 1 counts as set; with several rows for the company the last one read
            ' decides.
            If r(0) = "True" Or r(0) = 1 Then

                checkcashstate = 1

            Else

                checkcashstate = 0

            End If

        End While

        r.Close()
        con.dupcon.Close()

    End Function

    ''' <summary>
    ''' Flips cashstate from 0 to 1 for the company. The row count is 0 when the flag was already 1
    ''' or no row matches, so one call both tests and sets the flag.
    ''' </summary>
    Function changecashstate(ByVal company As String) As Integer

        Dim cmd As New SqlCommand("update cash set cashstate=1 where status=0 and cashstate=0 and company=@company", con.dupcon)
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim i As Integer
        i = cmd.ExecuteNonQuery
        con.dupcon.Close()
        Return i
    End Function

    ''' <summary>
    ''' Returns the last non-NULL cancelstate among status=0 bank_details rows for this bank name
    ''' and cheque number on dupcon; with no usable row the result is Nothing.
    ''' </summary>
    Function getcancelstate(ByVal bankname As String, ByVal chno As String) As String
        Dim result As String
        Dim cmd As New SqlCommand("select cancelstate from bank_details where status=0 and bankname=@bankname and chno=@chno", con.dupcon)
        cmd.Parameters.Add("@bankname", SqlDbType.VarChar, 500).Value = bankname
        cmd.Parameters.Add("@chno", SqlDbType.VarChar, 500).Value = chno
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim r As SqlDataReader = cmd.ExecuteReader
        While r.Read
            ' A NULL value is skipped and keeps whatever an earlier row stored in result.
            If r(0) Is DBNull.Value Then

            Else

                result = r(0)

            End If

        End While

        r.Close()
        con.dupcon.Close()
        Return result
    End Function
    ''' <summary>
    ''' Looks up the code of an item by company, item name and subcategory among status=0 rows on
    ''' sqlcon; returns Nothing when none matches and the last row's code when several do.
    ''' </summary>
    Function fetchitemcode(ByVal company As String, ByVal item As String, ByVal subcat As String) As String
        Dim itemcode As String
        Dim cmd As New SqlCommand("select itemcode from itemmaster where company=@company and item=@item and status=0 and subcategory=@subcategory", con.sqlcon)
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = item
        cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = subcat


        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        Dim r As SqlDataReader = cmd.ExecuteReader
        While r.Read
            ' The value is converted to String on assignment; a NULL itemcode would throw an
            ' InvalidCastException here rather than return Nothing.
            itemcode = r(0)
        End While

        r.Close()
        con.sqlcon.Close()
        Return (itemcode)
    End Function
    ''' <summary>
    ''' Same three-key itemcode lookup as fetchitemcode, run on dupcon, with the same Nothing and
    ''' last-row rules.
    ''' </summary>
    Function fetchitemcodeduplicate(ByVal company As String, ByVal item As String, ByVal subcat As String) As String
        Dim itemcode As String
        Dim cmd As New SqlCommand("select itemcode from itemmaster where company=@company and item=@item and status=0 and subcategory=@subcategory", con.dupcon)
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = item
        cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = subcat


        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim r As SqlDataReader = cmd.ExecuteReader
        While r.Read
            itemcode = r(0)
        End While

        r.Close()
        con.dupcon.Close()
        Return (itemcode)
    End Function
    ''' <summary>
    ''' Same as fetchcategory on dupcon: Nothing for no row, 'null' for a NULL category, otherwise
    ''' the last matching row's category.
    ''' </summary>
    Function fetchcategoryduplicate(ByVal company As String, ByVal item As String, ByVal itemcode As String) As String
        Dim cat As String

        Dim cmd As New SqlCommand("select category from itemmaster where  itemcode=@itemcode and status=0", con.dupcon)
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = item
        cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 100).Value = itemcode

        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim r As SqlDataReader = cmd.ExecuteReader
        While r.Read
            If r(0) Is DBNull.Value Then
                cat = "null"
            Else
                cat = r(0)
            End If

        End While

        r.Close()
        con.dupcon.Close()
        Return (cat)
    End Function
    ''' <summary>
    ''' Fills a table of company, item, qty and rack from status=0 rack_details rows whose company
    ''' matches a LIKE pattern, on sqlcon.
    ''' </summary>
    Function loaddgvbycompany(ByVal company As String) As DataTable
        Try

            Dim dt As New DataTable
            ' LIKE treats the argument as a pattern, so callers supply wildcards themselves; for
            ' example 'Ac%' matches every company starting with Ac, while text without % or _
            ' matches only equal values.
            qry = "select company,item,qty,rack from rack_details where status=0 and company like @company"
            Dim da As New SqlDataAdapter(qry, con.sqlcon)
            da.SelectCommand.Parameters.Add("@company", SqlDbType.VarChar, 100).Value = company
            If con.sqlcon.State = ConnectionState.Closed Then
                con.sqlcon.Open()
            End If

            ' sqlcon is already open at this point, so Fill leaves it open; Fill only opens and
            ' closes a connection it found closed.
            da.Fill(dt)

            ' With zero rows, Rows(0) throws IndexOutOfRangeException, caught below. That path and
            ' this NULL-first-cell Exit Try both skip the Close and the assignment, so the
            ' function returns Nothing.
            If dt.Rows(0).Item(0) Is DBNull.Value Then
                Exit Try
            End If
            con.sqlcon.Close()

            ' Sets the function-name return value; whenever this line is not reached the result is
            ' Nothing.
            loaddgvbycompany = dt
        Catch ex As IndexOutOfRangeException

        End Try
    End Function
    ''' <summary>
    ''' Same flow as loaddgvbycompany, filtering rack_details on item with a LIKE pattern; no rows
    ''' or a NULL first cell return Nothing.
    ''' </summary>
    Function loaddgvbyitem(ByVal item As String) As DataTable
        Try
            Dim dt As New DataTable
            qry = "select company,item,qty,rack from rack_details where status=0 and item like @item"
            Dim da As New SqlDataAdapter(qry, con.sqlcon)
            da.SelectCommand.Parameters.Add("@item", SqlDbType.VarChar, 100).Value = item
            If con.sqlcon.State = ConnectionState.Closed Then
                con.sqlcon.Open()
            End If

            da.Fill(dt)

            ' Only the first row's company cell is checked; later rows are returned as read.
            If dt.Rows(0).Item(0) Is DBNull.Value Then
                Exit Try
            End If
            con.sqlcon.Close()

            loaddgvbyitem = dt

        Catch ex As IndexOutOfRangeException

        End Try


    End Function
    ''' <summary>
    ''' Same flow again, filtering on rack with a LIKE pattern; for example 'R1%' returns every
    ''' status=0 row whose rack starts with R1.
    ''' </summary>
    Function loaddgvbyrack(ByVal rack As String) As DataTable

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
                Exit Try
            End If
            con.sqlcon.Close()

            loaddgvbyrack = dt

        Catch ex As IndexOutOfRangeException

        End Try
    End Function
    ''' <summary>
    ''' Builds the next 'P'-prefixed purchase number as text from the same numeric-tail MAX as
    ''' fetchpno_dup, on dupcon.
    ''' </summary>
    Function fetchpnoduplicate() As String
        qry = "select MAX(CAST(SUBSTRING(purchaseno, 2, LEN(purchaseno)) AS int)) from purchasemaster"
        Dim cmd As New SqlCommand(qry, con.dupcon)

        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If

        Dim o As Object = cmd.ExecuteScalar()

        If o Is DBNull.Value Then  ''checking for the database NULL
            ' An empty table, or only tails that cast to NULL, gives 'P1'.
            fetchpnoduplicate = "P" & 1
        Else
            ' VB's + binds tighter than &, so o + 1 is computed before concatenation: a highest
            ' numeric part of 17 gives 'P18'.
            fetchpnoduplicate = "P" & o + 1
        End If
        con.dupcon.Close()


    End Function

    '================================fetchitemcode============================================
    Function fetchitemcode(ByVal item As String) As String
        ' Overload keyed on item name only; if several status=0 items share the name, the last row
        ' read supplies the code, and Nothing means no match.
        Dim itemcode As String
        qry = "select itemcode from itemmaster where item=@item and status=0"
        Dim cmd As New SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 100).Value = item

        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        Dim r As SqlDataReader = cmd.ExecuteReader
        While r.Read
            itemcode = r(0)
        End While

        r.Close()
        con.sqlcon.Close()
        Return (itemcode)
    End Function
    ''' <summary>
    ''' Returns the tax of the last status=0 item row with this name, or 0 when none matches; a NULL
    ''' tax would fail the conversion to Double and throw.
    ''' </summary>
    Function fetchitemtax(ByVal item As String) As Double
        Dim tax As Double
        qry = "select tax from itemmaster where item=@item and status=0"
        Dim cmd As New SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 100).Value = item


        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        Dim r As SqlDataReader = cmd.ExecuteReader
        While r.Read
            tax = r(0)
        End While

        r.Close()
        con.sqlcon.Close()
        Return (tax)
    End Function
    '=================================================================================
    Function fetchup(ByVal item As String) As Double
        ' Same pattern for uppcs: 0 when no status=0 row matches the name, otherwise the last
        ' row's value, with a NULL value throwing on conversion.
        Dim uppcs As Double
        qry = "select uppcs from itemmaster where item=@item and status=0"
        Dim cmd As New SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 100).Value = item

        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        Dim r As SqlDataReader = cmd.ExecuteReader
        While r.Read
            uppcs = r(0)
        End While

        r.Close()
        con.sqlcon.Close()
        Return (uppcs)
    End Function


    '=====================ADD Purchase MASTER ENTRY=============================================
    Function insertpurchasemaster(ByVal purchaseno As String, ByVal invoiceno As String, ByVal DOP As DateTime, _
    ByVal Dealer As String, _
    ByVal Place As String, _
    ByVal mode As String, _
    ByVal cno As String, _
    ByVal camt As Double, _
    ByVal netvalue As Double, _
    ByVal taxamt As Double, _
    ByVal cess As Double, _
    ByVal ActualAmt As Double, _
    ByVal PaidAmt As Double, _
    ByVal BalAmt As Double, _
    ByVal oldbalance As Double, _
    ByVal chdate As DateTime, _
    ByVal remarks As String, _
    ByVal bank As String, _
    ByVal checkstate As Integer, ByVal branch As String, ByVal accno As String, _
    ByVal fright As Double, ByVal discount As Double) As Integer
        ' Inserts one purchase header on sqlcon and returns the affected row count, 1 on success.
        ' A failed insert throws from ExecuteNonQuery before the Close runs.
        qry = "INSERT INTO PurchaseMaster(purchaseno, invoiceno, DOP, Dealer, Place, mode, cno, camt, netvalue, taxamt, cess, ActualAmt, PaidAmt, BalAmt,oldbalance,chdate,remarks,Bankname,checkstate,branch,accno,fright,discount)" & _
        "VALUES(@purchaseno,@invoiceno, @DOP, @Dealer, @Place, @mode, @cno, @camt, @netvalue, @taxamt, @cess, @ActualAmt, @PaidAmt, @BalAmt,@oldbalance,@chdate,@remarks,@Bankname,@checkstate,@branch,@accno,@fright,@discount)"
        Dim cmd As New SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@purchaseno", SqlDbType.VarChar, 100).Value = purchaseno
        cmd.Parameters.Add("@invoiceno", SqlDbType.VarChar, 100).Value = invoiceno
        ' The size argument has no effect for fixed-size types such as DateTime, Money and Bit; it
        ' only limits variable-length types like VarChar.
        cmd.Parameters.Add("@DOP", SqlDbType.DateTime, 100).Value = DOP
        cmd.Parameters.Add("@chdate", SqlDbType.DateTime, 100).Value = chdate
        ' VarChar parameters cut longer values down to their declared size, so a Dealer name over
        ' 100 characters is shortened rather than rejected.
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
        ' An Integer bound to a Bit parameter stores false for 0 and true for any other value.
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
    Function insertpurchasemaster_dup(ByVal purchaseno As String, ByVal invoiceno As String, ByVal DOP As DateTime, _
    ByVal Dealer As String, _
    ByVal Place As String, _
    ByVal mode As String, _
    ByVal cno As String, _
    ByVal camt As Double, _
    ByVal netvalue As Double, _
    ByVal taxamt As Double, _
    ByVal cess As Double, _
    ByVal ActualAmt As Double, _
    ByVal PaidAmt As Double, _
    ByVal BalAmt As Double, _
    ByVal oldbalance As Double, _
    ByVal chdate As DateTime, _
    ByVal remarks As String, _
    ByVal bank As String, _
    ByVal checkstate As Integer, ByVal branch As String, ByVal accno As String, _
    ByVal fright As Double, ByVal discount As Double, _
        ByVal bankstate As Integer, ByVal tin As String, _
        ByVal fyear As String, ByVal cust As String, _
        ByVal roundoff As Double, _
        ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As Integer
        ' Wider header insert that also stores bankstate, tin, fina_year, clientname and RoundOff.
        ' It runs on the caller's con1 inside trans and does not open, close or commit, so the row
        ' persists only if the caller commits; an exception leaves rollback to the caller.
        qry = "INSERT INTO PurchaseMaster(purchaseno, invoiceno, DOP, Dealer, Place, mode, cno, camt, " & _
            "netvalue, taxamt, cess, ActualAmt, PaidAmt, BalAmt,oldbalance,chdate,remarks,Bankname,checkstate," & _
            "branch,accno,fright,discount,bankstate,tin,fina_year,clientname,RoundOff)" & _
        "VALUES(@purchaseno,@invoiceno, @DOP, @Dealer, @Place, @mode, @cno, @camt, @netvalue, @taxamt, @cess, @ActualAmt, @PaidAmt, @BalAmt,@oldbalance,@chdate,@remarks,@Bankname,@checkstate,@branch,@accno,@fright,@discount,@bankstate,@tin,@fina_year,@clientname,@RoundOff)"
        ' The command must carry trans because con1 has a pending transaction; without it
        ' SqlClient refuses to execute.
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
        ' bankstate follows the same Bit rule as checkstate: 0 is false, anything else true.
        cmd.Parameters.Add("@bankstate", SqlDbType.Bit, 500).Value = bankstate
        cmd.Parameters.Add("@tin", SqlDbType.VarChar, 500).Value = tin
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = fyear
        ' Float without a size, since size plays no part for numeric types.
        cmd.Parameters.Add("@RoundOff", SqlDbType.Float).Value = roundoff

        i = cmd.ExecuteNonQuery

        Return i
    End Function


    ''' <summary>
    ''' Returns a warning text when name already exists among status=0 sundry_details rows of the
    ''' given type, and Nothing otherwise, so callers test the result for Nothing.
    ''' </summary>
    Function checkduplicationsundrydetails(ByVal name As String, ByVal type As String) As String
        ' Fetches every status=0 name for the type and compares in VB rather than filtering on
        ' name in SQL, so the match follows VB's = operator instead of the server's collation.
        qry = "select name from sundry_details where type=@type and status=0"
        Dim cmd As New SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@type", SqlDbType.VarChar, 100).Value = type

        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        Dim result As String
        Dim r As SqlDataReader = cmd.ExecuteReader
        While r.Read
            ' Example: stored names 'A1' and 'B2' with name 'B2' set the message; once set, later
            ' non-matching rows never clear it.
            If name = r(0) Then
                result = "The name is already entered !,Please enter another one"
            End If
        End While

        r.Close()
        con.sqlcon.Close()
        Return result
    End Function

    ''' <summary>
    ''' Same check inside the caller's transaction on con1, so names inserted earlier in that
    ''' transaction are already seen.
    ''' </summary>
    Function checkduplicationsundrydetailsduplicate(ByVal name As String, ByVal type As String, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As String
        qry = "select name from sundry_details where type=@type and status=0"
        Dim cmd As New SqlCommand(qry, con1, trans)
        cmd.Parameters.Add("@type", SqlDbType.VarChar, 100).Value = type


        Dim result As String
        Dim r As SqlDataReader = cmd.ExecuteReader
        While r.Read
            If name = r(0) Then
                result = "The name is already entered !,Please enter another one"
            End If
        End While

        ' Only the reader is closed; con1 stays open for the rest of the caller's transaction.
        r.Close()

        Return result
    End Function


    ''' <summary>
    ''' Overwrites bal for the status=0 sundry row with this name and type on sqlcon and returns the
    ''' rows changed, 0 when nothing matched.
    ''' </summary>
    Function modifysundrydetails(ByVal name As String, ByVal bal As Double, ByVal type As String) As Integer
        Dim pa As Integer = 0
        ' type=@type in SET writes back the value the WHERE already requires, so only bal actually
        ' changes.
        Dim cmd As New SqlCommand("update sundry_details set bal=@bal,type=@type  where name=@name and status=0 and type=@type", con.sqlcon)
        cmd.Parameters.Add("@name", SqlDbType.VarChar, 100).Value = name
        cmd.Parameters.Add("@bal", SqlDbType.Money, 100).Value = bal
        cmd.Parameters.Add("@type", SqlDbType.VarChar, 100).Value = type


        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        pa = cmd.ExecuteNonQuery

        con.sqlcon.Close()
        Return pa

    End Function
    ''' <summary>
    ''' Same update on the caller's con1 within trans; no open, close or commit happens here.
    ''' </summary>
    Function modifysundrydetails1(ByVal name As String, ByVal bal As Double, ByVal type As String, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As Integer
        Dim pa As Integer = 0
        Dim cmd As New SqlCommand("update sundry_details set bal=@bal,type=@type  where name=@name and status=0 and type=@type", con1, trans)
        cmd.Parameters.Add("@name", SqlDbType.VarChar, 100).Value = name
        cmd.Parameters.Add("@bal", SqlDbType.Money, 100).Value = bal
        cmd.Parameters.Add("@type", SqlDbType.VarChar, 100).Value = type



        pa = cmd.ExecuteNonQuery


        Return pa

    End Function
    ''' <summary>
    ''' Sets bal on dupcon for the status=0 row with this name and type; the row count goes into the
    ''' shared field i and is returned.
    ''' </summary>
    Function modifysundrydetailsduplicate(ByVal name As String, ByVal bal As Double, ByVal type As String) As Integer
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
    ''' Transactional form of the dupcon balance update; the count still lands in the shared field
    ''' i.
    ''' </summary>
    Function modifysundrydetailsduplicate1(ByVal name As String, ByVal bal As Double, ByVal type As String, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As Integer
        Dim cmd As New SqlCommand("update sundry_details set bal=@bal where name=@name and type=@type  and status=0", con1, trans)
        cmd.Parameters.Add("@name", SqlDbType.VarChar, 100).Value = name
        cmd.Parameters.Add("@bal", SqlDbType.Money, 100).Value = bal
        cmd.Parameters.Add("@type", SqlDbType.VarChar, 100).Value = type

        i = cmd.ExecuteNonQuery

        Return i

    End Function

    '============================GET BALANCE==========================================
    Function getbalancesalesaccounts(ByVal dealer As String, ByVal type As String) As Double
        ' Starts at 0 so the method returns 0 when no row is read.
        Dim bal As Double = 0

        ' Balance is total actualamt minus total paidamt and camt. Example: actualamt 1000 and
        ' 500, paidamt 900 and 0, camt 100 and 0 give 1500 - (900 + 100) = 500. With no matching
        ' rows every SUM is NULL, and a column that is NULL on every row also sums to NULL, making
        ' the whole expression NULL, read as 0 below.
        Dim cmd As New SqlCommand("select sum(actualamt)-(sum(paidamt)+sum(camt)) as bal from salesaccounts where status=0 and customer=@dealer", con.sqlcon)
        cmd.Parameters.Add("@dealer", SqlDbType.VarChar, 100).Value = dealer

        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        Dim r As SqlDataReader = cmd.ExecuteReader
        While r.Read
            If r(0) Is DBNull.Value Then
                bal = 0
            Else
                bal = r(0)
            End If

        End While

        r.Close()
        con.sqlcon.Close()
        Return (bal)
    End Function

    ''' <summary>
    ''' Same balance on dupcon, but this method neither opens nor closes dupcon, so it needs dupcon
    ''' open on entry; on a closed connection ExecuteReader throws InvalidOperationException.
    ''' </summary>
    Function getbalancesalesaccountsduplicate(ByVal dealer As String, ByVal type As String) As Double
        Dim bal As Double

        Dim cmd As New SqlCommand("select (sum(actualamt))-(sum(paidamt)+sum(camt)) as bal  from salesaccounts where status=0 and customer=@dealer", con.dupcon)
        cmd.Parameters.Add("@dealer", SqlDbType.VarChar, 500).Value = dealer

        Dim r As SqlDataReader = cmd.ExecuteReader
        While r.Read
            If r(0) Is DBNull.Value Then
                bal = 0
            Else
                bal = r(0)
            End If
        End While


        ' Only the reader is closed; dupcon stays in whatever state it was found.
        r.Close()

        Return (bal)
    End Function
    ''' <summary>
    ''' Unlike the status=0 variants, this sums every salesaccounts row for the customer whatever
    ''' its status; it opens and closes dupcon itself.
    ''' </summary>
    Function getbalancesalesaccountsduplicate1(ByVal dealer As String, ByVal type As String) As Double
        Dim bal As Double

        Dim cmd As New SqlCommand("select sum(actualamt)-(sum(paidamt)+sum(camt)) as bal  from salesaccounts where customer=@dealer", con.dupcon)
        cmd.Parameters.Add("@dealer", SqlDbType.VarChar, 500).Value = dealer

        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim r As SqlDataReader = cmd.ExecuteReader
        While r.Read
            If r(0) Is DBNull.Value Then
                bal = 0
            Else
                bal = r(0)
            End If
        End While


        r.Close()
        con.dupcon.Close()
        Return (bal)
    End Function

    ''' <summary>
    ''' Purchase-side balance per dealer from status=0 PurchaseAccounts rows on dupcon; like
    ''' getbalancesalesaccountsduplicate it expects dupcon already open and leaves it as found.
    ''' </summary>
    Function getbalancepurchaseaccounts(ByVal dealer As String, ByVal type As String) As Double
        Dim bal As Double

        ' Same NULL rule as the sales balance: no rows, or a column NULL on every row, yield 0.
        Dim cmd As New SqlCommand("select sum(actualamt)-(sum(paidamt)+sum(camt)) as bal from PurchaseAccounts where status=0 and dealer=@dealer", con.dupcon)
        cmd.Parameters.Add("@dealer", SqlDbType.VarChar, 100).Value = dealer

        Dim r As SqlDataReader = cmd.ExecuteReader
        While r.Read
            If r(0) Is DBNull.Value Then
                bal = 0
            Else
                bal = r(0)
            End If
        End While


        r.Close()
        Return (bal)
    End Function

    ''' <summary>
    ''' Same query and same open-connection precondition as getbalancepurchaseaccounts.
    ''' </summary>
    Function getbalancepurchaseaccountsduplicate(ByVal dealer As String, ByVal type As String) As Double
        Dim bal As Double

        Dim cmd As New SqlCommand("select sum(actualamt)-(sum(paidamt)+sum(camt)) as bal from purchaseaccounts where status=0 and dealer=@dealer", con.dupcon)
        cmd.Parameters.Add("@dealer", SqlDbType.VarChar, 100).Value = dealer

        Dim r As SqlDataReader = cmd.ExecuteReader
        While r.Read
            If r(0) Is DBNull.Value Then
                bal = 0
            Else
                bal = r(0)
            End If
        End While


        r.Close()
        Return (bal)
    End Function

    ''' <summary>
    ''' Transactional balance read through con1 and trans, so it includes purchase rows this
    ''' transaction has inserted or changed before committing.
    ''' </summary>
    Function getbalancepurchaseaccountsduplicatePA(ByVal dealer As String, ByVal type As String, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As Double
        Dim bal As Double

        Dim cmd As New SqlCommand("select sum(actualamt)-(sum(paidamt)+sum(camt)) as bal from purchaseaccounts where status=0 and dealer=@dealer", con1, trans)
        cmd.Parameters.Add("@dealer", SqlDbType.VarChar, 100).Value = dealer

        Dim r As SqlDataReader = cmd.ExecuteReader
        While r.Read
            If r(0) Is DBNull.Value Then
                bal = 0
            Else
                bal = r(0)
            End If
        End While


        r.Close()
        Return (bal)
    End Function
    ''' <summary>
    ''' Total extrapayamt for the dealer inside the caller's transaction; there is no status filter,
    ''' so every row for the dealer counts, and no rows give 0.
    ''' </summary>
    Function getextrapaypurchaseaccountsduplicate(ByVal dealer As String, ByVal type As String, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As Double
        Dim bal As Double

        Dim cmd As New SqlCommand("select sum(extrapayamt)  from purchaseaccounts where  dealer=@dealer", con1, trans)
        cmd.Parameters.Add("@dealer", SqlDbType.VarChar, 100).Value = dealer

        Dim r As SqlDataReader = cmd.ExecuteReader
        While r.Read
            If r(0) Is DBNull.Value Then
                bal = 0
            Else
                bal = r(0)
            End If
        End While


        r.Close()
        Return (bal)
    End Function
    ''' <summary>
    ''' Same extrapayamt total on sqlcon, opened if needed and closed afterwards.
    ''' </summary>
    Function getextrapaypurchaseaccounts(ByVal dealer As String, ByVal type As String) As Double
        Dim bal As Double

        Dim cmd As New SqlCommand("select sum(extrapayamt)  from purchaseaccounts where  dealer=@dealer", con.sqlcon)
        cmd.Parameters.Add("@dealer", SqlDbType.VarChar, 100).Value = dealer

        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        Dim r As SqlDataReader = cmd.ExecuteReader
        While r.Read
            If r(0) Is DBNull.Value Then
                bal = 0
            Else
                bal = r(0)
            End If
        End While


        r.Close()
        con.sqlcon.Close()
        Return (bal)
    End Function

    ''' <summary>
    ''' Reads bal from status=0 sundry_details rows whose dealer matches, on dupcon; with several
    ''' rows the last one wins, and none gives 0.
    ''' </summary>
    Function getbalancesundryduplicate(ByVal dealer As String, ByVal type As String) As Double
        Dim bal As Double

        Dim cmd As New SqlCommand("select bal as bal from sundry_details where status=0  and dealer=@dealer", con.dupcon)
        cmd.Parameters.Add("@dealer", SqlDbType.VarChar, 100).Value = dealer

        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim r As SqlDataReader = cmd.ExecuteReader
        While r.Read
            If r(0) Is DBNull.Value Then
                bal = 0
            Else
                bal = r(0)
            End If
        End While


        r.Close()
        con.dupcon.Close()
        Return (bal)
    End Function
    '=====================ADD sundry_details=============================================
    Function insertsundrydetails(ByVal id As String, ByVal name As String, ByVal bal As Double, ByVal type As String) As Integer
        ' Inserts a sundry row with id, name, bal and type on sqlcon and returns the row count.
        ' This method does no duplicate test of its own; checkduplicationsundrydetails is the
        ' check for an existing name.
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
    ''' Transactional sundry insert; checkduplicationsundrydetailsduplicate on the same con1 and
    ''' trans sees rows added here before commit.
    ''' </summary>
    Function insertsundrydetailsduplicate(ByVal id As String, ByVal name As String, ByVal bal As Double, ByVal type As String, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As Integer
        Dim cmd As New SqlCommand("insert into sundry_details(id,name,bal,type)values(@id,@name,@bal,@type)", con1, trans)
        cmd.Parameters.Add("@name", SqlDbType.VarChar, 1000).Value = name
        cmd.Parameters.Add("@bal", SqlDbType.Money, 100).Value = bal
        cmd.Parameters.Add("@type", SqlDbType.VarChar, 100).Value = type
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 500).Value = id

        i = cmd.ExecuteNonQuery

        Return i
    End Function
    '=====================MODIFY Purchase MASTER ENTRY=============================================
    Function modifypurchasemaster(ByVal purchaseno As String, ByVal invoiceno As String, ByVal DOP As DateTime, _
    ByVal Dealer As String, _
    ByVal Place As String, _
    ByVal mode As String, _
    ByVal cno As String, _
    ByVal camt As Double, _
    ByVal netvalue As Double, _
    ByVal taxamt As Double, _
    ByVal cess As Double, _
    ByVal ActualAmt As Double, _
    ByVal PaidAmt As Double, _
    ByVal BalAmt As Double, _
    ByVal oldbalance As Double, _
    ByVal chdate As DateTime, _
    ByVal remarks As String, _
    ByVal checkstate As Integer, _
    ByVal bankname As String, _
    ByVal fright As Double, ByVal discount As Double)
        ' Rewrites every header field of the status=0 purchase with this purchaseno on sqlcon;
        ' purchaseno itself only selects the row. No return type is declared, so the row count
        ' comes back as Object.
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
        ' 0 means no status=0 header carried this purchaseno.
        i = cmd.ExecuteNonQuery
        con.sqlcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Header insert on dupcon that stores branch and the account number, the latter in a column
    ''' named acno; returns the row count.
    ''' </summary>
    Function insertpurchasemasterduplicate(ByVal purchaseno As String, ByVal invoiceno As String, ByVal DOP As DateTime, _
    ByVal Dealer As String, _
    ByVal Place As String, _
    ByVal mode As String, _
    ByVal cno As String, _
    ByVal camt As Double, _
    ByVal netvalue As Double, _
    ByVal taxamt As Double, _
    ByVal cess As Double, _
    ByVal ActualAmt As Double, _
    ByVal PaidAmt As Double, _
    ByVal BalAmt As Double, _
    ByVal oldbalance As Double, _
    ByVal chdate As DateTime, _
    ByVal remarks As String, _
    ByVal bank As String, _
    ByVal checkstate As Integer, ByVal fright As Double, ByVal discount As Double, ByVal branch As String, ByVal acno As String)
        qry = "INSERT INTO PurchaseMaster(purchaseno, invoiceno, DOP, Dealer, Place, mode, cno, camt, netvalue, taxamt, cess, ActualAmt, PaidAmt, BalAmt,oldbalance,chdate,remarks,Bankname,checkstate,fright,discount,branch,acno)" & _
        "VALUES(@purchaseno,@invoiceno, @DOP, @Dealer, @Place, @mode, @cno, @camt, @netvalue, @taxamt, @cess, @ActualAmt, @PaidAmt, @BalAmt ,@oldbalance,@chdate,@remarks,@Bankname,@checkstate,@fright,@discount,@branch,@acno)"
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
        Return i
    End Function
    Function modifypurchasemasterduplicate(ByVal purchaseno As String, ByVal invoiceno As String, ByVal DOP As DateTime, _
    ByVal Dealer As String, _
    ByVal Place As String, _
    ByVal mode As String, _
    ByVal cno As String, _
    ByVal camt As Double, _
    ByVal netvalue As Double, _
    ByVal taxamt As Double, _
    ByVal cess As Double, _
    ByVal ActualAmt As Double, _
    ByVal PaidAmt As Double, _
    ByVal BalAmt As Double, _
    ByVal oldbalance As Double, _
    ByVal chdate As DateTime, _
    ByVal remarks As String, _
    ByVal checkstate As Integer, ByVal bankname As String, _
    ByVal fright As Double, ByVal discount As Double, ByVal branch As String, ByVal accno As String, _
    ByVal tin As String, ByVal cust As String, ByVal roundoff As Double, ByVal ed_cess As Double, ByVal ed_cessper As Double, ByVal Hed_cess As Double, ByVal hed_cessper As Double, ByVal cgst As Double, ByVal sgst As Double, ByVal xtra As Double, ByVal gst As String, ByVal state As String, ByVal stcode As String, ByVal adv As String, ByVal type1 As String, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction)


        ' Transactional update of the status=0 purchase header that also stores tin, client name,
        ' round-off, ed and hed cess figures, extra, the GST split and the customer GST fields; it
        ' returns the row count and leaves commit to the caller.
        qry = "update purchasemaster set invoiceno=@invoiceno, DOP=@DOP, Dealer=@Dealer, Place=@Place, mode=@mode, " & _
            "cno=@cno, camt=@camt, netvalue=@netvalue, taxamt=@taxamt, cess=@cess, " & _
            "ActualAmt=@ActualAmt, PaidAmt=@PaidAmt, BalAmt=@BalAmt,oldbalance=@oldbalance," & _
            "chdate=@chdate,remarks=@remarks,checkstate=@checkstate,bankname=@bankname," & _
            "fright=@fright,discount=@discount,branch=@branch,accno=@accno,tin=@tin,clientname=@clientname,roundoff=@roundoff, ed_cess=@ed_cess , ed_cessper=@ed_cessper, hed_cessper=@hed_cessper,hed_cess=@hed_cess,extra=@extra,cgst=@cgst,sgst=@sgst,cu_gst=@cu_gst, cu_state=@cu_state, cu_st_code=@cu_st_code , adv=@adv " & _
            "where purchaseno=@purchaseno and status=0"
        Dim cmd As New SqlCommand(qry, con1, trans)
        cmd.Parameters.Add("@purchaseno", SqlDbType.VarChar, 100).Value = purchaseno
        cmd.Parameters.Add("@invoiceno", SqlDbType.VarChar, 100).Value = invoiceno
        cmd.Parameters.Add("@DOP", SqlDbType.DateTime, 100).Value = DOP
        cmd.Parameters.Add("@chdate", SqlDbType.DateTime, 100).Value = chdate
        cmd.Parameters.Add("@Dealer", SqlDbType.VarChar, 100).Value = Dealer
        cmd.Parameters.Add("@remarks", SqlDbType.VarChar, 100).Value = remarks
        cmd.Parameters.Add("@clientname", SqlDbType.VarChar, 100).Value = cust
        ' Place allows up to 3000 characters here, more than the 100 used by the insert methods.
        cmd.Parameters.Add("@Place", SqlDbType.VarChar, 3000).Value = Place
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
        cmd.Parameters.Add("@roundoff", SqlDbType.Float).Value = roundoff
        cmd.Parameters.Add("@ed_cess", SqlDbType.Float).Value = ed_cess
        cmd.Parameters.Add("@hed_cess", SqlDbType.Float).Value = Hed_cess
        cmd.Parameters.Add("@ed_cessper", SqlDbType.Float).Value = ed_cessper
        cmd.Parameters.Add("@hed_cessper", SqlDbType.Float).Value = hed_cessper
        cmd.Parameters.Add("@extra", SqlDbType.Float).Value = xtra
        ' type1 selects the tax split. 'Intra State' halves taxamt into cgst and sgst, so 180
        ' becomes 90 and 90; any other text stores cgst 0 and the full 180 in sgst.
        If type1 = "Intra State" Then
            cmd.Parameters.Add("@cgst", SqlDbType.Money).Value = Val(taxamt) / 2
            cmd.Parameters.Add("@sgst", SqlDbType.Money).Value = Val(taxamt) / 2
        Else
            cmd.Parameters.Add("@cgst", SqlDbType.Money).Value = 0
            cmd.Parameters.Add("@sgst", SqlDbType.Money).Value = taxamt
        End If
        cmd.Parameters.Add("@cu_gst", SqlDbType.VarChar, 50).Value = gst
        cmd.Parameters.Add("@cu_state", SqlDbType.VarChar, 50).Value = state
        cmd.Parameters.Add("@cu_st_code", SqlDbType.VarChar, 50).Value = stcode
        cmd.Parameters.Add("@adv", SqlDbType.VarChar, 50).Value = adv
        ' The count goes into the shared field i; an exception here leaves trans for the caller to
        ' roll back.
        i = cmd.ExecuteNonQuery
        Return i
    End Function
    ''' <summary>
    ''' Updates up, sp, tax and bcode for status=0 ItemMaster rows matching item and company on
    ''' dupcon; every matching row changes, and with no declared return type the count returns as
    ''' Object.
    ''' </summary>
    Function modifyitemmasterduplicate(ByVal company As String, ByVal up As Double, ByVal sp As Double, ByVal bcode As String, ByVal tax As Double, ByVal item As String)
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
        Return i
    End Function
    ''' <summary>
    ''' Same ItemMaster update on sqlcon, with the same Object-typed row count.
    ''' </summary>
    Function modifyitemmasteroriginal(ByVal company As String, ByVal up As Double, ByVal sp As Double, ByVal bcode As String, ByVal tax As Double, ByVal item As String)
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
        Return i
    End Function


    '====================="Purchase Details ENTRY=============================
    Function insertpurchasedetails(ByVal PurchaseNo As Integer, _
    ByVal ItemSlno As Integer, _
    ByVal company As String, _
    ByVal item As String, ByVal up As String, _
    ByVal Quantity As Double, _
    ByVal tax As Double, ByVal taxamt As Double, ByVal cess As Double, ByVal total As Double, _
    ByVal rack As String, ByVal category As String, ByVal dop As Date, ByVal free As Integer, ByVal sp As Double, ByVal bcode As String, ByVal ventor As String) As Integer
        ' Inserts one purchase line keyed by PurchaseNo and ItemSlno on sqlcon and returns the row
        ' count.
        qry = "INSERT INTO PurchaseDetails(PurchaseNo, ItemSlno, company,item, up, Quantity,tax,taxamt,cess,total,rack,category,DOP,free_qty,sp,ventor,bcode)" & _
        "VALUES(@PurchaseNo, @ItemSlno, @company,@item,@up, @Quantity,@tax,@taxamt,@cess,@total,@rack,@category,@DOP,@free_qty,@sp,@ventor,@bcode)"
        Dim cmd As New SqlCommand(qry, con.sqlcon)
        ' PurchaseNo is an Integer here, widened to BigInt, unlike the text purchase numbers the
        ' dupcon methods use.
        cmd.Parameters.Add("@purchaseno", SqlDbType.BigInt, 100).Value = PurchaseNo
        cmd.Parameters.Add("@ItemSlno", SqlDbType.BigInt, 100).Value = ItemSlno
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 100).Value = company
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 100).Value = item
        cmd.Parameters.Add("@rack", SqlDbType.VarChar, 100).Value = rack
        cmd.Parameters.Add("@category", SqlDbType.VarChar, 100).Value = category

        ' up arrives as String and is converted to money when the command executes; text that is
        ' not a number makes ExecuteNonQuery throw.
        cmd.Parameters.Add("@up", SqlDbType.Money, 100).Value = up
        cmd.Parameters.Add("@Quantity", SqlDbType.Float, 100).Value = Quantity
        cmd.Parameters.Add("@tax", SqlDbType.Float, 100).Value = tax
        cmd.Parameters.Add("@taxamt", SqlDbType.Money, 100).Value = taxamt
        cmd.Parameters.Add("@cess", SqlDbType.Money, 100).Value = cess
        cmd.Parameters.Add("@total", SqlDbType.Money, 100).Value = total
        cmd.Parameters.Add("@DOP", SqlDbType.DateTime, 100).Value = dop
        ' free is an Integer widened to BigInt.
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
    Function insertpurchasedetailsduplicate(ByVal PurchaseNo As String, _
    ByVal ItemSlno As Integer, _
    ByVal company As String, _
   ByVal item As String, ByVal up As String, _
    ByVal Quantity As Double, _
    ByVal tax As Double, ByVal taxamt As Double, ByVal cess As Double, ByVal total As Double, _
    ByVal rack As String, ByVal category As String, ByVal dop As Date, ByVal free As Integer, ByVal bcode As String, ByVal sp As Double, ByVal ventor As String, ByVal fyear As String, ByVal wsp As Double, _
        ByVal disper As Double, ByVal disamt As Double, ByVal comm As Double, ByVal wcomm As Double, ByVal mrp As Double) As Integer
        ' Wider line insert on dupcon adding fina_year, wsp, discountper, discountamt, comm, wcomm
        ' and mrp1; PurchaseNo is text here, the form fetchpnoduplicate returns.
        qry = "INSERT INTO PurchaseDetails(PurchaseNo, ItemSlno, company,item, up, Quantity,tax,taxamt,cess,total,rack,category,DOP,free_qty,bcode,sp,ventor,fina_year,wsp,discountper,discountamt,comm,wcomm,mrp1)" & _
        "VALUES(@PurchaseNo, @ItemSlno, @company,@item,@up, @Quantity,@tax,@taxamt,@cess,@total,@rack,@category,@DOP,@free_qty,@bcode,@sp,@ventor,@fina_year,@wsp,@discountper,@discountamt,@comm,@wcomm,@mrp1)"
        Dim cmd As New SqlCommand(qry, con.dupcon)
        cmd.Parameters.Add("@purchaseno", SqlDbType.VarChar, 100).Value = PurchaseNo
        cmd.Parameters.Add("@ItemSlno", SqlDbType.BigInt, 100).Value = ItemSlno
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 100).Value = company
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 100).Value = item
        cmd.Parameters.Add("@category", SqlDbType.VarChar, 500).Value = category
        cmd.Parameters.Add("@rack", SqlDbType.VarChar, 100).Value = rack
        ' Same String-to-money conversion for up as in insertpurchasedetails.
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

    '==============================insert stock================================
    Function rackexists(ByVal rack As String, ByVal company As String, ByVal item As String, ByVal bcode As String, ByVal itemcode As String) As Integer
        ' Existence test for a stockreport row by rack, itemcode and batchcode on sqlcon, with no
        ' status filter; returns 1 or 0.
        qry = "select * from stockreport where rack=@rack and itemcode=@itemcode and batchcode=@batchcode "
        Dim cmd As New SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 300).Value = company
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 300).Value = item
        cmd.Parameters.Add("@rack", SqlDbType.VarChar, 300).Value = rack
        cmd.Parameters.Add("@batchcode", SqlDbType.VarChar, 300).Value = bcode
        cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 100).Value = itemcode
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        Dim rd As SqlDataReader = cmd.ExecuteReader
        ' Closed before returning, so the connection can run the caller's next command.
        Dim found As Boolean = rd.HasRows
        rd.Close()
        ' Any number of matching rows gives 1; only their presence matters, not how many.
        If found Then
            Return 1
        Else
            Return 0
        End If

    End Function
    Function rackexistsnew(ByVal rack As String, ByVal company As String, ByVal item As String, ByVal bcode As String, ByVal Subcat As String, ByVal itemcode As String) As Integer
        ' Same three-key existence test as rackexists on sqlcon.
        qry = "select * from stockreport where rack=@rack and batchcode=@batchcode and itemcode=@itemcode"
        Dim cmd As New SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 300).Value = company
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 300).Value = item
        cmd.Parameters.Add("@rack", SqlDbType.VarChar, 300).Value = rack
        cmd.Parameters.Add("@batchcode", SqlDbType.VarChar, 300).Value = bcode
        cmd.Parameters.Add("@Subcat", SqlDbType.VarChar, 300).Value = Subcat
        cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 100).Value = itemcode
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        Dim rd As SqlDataReader = cmd.ExecuteReader
        ' Closed before returning, so the connection can run the caller's next command.
        Dim found As Boolean = rd.HasRows
        rd.Close()
        If found Then
            Return 1
        Else
            Return 0
        End If

    End Function
    Function rackexistsduplicate(ByVal rack As String, ByVal company As String, ByVal item As String, ByVal bcode As String, ByVal subcategory As String, ByVal itemcode As String) As Integer
        ' Same existence test on dupcon: 1 when a stockreport row with this rack, batchcode and
        ' itemcode exists, otherwise 0.
        qry = "select * from stockreport where rack=@rack and batchcode=@batchcode and itemcode=@itemcode"
        Dim cmd As New SqlCommand(qry, con.dupcon)
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 300).Value = company
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 300).Value = item
        cmd.Parameters.Add("@rack", SqlDbType.VarChar, 300).Value = rack
        cmd.Parameters.Add("@batchcode", SqlDbType.VarChar, 300).Value = bcode
        cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 300).Value = subcategory
        cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 100).Value = itemcode

        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim rd As SqlDataReader = cmd.ExecuteReader
        ' Closed before returning, so the connection can run the caller's next command.
        Dim found As Boolean = rd.HasRows
        rd.Close()
        If found Then
            Return 1
        Else
            Return 0
        End If

    End Function
    Function insertstock(ByVal company As String, ByVal item As String, ByVal qty As Double, ByVal rack As String, ByVal ItemCode As String, ByVal tax As Double, ByVal s_price As Double, ByVal p_price As Double, ByVal bcode As String, ByVal ventor As String, ByVal w_s_price As Double) As Integer
        ' Adds a new stock row on sqlcon with quantity, tax, prices, batch code, ventor and
        ' w_s_price; returns the row count.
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
    Function insertstock_Purchase(ByVal company As String, ByVal item As String, ByVal qty As Double, ByVal rack As String) As Integer
        ' Minimal stock insert storing only company, item, qty and rack; every other column gets
        ' its default or NULL.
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
    Function insertstockduplicate(ByVal company As String, ByVal item As String, ByVal qty As Double, ByVal rack As String, ByVal itemcode As String, ByVal tax As Double, ByVal sp As Double, ByVal pamt As Double, ByVal ventor As String, ByVal bcode As String, ByVal category As String, ByVal fyear As String, ByVal wsp As Double, ByVal comm As Double, ByVal wcomm As Double, ByVal mrp As Double, ByVal disper As Double) As Integer
        ' Full stock insert on dupcon including category, fina_year, w_s_price, comm, wcomm, mrp
        ' and discountper; returns the row count.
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

    Function insertstockduplicate_Purchase(ByVal company As String, ByVal item As String, ByVal qty As Double, ByVal rack As String, ByVal fyear As String) As Integer
        ' Minimal stock insert on dupcon with fina_year added to company, item, qty and rack.
        qry = "insert into stockreport(company,item,qty,rack,fina_year)values(@company,@item,@qty,@rack,@fina_year)"
        Dim cmd As New SqlCommand(qry, con.dupcon)
        ' Rack text beyond 5100 characters would be cut at that size.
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

    '=============================RACK INSERT ========================================================================

    Function modifyrack(ByVal rack As String, ByVal company As String, ByVal item As String, ByVal qty As Double) As Integer

        ' Adds qty to the status=0 rack row for this rack, company and item: 12 on hand plus 5
        ' gives 17, and a negative qty reduces it. Returns 0 when no row matches, since it never
        ' inserts.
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
    Function insertpurchasedetailsduplicate(ByVal PurchaseNo As String, _
    ByVal ItemSlno As Integer, _
    ByVal uom As String, _
    ByVal up As String, _
    ByVal Quantity As Double, _
    ByVal tax As Double, _
    ByVal taxamt As Double, _
    ByVal cess As Double, _
    ByVal total As Double, _
    ByVal bcode As String, _
    ByVal ventor As String, _
    ByVal sp As Double, _
    ByVal freeqty As Integer, ByVal fyear As String) As Integer
        ' Shorter line insert that stores uom instead of company, item, rack and category; VB
        ' picks this overload by its fourteen-argument list against the twenty-four of the other
        ' insertpurchasedetailsduplicate.
        qry = "INSERT INTO PurchaseDetails(PurchaseNo, ItemSlno, uom, up, Quantity,tax,taxamt,cess,total,bcode,ventor,free_qty,sp,fina_year)" & _
        "VALUES(@PurchaseNo, @ItemSlno, @uom,@up, @Quantity,@tax,@taxamt,@cess,@total,@bcode,@ventor,@free_qty,@sp,@fina_year)"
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
    '==============================update stock================================
    Function updatestock(ByVal company As String, ByVal item As String, ByVal qty As Double, ByVal rack As String, ByVal tax As Double, ByVal s_price As Double, ByVal p_price As Double, ByVal bcode As String, ByVal ventor As String, ByVal w_s_price As Double) As Integer
        ' qty=@qty+qty adds to the stored quantity while tax, prices, ventor and w_s_price are
        ' overwritten: stock 10 with qty 5 becomes 15. Rows are matched by item, company, rack,
        ' batchcode and status=0, and a count of 0 means no such batch row.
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

    Function updatestockduplicate(ByVal company As String, ByVal item As String, ByVal qty As Double, ByVal rack As String, ByVal s_price As Double, ByVal p_price As Double, ByVal ventor As String, ByVal bcode As String, ByVal fyear As String, ByVal w_s_price As Double, ByVal subcategory As String, ByVal expdate As Date, ByVal PRate As Double, ByVal itemcode As String, ByVal landing_cost As Double, ByVal mrp As Double, ByVal cess As Double, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As Integer
        ' Transactional stock top-up matched by itemcode, rack and batchcode with status=0;
        ' besides adding qty it overwrites prices, ventor, fina_year, ExpiryDate, landing_cost,
        ' mrp and cess. Runs on con1 within trans, leaving commit to the caller.
        qry = "update stockreport set qty=@qty+qty,s_price=@s_price,p_price=@p_price,ventor=@ventor,fina_year=@fina_year,w_s_price=@w_s_price,ExpiryDate=@ExpiryDate ,landing_cost=@landing_cost,mrp=@mrp,cess=@cess where itemcode=@itemcode and rack=@rack and status=0 and batchcode=@batchcode"
        Dim cmd As New SqlCommand(qry, con1, trans)
        cmd.Parameters.Add("@cess", SqlDbType.Float, 100).Value = cess
        cmd.Parameters.Add("@qty", SqlDbType.Float, 100).Value = qty
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 100).Value = item
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 100).Value = company
        cmd.Parameters.Add("@rack", SqlDbType.VarChar, 100).Value = rack
        cmd.Parameters.Add("@s_price", SqlDbType.Money, 100).Value = s_price
        cmd.Parameters.Add("@w_s_price", SqlDbType.Money, 100).Value = w_s_price
        cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 100).Value = itemcode
        cmd.Parameters.Add("@p_price", SqlDbType.Money, 100).Value = p_price
        cmd.Parameters.Add("@batchcode", SqlDbType.VarChar, 300).Value = bcode
        cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 300).Value = subcategory
        cmd.Parameters.Add("@ventor", SqlDbType.VarChar, 300).Value = ventor
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = fyear
        cmd.Parameters.Add("@ExpiryDate", SqlDbType.DateTime).Value = expdate
        cmd.Parameters.Add("@landing_cost", SqlDbType.Money).Value = landing_cost
        cmd.Parameters.Add("@mrp", SqlDbType.Money).Value = mrp
        ' Row count into the shared field i; 0 means no status=0 row had this itemcode, rack and
        ' batchcode.
        i = cmd.ExecuteNonQuery


        Return i
    End Function
    Function updatestockduplicate12(ByVal company As String, ByVal item As String, ByVal qty As Double, ByVal rack As String, ByVal s_price As Double, ByVal p_price As Double, ByVal ventor As String, ByVal bcode As String, ByVal fyear As String, ByVal w_s_price As Double) As Integer
        ' dupcon version of updatestock without tax: adds qty and overwrites prices, ventor,
        ' fina_year and w_s_price for the matching status=0 batch.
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
    Function updatestockduplicate(ByVal company As String, ByVal item As String, ByVal qty As Double, ByVal rack As String, ByVal s_price As Double, ByVal p_price As Double, ByVal ventor As String, ByVal bcode As String, ByVal category As String, ByVal fyear As String, ByVal expdate As Date) As Integer
        ' Overload chosen by its eleven arguments: adds qty and overwrites prices, ventor,
        ' category, fina_year and ExpiryDate for the matching status=0 batch on dupcon.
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
    '==============================update stock================================
    Function updatestockinkilo(ByVal kilo As Double) As Integer
        ' There is no item filter, so kilo is added to every status=0 stockreport row and the
        ' return value counts all such rows.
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
    '==============================update stock in litre================================
    Function updatestockinlitre(ByVal litre As Double) As Integer
        ' Same all-rows rule for litre: each status=0 row gets litre added, and the count covers
        ' every such row.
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

    'itemcheck
    Function itemcheck(ByVal company As String, ByVal item As String, ByVal itemcode As String) As String

        ' s stays Nothing until a non-matching row is read.
        Dim s As String
        ' Reads every status=0 itemcode and compares each in VB against the argument.
        Dim cmnds As New SqlCommand("select itemcode from itemmaster where status=0 ", con.sqlcon)


        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        Dim r As SqlDataReader = cmnds.ExecuteReader
        While r.Read
            If itemcode = r(0) Then
                r.Close()
                ' Exit Function returns the function-name variable itemcheck, still Nothing, not
                ' s. So Nothing means the code was found, the message means it was not, and an
                ' empty itemmaster also yields Nothing.
                Exit Function
            Else
                s = "The item does not exist!,Please try another one"
            End If

        End While
        r.Close()
        con.sqlcon.Close()
        Return s

    End Function
    ''' <summary>
    ''' Same check on dupcon with the same Nothing-means-found result.
    ''' </summary>
    Function itemcheckduplicate(ByVal company As String, ByVal item As String, ByVal itemcode As String) As String

        Dim s As String
        Dim cmnds As New SqlCommand("select itemcode from itemmaster where status=0 ", con.dupcon)


        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim r As SqlDataReader = cmnds.ExecuteReader
        While r.Read
            If itemcode = r(0) Then
                r.Close()
                Exit Function
            Else
                s = "The item does not exist!,Please try another one"
            End If

        End While
        r.Close()
        con.dupcon.Close()
        Return s

    End Function
    '=======================================================================
    Function batcodecheckduplicate(ByVal bcode As String) As String
        ' Stays Nothing when no status=0 row has this batch code.
        Dim ss As String

        ' The WHERE already requires equality, so rows read normally compare equal below and give
        ' 'Exist'; 'Not exist' arises only if the server matched text that VB's = treats as
        ' different, and no row at all returns Nothing rather than 'Not exist'.
        Dim cmnds As New SqlCommand("select batchcode from stockreport where status=0 and batchcode=@batchcode ", con.dupcon)
        cmnds.Parameters.Add("@batchcode", SqlDbType.VarChar, 500).Value = bcode
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim r As SqlDataReader = cmnds.ExecuteReader
        While r.Read
            If bcode = r(0) Then
                ss = "Exist"
            Else
                ss = "Not exist"

            End If


        End While
        r.Close()
        con.dupcon.Close()
        Return ss

    End Function
    '=======================================================================
    Function validatebacod(ByVal bcode As String, ByVal company As String, ByVal item As String) As String
        Dim bcd As String

        ' Returns the batch code itself when a status=0 stock row has it for this company and
        ' item, else Nothing; the last matching row supplies the value.
        Dim cmnds As New SqlCommand("select batchcode from stockreport where status=0 and batchcode=@batchcode and company=@company and item=@item ", con.dupcon)
        cmnds.Parameters.Add("@batchcode", SqlDbType.VarChar, 500).Value = bcode
        cmnds.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
        cmnds.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = item

        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim r As SqlDataReader = cmnds.ExecuteReader
        While r.Read

            bcd = r(0)

        End While
        r.Close()
        con.dupcon.Close()
        Return bcd
    End Function
    Function update_purchaseaccount(ByVal dealer As String, ByVal balamt As Double, ByVal paidamt As Double, ByVal camt As Double, ByVal dop As DateTime, ByVal id As String, ByVal cname As String, ByVal site As String, ByVal pid As Integer, ByVal fyear As String) As Integer
        ' Rewrites dop, Paidamt, BalAmt, camt and fina_year of the PURCHASEACCOUNTS row matched by
        ' dealer, client id and name, site and pid on dupcon; returns the rows changed, using a
        ' local i.
        Dim cmd As New SqlCommand("Update  PURCHASEACCOUNTS set  dop=@dop, Paidamt=@Paidamt,BalAmt=@BalAmt,camt=@camt,fina_year=@fina_year where dealer=@dealer and clientid=@clientid and clientname=@clientname and site=@site and pstate=@pstate and pid=@pid", con.dupcon)
        cmd.Parameters.Add("@Dealer", SqlDbType.VarChar, 100).Value = dealer
        cmd.Parameters.Add("@balamt", SqlDbType.Money, 100).Value = balamt
        cmd.Parameters.Add("@paidamt", SqlDbType.Money, 100).Value = paidamt
        cmd.Parameters.Add("@camt", SqlDbType.Money, 100).Value = camt
        cmd.Parameters.Add("@dop", SqlDbType.DateTime, 100).Value = dop
        cmd.Parameters.Add("@clientid", SqlDbType.VarChar, 100).Value = id
        cmd.Parameters.Add("@clientname", SqlDbType.VarChar, 500).Value = cname
        cmd.Parameters.Add("@site", SqlDbType.VarChar, 500).Value = site
        ' pstate is fixed to 1, so rows with pstate 0 are never touched by this method.
        cmd.Parameters.Add("@pstate", SqlDbType.Bit, 10).Value = 1
        cmd.Parameters.Add("@pid", SqlDbType.BigInt, 100).Value = pid
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = fyear
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim i As Integer
        i = cmd.ExecuteNonQuery
        con.dupcon.Close()
        Return i

    End Function
    Function update_other_expenses(ByVal paydate As Date, ByVal amount As Double, ByVal purpose As String, ByVal amounttype As String, ByVal clientid As String, ByVal clientname As String, ByVal site As String, ByVal pid As Integer, ByVal expense As String, ByVal fyear As String) As Integer
        ' Rewrites date, amount, purpose, amounttype and fina_year of the other_expenses row
        ' matched by client id and name, site, pid and pstate 1, on dupcon.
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
    Function update_bank_details(ByVal id As String, ByVal pdate As Date, ByVal purpose As String, ByVal amount As Double, ByVal amounttype As String, ByVal pid As Integer, ByVal fyear As String) As Integer
        ' Rewrites date, purpose, amount, amounttype and fina_year of the bank_details row matched
        ' by id, pid and pstate 1, on dupcon.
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
    Function update_purchaseaccount_orig(ByVal dealer As String, ByVal balamt As Double, ByVal paidamt As Double, ByVal camt As Double, ByVal dop As DateTime, ByVal id As String, ByVal cname As String, ByVal site As String, ByVal pid As Integer) As Integer
        ' sqlcon counterpart of update_purchaseaccount without fina_year; same five-key match with
        ' pstate 1.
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
        Dim i As Integer
        i = cmd.ExecuteNonQuery
        con.sqlcon.Close()
        Return i

    End Function
    Function update_other_expenses_orig(ByVal paydate As Date, ByVal amount As Double, ByVal purpose As String, ByVal amounttype As String, ByVal clientid As String, ByVal clientname As String, ByVal site As String, ByVal pid As Integer, ByVal expense As String) As Integer
        ' sqlcon counterpart of update_other_expenses without fina_year, with the same match on
        ' client, site, pid and pstate 1.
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
    Function update_bank_details_orig(ByVal id As String, ByVal pdate As Date, ByVal purpose As String, ByVal amount As Double, ByVal amounttype As String, ByVal pid As Integer) As Integer
        ' sqlcon counterpart of update_bank_details without fina_year, matched by id, pid and
        ' pstate 1.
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

    Function fetch_bcode_dup() As String
        ' Next batch code as text, 'B' plus one more than the highest stockreport slno on dupcon,
        ' counting every row whatever its status.
        qry = "select max(slno) from StockReport"
        Dim cmd As New SqlCommand(qry, con.dupcon)
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim o As Object = cmd.ExecuteScalar()
        If o Is DBNull.Value Then
            fetch_bcode_dup = "B" & 1
        Else
            ' + runs before &, so a highest slno of 250 gives 'B251'; an empty table gives 'B1'.
            fetch_bcode_dup = "B" & o + 1
        End If
        con.dupcon.Close()
    End Function
    Function fetch_bcode_origin() As String
        ' Same on sqlcon, but only status=0 rows count, so the highest slno among them sets the
        ' next code.
        qry = "select max(slno) from StockReport where status=0"
        Dim cmd As New SqlCommand(qry, con.sqlcon)
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        Dim o As Object = cmd.ExecuteScalar()
        If o Is DBNull.Value Then
            fetch_bcode_origin = "B" & 1
        Else
            ' Same precedence: the top status=0 slno plus one is appended to 'B', and no status=0
            ' rows give 'B1'.
            fetch_bcode_origin = "B" & o + 1
        End If
        con.sqlcon.Close()
    End Function
End Class
