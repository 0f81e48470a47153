Imports System.Data.SqlClient
''' <summary>
''' Helpers that the sales, purchase and account forms call unqualified: cash and bank entries,
''' their ids, and item and company lookups. Each was moved here from the form that held it, so
''' the forms that had lost their copy share it.
''' </summary>
Public Module CommonFunctions
    ' The connection of the company picked last, so the helpers follow a change of company.
    Private ReadOnly Property con As connection
        Get
            Return connectionmodule.current()
        End Get
    End Property

    Public Function addTransation(ByVal transid As String, ByVal Bid As String, ByVal Bank As String, ByVal Branch As String, ByVal TransDate As Date, ByVal acNo As String, ByVal WithDrawamt As Double, ByVal PayAmt As Double, ByVal TotBal As Double, ByVal payid As String, ByVal particular As String, ByVal fyear As String) As Integer
        Dim isSuccess As Integer = 0
        ' Balance is stored exactly as passed; this method does not compute it from the withdrawal
        ' and investment amounts.
        Dim command As New SqlCommand("INSERT INTO TranscationHistory (transId, Bid, Bank, Branch, transDate, AcNo,  withDraw, Invest, Balance,payid,particular,fina_year)VALUES(@transId, @Bid, @Bank, @Branch, @transDate, @AcNo,  @withDraw, @Invest, @Balance,@payid,@particular,@fina_year)", con.dupcon)
        command.Parameters.Add("@transId", SqlDbType.VarChar, 50).Value = transid
        command.Parameters.Add("@Bid", SqlDbType.VarChar, 50).Value = Bid
        command.Parameters.Add("@Bank", SqlDbType.VarChar, 200).Value = Bank
        command.Parameters.Add("@branch", SqlDbType.VarChar, 250).Value = Branch
        command.Parameters.Add("@transDate", SqlDbType.DateTime, 50).Value = TransDate
        command.Parameters.Add("@acNo", SqlDbType.VarChar, 250).Value = acNo
        command.Parameters.Add("@payid", SqlDbType.VarChar, 250).Value = payid
        command.Parameters.Add("@withdraw", SqlDbType.Money, 250).Value = WithDrawamt
        command.Parameters.Add("@Invest", SqlDbType.Money, 250).Value = PayAmt
        command.Parameters.Add("@Balance", SqlDbType.Money, 250).Value = TotBal
        command.Parameters.Add("@particular", SqlDbType.VarChar, 250).Value = particular
        command.Parameters.Add("@fina_year", SqlDbType.VarChar, 250).Value = fyear
        ' Opens the shared connection only when closed; every method here closes it again after
        ' its command runs, so it is left closed after each call.
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        isSuccess = command.ExecuteNonQuery()
        con.dupcon.Close()
        Return isSuccess
    End Function
    Public Function getBankId(ByVal bank As String, ByVal branch As String) As String
        Dim Bid As String = ""
        Dim command As New SqlCommand("Select Bid from BankCreation where Bname=@bname and place=@place and status=0", con.dupcon)
        command.Parameters.Add("@bname", SqlDbType.VarChar, 200).Value = bank
        command.Parameters.Add("@place", SqlDbType.VarChar, 200).Value = branch
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim reader As SqlDataReader
        reader = command.ExecuteReader
        ' Only active banks (status=0) match; when several rows match, the last one read wins, and
        ' no match returns "".
        While reader.Read
            Bid = reader(0)
        End While
        ' The reader must be closed before the connection is closed or reused for another command.
        reader.Close()
        con.dupcon.Close()
        Return Bid
    End Function
    Public Function generate_otherexp_Id() As String
        Dim command As New SqlCommand("select max(slno) from other_expenses where type='Purchase Account'", con.dupcon)
        Dim ID As String
        Dim count As Object
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        count = command.ExecuteScalar()
        ' MAX over no matching rows returns DBNull rather than Nothing, so an empty set starts
        ' numbering at 1.
        If count Is DBNull.Value Then
            ID = CStr(1)
        Else
            Dim max As String = count
            ' max is a String, so + 1 converts it to a number and adds; the highest slno 41 gives
            ' "42". Only rows of type 'Purchase Account' are counted.
            ID = CStr(max + 1)
        End If
        con.dupcon.Close()
        Return ID
    End Function
    Public Function generate_cashTrasaction_Id() As String
        Dim command As New SqlCommand("select max(slno) from cashtransactionhistory", con.dupcon)
        Dim ID As String
        Dim count As Object
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        count = command.ExecuteScalar()
        If count Is DBNull.Value Then
            ID = "cash" + CStr(1)
        Else
            Dim max As String = count
            ' The suffix comes from the highest slno, not from existing cashid values; a highest
            ' slno of 41 gives "cash42".
            ID = "cash" + CStr(max + 1)
        End If
        con.dupcon.Close()
        Return ID
    End Function
    Public Function updatecashstatus(ByVal company As String, ByVal cashinhand As Double) As Integer
        ' Adds a signed delta to the running cash balance instead of setting it; a negative amount
        ' lowers it. Returns the number of rows changed, so 0 means the company has no active
        ' cashstatus row.
        Dim command As New SqlCommand("update cashstatus set cashinhand=cashinhand+@cashinhand where company=@company and status=0", con.dupcon)
        command.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
        command.Parameters.Add("@cashinhand", SqlDbType.Money, 500).Value = cashinhand

        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim a As Integer = command.ExecuteNonQuery()
        con.dupcon.Close()
        Return a
    End Function
    Public Function addcashtransaction(ByVal cashid As String, ByVal cashdate As Date, ByVal cashinc As Double, ByVal cashexp As Double, ByVal payid As String, ByVal particular As String, ByVal fyear As String) As Integer
        Dim isSuccess As Integer = 0
        Dim command As New SqlCommand("INSERT INTO cashtransactionhistory (cashid, cashdate, cashinc, cashexp,payid,particular,fina_year)VALUES(@cashid, @cashdate, @cashinc, @cashexp,@payid,@particular,@fina_year)", con.dupcon)
        command.Parameters.Add("@cashid", SqlDbType.VarChar, 50).Value = cashid
        command.Parameters.Add("@cashdate", SqlDbType.DateTime, 50).Value = cashdate
        command.Parameters.Add("@payid", SqlDbType.VarChar, 250).Value = payid
        command.Parameters.Add("@cashinc", SqlDbType.Money, 250).Value = cashinc
        command.Parameters.Add("@cashexp", SqlDbType.Money, 250).Value = cashexp
        command.Parameters.Add("@fina_year", SqlDbType.VarChar, 250).Value = fyear
        command.Parameters.Add("@particular", SqlDbType.VarChar, 250).Value = particular

        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If

        isSuccess = command.ExecuteNonQuery()
        con.dupcon.Close()
        Return isSuccess
    End Function
    Public Function generate_Trasaction_Id() As String
        Dim command As New SqlCommand("select max(slno) from TranscationHistory", con.dupcon)
        Dim ID As String
        Dim count As Object
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        count = command.ExecuteScalar()
        If count Is DBNull.Value Then
            ID = "Trans" + CStr(1)
        Else
            Dim max As String = count
            ' Built the same way with the "Trans" prefix; a highest slno of 9 gives "Trans10", and
            ' an empty table gives "Trans1".
            ID = "Trans" + CStr(max + 1)
        End If
        con.dupcon.Close()
        Return ID
    End Function
    Public Function updatebalance(ByVal bname As String, ByVal place As String, ByVal accno As String, ByVal camt As Double) As Integer
        ' Subtracts camt from the active balance row for this bank, place and account; a return of
        ' 0 means no row matched.
        Dim command As New SqlCommand("update balance set camt=camt-@camt where bname=@bname and place=@place and accno=@accno and status=0", con.dupcon)
        command.Parameters.Add("@bname", SqlDbType.VarChar, 500).Value = bname
        command.Parameters.Add("@place", SqlDbType.VarChar, 500).Value = place
        command.Parameters.Add("@accno", SqlDbType.VarChar, 500).Value = accno
        command.Parameters.Add("@camt", SqlDbType.Money, 500).Value = camt

        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim a As Integer = command.ExecuteNonQuery()
        con.dupcon.Close()
        Return a
    End Function
    Public Function getcancelstatus(ByVal bankname As String, ByVal branch As String, ByVal accno As String, ByVal chno As String) As String
        Dim Bid As String = ""
        Dim command As New SqlCommand("select cancelstate from bank_details where status=0 and bankname=@bankname and branch=@branch and accno=@accno and chno=@chno", con.dupcon)
        command.Parameters.Add("@bankname", SqlDbType.VarChar, 500).Value = bankname
        command.Parameters.Add("@branch", SqlDbType.VarChar, 500).Value = branch
        command.Parameters.Add("@accno", SqlDbType.VarChar, 500).Value = accno
        command.Parameters.Add("@chno", SqlDbType.VarChar, 500).Value = chno
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim reader As SqlDataReader
        reader = command.ExecuteReader
        While reader.Read
            ' A NULL cancelstate also yields "", so callers cannot tell it apart from a missing
            ' cheque.
            If reader(0) Is DBNull.Value Then
            Else
                Bid = reader(0)
            End If
        End While
        reader.Close()
        con.dupcon.Close()
        Return Bid
    End Function
    Public Function getchequestatus(ByVal bankname As String, ByVal branch As String, ByVal accno As String, ByVal chno As String) As String
        Dim Bid As String = ""
        Dim command As New SqlCommand("select chequestatus from bank_details where status=0 and bankname=@bankname and branch=@branch and accno=@accno and chno=@chno", con.dupcon)
        command.Parameters.Add("@bankname", SqlDbType.VarChar, 500).Value = bankname
        command.Parameters.Add("@branch", SqlDbType.VarChar, 500).Value = branch
        command.Parameters.Add("@accno", SqlDbType.VarChar, 500).Value = accno
        command.Parameters.Add("@chno", SqlDbType.VarChar, 500).Value = chno
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim reader As SqlDataReader
        reader = command.ExecuteReader
        While reader.Read
            ' A NULL chequestatus leaves the result at "", the same as when no cheque matches.
            If reader(0) Is DBNull.Value Then
            Else
                Bid = reader(0)
            End If
        End While
        reader.Close()
        con.dupcon.Close()
        Return Bid
    End Function
    ''' <summary>
    ''' Returns the company from the first row with status 0, or an empty string when no row
    ''' matches.
    ''' </summary>
    Function fetch_company() As String
        Dim companygc As String = ""
        Dim dtgc As New DataTable
        Dim dagc As New SqlDataAdapter("select company from companymaster where status=0", con.dupcon)
        dagc.Fill(dtgc)
        If dtgc.Rows.Count > 0 Then
            companygc = dtgc.Rows(0).Item(0)
        End If
        Return companygc
    End Function
    ''' <summary>
    ''' Only status-0 items with a matching itemcode are searched. If several rows match, the last
    ''' one read wins. If none match, an empty string is returned.
    ''' </summary>
    Public Function fetchhsn(ByVal company As String, ByVal item As String, ByVal subcategory As String, ByVal bcode As String, ByVal itemcode As String) As String
        Dim hsn As String = ""
        Dim cmd = New SqlCommand("select isnull(hsncode,'') from ITEMMASTER where status=0 and itemcode=@itemcode", con.dupcon)
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 100).Value = company
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 100).Value = item
        cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 100).Value = subcategory
        cmd.Parameters.Add("@bcode", SqlDbType.VarChar, 100).Value = bcode
        cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 100).Value = itemcode
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim dr As SqlDataReader = cmd.ExecuteReader
        If dr.HasRows Then
            While dr.Read
                hsn = dr(0)
            End While
        End If
        dr.Close()
        con.dupcon.Close()
        Return hsn
    End Function
    Function fetchunit(ByVal company As String, ByVal item As String, ByVal subcat As String, ByVal itemcode As String) As String
        Dim dt As New DataTable
        Dim da As New SqlClient.SqlDataAdapter("select sunit from ITEMMASTER where itemcode=@itemcode", con.dupcon)
        da.SelectCommand.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
        da.SelectCommand.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = item
        da.SelectCommand.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = subcat
        da.SelectCommand.Parameters.Add("@itemcode", SqlDbType.VarChar, 100).Value = itemcode
        da.Fill(dt)
        If dt.Rows.Count > 0 Then
            If Not IsDBNull(dt.Rows(0)(0)) Then
                fetchunit = dt.Rows(0)(0)
            End If
        Else
            fetchunit = "Nos"
        End If
    End Function
    Public Function getoeid(ByVal pid As Integer) As String
        Dim retval As String = ""
        ' Every lookup here opens the shared dupcon only if it is closed, and always closes it
        ' afterwards. Callers should not expect the connection to stay open after one of these
        ' calls.
        Dim cmd As New SqlCommand("select oeid from other_expenses where  status=0 and sid=@sid and slno=(Select min(slno) from Other_expenses where status=0)", con.dupcon)
        cmd.Parameters.Add("@sid", SqlDbType.BigInt, 200).Value = pid
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim dtr As SqlDataReader
        dtr = cmd.ExecuteReader
        ' Only the last row read is kept. If nothing matches, an empty string is returned.
        While dtr.Read
            retval = dtr(0)
        End While
        dtr.Close()
        con.dupcon.Close()
        Return retval
    End Function
    Public Function getbranch_dupe(ByVal bname As String) As DataTable
        Dim dt As New DataTable
        Dim da As New SqlDataAdapter("select distinct(place) from bankcreation where bname=@bname and status=0", con.dupcon)
        da.SelectCommand.Parameters.Add("@bname", SqlDbType.VarChar, 500).Value = bname
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        da.Fill(dt)
        con.dupcon.Close()
        Return dt
    End Function
    Public Function getaccno_dupe(ByVal bname As String, ByVal place As String) As DataTable
        Dim dt As New DataTable
        Dim da As New SqlDataAdapter("select distinct(accno) from bankcreation where bname=@bname and place=@place and status=0", con.dupcon)
        da.SelectCommand.Parameters.Add("@bname", SqlDbType.VarChar, 500).Value = bname
        da.SelectCommand.Parameters.Add("@place", SqlDbType.VarChar, 500).Value = place
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        da.Fill(dt)
        con.dupcon.Close()
        Return dt

    End Function
    Public Function getbal_dupe(ByVal bname As String, ByVal place As String, ByVal accno As String) As DataTable
        Dim dt As New DataTable
        Dim da As New SqlDataAdapter("select camt from balance  where bname=@bname and place=@place and accno=@accno  ", con.dupcon)
        da.SelectCommand.Parameters.Add("@bname", SqlDbType.VarChar, 500).Value = bname
        da.SelectCommand.Parameters.Add("@place", SqlDbType.VarChar, 500).Value = place
        da.SelectCommand.Parameters.Add("@accno", SqlDbType.VarChar, 500).Value = accno

        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        da.Fill(dt)
        ' This never touches txtcbal and returns an empty table when there is no balance row, so
        ' callers must check Rows.Count.
        con.dupcon.Close()
        Return dt
    End Function
    ''' <summary>
    ''' Next slno is MAX + 1, or 1 when the table is empty and MAX returns NULL. The connection is
    ''' closed afterwards even if it was open before.
    ''' </summary>
    Public Function AutoGenerate() As Integer
        Dim cno As Integer = 0
        Dim slcmd As New SqlCommand("select max (slno) from CUSTOMERRECORDS", con.dupcon)
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim cno1 As Object = slcmd.ExecuteScalar()
        If cno1 Is DBNull.Value Then
            cno = 1
        Else
            cno = cno1 + 1
        End If
        con.dupcon.Close()
        Return cno
    End Function
    ''' <summary>
    ''' If there is no active company row, the result is Nothing. If there are several, the last row
    ''' read wins. A null state shows the message and returns Nothing at once.
    ''' </summary>
    Public Function fetchcompanystate() As String
        Dim con As New connection
        Dim cmd1 As New SqlCommand("select state from companymaster where status=0", con.dupcon)
        If con.dupcon.State = ConnectionState.Closed Then

            con.dupcon.Open()
        End If
        Dim RDR1 As SqlDataReader = cmd1.ExecuteReader
        Dim returnstring As String
        While (RDR1.Read())
            If RDR1.Item(0) Is DBNull.Value Then
                MsgBox("Company GST No is not inserted", MsgBoxStyle.Information)
                Return Nothing
            End If
            returnstring = RDR1.Item(0)
        End While
        RDR1.Close()
        con.dupcon.Close()

        Return returnstring

    End Function
    ''' <summary>
    ''' The company's cash in hand: column 0 of its active cashstatus row.
    ''' </summary>
    Public Function getcashinhand(ByVal company As String) As DataTable
        Dim dt As New DataTable
        Dim da As New SqlDataAdapter("select cashinhand from cashstatus where company=@company and status=0", con.dupcon)
        da.SelectCommand.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        da.Fill(dt)
        con.dupcon.Close()
        Return dt
    End Function
    ''' <summary>
    ''' The cash in hand of the active cashstatus rows, 0 when there is none.
    ''' </summary>
    Public Function getcashinhand() As Double
        Dim cmd As New SqlCommand("select isnull(sum(cashinhand),0) from cashstatus where status=0", con.dupcon)
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim cash As Double = cmd.ExecuteScalar
        con.dupcon.Close()
        Return cash
    End Function
    ''' <summary>
    ''' The number of active cash-in-hand entries of the company; 0 means none has been made.
    ''' </summary>
    Public Function cashstatuscheck(ByVal company As String) As Integer
        Dim cmd As New SqlCommand("select count(*) from cashstatus where company=@company and status=0", con.dupcon)
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim n As Integer = cmd.ExecuteScalar
        con.dupcon.Close()
        Return n
    End Function
    ''' <summary>
    ''' A price column of a batch in stock: field is "s_price" (retail) or "w_s_price" (wholesale).
    ''' 0 when the batch is not in stock.
    ''' </summary>
    Public Function fetchpprice(ByVal company As String, ByVal item As String, ByVal bcode As String, ByVal subcategory As String, ByVal field As String, ByVal itemcode As String) As Double
        Dim cmd As New SqlCommand("select [" & Replace(field, "]", "]]") & "] from stockreport where itemcode=@itemcode and batchcode=@batchcode and status=0", con.dupcon)
        cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 500).Value = itemcode
        cmd.Parameters.Add("@batchcode", SqlDbType.VarChar, 500).Value = bcode
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim o As Object = cmd.ExecuteScalar
        con.dupcon.Close()
        If o Is Nothing OrElse IsDBNull(o) Then Return 0
        Return o
    End Function
    ''' <summary>
    ''' The next purchase number of the duplicate database, as the purchase entry class gives it.
    ''' </summary>
    Public Function fetchpnoduplicate() As String
        Return New purchaseentryclass().fetchpnoduplicate()
    End Function
    Public Function updatecashstatusfordelete_formodify(ByVal company As String, ByVal cashinhand As Double) As Integer
        ' Subtracts the amount that updatecashstatus added, so passing the same company and amount
        ' reverses an earlier entry.
        Dim command As New SqlCommand("update cashstatus set cashinhand=cashinhand-@cashinhand where company=@company and status=0", con.dupcon)
        command.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
        command.Parameters.Add("@cashinhand", SqlDbType.Money, 500).Value = cashinhand

        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim a As Integer = command.ExecuteNonQuery()
        con.dupcon.Close()
        Return a
    End Function
    Public Function deletetrans(ByVal transid As String) As Integer
        ' Soft delete: the row stays in TranscationHistory with status=1, so later lookups that
        ' filter on status=0 skip it.
        Dim command As New SqlCommand("update TranscationHistory set status=1 where transid=@transid", con.dupcon)
        command.Parameters.Add("@transId", SqlDbType.VarChar, 50).Value = transid
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim a As Integer = command.ExecuteNonQuery()
        con.dupcon.Close()
        Return a
    End Function
    Public Function modifybalance_formodify(ByVal accno As String, ByVal camt As Double) As Integer
        ' Adds to the balance matching on account number alone, while updatebalance subtracts and
        ' also needs bank name and place to match.
        Dim command As New SqlCommand("update balance set camt=camt+@camt where status=0 and accno=@accno", con.dupcon)
        command.Parameters.Add("@accno", SqlDbType.VarChar, 500).Value = accno
        command.Parameters.Add("@camt", SqlDbType.Money, 500).Value = camt

        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim a As Integer = command.ExecuteNonQuery()
        con.dupcon.Close()
        Return a
    End Function
    Public Function updatecashstatus_formodify(ByVal company As String, ByVal cashinhand As Double) As Integer
        ' Same delta as updatecashstatus, but it also sets the cashstatus flag to 1 on the row.
        Dim command As New SqlCommand("update cashstatus set cashinhand=cashinhand+@cashinhand,cashstatus=1 where company=@company and status=0", con.dupcon)
        command.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
        command.Parameters.Add("@cashinhand", SqlDbType.Money, 500).Value = cashinhand

        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim a As Integer = command.ExecuteNonQuery()
        con.dupcon.Close()
        Return a
    End Function
    Public Function deletecashtrans(ByVal payid As String) As Integer
        ' Hard delete of every cash row carrying this payid, whatever its fina_year.
        Dim command As New SqlCommand("delete from cashtransactionhistory where payid=@payid ", con.dupcon)
        command.Parameters.Add("@payid", SqlDbType.VarChar, 50).Value = payid
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim a As Integer = command.ExecuteNonQuery()
        con.dupcon.Close()
        Return a
    End Function
    ''' <summary>
    ''' The payment id under which a bill's cash payment stands in cashtransactionhistory (the bill
    ''' number it was entered with), or "" when the bill has no cash payment.
    ''' </summary>
    Public Function getcashid(ByVal payid As String) As String
        Dim command As New SqlCommand("select payid from cashtransactionhistory where payid=@payid", con.dupcon)
        command.Parameters.Add("@payid", SqlDbType.VarChar, 250).Value = payid
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim o As Object = command.ExecuteScalar()
        con.dupcon.Close()
        Return IIf(o Is Nothing OrElse IsDBNull(o), "", o & "")
    End Function
End Module
