' Writes sales records to SQL Server: it inserts and updates the salesmaster header row, inserts
' salesdetails lines, updates or deletes salesaccounts rows, and flags matching cash transaction
' history rows. Two calling styles sit side by side. Methods that take con1 and trans run inside
' the caller's open connection and transaction and never open, close, commit or roll back, so
' several of them can be grouped into one unit of work. The others use the shared con.sqlcon
' connection, opening it only when it is closed and closing it after each call. Every write
' returns the row count from ExecuteNonQuery, which callers can test for zero.
Imports Universal.connection
Imports System.Data.SqlClient
Partial Public Class operations
    ''' <summary>
    ''' Inserts one salesmaster row on the caller's connection and transaction, which must already
    ''' be open and begun; the row becomes permanent only when the caller commits. It returns 1 on
    ''' success. Parameters bind to placeholders by name, so the order of the Add calls below does
    ''' not matter, but each placeholder in the statement needs a matching Add or execution fails.
    ''' </summary>
    Public Function insertsalesmasterduplicate(ByVal invoiceno As String, ByVal invoicetype As String, ByVal billdate As Date, ByVal custname As String, ByVal address As String, ByVal tin As String, ByVal cst As String, ByVal subtotal As Double, ByVal cessamt As Double, ByVal taxamt As Double, ByVal discount As Double, ByVal granttotal As Double, ByVal paidamt As Double, ByVal balamt As Double, ByVal mode As String, ByVal cno As String, ByVal camt As Double, ByVal chdate As Date, ByVal oldbalance As Double, ByVal bank As String, ByVal branch As String, ByVal accno As String, ByVal inno As Integer, ByVal chstate As Integer, ByVal fright As Double, ByVal fyear As String, ByVal cashreceived As Double, ByVal change As Double, ByVal companyname As String, ByVal uid As String, ByVal macid As String, ByVal sid As String, ByVal roundoff As Double, ByVal OrdNo As String, ByVal ex_dutytax As Double, ByVal morderno As String, ByVal estno As String, ByVal DiscPer As Double, ByVal Emp_ID As String, ByVal cgst As Double, ByVal sgst As Double, ByVal gst As String, ByVal state As String, ByVal stcode As String, ByVal adv As String, ByVal tcs As Double, ByVal inc_per As Double, ByVal inc_amt As Double, ByVal route As String, ByVal totbonus As Double, ByVal UPI As String, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As Integer
        ' Some column and placeholder names differ from the arguments: bank goes to bankname,
        ' chstate to checkstate, fyear to fina_year, DiscPer to Disc_Per, and gst, state and
        ' stcode to the cu_ columns. A rename must change the column list, the placeholder and the
        ' Add call together.
        Dim cmd As New SqlCommand("insert into salesmaster(invoiceno,invoicetype,billdate,custname,address,tin,cst,subtotal,cessamt,taxamt,discount,granttotal,paidamt,balamt,mode,cno,camt,chdate,oldbalance,bankname,branch,accno,inno,checkstate,fright,fina_year,cashreceived,change,companyname,uid,macid,sid,RoundOff,orderno,ex_dutytax,morderno,estno,Disc_Per,Emp_ID,cgst,sgst,cu_gst, cu_state, cu_st_code,adv,tcs,INCENTIVE_PER,INCENTIVE_AMT,route,totbonus,UPI)values(@invoiceno,@invoicetype,@billdate,@custname,@address,@tin,@cst,@subtotal,@cessamt,@taxamt,@discount,@granttotal,@paidamt,@balamt,@mode,@cno,@camt,@chdate,@oldbalance,@bankname,@branch,@accno,@inno,@checkstate,@fright,@fina_year,@cashreceived,@change,@companyname,@uid,@macid,@sid,@RoundOff,@orderno,@ex_dutytax,@morderno,@estno,@DiscPer,@Emp_ID,@cgst,@sgst,@cu_gst, @cu_state, @cu_st_code,@adv,@tcs,@INCENTIVE_PER,@INCENTIVE_AMT,@route,@totbonus,@UPI)", con1, trans)
        Dim i As Integer
        Dim upip As SqlParameter = cmd.Parameters.Add("@UPI", SqlDbType.VarChar, 50)
        upip.Value = UPI
        ' An explicit VarChar size caps what is sent, because SqlClient trims a longer input
        ' string to that size. A 60-character invoice number, for example, would be stored as its
        ' first 50 characters.
        Dim titne As SqlParameter = cmd.Parameters.Add("@invoiceno", SqlDbType.VarChar, 50)
        titne.Value = invoiceno

        Dim tint As SqlParameter = cmd.Parameters.Add("@invoicetype", SqlDbType.VarChar, 50)
        tint.Value = invoicetype
        Dim pintr As SqlParameter = cmd.Parameters.Add("@tin", SqlDbType.VarChar, 5000)
        pintr.Value = tin
        Dim cst1 As SqlParameter = cmd.Parameters.Add("@cst", SqlDbType.VarChar, 50)
        cst1.Value = cst
        Dim custname1 As SqlParameter = cmd.Parameters.Add("@custname", SqlDbType.VarChar, 300)
        custname1.Value = custname
        Dim addr As SqlParameter = cmd.Parameters.Add("@address", SqlDbType.VarChar, 3000)
        addr.Value = address
        ' A string argument that is Nothing leaves the parameter without a value, and SQL Server
        ' then rejects the statement because that parameter was not supplied.
        cmd.Parameters.Add("@mode", SqlDbType.VarChar, 100).Value = mode
        cmd.Parameters.Add("@cno", SqlDbType.VarChar, 100).Value = cno
        ' Size arguments on Money, DateTime, BigInt and Bit parameters have no effect, because
        ' those types have a fixed width. Money keeps four decimal places, so a Double such as
        ' 12.34567 arrives as 12.3457.
        cmd.Parameters.Add("@camt", SqlDbType.Money, 100).Value = camt
        ' SQL datetime covers a narrower range than Date, so passing an uninitialised Date as
        ' chdate makes the insert fail with an overflow error.
        cmd.Parameters.Add("@chdate", SqlDbType.DateTime, 100).Value = chdate
        cmd.Parameters.Add("@oldbalance", SqlDbType.Money, 100).Value = oldbalance
        ' inno is an Integer widened into a BigInt parameter, so any Integer value fits.
        cmd.Parameters.Add("@inno", SqlDbType.BigInt, 100).Value = inno
        ' fyear is stored in fina_year, the same column that the update variants and salesaccounts
        ' write from their fyear argument.
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 300).Value = fyear
        cmd.Parameters.Add("@route", SqlDbType.VarChar, 300).Value = route

        Dim billd As SqlParameter = cmd.Parameters.Add("@billdate", SqlDbType.DateTime, 300)
        billd.Value = billdate
        Dim stotal As SqlParameter = cmd.Parameters.Add("@subtotal", SqlDbType.Money, 300)
        stotal.Value = subtotal
        Dim ctax As SqlParameter = cmd.Parameters.Add("@cessamt", SqlDbType.Money, 300)
        ctax.Value = cessamt
        Dim taxa As SqlParameter = cmd.Parameters.Add("@taxamt", SqlDbType.Money, 300)
        taxa.Value = taxamt
        Dim disc As SqlParameter = cmd.Parameters.Add("@discount", SqlDbType.Money, 300)
        disc.Value = discount
        Dim gt As SqlParameter = cmd.Parameters.Add("@granttotal", SqlDbType.Money, 300)
        gt.Value = granttotal
        Dim pdam As SqlParameter = cmd.Parameters.Add("@paidamt", SqlDbType.Money, 300)
        pdam.Value = paidamt
        Dim balam As SqlParameter = cmd.Parameters.Add("@balamt", SqlDbType.Money, 300)
        balam.Value = balamt
        cmd.Parameters.Add("@branch", SqlDbType.VarChar, 500).Value = branch
        cmd.Parameters.Add("@accno", SqlDbType.VarChar, 500).Value = accno
        ' Bit coerces the Integer flag, so 0 stores false and any other value stores true.
        cmd.Parameters.Add("@checkstate", SqlDbType.Bit, 500).Value = chstate
        cmd.Parameters.Add("@fright", SqlDbType.Money, 100).Value = fright
        cmd.Parameters.Add("@cashreceived", SqlDbType.Money, 100).Value = cashreceived
        cmd.Parameters.Add("@change", SqlDbType.Money, 100).Value = change
        cmd.Parameters.Add("@companyname", SqlDbType.VarChar, 500).Value = companyname
        cmd.Parameters.Add("@uid", SqlDbType.VarChar, 500).Value = uid
        cmd.Parameters.Add("@macid", SqlDbType.VarChar, 500).Value = macid
        cmd.Parameters.Add("@sid", SqlDbType.VarChar, 500).Value = sid
        ' RoundOff is sent as Float, unlike the Money amounts, so it keeps full Double precision
        ' on its way to the server.
        cmd.Parameters.Add("@RoundOff", SqlDbType.Float).Value = roundoff
        ' These two parameters have no size, so their length is taken from the value itself and
        ' they are not trimmed on the client.
        cmd.Parameters.Add("@orderno", SqlDbType.VarChar).Value = OrdNo
        cmd.Parameters.Add("@morderno", SqlDbType.VarChar).Value = morderno

        Dim bank1 As SqlParameter = cmd.Parameters.Add("@bankname", SqlDbType.VarChar, 500)
        bank1.Value = bank
        cmd.Parameters.Add("@ex_dutytax", SqlDbType.Money).Value = ex_dutytax
        cmd.Parameters.Add("@DiscPer", SqlDbType.Money).Value = DiscPer
        cmd.Parameters.Add("@estno", SqlDbType.VarChar, 100).Value = estno
        cmd.Parameters.Add("@Emp_ID", SqlDbType.VarChar, 100).Value = Emp_ID
        cmd.Parameters.Add("@cgst", SqlDbType.Money, 100).Value = cgst
        cmd.Parameters.Add("@sgst", SqlDbType.Money, 100).Value = sgst
        cmd.Parameters.Add("@cu_gst", SqlDbType.VarChar, 50).Value = gst
        cmd.Parameters.Add("@cu_state", SqlDbType.VarChar, 50).Value = state
        cmd.Parameters.Add("@cu_st_code", SqlDbType.VarChar, 50).Value = stcode
        cmd.Parameters.Add("@adv", SqlDbType.VarChar, 100).Value = adv
        cmd.Parameters.Add("@tcs", SqlDbType.Money, 100).Value = tcs
        cmd.Parameters.Add("@INCENTIVE_PER", SqlDbType.Money, 100).Value = inc_per
        cmd.Parameters.Add("@INCENTIVE_AMT", SqlDbType.Money, 100).Value = inc_amt
        cmd.Parameters.Add("@totbonus", SqlDbType.Money, 100).Value = totbonus

        ' This is the only call that touches the database. A constraint or type error surfaces
        ' here as a SqlException, and rolling back trans is left to the caller.
        i = cmd.ExecuteNonQuery()
        Return i

    End Function

    ''' <summary>
    ''' Reports whether the invoice number has any salesdetails line with status 0, returning 1 if
    ''' at least one row matches and 0 if none do. It checks the detail lines, not salesmaster. It
    ''' runs on the shared connection, opening it when closed and closing it afterwards.
    ''' </summary>
    Public Function ifexistsinvoice(ByVal invoiceno As String) As Integer
        ' Because of the status 0 filter, lines with any other status do not count, so an invoice
        ' whose lines all have another status reports 0.
        Dim invnos As SqlCommand = New SqlCommand("select invoiceno from salesdetails where invoiceno=@invoiceno and status=0", con.sqlcon)
        Dim invno As SqlParameter = invnos.Parameters.Add("@invoiceno", SqlDbType.VarChar, 50)
        invno.Value = invoiceno
        ' Opening only when the connection is closed lets the call work whether or not an earlier
        ' call left the shared connection open.
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        Dim reader As SqlDataReader = invnos.ExecuteReader()
        ' The result is assigned through the function name. When several lines match, the loop
        ' just sets 1 again on each row, so the answer stays 1.
        If reader.HasRows = True Then
            While reader.Read()
                ifexistsinvoice = 1

            End While
        Else
            ifexistsinvoice = 0
        End If
        ' Closing the connection also releases the open reader, so the next command on the shared
        ' connection can run.
        con.sqlcon.Close()
    End Function
    ''' <summary>
    ''' Rewrites the totals and payment details of one invoice's salesmaster row, but only where its
    ''' status is 0. It returns the number of rows changed, and 0 means no status-0 row exists for
    ''' that invoice, so nothing changed. It runs on the shared connection outside any transaction,
    ''' so the change commits as soon as it runs.
    ''' </summary>
    Public Function updatesalesmaster(ByVal invoiceno As String, ByVal subtotal As Double, ByVal cessamt As Double, ByVal taxamt As Double, ByVal granttotal As Double, ByVal discount As Double, ByVal emptytin As String, ByVal emptynos As Integer, ByVal mode As String, ByVal cno As String, ByVal camt As Double, ByVal chdate As Date, ByVal balamt As Double, ByVal paidamt As Double, ByVal bank As String, ByVal checkstate As Integer, ByVal fright As Double) As Integer
        Dim cmd As New SqlCommand("update salesmaster set subtotal=@subtotal,cessamt=@cessamt,taxamt=@taxamt,granttotal=@granttotal,discount=@discount,mode=@mode,cno=@cno,camt=@camt,chdate=@chdate,balamt=@balamt,paidamt=@paidamt,bankname=@bankname,checkstate=@checkstate,fright=@fright where invoiceno=@invoiceno and status=0", con.sqlcon)
        Dim i As Integer
        Dim titne As SqlParameter = cmd.Parameters.Add("@invoiceno", SqlDbType.VarChar, 50)
        titne.Value = invoiceno
        Dim mod1 As SqlParameter = cmd.Parameters.Add("@mode", SqlDbType.VarChar, 50)
        mod1.Value = mode
        Dim ccno As SqlParameter = cmd.Parameters.Add("@cno", SqlDbType.VarChar, 50)
        ccno.Value = cno
        Dim camt1 As SqlParameter = cmd.Parameters.Add("@camt", SqlDbType.Money, 50)
        camt1.Value = camt
        Dim chd As SqlParameter = cmd.Parameters.Add("@chdate", SqlDbType.DateTime, 50)
        chd.Value = chdate
        Dim emptyt As SqlParameter = cmd.Parameters.Add("@emptytin", SqlDbType.VarChar, 50)
        emptyt.Value = emptytin
        Dim emptyn As SqlParameter = cmd.Parameters.Add("@emptynos", SqlDbType.Int, 50)
        emptyn.Value = emptynos
        Dim stotal As SqlParameter = cmd.Parameters.Add("@subtotal", SqlDbType.Money, 300)
        stotal.Value = subtotal
        Dim ctax As SqlParameter = cmd.Parameters.Add("@cessamt", SqlDbType.Money, 300)
        ctax.Value = cessamt
        Dim taxa As SqlParameter = cmd.Parameters.Add("@taxamt", SqlDbType.Money, 300)
        taxa.Value = taxamt
        Dim gt As SqlParameter = cmd.Parameters.Add("@granttotal", SqlDbType.Money, 300)
        gt.Value = granttotal
        Dim disc As SqlParameter = cmd.Parameters.Add("@discount", SqlDbType.Money, 300)
        disc.Value = discount
        Dim bank1 As SqlParameter = cmd.Parameters.Add("@bankname", SqlDbType.VarChar, 500)
        bank1.Value = bank
        cmd.Parameters.Add("@balamt", SqlDbType.Money, 100).Value = balamt
        cmd.Parameters.Add("@paidamt", SqlDbType.Money, 100).Value = paidamt
        cmd.Parameters.Add("@checkstate", SqlDbType.Bit, 100).Value = checkstate
        cmd.Parameters.Add("@fright", SqlDbType.Money, 100).Value = fright
        ' The connection is opened only after all parameters are set, so a failure while building
        ' the command does not change the state of the shared connection.
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        i = cmd.ExecuteNonQuery()
        con.sqlcon.Close()
        Return i

    End Function

    ''' <summary>
    ''' Transactional counterpart of updatesalesmaster that also rewrites branch, account number,
    ''' financial year, cash received, change, round-off, excise, discount percentage, employee, and
    ''' the GST columns cgst, sgst and cu_gst. It uses the caller's connection and transaction and
    ''' neither opens nor closes them. A return of 0 means no salesmaster row for that invoice has
    ''' status 0.
    ''' </summary>
    Public Function updatesalesmasterduplicate(ByVal invoiceno As String, ByVal subtotal As Double, ByVal cessamt As Double, ByVal taxamt As Double, ByVal granttotal As Double, ByVal discount As Double, ByVal emptytin As String, ByVal emptynos As Integer, ByVal mode As String, ByVal cno As String, ByVal camt As Double, ByVal chdate As Date, ByVal balamt As Double, ByVal paidamt As Double, ByVal bank As String, ByVal checkstate As Integer, ByVal fright As Double, ByVal branch As String, ByVal accno As String, ByVal fyear As String, ByVal cashreceived As Double, ByVal change As Double, ByVal roundoff As Double, ByVal ex_dutytax As Double, ByVal Disc_Per As Double, ByVal Emp_ID As String, ByVal cgst As Double, ByVal sgst As Double, ByVal cu_gst As String, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As Integer
        ' Bill date, customer name and the other identifying columns keep their inserted values;
        ' only the columns listed in SET change.
        Dim cmd As New SqlCommand("update salesmaster set subtotal=@subtotal,cessamt=@cessamt,taxamt=@taxamt,granttotal=@granttotal,discount=@discount,mode=@mode,cno=@cno,camt=@camt,chdate=@chdate,balamt=@balamt,paidamt=@paidamt,bankname=@bankname,branch=@branch,accno=@accno,checkstate=@checkstate,fright=@fright,fina_year=@fina_year,cashreceived=@cashreceived,change=@change,RoundOff=@RoundOff,ex_dutytax=@ex_dutytax , disc_per=@Disc_Per , Emp_ID=@Emp_ID,cgst=@cgst,sgst=@sgst,cu_gst=@cu_gst where invoiceno=@invoiceno and status=0", con1, trans)
        Dim i As Integer
        Dim titne As SqlParameter = cmd.Parameters.Add("@invoiceno", SqlDbType.VarChar, 50)
        titne.Value = invoiceno
        Dim mod1 As SqlParameter = cmd.Parameters.Add("@mode", SqlDbType.VarChar, 50)
        mod1.Value = mode
        Dim ccno As SqlParameter = cmd.Parameters.Add("@cno", SqlDbType.VarChar, 50)
        ccno.Value = cno
        Dim camt1 As SqlParameter = cmd.Parameters.Add("@camt", SqlDbType.Money, 50)
        camt1.Value = camt
        Dim chd As SqlParameter = cmd.Parameters.Add("@chdate", SqlDbType.DateTime, 50)
        chd.Value = chdate
        Dim emptyt As SqlParameter = cmd.Parameters.Add("@emptytin", SqlDbType.VarChar, 50)
        emptyt.Value = emptytin
        Dim emptyn As SqlParameter = cmd.Parameters.Add("@emptynos", SqlDbType.Int, 50)
        emptyn.Value = emptynos
        Dim stotal As SqlParameter = cmd.Parameters.Add("@subtotal", SqlDbType.Money, 300)
        stotal.Value = subtotal
        Dim ctax As SqlParameter = cmd.Parameters.Add("@cessamt", SqlDbType.Money, 300)
        ctax.Value = cessamt
        Dim taxa As SqlParameter = cmd.Parameters.Add("@taxamt", SqlDbType.Money, 300)
        taxa.Value = taxamt
        Dim gt As SqlParameter = cmd.Parameters.Add("@granttotal", SqlDbType.Money, 300)
        gt.Value = granttotal
        Dim disc As SqlParameter = cmd.Parameters.Add("@discount", SqlDbType.Money, 300)
        disc.Value = discount
        Dim bank1 As SqlParameter = cmd.Parameters.Add("@bankname", SqlDbType.VarChar, 500)
        bank1.Value = bank
        Dim branche As SqlParameter = cmd.Parameters.Add("@branch", SqlDbType.VarChar, 500)
        branche.Value = branch
        Dim acc As SqlParameter = cmd.Parameters.Add("@accno", SqlDbType.VarChar, 500)
        acc.Value = accno
        cmd.Parameters.Add("@balamt", SqlDbType.Money, 100).Value = balamt
        cmd.Parameters.Add("@paidamt", SqlDbType.Money, 100).Value = paidamt
        cmd.Parameters.Add("@checkstate", SqlDbType.Bit, 100).Value = checkstate
        cmd.Parameters.Add("@fright", SqlDbType.Money, 100).Value = fright
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 300).Value = fyear
        cmd.Parameters.Add("@cashreceived", SqlDbType.Money, 100).Value = cashreceived
        cmd.Parameters.Add("@change", SqlDbType.Money, 100).Value = change
        ' The statement spells this placeholder @RoundOff. Binding it relies on SQL Server
        ' matching variable names without regard to case, which holds under a case-insensitive
        ' server collation; the same applies to @taxableval in insertsalesdetails.
        cmd.Parameters.Add("@roundoff", SqlDbType.Float).Value = roundoff
        ' ex_dutytax and Disc_Per are sent as Float here but as Money by
        ' insertsalesmasterduplicate. Only the insert therefore rounds them to four decimals on
        ' the client, and the stored precision then depends on the column type.
        cmd.Parameters.Add("@ex_dutytax", SqlDbType.Float).Value = ex_dutytax
        cmd.Parameters.Add("@Disc_Per", SqlDbType.Float).Value = Disc_Per
        cmd.Parameters.Add("@Emp_ID", SqlDbType.VarChar, 100).Value = Emp_ID
        cmd.Parameters.Add("@cgst", SqlDbType.Money, 100).Value = cgst
        cmd.Parameters.Add("@sgst", SqlDbType.Money, 100).Value = sgst
        cmd.Parameters.Add("@cu_gst", SqlDbType.VarChar, 300).Value = cu_gst


        ' This runs inside trans. If it throws, nothing in this method rolls back, so the caller
        ' must catch the error and roll back before reusing con1.
        i = cmd.ExecuteNonQuery()

        Return i

    End Function


    ''' <summary>
    ''' Same transactional update as updatesalesmasterduplicate, except that it also sets the bill
    ''' date and customer state and leaves cgst, sgst and cu_gst untouched. GST amounts therefore
    ''' keep their earlier values when this variant is used.
    ''' </summary>
    Public Function updatesalesmasterduplicate_withdate(ByVal invoiceno As String, ByVal subtotal As Double, ByVal cessamt As Double, ByVal taxamt As Double, ByVal granttotal As Double, ByVal discount As Double, ByVal emptytin As String, ByVal emptynos As Integer, ByVal mode As String, ByVal cno As String, ByVal camt As Double, ByVal chdate As Date, ByVal balamt As Double, ByVal paidamt As Double, ByVal bank As String, ByVal checkstate As Integer, ByVal fright As Double, ByVal branch As String, ByVal accno As String, ByVal fyear As String, ByVal cashreceived As Double, ByVal change As Double, ByVal roundoff As Double, ByVal ex_dutytax As Double, ByVal Disc_Per As Double, ByVal Emp_ID As String, ByVal BillDate As Date, ByVal cu_state As String, con1 As SqlConnection, trans As SqlTransaction) As Integer
        Dim cmd As New SqlCommand("update salesmaster set subtotal=@subtotal,cessamt=@cessamt,taxamt=@taxamt,granttotal=@granttotal,discount=@discount,mode=@mode,cno=@cno,camt=@camt,chdate=@chdate,balamt=@balamt,paidamt=@paidamt,bankname=@bankname,branch=@branch,accno=@accno,checkstate=@checkstate,fright=@fright,fina_year=@fina_year,cashreceived=@cashreceived,change=@change,RoundOff=@RoundOff,ex_dutytax=@ex_dutytax , disc_per=@Disc_Per , Emp_ID=@Emp_ID,billdate=@billdate,cu_state=@cu_state where invoiceno=@invoiceno and status=0", con1, trans)
        Dim i As Integer
        Dim titne As SqlParameter = cmd.Parameters.Add("@invoiceno", SqlDbType.VarChar, 50)
        titne.Value = invoiceno
        Dim mod1 As SqlParameter = cmd.Parameters.Add("@mode", SqlDbType.VarChar, 50)
        mod1.Value = mode
        Dim ccno As SqlParameter = cmd.Parameters.Add("@cno", SqlDbType.VarChar, 50)
        ccno.Value = cno
        Dim camt1 As SqlParameter = cmd.Parameters.Add("@camt", SqlDbType.Money, 50)
        camt1.Value = camt
        Dim chd As SqlParameter = cmd.Parameters.Add("@chdate", SqlDbType.DateTime, 50)
        chd.Value = chdate
        Dim emptyt As SqlParameter = cmd.Parameters.Add("@emptytin", SqlDbType.VarChar, 50)
        emptyt.Value = emptytin
        Dim emptyn As SqlParameter = cmd.Parameters.Add("@emptynos", SqlDbType.Int, 50)
        emptyn.Value = emptynos
        Dim stotal As SqlParameter = cmd.Parameters.Add("@subtotal", SqlDbType.Money, 300)
        stotal.Value = subtotal
        Dim ctax As SqlParameter = cmd.Parameters.Add("@cessamt", SqlDbType.Money, 300)
        ctax.Value = cessamt
        Dim taxa As SqlParameter = cmd.Parameters.Add("@taxamt", SqlDbType.Money, 300)
        taxa.Value = taxamt
        Dim gt As SqlParameter = cmd.Parameters.Add("@granttotal", SqlDbType.Money, 300)
        gt.Value = granttotal
        Dim disc As SqlParameter = cmd.Parameters.Add("@discount", SqlDbType.Money, 300)
        disc.Value = discount
        Dim bank1 As SqlParameter = cmd.Parameters.Add("@bankname", SqlDbType.VarChar, 500)
        bank1.Value = bank
        Dim branche As SqlParameter = cmd.Parameters.Add("@branch", SqlDbType.VarChar, 500)
        branche.Value = branch
        Dim acc As SqlParameter = cmd.Parameters.Add("@accno", SqlDbType.VarChar, 500)
        acc.Value = accno
        cmd.Parameters.Add("@balamt", SqlDbType.Money, 100).Value = balamt
        cmd.Parameters.Add("@paidamt", SqlDbType.Money, 100).Value = paidamt
        cmd.Parameters.Add("@checkstate", SqlDbType.Bit, 100).Value = checkstate
        cmd.Parameters.Add("@fright", SqlDbType.Money, 100).Value = fright
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 300).Value = fyear
        cmd.Parameters.Add("@cashreceived", SqlDbType.Money, 100).Value = cashreceived
        cmd.Parameters.Add("@change", SqlDbType.Money, 100).Value = change
        cmd.Parameters.Add("@roundoff", SqlDbType.Float).Value = roundoff
        cmd.Parameters.Add("@ex_dutytax", SqlDbType.Float).Value = ex_dutytax
        cmd.Parameters.Add("@Disc_Per", SqlDbType.Float).Value = Disc_Per
        cmd.Parameters.Add("@Emp_ID", SqlDbType.VarChar, 100).Value = Emp_ID
        cmd.Parameters.Add("@cu_state", SqlDbType.VarChar, 100).Value = cu_state
        ' BillDate is subject to the datetime range, so an uninitialised Date makes the whole
        ' update fail inside the caller's transaction.
        cmd.Parameters.Add("@billdate", SqlDbType.DateTime, 100).Value = BillDate

        ' The count covers only status-0 rows for the invoice. A result of 0 means none matched
        ' and this call changed nothing in the transaction.
        i = cmd.ExecuteNonQuery()
        Return i

    End Function


    ''' <summary>
    ''' Inserts one line item of an invoice into salesdetails, identified by the invoice number and
    ''' the item serial number itemslno, and returns 1 on success. It runs on the shared connection
    ''' rather than a caller's transaction, so each line commits on its own as soon as it is
    ''' written. That commit is independent of any transaction that wrote the salesmaster header.
    ''' </summary>
    Public Function insertsalesdetails(ByVal invoiceno As String, ByVal itemslno As Integer, ByVal company As String, ByVal item As String, ByVal qty As Integer, ByVal rack As String, ByVal up As Double, ByVal taxpercent As Double, ByVal netvalue As Double, ByVal taxamt As Double, ByVal total As Double, ByVal sop As Date, ByVal ventor As String, ByVal bcode As String, ByVal Taxable As Double) As Integer
        Dim cmd As New SqlCommand("insert into salesdetails(invoiceno,itemslno,company,item,qty,rack,up,taxpercent,netvalue,taxamt,total,SOP,ventor,bcode,TAXABLEVAL)values(@invoiceno,@itemslno,@company,@item,@qty,@rack,@up,@taxpercent,@netvalue,@taxamt,@total,@SOP,@ventor,@bcode,@TAXABLEVAL)", con.sqlcon)
        Dim i As Integer
        Dim titne As SqlParameter = cmd.Parameters.Add("@invoiceno", SqlDbType.VarChar, 50)
        titne.Value = invoiceno
        ' itemslno is an Integer widened to BigInt. Nothing here checks that the serial is unique
        ' within the invoice, so that rests with the caller or the table.
        Dim itslno As SqlParameter = cmd.Parameters.Add("@itemslno", SqlDbType.BigInt, 300)
        itslno.Value = itemslno
        Dim comp As SqlParameter = cmd.Parameters.Add("@company", SqlDbType.VarChar, 300)
        comp.Value = company
        Dim raakc As SqlParameter = cmd.Parameters.Add("@rack", SqlDbType.VarChar, 300)
        raakc.Value = rack
        Dim itm As SqlParameter = cmd.Parameters.Add("@item", SqlDbType.VarChar, 300)
        itm.Value = item
        Dim qt As SqlParameter = cmd.Parameters.Add("@qty", SqlDbType.Int, 300)
        qt.Value = qty
        Dim u As SqlParameter = cmd.Parameters.Add("@up", SqlDbType.Money, 300)
        u.Value = up
        Dim t As SqlParameter = cmd.Parameters.Add("@total", SqlDbType.Money, 300)
        t.Value = total
        cmd.Parameters.Add("@netvalue", SqlDbType.Money, 100).Value = netvalue
        Dim ta As SqlParameter = cmd.Parameters.Add("@taxamt", SqlDbType.Money, 300)
        ta.Value = taxamt
        ' The tax percent is sent as Money, so a rate such as 12.5 keeps up to four decimal
        ' places.
        Dim tax As SqlParameter = cmd.Parameters.Add("@taxpercent", SqlDbType.Money, 300)
        tax.Value = taxpercent
        cmd.Parameters.Add("@SOP", SqlDbType.DateTime, 100).Value = sop
        cmd.Parameters.Add("@ventor", SqlDbType.VarChar, 300).Value = ventor
        cmd.Parameters.Add("@bcode", SqlDbType.VarChar, 200).Value = bcode
        ' The taxable value is a Double sent through a VarChar parameter, so it travels as text
        ' and SQL Server converts it to the column's type on insert.
        cmd.Parameters.Add("@taxableval", SqlDbType.VarChar, 200).Value = Taxable
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        i = cmd.ExecuteNonQuery()
        con.sqlcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Updates the salesaccounts row that matches both the customer (passed as dealer) and the
    ''' invoice number (passed as pno) and has status 0, replacing the actual, paid and balance
    ''' amounts and the payment details. It returns the rows changed, which is 0 when no such
    ''' status-0 row exists. It uses the shared connection, so the change commits at once.
    ''' </summary>
    Public Function updatesalesaccounts(ByVal pno As String, ByVal dealer As String, ByVal actualamt As Double, ByVal paidamt As Double, ByVal balamt As Double, ByVal camt As Double, ByVal cno As String, ByVal bank As String, ByVal mode As String, ByVal fright As Double) As Integer
        Dim cmd As New SqlCommand("update salesaccounts set actualamt=@actualamt,paidamt=@paidamt,balamt=@balamt,camt=@camt,chno=@chno,bankname=@bankname,mode=@mode,fright=@fright where customer=@dealer and invoiceno=@pno and status=0", con.sqlcon)
        Dim i As Integer
        Dim pnos As SqlParameter = cmd.Parameters.Add("@pno", SqlDbType.VarChar, 300)
        pnos.Value = pno
        Dim deal As SqlParameter = cmd.Parameters.Add("@dealer", SqlDbType.VarChar, 300)
        deal.Value = dealer
        Dim aa As SqlParameter = cmd.Parameters.Add("@actualamt", SqlDbType.Money, 300)
        aa.Value = actualamt
        Dim pdam As SqlParameter = cmd.Parameters.Add("@paidamt", SqlDbType.Money, 300)
        pdam.Value = paidamt
        Dim ba As SqlParameter = cmd.Parameters.Add("@balamt", SqlDbType.Money, 300)
        ba.Value = balamt
        Dim camt1 As SqlParameter = cmd.Parameters.Add("@camt", SqlDbType.Money, 300)
        camt1.Value = camt
        ' cno is written to the column chno, and the parameter is named after the column, not the
        ' argument.
        Dim cc As SqlParameter = cmd.Parameters.Add("@chno", SqlDbType.VarChar, 500)
        cc.Value = cno
        Dim bnk As SqlParameter = cmd.Parameters.Add("@bankname", SqlDbType.VarChar, 500)
        bnk.Value = bank
        cmd.Parameters.Add("@mode", SqlDbType.VarChar, 300).Value = mode
        cmd.Parameters.Add("@fright", SqlDbType.Money, 300).Value = fright
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        i = cmd.ExecuteNonQuery()
        con.sqlcon.Close()
        Return i
    End Function

    ''' <summary>
    ''' Transactional version of updatesalesaccounts that also sets account number, branch and
    ''' financial year. It uses the caller's open connection and transaction without opening,
    ''' closing or committing them.
    ''' </summary>
    Public Function updatesalesaccountsduplicate(ByVal pno As String, ByVal dealer As String, ByVal actualamt As Double, ByVal paidamt As Double, ByVal balamt As Double, ByVal camt As Double, ByVal cno As String, ByVal bank As String, ByVal mode As String, ByVal fright As Double, ByVal accno As String, ByVal branch As String, ByVal fyear As String, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As Integer
        Dim cmd As New SqlCommand("update salesaccounts set actualamt=@actualamt,paidamt=@paidamt,balamt=@balamt,camt=@camt,chno=@chno,bankname=@bankname,mode=@mode,fright=@fright,accno=@accno,branch=@branch,fina_year=@fina_year where customer=@dealer and invoiceno=@pno and status=0", con1, trans)
        Dim i As Integer
        Dim pnos As SqlParameter = cmd.Parameters.Add("@pno", SqlDbType.VarChar, 300)
        pnos.Value = pno
        Dim deal As SqlParameter = cmd.Parameters.Add("@dealer", SqlDbType.VarChar, 300)
        deal.Value = dealer
        Dim aa As SqlParameter = cmd.Parameters.Add("@actualamt", SqlDbType.Money, 300)
        aa.Value = actualamt
        Dim pdam As SqlParameter = cmd.Parameters.Add("@paidamt", SqlDbType.Money, 300)
        pdam.Value = paidamt
        Dim ba As SqlParameter = cmd.Parameters.Add("@balamt", SqlDbType.Money, 300)
        ba.Value = balamt
        Dim camt1 As SqlParameter = cmd.Parameters.Add("@camt", SqlDbType.Money, 300)
        camt1.Value = camt
        Dim cc As SqlParameter = cmd.Parameters.Add("@chno", SqlDbType.VarChar, 500)
        cc.Value = cno
        Dim bnk As SqlParameter = cmd.Parameters.Add("@bankname", SqlDbType.VarChar, 500)
        bnk.Value = bank
        cmd.Parameters.Add("@mode", SqlDbType.VarChar, 300).Value = mode
        cmd.Parameters.Add("@fright", SqlDbType.Money, 300).Value = fright
        cmd.Parameters.Add("@accno", SqlDbType.VarChar, 300).Value = accno
        cmd.Parameters.Add("@branch", SqlDbType.VarChar, 300).Value = branch
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 300).Value = fyear

        ' Returns how many status-0 rows matched both customer and invoice. With 0, nothing was
        ' updated, but the caller's transaction still holds whatever else it has written.
        i = cmd.ExecuteNonQuery()
        Return i
    End Function

    ''' <summary>
    ''' Removes every salesdetails line of the invoice inside the caller's transaction and returns
    ''' how many lines were removed. A count of 0 for an invoice with no lines is not an error.
    ''' </summary>
    Public Function deletesalesdetailsduplicate(ByVal invoiceno As String, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As Integer
        ' Unlike the updates, this delete has no status filter, so lines with any status value for
        ' this invoice number are removed.
        Dim cmd As New SqlCommand("delete from salesdetails  where invoiceno=@invoiceno", con1, trans)
        cmd.Parameters.Add("@invoiceno", SqlDbType.VarChar, 300).Value = invoiceno
        i = cmd.ExecuteNonQuery()
        Return i
    End Function
    ''' <summary>
    ''' Deletes all salesaccounts rows for the invoice in the caller's transaction, matching on
    ''' invoice number only. Rows with that number are removed whatever their customer or status,
    ''' and the method returns the count removed.
    ''' </summary>
    Public Function deletesalesAccountduplicate(ByVal invoiceno As String, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As Integer
        Dim cmd As New SqlCommand("delete from salesaccounts  where invoiceno=@invoiceno", con1, trans)
        cmd.Parameters.Add("@invoiceno", SqlDbType.VarChar, 300).Value = invoiceno
        i = cmd.ExecuteNonQuery()
        Return i
    End Function

    ''' <summary>
    ''' Marks cash transaction history rows whose payid equals the invoice number by setting status
    ''' to 1, rather than deleting them, inside the caller's transaction. It returns how many rows
    ''' were marked, and rows already at status 1 are matched again and still counted.
    ''' </summary>
    Public Function updatecashtrans(ByVal invoiceno As String, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As Integer
        Dim cmd As New SqlCommand("update CASHTRANSACTIONHISTORY set status=1  where payid=@invoiceno", con1, trans)
        cmd.Parameters.Add("@invoiceno", SqlDbType.VarChar, 300).Value = invoiceno
        i = cmd.ExecuteNonQuery()
        Return i
    End Function


End Class
