' Writes purchase account and purchase master changes, and builds autocomplete suggestion lists
' for the class's forms. Each update or insert method binds typed SQL parameters, runs one
' statement and returns the affected-row count from ExecuteNonQuery. Every UPDATE here touches
' only rows with status=0. Most methods open con.sqlcon or con.dupcon themselves when it is
' closed. updatepurchaseaccount1duplicate instead runs on a connection and transaction the caller
' supplies, and autocompleteaddress, autocomplete_remarks, autocomplete_service and
' autocomplete_name need con.dupcon to be open already. The getdealercode pair look up a dealer
' code with a fixed fallback, and the autocomplete methods stream one column of values into an
' AutoCompleteStringCollection.
Imports System.Data.SqlClient
Imports System
Imports CrystalDecisions
Partial Public Class operations
    ''' <summary>
    ''' Rewrites every editable column of the status=0 PURCHASEACCOUNTS row with the given PNO,
    ''' inside the caller's transaction. Nothing here opens, closes, commits or rolls back: con1
    ''' must already be open and trans must belong to it, so the caller decides whether the change
    ''' is kept. paidamt is stored as given, unlike updatepurchaseaccount, which adds to it. A
    ''' return of 0 means no active row had that PNO.
    ''' </summary>
    Public Function updatepurchaseaccount1duplicate(ByVal PNO As String, ByVal dop As Date, ByVal DEALER As String, ByVal actualamt As Double, ByVal paidamt As Double, ByVal balamt As Double, ByVal place As String, ByVal camt As Double, ByVal mode As String, ByVal bank As String, ByVal cno As String, ByVal extra As Double, ByVal fright As Double, ByVal discount As Double, ByVal branch As String, ByVal accno As String, ByVal fyear As String, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As Integer

        ' The status=0 condition means a row with this PNO but any other status is left unchanged
        ' and is not counted in the result.
        Dim cmd As New SqlCommand("update PURCHASEACCOUNTS set dop=@dop,DEALER=@dealer,actualamt=@actualamt,paidamt=@paidamt,balamt=@balamt,place=@place,camt=@camt,mode=@mode,bankname=@bankname,cno=@cno,extrapayamt=@extrapayamt,fright=@fright,discount=@discount,branch=@branch,accno=@accno,fina_year=@fina_year where pno=@pno and status=0", con1, trans)
        Dim ret As Integer
        ' Parameters are added in a different order from the SQL text, but SqlClient binds them by
        ' name, so their order here has no effect.
        Dim dealerparam As SqlParameter = cmd.Parameters.Add("@dop", SqlDbType.DateTime, 300)
        dealerparam.Value = dop
        Dim dealer_loc As SqlParameter = cmd.Parameters.Add("@DEALER", SqlDbType.VarChar, 300)
        dealer_loc.Value = DEALER
        Dim pno_loc As SqlParameter = cmd.Parameters.Add("@PNO", SqlDbType.VarChar, 300)
        pno_loc.Value = PNO
        Dim actualamt_loc As SqlParameter = cmd.Parameters.Add("@actualamt", SqlDbType.Money, 300)
        actualamt_loc.Value = actualamt
        Dim paidamt_loc As SqlParameter = cmd.Parameters.Add("@paidamt", SqlDbType.Money, 300)
        paidamt_loc.Value = paidamt
        Dim balamt_loc As SqlParameter = cmd.Parameters.Add("@balamt", SqlDbType.Money, 300)
        balamt_loc.Value = balamt
        Dim camt_loc As SqlParameter = cmd.Parameters.Add("@camt", SqlDbType.Money, 300)
        camt_loc.Value = camt
        Dim place_loc As SqlParameter = cmd.Parameters.Add("@place", SqlDbType.VarChar, 300)
        place_loc.Value = place
        Dim mode_loc As SqlParameter = cmd.Parameters.Add("@mode", SqlDbType.VarChar, 300)
        mode_loc.Value = mode
        Dim bank_loc As SqlParameter = cmd.Parameters.Add("@bankname", SqlDbType.VarChar, 500)
        bank_loc.Value = bank
        Dim cno_loc As SqlParameter = cmd.Parameters.Add("@cno", SqlDbType.VarChar, 300)
        cno_loc.Value = cno
        Dim extrapayamt_loc As SqlParameter = cmd.Parameters.Add("@extrapayamt", SqlDbType.Money, 300)
        extrapayamt_loc.Value = extra
        Dim fright_loc As SqlParameter = cmd.Parameters.Add("@fright", SqlDbType.Money, 100)
        fright_loc.Value = fright
        Dim discount_loc As SqlParameter = cmd.Parameters.Add("@discount", SqlDbType.Money, 100)
        discount_loc.Value = discount
        Dim branch_loc As SqlParameter = cmd.Parameters.Add("@branch", SqlDbType.VarChar, 500)
        branch_loc.Value = branch
        Dim acc_loc As SqlParameter = cmd.Parameters.Add("@accno", SqlDbType.VarChar, 500)
        acc_loc.Value = accno
        Dim fyear_param As SqlParameter = cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 300)
        fyear_param.Value = fyear


        ' There is no Try block, so a SqlException reaches the caller while trans is still open
        ' and uncommitted.
        ret = cmd.ExecuteNonQuery()

        Return ret
    End Function
    ''' <summary>
    ''' Records a further payment against a dealer: paidamt is increased by the argument, while
    ''' balamt, fright and discount are overwritten. The match is on dealer alone, so every status=0
    ''' row for that dealer gets the same changes, and the return value counts them all. Example:
    ''' two open rows with paidamt 500 and 300, called with paidamt 200 and balamt 100, end as 700
    ''' and 500, both with balamt 100.
    ''' </summary>
    Public Function updatepurchaseaccount(ByVal dealer As String, ByVal paidamt As Double, ByVal balamt As Double, ByVal fright As Double, ByVal discount As Double) As Integer
        Dim cmd As New SqlCommand("update purchaseaccounts set paidamt=paidamt+@paidamt,balamt=@balamt,fright=@fright,discount=@discount where dealer=@dealer and status=0", con.sqlcon)
        Dim ret As Integer
        Dim dealer_param As SqlParameter = cmd.Parameters.Add("@dealer", SqlDbType.VarChar, 300)
        dealer_param.Value = dealer
        Dim paidamt_param As SqlParameter = cmd.Parameters.Add("@paidamt", SqlDbType.Money, 300)
        paidamt_param.Value = paidamt
        Dim balamt_param As SqlParameter = cmd.Parameters.Add("@balamt", SqlDbType.Money, 300)
        balamt_param.Value = balamt
        Dim fright_loc As SqlParameter = cmd.Parameters.Add("@fright", SqlDbType.Money, 100)
        fright_loc.Value = fright
        Dim discount_loc As SqlParameter = cmd.Parameters.Add("@discount", SqlDbType.Money, 100)
        discount_loc.Value = discount
        ' The connection is opened only when closed, so an open con.sqlcon is reused as it is.
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()

        End If
        ret = cmd.ExecuteNonQuery()
        ' con.sqlcon is closed here even if it was already open on entry, so callers must not
        ' expect it to stay open after this call.
        con.sqlcon.Close()
        Return ret
    End Function
    ''' <summary>
    ''' Reads dealerinfo.dealercode for a dealer name on con.sqlcon. If several rows share the name,
    ''' the loop keeps the last one read. If none match, it returns the literal "d1" instead of an
    ''' empty string, so a missing dealer cannot be told apart from one whose code really is d1.
    ''' </summary>
    Public Function getdealercode(ByVal dealer As String) As String
        Dim dcode As String = ""
        Dim cmd As New SqlCommand("select dealercode from dealerinfo where dealer=@dealer", con.sqlcon)
        Dim dealer_param As SqlParameter = cmd.Parameters.Add("@dealer", SqlDbType.VarChar, 300)
        dealer_param.Value = dealer
        Dim r As SqlDataReader
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()

        End If
        r = cmd.ExecuteReader
        If r.HasRows = True Then
            While (r.Read())
                dcode = r(0)
            End While
        Else
            ' Example: a dealer name absent from dealerinfo gives HasRows False, so "d1" is
            ' returned.
            dcode = "d1"
        End If
        r.Close()
        con.sqlcon.Close()
        Return dcode
    End Function
    ''' <summary>
    ''' Same lookup and the same "d1" fallback as getdealercode, but run on con.dupcon, which it
    ''' opens if closed and closes before returning.
    ''' </summary>
    Public Function getdealercode_dup(ByVal dealer As String) As String
        Dim dcode As String = ""
        Dim cmd As New SqlCommand("select dealercode from dealerinfo where dealer=@dealer", con.dupcon)
        Dim dealer_param As SqlParameter = cmd.Parameters.Add("@dealer", SqlDbType.VarChar, 300)
        dealer_param.Value = dealer
        Dim r As SqlDataReader
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()

        End If
        r = cmd.ExecuteReader
        If r.HasRows = True Then
            While (r.Read())
                dcode = r(0)
            End While
        Else
            dcode = "d1"
        End If
        r.Close()
        con.dupcon.Close()
        Return dcode
    End Function
    ''' <summary>
    ''' Overwrites the header fields of the status=0 purchasemaster row with this purchaseno on
    ''' con.sqlcon, including payment mode, cheque number, cheque amount and cheque date. paidamt is
    ''' replaced, not added to, and fina_year is not written here, while
    ''' updatepurchasemasterduplicate does write it. A return of 0 means no active purchase has that
    ''' number.
    ''' </summary>
    Public Function updatepurchasemaster(ByVal purchaseno As String, ByVal invoiceno As String, ByVal dop As Date, ByVal dealer As String, ByVal actualamt As Double, ByVal paidamt As Double, ByVal balamt As Double, ByVal mode As String, ByVal cno As String, ByVal camt As Double, ByVal chdate As Date, ByVal fright As Double, ByVal discount As Double) As Integer
        Dim cmd As New SqlCommand("update purchasemaster set invoiceno=@invoiceno,dop=@dop,dealer=@dealer,actualamt=@actualamt,paidamt=@paidamt,balamt=@balamt,mode=@mode,cno=@cno,camt=@camt,chdate=@chdate,fright=@fright,discount=@discount where purchaseno=@purchaseno and status=0", con.sqlcon)
        Dim ret As Integer
        ' @invoiceno is declared VarChar(50), and SqlClient cuts a longer string to the declared
        ' size before sending it. mode and cno below are cut in the same way at 100 characters.
        Dim invoice_param As SqlParameter = cmd.Parameters.Add("@invoiceno", SqlDbType.VarChar, 50)
        invoice_param.Value = invoiceno
        Dim purchaseno_param As SqlParameter = cmd.Parameters.Add("@purchaseno", SqlDbType.VarChar, 300)
        purchaseno_param.Value = purchaseno
        Dim dealer_param As SqlParameter = cmd.Parameters.Add("@dealer", SqlDbType.VarChar, 300)
        dealer_param.Value = dealer
        Dim dop_param As SqlParameter = cmd.Parameters.Add("@dop", SqlDbType.DateTime, 300)
        dop_param.Value = dop
        Dim actualamt_param As SqlParameter = cmd.Parameters.Add("@actualamt", SqlDbType.Money, 300)
        actualamt_param.Value = actualamt
        Dim paidamt_param As SqlParameter = cmd.Parameters.Add("@paidamt", SqlDbType.Money, 300)
        paidamt_param.Value = paidamt

        Dim mode_param As SqlParameter = cmd.Parameters.Add("@mode", SqlDbType.VarChar, 100)
        mode_param.Value = mode

        Dim cno_param As SqlParameter = cmd.Parameters.Add("@cno", SqlDbType.VarChar, 100)
        cno_param.Value = cno
        Dim camt_param As SqlParameter = cmd.Parameters.Add("@camt", SqlDbType.Money, 100)
        camt_param.Value = camt
        ' chdate and dop are non-nullable Date values, so a date must always be supplied. SQL
        ' DateTime accepts only years from 1753, so passing Nothing (year 1) makes the statement
        ' fail.
        Dim chdate_param As SqlParameter = cmd.Parameters.Add("@chdate", SqlDbType.DateTime, 100)
        chdate_param.Value = chdate

        Dim balamt_param As SqlParameter = cmd.Parameters.Add("@balamt", SqlDbType.Money, 300)
        balamt_param.Value = balamt
        Dim fright_loc As SqlParameter = cmd.Parameters.Add("@fright", SqlDbType.Money, 100)
        fright_loc.Value = fright
        Dim discount_loc As SqlParameter = cmd.Parameters.Add("@discount", SqlDbType.Money, 100)
        discount_loc.Value = discount

        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        ret = cmd.ExecuteNonQuery()
        con.sqlcon.Close()
        Return ret
    End Function
    ''' <summary>
    ''' Replaces the totals and fina_year on con.dupcon for the status=0 purchaseaccounts row that
    ''' matches both dealer and pno. Because both keys are required, a pno filed under a different
    ''' dealer is left alone and the call returns 0. paidamt is overwritten, not added to.
    ''' </summary>
    Public Function updatepurchaseaccountsduplicate(ByVal pno As String, ByVal dealer As String, ByVal dop As Date, ByVal actualamt As Double, ByVal paidamt As Double, ByVal balamt As Double, ByVal fright As Double, ByVal discount As Double, ByVal fyear As String) As Integer
        Dim cmd As New SqlCommand("update purchaseaccounts set actualamt=@actualamt,dop=@dop,paidamt=@paidamt,balamt=@balamt,fright=@fright,discount=@discount,fina_year=@fina_year where dealer=@dealer and pno=@pno and status=0", con.dupcon)
        Dim ret As Integer
        Dim pno_param As SqlParameter = cmd.Parameters.Add("@pno", SqlDbType.VarChar, 300)
        pno_param.Value = pno
        Dim dealer_param As SqlParameter = cmd.Parameters.Add("@dealer", SqlDbType.VarChar, 300)
        dealer_param.Value = dealer
        Dim dop_param As SqlParameter = cmd.Parameters.Add("@dop", SqlDbType.DateTime, 300)
        dop_param.Value = dop
        Dim actualamt_param As SqlParameter = cmd.Parameters.Add("@actualamt", SqlDbType.Money, 300)
        actualamt_param.Value = actualamt
        Dim paidamt_param As SqlParameter = cmd.Parameters.Add("@paidamt", SqlDbType.Money, 300)
        paidamt_param.Value = paidamt
        Dim balamt_param As SqlParameter = cmd.Parameters.Add("@balamt", SqlDbType.Money, 300)
        balamt_param.Value = balamt
        Dim fright_loc As SqlParameter = cmd.Parameters.Add("@fright", SqlDbType.Money, 100)
        fright_loc.Value = fright
        Dim discount_loc As SqlParameter = cmd.Parameters.Add("@discount", SqlDbType.Money, 100)
        discount_loc.Value = discount
        Dim fyear_param As SqlParameter = cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 300)
        fyear_param.Value = fyear

        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()

        End If
        ret = cmd.ExecuteNonQuery()
        con.dupcon.Close()
        Return ret
    End Function
    ''' <summary>
    ''' Adds one PURCHASEACCOUNTS row on con.dupcon with pid fixed at 0. status is not in the column
    ''' list, so it comes from the table's default, or NULL if there is none. The status=0 updates
    ''' in this class find the row only when that default is 0. PNO is not checked for duplicates
    ''' here, so whether a repeat insert fails depends on the table's constraints. A successful
    ''' insert returns 1.
    ''' </summary>
    Public Function insertpurchaseaccount1duplicate(ByVal PNO As String, ByVal dop As Date, ByVal DEALER As String, ByVal DEALERCODE As String, ByVal actualamt As Double, ByVal paidamt As Double, ByVal balamt As Double, ByVal place As String, ByVal camt As Double, ByVal billno As String, ByVal billamt As Double, ByVal cno As String, ByVal bank As String, ByVal mode As String, ByVal branch As String, ByVal accno As String, ByVal fright As Double, ByVal discount As Double, ByVal fyear As String) As Integer

        Dim cmd As New SqlCommand("insert into PURCHASEACCOUNTS(PNO,dop,DEALER,DEALERCODE,actualamt,paidamt,balamt,place,camt,billno,billamt,cno,bankname,mode,pid,fright,discount,branch,accno,fina_year)values(@PNO,@dop,@DEALER,@DEALERCODE,@actualamt,@paidamt,@balamt,@place,@camt,@billno,@billamt,@cno,@bankname,@mode,@pid,@fright,@discount,@branch,@accno,@fina_year)", con.dupcon)
        Dim ret As Integer
        Dim dealerparam As SqlParameter = cmd.Parameters.Add("@dop", SqlDbType.DateTime, 300)
        dealerparam.Value = dop
        Dim dealer_loc As SqlParameter = cmd.Parameters.Add("@DEALER", SqlDbType.VarChar, 300)
        dealer_loc.Value = DEALER
        Dim billno_loc As SqlParameter = cmd.Parameters.Add("@billno", SqlDbType.VarChar, 300)
        billno_loc.Value = billno
        Dim pno_loc As SqlParameter = cmd.Parameters.Add("@PNO", SqlDbType.VarChar, 300)
        pno_loc.Value = PNO
        ' The local named invoiceno_param carries DEALERCODE; only the parameter name
        ' "@DEALERCODE" decides which column it fills.
        Dim invoiceno_param As SqlParameter = cmd.Parameters.Add("@DEALERCODE", SqlDbType.VarChar, 300)
        invoiceno_param.Value = DEALERCODE

        Dim actualamt_loc As SqlParameter = cmd.Parameters.Add("@actualamt", SqlDbType.Money, 300)
        actualamt_loc.Value = actualamt
        Dim paidamt_loc As SqlParameter = cmd.Parameters.Add("@paidamt", SqlDbType.Money, 300)
        paidamt_loc.Value = paidamt
        Dim billamt_loc As SqlParameter = cmd.Parameters.Add("@billamt", SqlDbType.Money, 300)
        billamt_loc.Value = billamt
        Dim balamt_loc As SqlParameter = cmd.Parameters.Add("@balamt", SqlDbType.Money, 300)
        balamt_loc.Value = balamt
        Dim camt_loc As SqlParameter = cmd.Parameters.Add("@camt", SqlDbType.Money, 300)
        camt_loc.Value = camt
        Dim place_loc As SqlParameter = cmd.Parameters.Add("@place", SqlDbType.VarChar, 300)
        place_loc.Value = place
        Dim cno_loc As SqlParameter = cmd.Parameters.Add("@cno", SqlDbType.VarChar, 500)
        cno_loc.Value = cno
        Dim bank_loc As SqlParameter = cmd.Parameters.Add("@bankname", SqlDbType.VarChar, 500)
        bank_loc.Value = bank
        Dim mode_loc As SqlParameter = cmd.Parameters.Add("@mode", SqlDbType.VarChar, 300)
        mode_loc.Value = mode
        ' pid is written as 0 for every row this method inserts. The size argument has no effect
        ' on a fixed-width BigInt.
        Dim day_param As SqlParameter = cmd.Parameters.Add("@pid", SqlDbType.BigInt, 200)
        day_param.Value = 0
        Dim fright_loc As SqlParameter = cmd.Parameters.Add("@fright", SqlDbType.Money, 100)
        fright_loc.Value = fright
        Dim discount_loc As SqlParameter = cmd.Parameters.Add("@discount", SqlDbType.Money, 100)
        discount_loc.Value = discount
        Dim branch_loc As SqlParameter = cmd.Parameters.Add("@branch", SqlDbType.VarChar, 300)
        branch_loc.Value = branch
        Dim acc_loc As SqlParameter = cmd.Parameters.Add("@accno", SqlDbType.VarChar, 300)
        acc_loc.Value = accno
        Dim fyear_loc As SqlParameter = cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 500)
        fyear_loc.Value = fyear


        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()

        End If


        ' No Try block: if the insert fails, the exception propagates and the Close call below is
        ' not reached.
        ret = cmd.ExecuteNonQuery()

        con.dupcon.Close()
        Return ret
    End Function
    ''' <summary>
    ''' Same row selection and field list as updatepurchasemaster, plus fina_year, run on
    ''' con.dupcon. The declared string sizes differ by field: invoiceno 50, mode and cno 100,
    ''' fina_year 500. Longer values are truncated to those lengths before they reach the server.
    ''' </summary>
    Public Function updatepurchasemasterduplicate(ByVal purchaseno As String, ByVal invoiceno As String, ByVal dop As Date, ByVal dealer As String, ByVal actualamt As Double, ByVal paidamt As Double, ByVal balamt As Double, ByVal mode As String, ByVal cno As String, ByVal camt As Double, ByVal chdate As Date, ByVal fright As Double, ByVal discount As Double, ByVal fyear As String) As Integer
        Dim cmd As New SqlCommand("update purchasemaster set invoiceno=@invoiceno,dop=@dop,dealer=@dealer,actualamt=@actualamt,paidamt=@paidamt,balamt=@balamt,mode=@mode,cno=@cno,camt=@camt,chdate=@chdate,fright=@fright,discount=@discount,fina_year=@fina_year where purchaseno=@purchaseno and status=0", con.dupcon)
        Dim ret As Integer
        Dim invoice_param As SqlParameter = cmd.Parameters.Add("@invoiceno", SqlDbType.VarChar, 50)
        invoice_param.Value = invoiceno
        Dim purchaseno_param As SqlParameter = cmd.Parameters.Add("@purchaseno", SqlDbType.VarChar, 300)
        purchaseno_param.Value = purchaseno
        Dim dealer_param As SqlParameter = cmd.Parameters.Add("@dealer", SqlDbType.VarChar, 300)
        dealer_param.Value = dealer
        Dim dop_param As SqlParameter = cmd.Parameters.Add("@dop", SqlDbType.DateTime, 300)
        dop_param.Value = dop
        Dim actualamt_param As SqlParameter = cmd.Parameters.Add("@actualamt", SqlDbType.Money, 300)
        actualamt_param.Value = actualamt
        Dim paidamt_param As SqlParameter = cmd.Parameters.Add("@paidamt", SqlDbType.Money, 300)
        paidamt_param.Value = paidamt

        Dim mode_param As SqlParameter = cmd.Parameters.Add("@mode", SqlDbType.VarChar, 100)
        mode_param.Value = mode

        Dim cno_param As SqlParameter = cmd.Parameters.Add("@cno", SqlDbType.VarChar, 100)
        cno_param.Value = cno
        Dim camt_param As SqlParameter = cmd.Parameters.Add("@camt", SqlDbType.Money, 100)
        camt_param.Value = camt
        Dim chdate_param As SqlParameter = cmd.Parameters.Add("@chdate", SqlDbType.DateTime, 100)
        chdate_param.Value = chdate

        Dim balamt_param As SqlParameter = cmd.Parameters.Add("@balamt", SqlDbType.Money, 300)
        balamt_param.Value = balamt
        Dim fright_loc As SqlParameter = cmd.Parameters.Add("@fright", SqlDbType.Money, 100)
        fright_loc.Value = fright
        Dim discount_loc As SqlParameter = cmd.Parameters.Add("@discount", SqlDbType.Money, 100)
        discount_loc.Value = discount
        Dim fyear_loc As SqlParameter = cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 500)
        fyear_loc.Value = fyear

        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        ret = cmd.ExecuteNonQuery()
        con.dupcon.Close()
        Return ret
    End Function
    ''' <summary>
    ''' The con.sqlcon counterpart of updatepurchaseaccountsduplicate, without fina_year. It matches
    ''' dealer and pno on status=0 rows and replaces actualamt, dop, paidamt, balamt, fright and
    ''' discount. Example: if pno P1 exists only for dealer A, calling with dealer B returns 0 and
    ''' changes nothing.
    ''' </summary>
    Public Function updatepurchaseaccounts(ByVal pno As String, ByVal dealer As String, ByVal dop As Date, ByVal actualamt As Double, ByVal paidamt As Double, ByVal balamt As Double, ByVal fright As Double, ByVal discount As Double) As Integer
        Dim cmd As New SqlCommand("update purchaseaccounts set actualamt=@actualamt,dop=@dop,paidamt=@paidamt,balamt=@balamt,fright=@fright,discount=@discount where dealer=@dealer and pno=@pno and status=0", con.sqlcon)
        Dim ret As Integer
        Dim pno_param As SqlParameter = cmd.Parameters.Add("@pno", SqlDbType.VarChar, 300)
        pno_param.Value = pno
        Dim dealer_param As SqlParameter = cmd.Parameters.Add("@dealer", SqlDbType.VarChar, 300)
        dealer_param.Value = dealer
        Dim dop_param As SqlParameter = cmd.Parameters.Add("@dop", SqlDbType.DateTime, 300)
        dop_param.Value = dop
        Dim actualamt_param As SqlParameter = cmd.Parameters.Add("@actualamt", SqlDbType.Money, 300)
        actualamt_param.Value = actualamt
        Dim paidamt_param As SqlParameter = cmd.Parameters.Add("@paidamt", SqlDbType.Money, 300)
        paidamt_param.Value = paidamt
        Dim balamt_param As SqlParameter = cmd.Parameters.Add("@balamt", SqlDbType.Money, 300)
        balamt_param.Value = balamt

        Dim fright_loc As SqlParameter = cmd.Parameters.Add("@fright", SqlDbType.Money, 100)
        fright_loc.Value = fright
        Dim discount_loc As SqlParameter = cmd.Parameters.Add("@discount", SqlDbType.Money, 100)
        discount_loc.Value = discount

        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        ret = cmd.ExecuteNonQuery()
        con.sqlcon.Close()
        Return ret
    End Function
    ''' <summary>
    ''' Returns a new, empty collection on every call, because the Try block runs no query.
    ''' </summary>
    Function autocompletedealer() As AutoCompleteStringCollection

        Dim AutoCompleteString As New AutoCompleteStringCollection
        AutoCompleteString.Clear()

        Try

        Catch ex As SqlException

        End Try
        Return AutoCompleteString
    End Function
    ''' <summary>
    ''' Lists distinct custname values from status=0 customerrecords rows with mode=1, on
    ''' con.dupcon. autocomplete_name reads the same table with mode=0, so the two methods split
    ''' customerrecords into two separate suggestion lists. The connection is opened if needed but
    ''' is not closed afterwards. On a SqlException, the names read so far are returned.
    ''' </summary>
    Function autocompletedealerdup() As AutoCompleteStringCollection

        Dim AutoCompleteString As New AutoCompleteStringCollection
        AutoCompleteString.Clear()

        Try

            Dim cmd As New SqlCommand("select distinct(custname) from  customerrecords where status=0 and mode=1", con.dupcon)
            If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
            Dim r As SqlDataReader = cmd.ExecuteReader
            While (r.Read())

                AutoCompleteString.Add(r(0))
            End While
            r.Close()
        Catch ex As SqlException

        End Try
        Return AutoCompleteString
    End Function
    ''' <summary>
    ''' Lists every pno in purch_order_header whose typ equals the argument. There is no DISTINCT
    ''' and no status filter, so a repeated pno appears repeatedly, and orders of every status are
    ''' included.
    ''' </summary>
    Public Function autocompletePOrderNo(ByVal typ As String) As AutoCompleteStringCollection
        Dim AutoCompleteString As New AutoCompleteStringCollection
        AutoCompleteString.Clear()
        Try
            Dim cmd As New SqlCommand("select pno from  purch_order_header where  typ=@typ", con.dupcon)
            ' A Nothing typ is sent as DBNull. Under standard NULL comparison, typ=NULL is never
            ' true, so that call returns an empty list rather than all orders.
            cmd.Parameters.AddWithValue("@typ", If(typ, CObj(DBNull.Value)))
            If con.dupcon.State = ConnectionState.Closed Then
                con.dupcon.Open()
            End If
            Dim r As SqlDataReader = cmd.ExecuteReader
            While (r.Read())
                AutoCompleteString.Add(r(0))
            End While
            r.Close()
            ' The close happens only after a successful read; if a SqlException occurs, execution
            ' jumps straight to the Catch block.
            con.dupcon.Close()
        Catch ex As SqlException

        End Try
        Return AutoCompleteString

    End Function
    ''' <summary>
    ''' Lists distinct address values from status=0 SalesMaster rows. con.dupcon is neither opened
    ''' nor closed here, so it must already be open when this is called. With no Try block, any
    ''' failure reaches the caller.
    ''' </summary>
    Function autocompleteaddress() As AutoCompleteStringCollection

        Dim AutoCompleteString As New AutoCompleteStringCollection
        AutoCompleteString.Clear()
        Dim cmd As New SqlCommand("select distinct(address) from  SalesMaster where status=0", con.dupcon)
        Dim re As SqlDataReader = cmd.ExecuteReader

        While (re.Read())

            AutoCompleteString.Add(re(0))
        End While
        re.Close()

        Return AutoCompleteString


    End Function
    ''' <summary>
    ''' Collects distinct phone values from status=0 customerrecords on con.dupcon, which must
    ''' already be open. Every exception is swallowed, including the InvalidOperationException that
    ''' ExecuteReader throws on a closed connection, and whatever was gathered so far, possibly
    ''' nothing, is returned.
    ''' </summary>
    Function autocomplete_remarks() As AutoCompleteStringCollection

        Dim AutoCompleteString As New AutoCompleteStringCollection
        AutoCompleteString.Clear()
        Try

            Dim cmd As New SqlCommand("select distinct(phone) from  customerrecords where status=0", con.dupcon)
            Dim r As SqlDataReader = cmd.ExecuteReader
            While (r.Read())

                AutoCompleteString.Add(r(0))
            End While
            r.Close()
        Catch ex As Exception

        End Try
        Return AutoCompleteString
    End Function
    ''' <summary>
    ''' Collects distinct service_name values from status=0 SERVICE_HEADER rows on con.dupcon. As in
    ''' autocomplete_remarks, the connection must already be open, and any exception yields the
    ''' partial or empty list instead of an error.
    ''' </summary>
    Function autocomplete_service() As AutoCompleteStringCollection

        Dim AutoCompleteString As New AutoCompleteStringCollection
        AutoCompleteString.Clear()
        Try

            Dim cmd As New SqlCommand("select distinct(service_name) from   SERVICE_HEADER where status=0", con.dupcon)
            Dim r As SqlDataReader = cmd.ExecuteReader
            While (r.Read())

                AutoCompleteString.Add(r(0))
            End While
            r.Close()
        Catch ex As Exception

        End Try
        Return AutoCompleteString
    End Function
    ''' <summary>
    ''' Collects distinct custname values from status=0 customerrecords rows with mode=0. It needs
    ''' an open con.dupcon and swallows every exception.
    ''' </summary>
    Function autocomplete_name() As AutoCompleteStringCollection

        Dim AutoCompleteString As New AutoCompleteStringCollection
        AutoCompleteString.Clear()
        Try

            Dim cmd As New SqlCommand("select distinct(custname) from  customerrecords where status=0 and mode=0", con.dupcon)
            Dim r As SqlDataReader = cmd.ExecuteReader
            While (r.Read())

                AutoCompleteString.Add(r(0))
            End While
            r.Close()
        Catch ex As Exception

        End Try
        Return AutoCompleteString
    End Function
    ''' <summary>
    ''' Merges customer names from two tables into one list: first distinct custname from status=0
    ''' SalesMaster, then distinct customer from status=0 SalesAccounts. DISTINCT applies to each
    ''' query separately, so a name found in both tables appears twice. There is no Try block, so
    ''' errors from either query propagate.
    ''' </summary>
    Function autocompletecustname() As AutoCompleteStringCollection

        Dim AutoCompleteString As New AutoCompleteStringCollection
        AutoCompleteString.Clear()
        Dim cmd As New SqlCommand("select distinct(custname) from  SalesMaster where status=0", con.dupcon)
        Dim cmd1 As SqlCommand
        Dim re As SqlDataReader
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        re = cmd.ExecuteReader

        While (re.Read())

            AutoCompleteString.Add(re(0))
        End While
        re.Close()
        con.dupcon.Close()
        ' The second command uses the same con.dupcon, so the first reader has to be closed before
        ' this one runs. The connection is reopened here because the previous line closed it.
        cmd1 = New SqlCommand("select distinct(customer) from  SalesAccounts where status=0", con.dupcon)
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        re = cmd1.ExecuteReader

        While (re.Read())

            AutoCompleteString.Add(re(0))
        End While
        re.Close()
        con.dupcon.Close()

        Return AutoCompleteString


    End Function
    ''' <summary>
    ''' Builds the same address list as autocompleteaddress, but on con.sqlcon, which it opens when
    ''' needed and closes after a successful read. SqlExceptions are swallowed.
    ''' </summary>
    Public Function autocompleteaddressoriginal() As AutoCompleteStringCollection
        Dim AutoCompleteString As New AutoCompleteStringCollection
        AutoCompleteString.Clear()

        Try

            Dim cmd As New SqlCommand("select distinct(address) from  SalesMaster where status=0", con.sqlcon)

            If con.sqlcon.State = ConnectionState.Closed Then
                con.sqlcon.Open()

            End If
            Dim r As SqlDataReader = cmd.ExecuteReader
            While (r.Read())

                AutoCompleteString.Add(r(0))

            End While
            r.Close()
            con.sqlcon.Close()

        Catch ex As SqlException

        End Try
        Return AutoCompleteString
    End Function
    ''' <summary>
    ''' Lists distinct Bankname values from all bank_details rows, with no status filter, on
    ''' con.dupcon. DISTINCT can still return a single NULL row, and the DBNull test below drops it,
    ''' so only real names reach the list.
    ''' </summary>
    Public Function autocompletebankoriginal() As AutoCompleteStringCollection
        Dim AutoCompleteString As New AutoCompleteStringCollection
        AutoCompleteString.Clear()

        Try

            Dim cmd As New SqlCommand("select distinct(Bankname) from  bank_details ", con.dupcon)

            If con.dupcon.State = ConnectionState.Closed Then
                con.dupcon.Open()

            End If
            Dim r As SqlDataReader = cmd.ExecuteReader
            While (r.Read())
                ' The empty Then branch is how NULLs are skipped: a bank_details row with no
                ' Bankname produces no suggestion.
                If r(0) Is DBNull.Value Then
                Else
                    AutoCompleteString.Add(r(0))

                End If
            End While

            r.Close()
            con.dupcon.Close()

        Catch ex As SqlException

        End Try
        Return AutoCompleteString
    End Function
    ''' <summary>
    ''' Runs the same query on the same con.dupcon connection, with the same NULL skipping, as
    ''' autocompletebankoriginal, so both methods return the same list for the same data.
    ''' </summary>
    Public Function autocompletebankduplicate() As AutoCompleteStringCollection
        Dim AutoCompleteString As New AutoCompleteStringCollection
        AutoCompleteString.Clear()

        Try

            Dim cmd As New SqlCommand("select distinct(Bankname) from  bank_details ", con.dupcon)

            If con.dupcon.State = ConnectionState.Closed Then
                con.dupcon.Open()

            End If
            Dim r As SqlDataReader = cmd.ExecuteReader
            While (r.Read())
                If r(0) Is DBNull.Value Then
                Else
                    AutoCompleteString.Add(r(0))

                End If
            End While

            r.Close()
            con.dupcon.Close()

        Catch ex As SqlException

        End Try
        Return AutoCompleteString
    End Function
End Class
