' Reads and writes rows of bank_details, plus a few rows of other_expenses and ItemMaster, through
' parameterized SqlCommand and SqlDataAdapter objects. Most operations exist as pairs that run the
' same SQL on either con.dupcon or con.sqlcon. Those pairs open their connection only when it is
' closed and close it once the command has run. The variants that take con1 and trans instead run
' inside the caller's open connection and transaction, and leave opening, committing and closing
' to the caller. Inserts and updates return ExecuteNonQuery's row count, checks return flags such
' as 1, "exist" or "Exist", and loaders return DataTables, while removal only flips status to 1 so
' that the status=0 filters hide the row.
Imports System.Data.SqlClient
''' <summary>
''' Keeps no record data between calls; each method builds a fresh command from its arguments, so
''' the only state carried across calls is the connection object and the scratch fields qry and i.
''' </summary>
Public Class bankdetailsclass
    ''' <summary>
    ''' Public transaction field; every method with a trans parameter uses that parameter, which
    ''' shadows this field inside it, so assigning this field does not change which transaction
    ''' those commands join.
    ''' </summary>
    Public trans As SqlTransaction
    ''' <summary>
    ''' Created once per instance of this class; its dupcon and sqlcon members are the two
    ''' connections the non-transactional methods open, use and close.
    ''' </summary>
    Dim con As New connection
    ''' <summary>
    ''' Scratch field for SQL text; each method that uses it assigns it before building its command,
    ''' so nothing from an earlier call leaks into a later one.
    ''' </summary>
    Dim qry As String
    ''' <summary>
    ''' Scratch result shared by many methods: the row count of the last ExecuteNonQuery, or the
    ''' next slno in fetchcode, set just before it is returned.
    ''' </summary>
    Dim i As Integer

    ''' <summary>
    ''' Inserts one bank_details row carrying all eighteen columns, including sid, pid, branch,
    ''' accno, checktype and fina_year, through con.dupcon. The result is ExecuteNonQuery's count, 1
    ''' for a written row; a failing insert, such as a constraint violation, reaches the caller as a
    ''' SqlException.
    ''' </summary>
    Public Function insertdetails(ByVal id As String, ByVal pdate As Date, ByVal purpose As String, ByVal amount As Double, ByVal amounttype As String, ByVal bank As String, ByVal chno As String, ByVal chdate As Date, ByVal type As Integer, ByVal state As String, ByVal cashstate As Integer, ByVal checkstate As Integer, ByVal sid As Integer, ByVal pid As Integer, ByVal branch As String, ByVal accno As String, ByVal checktype As String, ByVal fyear As String) As Integer
        ' Values bind by parameter name, so the Add calls below may come in any order and need not
        ' follow the column order written here.
        qry = "insert into bank_details(id,pdate,purpose,amount,amounttype,Bankname,Chno,Chdate,Type,State,cashstate,checkstate,sid,pid,branch,accno,checktype,fina_year)values(@id,@pdate,@purpose,@amount,@amounttype,@Bankname,@Chno,@Chdate,@Type,@State,@cashstate,@checkstate,@sid,@pid,@branch,@accno,@checktype,@fina_year)"
        ' The command only records con.dupcon here; the connection need not be open until
        ' ExecuteNonQuery runs below.
        Dim cmd As New SqlCommand(qry, con.dupcon)
        ' The size argument matters only for the VarChar parameters, where a longer string is cut
        ' to that many characters; for DateTime, Money, Bit and BigInt it has no effect.
        cmd.Parameters.Add("@pdate", SqlDbType.DateTime, 100).Value = pdate
        cmd.Parameters.Add("@purpose", SqlDbType.VarChar, 500).Value = purpose
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 500).Value = id
        ' A Double goes into a money parameter, which carries four decimal places, so an amount of
        ' 250.5 is sent as 250.5000.
        cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        cmd.Parameters.Add("@amounttype", SqlDbType.VarChar, 100).Value = amounttype
        cmd.Parameters.Add("@Chdate", SqlDbType.DateTime, 100).Value = chdate
        cmd.Parameters.Add("@Chno", SqlDbType.VarChar, 500).Value = chno
        cmd.Parameters.Add("@Bankname", SqlDbType.VarChar, 500).Value = bank
        ' Type, cashstate and checkstate are bit columns filled from Integer arguments, so callers
        ' pass 0 or 1 for them.
        cmd.Parameters.Add("@Type", SqlDbType.Bit, 100).Value = type
        cmd.Parameters.Add("@State", SqlDbType.VarChar, 500).Value = state
        cmd.Parameters.Add("@cashstate", SqlDbType.Bit, 100).Value = cashstate
        cmd.Parameters.Add("@checkstate", SqlDbType.Bit, 100).Value = checkstate
        ' sid and pid are Integer arguments sent as BigInt, so any Integer value fits without
        ' overflow.
        cmd.Parameters.Add("@sid", SqlDbType.BigInt, 100).Value = sid
        cmd.Parameters.Add("@pid", SqlDbType.BigInt, 100).Value = pid
        cmd.Parameters.Add("@branch", SqlDbType.VarChar, 500).Value = branch
        cmd.Parameters.Add("@accno", SqlDbType.VarChar, 500).Value = accno
        cmd.Parameters.Add("@checktype", SqlDbType.VarChar, 500).Value = checktype
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 300).Value = fyear
        ' Opening only when closed lets this call reuse a connection that is already open on the
        ' same object; the Close below then leaves it closed whichever way it started.
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        ' ExecuteNonQuery reports how many rows the insert wrote; that count is stored in the
        ' shared field i and returned.
        i = cmd.ExecuteNonQuery
        ' Closing right after the command puts the connection back in the closed state that the
        ' next method's State test expects.
        con.dupcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Inserts thirteen columns through con.sqlcon: the same core values plus pid, but no sid,
    ''' branch, accno, checktype or fina_year, so those columns get whatever the table supplies when
    ''' they are omitted.
    ''' </summary>
    Public Function insertdetailsoriginal(ByVal id As String, ByVal pdate As Date, ByVal purpose As String, ByVal amount As Double, ByVal amounttype As String, ByVal bank As String, ByVal chno As String, ByVal chdate As Date, ByVal type As Integer, ByVal state As String, ByVal cashstate As Integer, ByVal checkstate As Integer, ByVal pid As Integer) As Integer
        qry = "insert into bank_details(id,pdate,purpose,amount,amounttype,Bankname,Chno,Chdate,Type,State,cashstate,checkstate,pid)values(@id,@pdate,@purpose,@amount,@amounttype,@Bankname,@Chno,@Chdate,@Type,@State,@cashstate,@checkstate,@pid)"
        ' Unlike insertdetails this command targets con.sqlcon, so the row is written wherever
        ' that connection points.
        Dim cmd As New SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@pdate", SqlDbType.DateTime, 100).Value = pdate
        cmd.Parameters.Add("@purpose", SqlDbType.VarChar, 500).Value = purpose
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 500).Value = id
        cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        cmd.Parameters.Add("@amounttype", SqlDbType.VarChar, 100).Value = amounttype
        cmd.Parameters.Add("@Chdate", SqlDbType.DateTime, 100).Value = chdate
        cmd.Parameters.Add("@Chno", SqlDbType.VarChar, 500).Value = chno
        cmd.Parameters.Add("@Bankname", SqlDbType.VarChar, 500).Value = bank
        ' The size 500 on this Bit parameter has no effect; only the 0 or 1 from type is sent.
        cmd.Parameters.Add("@Type", SqlDbType.Bit, 500).Value = type
        cmd.Parameters.Add("@State", SqlDbType.VarChar, 500).Value = state
        cmd.Parameters.Add("@cashstate", SqlDbType.Bit, 100).Value = cashstate
        cmd.Parameters.Add("@checkstate", SqlDbType.Bit, 100).Value = checkstate
        cmd.Parameters.Add("@pid", SqlDbType.BigInt, 100).Value = pid
        ' Same open-if-closed step, applied to con.sqlcon, which is closed again after the insert.
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        i = cmd.ExecuteNonQuery
        con.sqlcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Fourteen-argument overload that adds fina_year to the thirteen columns of
    ''' insertdetailsoriginal and writes through con.dupcon; VB picks it over the seventeen-argument
    ''' overload below by argument count.
    ''' </summary>
    Public Function insertdetailsoriginal1(ByVal id As String, ByVal pdate As Date, ByVal purpose As String, ByVal amount As Double, ByVal amounttype As String, ByVal bank As String, ByVal chno As String, ByVal chdate As Date, ByVal type As Integer, ByVal state As String, ByVal cashstate As Integer, ByVal checkstate As Integer, ByVal pid As Integer, ByVal fyear As String) As Integer
        qry = "insert into bank_details(id,pdate,purpose,amount,amounttype,Bankname,Chno,Chdate,Type,State,cashstate,checkstate,pid,fina_year)values(@id,@pdate,@purpose,@amount,@amounttype,@Bankname,@Chno,@Chdate,@Type,@State,@cashstate,@checkstate,@pid,@fina_year)"
        ' Both insertdetailsoriginal1 overloads write through con.dupcon, not con.sqlcon.
        Dim cmd As New SqlCommand(qry, con.dupcon)
        cmd.Parameters.Add("@pdate", SqlDbType.DateTime, 100).Value = pdate
        cmd.Parameters.Add("@purpose", SqlDbType.VarChar, 500).Value = purpose
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 500).Value = id
        cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        cmd.Parameters.Add("@amounttype", SqlDbType.VarChar, 100).Value = amounttype
        cmd.Parameters.Add("@Chdate", SqlDbType.DateTime, 100).Value = chdate
        cmd.Parameters.Add("@Chno", SqlDbType.VarChar, 500).Value = chno
        cmd.Parameters.Add("@Bankname", SqlDbType.VarChar, 500).Value = bank
        cmd.Parameters.Add("@Type", SqlDbType.Bit, 500).Value = type
        cmd.Parameters.Add("@State", SqlDbType.VarChar, 500).Value = state
        cmd.Parameters.Add("@cashstate", SqlDbType.Bit, 100).Value = cashstate
        cmd.Parameters.Add("@checkstate", SqlDbType.Bit, 100).Value = checkstate
        cmd.Parameters.Add("@pid", SqlDbType.BigInt, 100).Value = pid
        ' fina_year is capped at 300 characters in this overload, while the seventeen-argument
        ' overload allows 500.
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 300).Value = fyear
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        i = cmd.ExecuteNonQuery
        con.dupcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Seventeen-argument overload that also writes branch, accno and checktype; there is still no
    ''' sid column, so sid stays as the table supplies it.
    ''' </summary>
    Public Function insertdetailsoriginal1(ByVal id As String, ByVal pdate As Date, ByVal purpose As String, ByVal amount As Double, ByVal amounttype As String, ByVal bank As String, ByVal chno As String, ByVal chdate As Date, ByVal type As Integer, ByVal state As String, ByVal cashstate As Integer, ByVal checkstate As Integer, ByVal pid As Integer, ByVal branch As String, ByVal accno As String, ByVal checktype As String, ByVal fyear As String) As Integer
        qry = "insert into bank_details(id,pdate,purpose,amount,amounttype,Bankname,Chno,Chdate,Type,State,cashstate,checkstate,pid,branch,accno,checktype,fina_year)values(@id,@pdate,@purpose,@amount,@amounttype,@Bankname,@Chno,@Chdate,@Type,@State,@cashstate,@checkstate,@pid,@branch,@accno,@checktype,@fina_year)"
        Dim cmd As New SqlCommand(qry, con.dupcon)
        cmd.Parameters.Add("@pdate", SqlDbType.DateTime, 100).Value = pdate
        cmd.Parameters.Add("@purpose", SqlDbType.VarChar, 500).Value = purpose
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 500).Value = id
        cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        cmd.Parameters.Add("@amounttype", SqlDbType.VarChar, 100).Value = amounttype
        cmd.Parameters.Add("@Chdate", SqlDbType.DateTime, 100).Value = chdate
        cmd.Parameters.Add("@Chno", SqlDbType.VarChar, 500).Value = chno
        cmd.Parameters.Add("@Bankname", SqlDbType.VarChar, 500).Value = bank
        cmd.Parameters.Add("@Type", SqlDbType.Bit, 500).Value = type
        cmd.Parameters.Add("@State", SqlDbType.VarChar, 500).Value = state
        cmd.Parameters.Add("@cashstate", SqlDbType.Bit, 100).Value = cashstate
        cmd.Parameters.Add("@checkstate", SqlDbType.Bit, 100).Value = checkstate
        cmd.Parameters.Add("@pid", SqlDbType.BigInt, 100).Value = pid
        cmd.Parameters.Add("@branch", SqlDbType.VarChar, 500).Value = branch
        cmd.Parameters.Add("@accno", SqlDbType.VarChar, 500).Value = accno
        cmd.Parameters.Add("@checktype", SqlDbType.VarChar, 500).Value = checktype
        ' A fina_year longer than 500 characters would be cut to 500 by the parameter size.
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = fyear
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        i = cmd.ExecuteNonQuery
        con.dupcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Transactional insert: the command joins the caller's trans on con1, so the row commits or
    ''' rolls back together with the caller's other writes, and this method never opens or closes
    ''' con1. Here pid arrives as a String and is sent as VarChar, unlike the Integer pid of the
    ''' non-transactional inserts, and acc_type is always written as 1.
    ''' </summary>
    Public Function insertdetailsoriginalPANew(ByVal id As String, ByVal pdate As Date, ByVal purpose As String, ByVal amount As Double, ByVal amounttype As String, ByVal bank As String, ByVal chno As String, ByVal chdate As Date, ByVal type As Integer, ByVal state As String, ByVal cashstate As Integer, ByVal checkstate As Integer, ByVal pid As String, ByVal branch As String, ByVal accno As String, ByVal checktype As String, ByVal fyear As String, con1 As SqlConnection, trans As SqlTransaction) As Integer
        ' acc_type is the only column taking a literal rather than a parameter; every row from
        ' this method gets acc_type 1.
        qry = "insert into bank_details(id,pdate,purpose,amount,amounttype,Bankname,Chno,Chdate,Type,State,cashstate,checkstate,pid,branch,accno,checktype,fina_year,acc_type)values(@id,@pdate,@purpose,@amount,@amounttype,@Bankname,@Chno,@Chdate,@Type,@State,@cashstate,@checkstate,@pid,@branch,@accno,@checktype,@fina_year,1)"
        ' con1 must already be open and trans must belong to it; a mismatch makes ExecuteNonQuery
        ' throw instead of inserting.
        Dim cmd As New SqlCommand(qry, con1, trans)
        cmd.Parameters.Add("@pdate", SqlDbType.DateTime, 100).Value = pdate
        cmd.Parameters.Add("@purpose", SqlDbType.VarChar, 500).Value = purpose
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 500).Value = id
        cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        cmd.Parameters.Add("@amounttype", SqlDbType.VarChar, 100).Value = amounttype
        cmd.Parameters.Add("@Chdate", SqlDbType.DateTime, 100).Value = chdate
        cmd.Parameters.Add("@Chno", SqlDbType.VarChar, 500).Value = chno
        cmd.Parameters.Add("@Bankname", SqlDbType.VarChar, 500).Value = bank
        cmd.Parameters.Add("@Type", SqlDbType.Bit, 500).Value = type
        cmd.Parameters.Add("@State", SqlDbType.VarChar, 500).Value = state
        cmd.Parameters.Add("@cashstate", SqlDbType.Bit, 100).Value = cashstate
        cmd.Parameters.Add("@checkstate", SqlDbType.Bit, 100).Value = checkstate
        ' pid is sent as VarChar up to 100 characters, so any text the caller passes is written to
        ' the pid column as given.
        cmd.Parameters.Add("@pid", SqlDbType.VarChar, 100).Value = pid
        cmd.Parameters.Add("@branch", SqlDbType.VarChar, 500).Value = branch
        cmd.Parameters.Add("@accno", SqlDbType.VarChar, 500).Value = accno
        cmd.Parameters.Add("@checktype", SqlDbType.VarChar, 500).Value = checktype
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = fyear
        ' No Close here, because the caller still needs con1 open to finish and commit its
        ' transaction.
        i = cmd.ExecuteNonQuery
        Return i
    End Function
    ''' <summary>
    ''' Same transactional insert as insertdetailsoriginalPANew, but acc_type is left out of the
    ''' column list, so this statement does not set it.
    ''' </summary>
    Public Function insertdetailsoriginalPA(ByVal id As String, ByVal pdate As Date, ByVal purpose As String, ByVal amount As Double, ByVal amounttype As String, ByVal bank As String, ByVal chno As String, ByVal chdate As Date, ByVal type As Integer, ByVal state As String, ByVal cashstate As Integer, ByVal checkstate As Integer, ByVal pid As String, ByVal branch As String, ByVal accno As String, ByVal checktype As String, ByVal fyear As String, con1 As SqlConnection, trans As SqlTransaction) As Integer
        qry = "insert into bank_details(id,pdate,purpose,amount,amounttype,Bankname,Chno,Chdate,Type,State,cashstate,checkstate,pid,branch,accno,checktype,fina_year)values(@id,@pdate,@purpose,@amount,@amounttype,@Bankname,@Chno,@Chdate,@Type,@State,@cashstate,@checkstate,@pid,@branch,@accno,@checktype,@fina_year)"
        ' Runs on the caller's con1 under trans, so it sees rows written earlier in the same
        ' uncommitted transaction.
        Dim cmd As New SqlCommand(qry, con1, trans)
        cmd.Parameters.Add("@pdate", SqlDbType.DateTime, 100).Value = pdate
        cmd.Parameters.Add("@purpose", SqlDbType.VarChar, 500).Value = purpose
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 500).Value = id
        cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        cmd.Parameters.Add("@amounttype", SqlDbType.VarChar, 100).Value = amounttype
        cmd.Parameters.Add("@Chdate", SqlDbType.DateTime, 100).Value = chdate
        cmd.Parameters.Add("@Chno", SqlDbType.VarChar, 500).Value = chno
        cmd.Parameters.Add("@Bankname", SqlDbType.VarChar, 500).Value = bank
        cmd.Parameters.Add("@Type", SqlDbType.Bit, 500).Value = type
        cmd.Parameters.Add("@State", SqlDbType.VarChar, 500).Value = state
        cmd.Parameters.Add("@cashstate", SqlDbType.Bit, 100).Value = cashstate
        cmd.Parameters.Add("@checkstate", SqlDbType.Bit, 100).Value = checkstate
        cmd.Parameters.Add("@pid", SqlDbType.VarChar, 100).Value = pid
        cmd.Parameters.Add("@branch", SqlDbType.VarChar, 500).Value = branch
        cmd.Parameters.Add("@accno", SqlDbType.VarChar, 500).Value = accno
        cmd.Parameters.Add("@checktype", SqlDbType.VarChar, 500).Value = checktype
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = fyear
        i = cmd.ExecuteNonQuery
        Return i
    End Function
    ''' <summary>
    ''' Writes the same eighteen columns as insertdetails through con.dupcon; only the order of sid,
    ''' pid and branch in the statement differs, which changes nothing because values bind by name.
    ''' </summary>
    Public Function insertdetailsoriginal3(ByVal id As String, ByVal pdate As Date, ByVal purpose As String, ByVal amount As Double, ByVal amounttype As String, ByVal bank As String, ByVal chno As String, ByVal chdate As Date, ByVal type As Integer, ByVal state As String, ByVal cashstate As Integer, ByVal checkstate As Integer, ByVal sid As Integer, ByVal pid As Integer, ByVal branch As String, ByVal accno As String, ByVal checktype As String, ByVal fyear As String) As Integer
        qry = "insert into bank_details(id,pdate,purpose,amount,amounttype,Bankname,Chno,Chdate,Type,State,cashstate,checkstate,sid,branch,accno,checktype,pid,fina_year)values(@id,@pdate,@purpose,@amount,@amounttype,@Bankname,@Chno,@Chdate,@Type,@State,@cashstate,@checkstate,@sid,@branch,@accno,@checktype,@pid,@fina_year)"
        ' Non-transactional, so the insert commits on its own as soon as ExecuteNonQuery returns.
        Dim cmd As New SqlCommand(qry, con.dupcon)
        cmd.Parameters.Add("@pdate", SqlDbType.DateTime, 100).Value = pdate
        cmd.Parameters.Add("@purpose", SqlDbType.VarChar, 500).Value = purpose
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 500).Value = id
        cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        cmd.Parameters.Add("@amounttype", SqlDbType.VarChar, 100).Value = amounttype
        cmd.Parameters.Add("@Chdate", SqlDbType.DateTime, 100).Value = chdate
        cmd.Parameters.Add("@Chno", SqlDbType.VarChar, 500).Value = chno
        cmd.Parameters.Add("@Bankname", SqlDbType.VarChar, 500).Value = bank
        cmd.Parameters.Add("@Type", SqlDbType.Bit, 500).Value = type
        cmd.Parameters.Add("@State", SqlDbType.VarChar, 500).Value = state
        cmd.Parameters.Add("@cashstate", SqlDbType.Bit, 100).Value = cashstate
        cmd.Parameters.Add("@checkstate", SqlDbType.Bit, 100).Value = checkstate
        cmd.Parameters.Add("@sid", SqlDbType.BigInt, 100).Value = sid
        cmd.Parameters.Add("@branch", SqlDbType.VarChar, 500).Value = branch
        cmd.Parameters.Add("@accno", SqlDbType.VarChar, 500).Value = accno
        cmd.Parameters.Add("@checktype", SqlDbType.VarChar, 500).Value = checktype
        ' pid is added after the other text parameters, yet it still lands in the pid column
        ' because binding uses the name @pid.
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
    ''' Transactional insert with no pid column: one value chosen from the pid and sid arguments is
    ''' written to sid. sid arrives as a String and pid as an Integer.
    ''' </summary>
    Public Function insertdetailsoriginal4(ByVal id As String, ByVal pdate As Date, ByVal purpose As String, ByVal amount As Double, ByVal amounttype As String, ByVal bank As String, ByVal chno As String, ByVal chdate As Date, ByVal type As Integer, ByVal state As String, ByVal cashstate As Integer, ByVal checkstate As Integer, ByVal sid As String, ByVal pid As Integer, ByVal branch As String, ByVal accno As String, ByVal checktype As String, ByVal fyear As String, con1 As SqlConnection, trans As SqlTransaction) As Integer
        ' The column list has sid but no pid, so whichever value the IIf below picks ends up in
        ' sid.
        qry = "insert into bank_details(id,pdate,purpose,amount,amounttype,Bankname,Chno,Chdate,Type,State,cashstate,checkstate,sid,branch,accno,checktype,fina_year)values(@id,@pdate,@purpose,@amount,@amounttype,@Bankname,@Chno,@Chdate,@Type,@State,@cashstate,@checkstate,@sid,@branch,@accno,@checktype,@fina_year)"
        ' The command joins the caller's transaction, so the row is undone if the caller rolls
        ' back.
        Dim cmd As New SqlCommand(qry, con1, trans)
        cmd.Parameters.Add("@pdate", SqlDbType.DateTime, 100).Value = pdate
        cmd.Parameters.Add("@purpose", SqlDbType.VarChar, 500).Value = purpose
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 500).Value = id
        cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        cmd.Parameters.Add("@amounttype", SqlDbType.VarChar, 100).Value = amounttype
        cmd.Parameters.Add("@Chdate", SqlDbType.DateTime, 100).Value = chdate
        cmd.Parameters.Add("@Chno", SqlDbType.VarChar, 500).Value = chno
        cmd.Parameters.Add("@Bankname", SqlDbType.VarChar, 500).Value = bank
        cmd.Parameters.Add("@Type", SqlDbType.Bit, 500).Value = type
        cmd.Parameters.Add("@State", SqlDbType.VarChar, 500).Value = state
        cmd.Parameters.Add("@cashstate", SqlDbType.Bit, 100).Value = cashstate
        cmd.Parameters.Add("@checkstate", SqlDbType.Bit, 100).Value = checkstate
        cmd.Parameters.Add("@branch", SqlDbType.VarChar, 500).Value = branch
        cmd.Parameters.Add("@accno", SqlDbType.VarChar, 500).Value = accno
        cmd.Parameters.Add("@checktype", SqlDbType.VarChar, 500).Value = checktype
        ' IIf picks sid when pid is 0 and pid otherwise; the string "0" is converted to a number
        ' for the comparison with pid. With pid 0 and sid "15" the value sent is "15"; with pid 7
        ' it is 7 whatever sid holds. IIf evaluates both arguments before choosing.
        cmd.Parameters.Add("@sid", SqlDbType.VarChar, 100).Value = IIf(pid = "0", sid, pid)
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = fyear
        i = cmd.ExecuteNonQuery
        Return i
    End Function
    ''' <summary>
    ''' Transactional insert of nineteen columns: sid and pid both arrive as Strings and go as
    ''' VarChar, and acc_type is fixed at 1 as in insertdetailsoriginalPANew.
    ''' </summary>
    Public Function insertdetailsoriginalNew(ByVal id As String, ByVal pdate As Date, ByVal purpose As String, ByVal amount As Double, ByVal amounttype As String, ByVal bank As String, ByVal chno As String, ByVal chdate As Date, ByVal type As Integer, ByVal state As String, ByVal cashstate As Integer, ByVal checkstate As Integer, ByVal sid As String, ByVal pid As String, ByVal branch As String, ByVal accno As String, ByVal checktype As String, ByVal fyear As String, con1 As SqlConnection, trans As SqlTransaction) As Integer
        qry = "insert into bank_details(id,pdate,purpose,amount,amounttype,Bankname,Chno,Chdate,Type,State,cashstate,checkstate,sid,branch,accno,checktype,pid,fina_year,acc_type)values(@id,@pdate,@purpose,@amount,@amounttype,@Bankname,@Chno,@Chdate,@Type,@State,@cashstate,@checkstate,@sid,@branch,@accno,@checktype,@pid,@fina_year,1)"
        ' The command runs on the caller's con1 under trans; committing or rolling back stays with
        ' the caller.
        Dim cmd As New SqlCommand(qry, con1, trans)
        cmd.Parameters.Add("@pdate", SqlDbType.DateTime, 100).Value = pdate
        cmd.Parameters.Add("@purpose", SqlDbType.VarChar, 500).Value = purpose
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 500).Value = id
        cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        cmd.Parameters.Add("@amounttype", SqlDbType.VarChar, 100).Value = amounttype
        cmd.Parameters.Add("@Chdate", SqlDbType.DateTime, 100).Value = chdate
        cmd.Parameters.Add("@Chno", SqlDbType.VarChar, 500).Value = chno
        cmd.Parameters.Add("@Bankname", SqlDbType.VarChar, 500).Value = bank
        cmd.Parameters.Add("@Type", SqlDbType.Bit, 500).Value = type
        cmd.Parameters.Add("@State", SqlDbType.VarChar, 500).Value = state
        cmd.Parameters.Add("@cashstate", SqlDbType.Bit, 100).Value = cashstate
        cmd.Parameters.Add("@checkstate", SqlDbType.Bit, 100).Value = checkstate
        ' Both sid and pid are sent as VarChar up to 100 characters, so values longer than that
        ' are cut.
        cmd.Parameters.Add("@sid", SqlDbType.VarChar, 100).Value = sid
        cmd.Parameters.Add("@branch", SqlDbType.VarChar, 500).Value = branch
        cmd.Parameters.Add("@accno", SqlDbType.VarChar, 500).Value = accno
        cmd.Parameters.Add("@checktype", SqlDbType.VarChar, 500).Value = checktype
        cmd.Parameters.Add("@pid", SqlDbType.VarChar, 100).Value = pid
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = fyear
        i = cmd.ExecuteNonQuery
        Return i
    End Function
    ''' <summary>
    ''' Inside the caller's transaction, tells whether another live row with checkstate 1 already
    ''' uses this cheque number at this bank. Returns 1 when a matching row is read and 0 when no
    ''' row comes back.
    ''' </summary>
    Public Function duplication_check_origin11(ByVal chno As String, ByVal bank As String, ByVal id As String, con1 As SqlConnection, trans As SqlTransaction) As Integer
        Dim cmd As SqlCommand
        Dim dr As SqlDataReader
        Dim val As Integer
        Dim retval As Integer
        ' id <> @id leaves out rows of the record being saved, so re-saving the same id does not
        ' count as a duplicate of itself.
        qry = "select chno,bankname from bank_details where status=0 and bankname=@bankname and chno=@chno and id<> @id and checkstate=1 "
        cmd = New SqlCommand(qry, con1, trans)
        cmd.Parameters.Add("@chno", SqlDbType.VarChar, 500).Value = chno
        cmd.Parameters.Add("@bankname", SqlDbType.VarChar, 500).Value = bank

        cmd.Parameters.Add("@id", SqlDbType.VarChar, 500).Value = id

        ' The reader shares con1 with the caller; dr is closed on both exit paths before control
        ' returns.
        dr = cmd.ExecuteReader
        val = 0
        ' Each row overwrites retval, so the last row read decides; a row equal to both arguments
        ' gives 1. With no rows retval keeps its Integer default 0.
        While dr.Read
            If chno = dr(0) And bank = dr(1) Then
                retval = 1
            Else
                retval = 0
            End If
            ' A row whose bankname is "0" ends the function at once, returning the Integer default
            ' 0 even if an earlier row set retval to 1. Because the query already requires
            ' bankname to equal bank, this applies when bank itself is "0".
            If dr(1) = "0" Then
                dr.Close()
                Exit Function
            End If
        End While

        dr.Close()
        Return retval
    End Function
    ''' <summary>
    ''' Same cheque-number check on con.dupcon, ignoring rows whose pid equals the given pid rather
    ''' than rows with the same id; pid is sent as VarChar.
    ''' </summary>
    Public Function duplication_check_origin22(ByVal chno As String, ByVal bank As String, ByVal pid As String) As Integer
        Dim cmd As SqlCommand
        Dim dr As SqlDataReader
        Dim val As Integer
        Dim retval As Integer
        qry = "select chno,bankname from bank_details where status=0 and bankname=@bankname and chno=@chno and pid<> @pid and checkstate=1 "
        ' Non-transactional, so only committed rows, or rows written earlier on this connection,
        ' can match.
        cmd = New SqlCommand(qry, con.dupcon)
        cmd.Parameters.Add("@chno", SqlDbType.VarChar, 500).Value = chno
        cmd.Parameters.Add("@bankname", SqlDbType.VarChar, 500).Value = bank

        cmd.Parameters.Add("@pid", SqlDbType.VarChar, 500).Value = pid
        ' State 0 is ConnectionState.Closed, the same test the other methods spell out by name.
        If con.dupcon.State = 0 Then
            con.dupcon.Open()
        End If
        dr = cmd.ExecuteReader
        val = 0
        While dr.Read
            If chno = dr(0) And bank = dr(1) Then
                retval = 1
            Else
                retval = 0
            End If
            ' The early exit closes both the reader and con.dupcon before returning the default 0.
            If dr(1) = "0" Then
                dr.Close()
                con.dupcon.Close()
                Exit Function
            End If
        End While
        dr.Close()
        con.dupcon.Close()
        Return retval
    End Function
    ''' <summary>
    ''' Inserts thirteen columns through con.sqlcon with sid but no pid; id and purpose are capped
    ''' at 100 characters here, so a 150-character purpose keeps only its first 100.
    ''' </summary>
    Public Function insertdetails_orginal(ByVal id As String, ByVal pdate As Date, ByVal purpose As String, ByVal amount As Double, ByVal amounttype As String, ByVal bank As String, ByVal chno As String, ByVal chdate As Date, ByVal type As Integer, ByVal state As String, ByVal cashstate As Integer, ByVal checkstate As Integer, ByVal sid As Integer) As Integer
        qry = "insert into bank_details(id,pdate,purpose,amount,amounttype,Bankname,Chno,Chdate,Type,State,cashstate,checkstate,sid)values(@id,@pdate,@purpose,@amount,@amounttype,@Bankname,@Chno,@Chdate,@Type,@State,@cashstate,@checkstate,@sid)"
        ' Writes through con.sqlcon and commits at once, with no transaction involved.
        Dim cmd As New SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@pdate", SqlDbType.DateTime, 100).Value = pdate
        cmd.Parameters.Add("@purpose", SqlDbType.VarChar, 100).Value = purpose
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 100).Value = id
        cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        cmd.Parameters.Add("@amounttype", SqlDbType.VarChar, 100).Value = amounttype
        cmd.Parameters.Add("@Chdate", SqlDbType.DateTime, 100).Value = chdate
        cmd.Parameters.Add("@Chno", SqlDbType.VarChar, 500).Value = chno
        cmd.Parameters.Add("@Bankname", SqlDbType.VarChar, 500).Value = bank
        cmd.Parameters.Add("@Type", SqlDbType.Bit, 500).Value = type
        cmd.Parameters.Add("@State", SqlDbType.VarChar, 500).Value = state
        cmd.Parameters.Add("@cashstate", SqlDbType.Bit, 100).Value = cashstate
        cmd.Parameters.Add("@checkstate", SqlDbType.Bit, 100).Value = checkstate
        cmd.Parameters.Add("@sid", SqlDbType.BigInt, 100).Value = sid
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        i = cmd.ExecuteNonQuery
        con.sqlcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Inserts fourteen columns through con.sqlcon with branch and accno but no sid, pid, checktype
    ''' or fina_year. The signature puts chdate before chno, the reverse of most inserts above, so
    ''' positional callers must follow this order.
    ''' </summary>
    Public Function insertdetailsordinary(ByVal id As String, ByVal pdate As Date, ByVal purpose As String, ByVal amount As Double, ByVal amounttype As String, ByVal bank As String, ByVal chdate As Date, ByVal chno As String, ByVal type As Integer, ByVal state As String, ByVal cashstate As Integer, ByVal checkstate As Integer, ByVal branch As String, ByVal accno As String) As Integer
        ' The column list names chdate before chno; binding by name keeps each value in its own
        ' column whatever the order.
        qry = "insert into bank_details(id,pdate,purpose,amount,amounttype,bankname,Chdate,Chno,Type,state,cashstate,checkstate,branch,accno)values(@id,@pdate,@purpose,@amount,@amounttype,@bankname,@Chdate,@Chno,@Type,@state,@cashstate,@checkstate,@branch,@accno)"
        Dim cmd As New SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@pdate", SqlDbType.DateTime, 100).Value = pdate
        cmd.Parameters.Add("@purpose", SqlDbType.VarChar, 100).Value = purpose
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 100).Value = id
        cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        cmd.Parameters.Add("@amounttype", SqlDbType.VarChar, 100).Value = amounttype
        cmd.Parameters.Add("@Chdate", SqlDbType.DateTime, 100).Value = chdate
        cmd.Parameters.Add("@bankname", SqlDbType.VarChar, 500).Value = bank

        cmd.Parameters.Add("@Chno", SqlDbType.VarChar, 500).Value = chno

        ' The size 10 on these Bit parameters has no effect; only 0 or 1 is sent.
        cmd.Parameters.Add("@Type", SqlDbType.Bit, 10).Value = type
        cmd.Parameters.Add("@state", SqlDbType.VarChar, 500).Value = state
        cmd.Parameters.Add("@cashstate", SqlDbType.Bit, 10).Value = cashstate
        cmd.Parameters.Add("@checkstate", SqlDbType.Bit, 10).Value = checkstate
        cmd.Parameters.Add("@branch", SqlDbType.VarChar, 500).Value = branch
        cmd.Parameters.Add("@accno", SqlDbType.VarChar, 500).Value = accno
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        i = cmd.ExecuteNonQuery
        con.sqlcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Transactional version of insertdetailsordinary that also writes checktype, taken from the
    ''' chtype argument, plus pid and fina_year; con1 comes before trans in this signature.
    ''' </summary>
    Public Function insertdetailsordinary_dup1(ByVal id As String, ByVal pdate As Date, ByVal purpose As String, ByVal amount As Double, ByVal amounttype As String, ByVal bank As String, ByVal chdate As Date, ByVal chno As String, ByVal type As Integer, ByVal state As String, ByVal cashstate As Integer, ByVal checkstate As Integer, ByVal branch As String, ByVal accno As String, ByVal chtype As String, ByVal pid As Integer, ByVal fyear As String, con1 As SqlConnection, trans As SqlTransaction) As Integer

        qry = "insert into bank_details(id,pdate,purpose,amount,amounttype,bankname,Chdate,Chno,Type,state,cashstate,checkstate,branch,accno,checktype,pid,fina_year)values(@id,@pdate,@purpose,@amount,@amounttype,@bankname,@Chdate,@Chno,@Type,@state,@cashstate,@checkstate,@branch,@accno,@checktype,@pid,@fina_year)"
        ' Runs on the caller's open con1 under trans, so this method neither opens nor closes
        ' anything.
        Dim cmd As New SqlCommand(qry, con1, trans)
        cmd.Parameters.Add("@pdate", SqlDbType.DateTime, 100).Value = pdate
        cmd.Parameters.Add("@purpose", SqlDbType.VarChar, 100).Value = purpose
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 100).Value = id
        cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        cmd.Parameters.Add("@amounttype", SqlDbType.VarChar, 100).Value = amounttype
        cmd.Parameters.Add("@Chdate", SqlDbType.DateTime, 100).Value = chdate
        cmd.Parameters.Add("@bankname", SqlDbType.VarChar, 500).Value = bank

        cmd.Parameters.Add("@Chno", SqlDbType.VarChar, 500).Value = chno

        cmd.Parameters.Add("@Type", SqlDbType.Bit, 10).Value = type
        cmd.Parameters.Add("@state", SqlDbType.VarChar, 500).Value = state
        cmd.Parameters.Add("@cashstate", SqlDbType.Bit, 10).Value = cashstate
        cmd.Parameters.Add("@checkstate", SqlDbType.Bit, 10).Value = checkstate
        cmd.Parameters.Add("@branch", SqlDbType.VarChar, 500).Value = branch
        cmd.Parameters.Add("@accno", SqlDbType.VarChar, 500).Value = accno
        ' The argument chtype fills the @checktype parameter, so the value lands in the checktype
        ' column.
        cmd.Parameters.Add("@checktype", SqlDbType.VarChar, 500).Value = chtype
        ' pid is an Integer sent as BigInt; the size 500 has no effect for that type.
        cmd.Parameters.Add("@pid", SqlDbType.BigInt, 500).Value = pid
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = fyear

        i = cmd.ExecuteNonQuery
        Return i
    End Function


    ''' <summary>
    ''' Updates the editable fields of every live row with this id whose chequestatus is 0, through
    ''' con.dupcon. Rows with chequestatus 1 or status 1 are left unchanged, and when nothing
    ''' qualifies the method returns 0, which callers can read as nothing changed.
    ''' </summary>
    Public Function modifybankdetailsusingid(ByVal id As String, ByVal pdate As Date, ByVal purpose As String, ByVal amount As Double, ByVal amounttype As String, ByVal chno As String, ByVal bankname As String, ByVal chdate As Date, ByVal cashstate As Integer, ByVal fyear As String) As Integer
        ' The WHERE clause matches by id, not slno, so the count returned equals the number of
        ' qualifying rows sharing that id, for example 2 when two live rows carry it.
        qry = "update bank_details set pdate=@pdate,purpose=@purpose,amount=@amount,amounttype=@amounttype,Chno=@Chno,Bankname=@Bankname,Chdate=@Chdate,cashstate=@cashstate,fina_year=@fina_year where id = @id and status=0 and chequestatus=0"
        ' Non-transactional; each call commits on its own once ExecuteNonQuery returns.
        Dim cmd As New SqlCommand(qry, con.dupcon)
        cmd.Parameters.Add("@pdate", SqlDbType.DateTime, 100).Value = pdate
        cmd.Parameters.Add("@purpose", SqlDbType.VarChar, 100).Value = purpose
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 100).Value = id
        cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        cmd.Parameters.Add("@amounttype", SqlDbType.VarChar, 100).Value = amounttype
        ' Cheque number and bank name are capped at 200 characters here, below the 500 the inserts
        ' allow, so longer values are cut on update.
        cmd.Parameters.Add("@Chno", SqlDbType.VarChar, 200).Value = chno
        cmd.Parameters.Add("@Bankname", SqlDbType.VarChar, 200).Value = bankname
        cmd.Parameters.Add("@Chdate", SqlDbType.DateTime, 100).Value = chdate
        ' cashstate is set, but checkstate, branch and accno are not touched by this statement.
        cmd.Parameters.Add("@cashstate", SqlDbType.Bit, 100).Value = cashstate
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = fyear
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        i = cmd.ExecuteNonQuery
        con.dupcon.Close()
        Return i
    End Function

    ''' <summary>
    ''' Sets up, sp, tax and fina_year on live ItemMaster rows with this id and returns how many
    ''' rows changed; it is the only method here that touches ItemMaster.
    ''' </summary>
    Public Function modifyitemmaster(ByVal id As String, ByVal up As Double, ByVal sp As Double, ByVal tax As Double, ByVal fyear As String) As Integer
        ' status=0 means rows of ItemMaster with status 1 are never changed; the count is 0 when
        ' no live row has this id.
        qry = "update ItemMaster set up=@up,sp=@sp,tax=@tax,fina_year=@fina_year  where id = @id and status=0 "
        Dim cmd As New SqlCommand(qry, con.dupcon)
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 100).Value = id
        cmd.Parameters.Add("@up", SqlDbType.Money, 100).Value = up
        cmd.Parameters.Add("@Sp", SqlDbType.Money, 100).Value = sp
        ' tax goes as float, so fractional rates such as 12.5 are kept, with no four-place limit
        ' as money has.
        cmd.Parameters.Add("@tax", SqlDbType.Float, 100).Value = tax
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = fyear
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        i = cmd.ExecuteNonQuery
        con.dupcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Returns "exist" when a live row with this id has the given chequestatus and an empty string
    ''' otherwise, reading through con.sqlcon.
    ''' </summary>
    Public Function duplication_orign_in_bank(ByVal id As String, ByVal chstate As Integer) As String
        Dim cmd As SqlCommand
        ' The query returns only the id column; the loop below compares it again against the
        ' argument.
        cmd = New SqlCommand("Select id from bank_details where id=@id and chequestatus=@chequestatus and status=0", con.sqlcon)

        cmd.Parameters.Add("@id", SqlDbType.VarChar, 200).Value = id
        ' chstate goes as a Bit, so 0 and 1 select the two chequestatus values.
        cmd.Parameters.Add("@chequestatus", SqlDbType.Bit, 200).Value = chstate
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If

        Dim dr As SqlDataReader
        dr = cmd.ExecuteReader
        Dim val As String
        val = ""
        ' Once a row matches, val stays "exist"; no later row can reset it to "".
        While dr.Read()
            If id = dr(0) Then
                val = "exist"
            End If
        End While
        dr.Close()
        con.sqlcon.Close()
        Return val
    End Function
    ''' <summary>
    ''' Same lookup as duplication_orign_in_bank inside the caller's transaction, so it also sees
    ''' rows that transaction has written but not yet committed.
    ''' </summary>
    Public Function duplication_dup_in_bank(ByVal id As String, ByVal chstate As Integer, con1 As SqlConnection, trans As SqlTransaction) As String
        Dim cmd As SqlCommand
        ' The caller's con1 must be open; this method closes only the reader and leaves con1 as it
        ' was.
        cmd = New SqlCommand("Select id from bank_details where id=@id and chequestatus=@chequestatus and status=0 ", con1, trans)
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 200).Value = id
        cmd.Parameters.Add("@chequestatus", SqlDbType.Bit, 200).Value = chstate

        Dim dr As SqlDataReader
        dr = cmd.ExecuteReader
        Dim val As String
        val = ""
        While dr.Read()
            If id = dr(0) Then
                val = "exist"
            End If
        End While
        dr.Close()
        Return val
    End Function

    ''' <summary>
    ''' Checks through con.sqlcon for a live row with this id and chequestatus 0, the rows the
    ''' chequestatus=0 updates are allowed to change; returns "exist" or "".
    ''' </summary>
    Public Function duplication_orign_in_bank_status(ByVal id As String) As String
        Dim cmd As SqlCommand

        ' chequestatus is fixed at 0 in the SQL rather than passed in, unlike
        ' duplication_orign_in_bank.
        cmd = New SqlCommand("Select id from bank_details where id=@id  and status=0 and chequestatus=0", con.sqlcon)
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 200).Value = id

        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        Dim dr As SqlDataReader
        dr = cmd.ExecuteReader
        Dim val As String
        val = ""
        While dr.Read()
            If id = dr(0) Then
                val = "exist"
            End If
        End While
        dr.Close()
        con.sqlcon.Close()
        Return val
    End Function
    ''' <summary>
    ''' Transactional form of duplication_orign_in_bank_status: same query and same "exist" or ""
    ''' result, run on con1 under trans.
    ''' </summary>
    Public Function duplication_dup_in_bank_status(ByVal id As String, con1 As SqlConnection, trans As SqlTransaction) As String
        Dim cmd As SqlCommand

        ' Nothing is opened or closed here; the reader is closed before return so the caller can
        ' keep using con1.
        cmd = New SqlCommand("Select id from bank_details where id=@id  and status=0 and chequestatus=0", con1, trans)
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 200).Value = id

        Dim dr As SqlDataReader
        dr = cmd.ExecuteReader
        Dim val As String
        val = ""
        While dr.Read()
            If id = dr(0) Then
                val = "exist"
            End If
        End While
        dr.Close()
        Return val
    End Function
    ''' <summary>
    ''' Looks through con.sqlcon for a live row with this id whose chequestatus is 1; "exist"
    ''' therefore marks an id whose rows the chequestatus=0 updates would skip.
    ''' </summary>
    Public Function duplication_orign_in_bank_sale(ByVal id As String) As String
        Dim cmd As SqlCommand

        ' status=0 also drops soft-deleted rows, so a deleted row with chequestatus 1 gives "".
        cmd = New SqlCommand("Select id from bank_details where id=@id and status=0 and chequestatus=1", con.sqlcon)
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 200).Value = id

        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        Dim dr As SqlDataReader
        dr = cmd.ExecuteReader
        Dim val As String
        val = ""
        While dr.Read()
            If id = dr(0) Then
                val = "exist"
            End If
        End While
        dr.Close()
        con.sqlcon.Close()
        Return val
    End Function
    ''' <summary>
    ''' Same chequestatus=1 lookup as duplication_orign_in_bank_sale, run on con.dupcon.
    ''' </summary>
    Public Function duplication_dup_in_bank_sale(ByVal id As String) As String
        Dim cmd As SqlCommand

        ' Opens con.dupcon only if closed and closes it before returning.
        cmd = New SqlCommand("Select id from bank_details where id=@id and status=0 and chequestatus=1", con.dupcon)
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 200).Value = id

        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim dr As SqlDataReader
        dr = cmd.ExecuteReader
        Dim val As String
        val = ""
        While dr.Read()
            If id = dr(0) Then
                val = "exist"
            End If
        End While
        dr.Close()
        con.dupcon.Close()
        Return val
    End Function
    ''' <summary>
    ''' Same query as duplication_orign_in_bank_status on con.sqlcon: "exist" for a live row with
    ''' chequestatus 0, "" otherwise.
    ''' </summary>
    Public Function duplication_orign_in_bank_sale_status(ByVal id As String) As String
        Dim cmd As SqlCommand

        ' The id parameter is capped at 200 characters, so a longer id is compared after being
        ' cut.
        cmd = New SqlCommand("Select id from bank_details where id=@id and status=0 and chequestatus=0 ", con.sqlcon)
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 200).Value = id

        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        Dim dr As SqlDataReader
        dr = cmd.ExecuteReader
        Dim val As String
        val = ""
        While dr.Read()
            If id = dr(0) Then
                val = "exist"
            End If
        End While
        dr.Close()
        con.sqlcon.Close()
        Return val
    End Function
    ''' <summary>
    ''' con.dupcon twin of duplication_orign_in_bank_sale_status with the same chequestatus=0 test.
    ''' </summary>
    Public Function duplication_dup_in_bank_sale_status(ByVal id As String) As String
        Dim cmd As SqlCommand

        ' Returns "exist" for any live chequestatus 0 row sharing this id, however many there are.
        cmd = New SqlCommand("Select id from bank_details where id=@id and status=0 and chequestatus=0 ", con.dupcon)
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 200).Value = id

        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim dr As SqlDataReader
        dr = cmd.ExecuteReader
        Dim val As String
        val = ""
        While dr.Read()
            If id = dr(0) Then
                val = "exist"
            End If
        End While
        dr.Close()
        con.dupcon.Close()
        Return val
    End Function
    ''' <summary>
    ''' Updates through con.sqlcon with the same status=0 and chequestatus=0 guard as
    ''' modifybankdetailsusingid, but also sets checkstate and leaves fina_year, branch and accno
    ''' untouched.
    ''' </summary>
    Public Function modifybankdetailsusingidordinary(ByVal id As String, ByVal pdate As Date, ByVal purpose As String, ByVal amount As Double, ByVal amounttype As String, ByVal chno As String, ByVal bankname As String, ByVal chdate As Date, ByVal checkstate As Integer, ByVal cashstate As Integer) As Integer
        ' Both checkstate and cashstate are written, so a row can be switched between the two
        ' flags in a single call.
        qry = "update bank_details set pdate=@pdate,purpose=@purpose,amount=@amount,amounttype=@amounttype,Chno=@Chno,Bankname=@Bankname,Chdate=@Chdate,checkstate=@checkstate,cashstate=@cashstate where id = @id and status=0 and chequestatus=0"
        Dim cmd As New SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@pdate", SqlDbType.DateTime, 100).Value = pdate
        cmd.Parameters.Add("@purpose", SqlDbType.VarChar, 100).Value = purpose
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 100).Value = id
        cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        cmd.Parameters.Add("@amounttype", SqlDbType.VarChar, 100).Value = amounttype
        cmd.Parameters.Add("@Chno", SqlDbType.VarChar, 100).Value = chno
        cmd.Parameters.Add("@Bankname", SqlDbType.VarChar, 200).Value = bankname
        cmd.Parameters.Add("@Chdate", SqlDbType.DateTime, 200).Value = chdate
        cmd.Parameters.Add("@checkstate", SqlDbType.Bit, 10).Value = checkstate
        cmd.Parameters.Add("@cashstate", SqlDbType.Bit, 10).Value = cashstate
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        i = cmd.ExecuteNonQuery
        con.sqlcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Transactional update that also writes branch, accno and fina_year. Its WHERE clause has no
    ''' chequestatus=0 test, so it changes every live row with this id whatever its chequestatus.
    ''' </summary>
    Public Function modifybankdetailsusingid_dup(ByVal id As String, ByVal pdate As Date, ByVal purpose As String, ByVal amount As Double, ByVal amounttype As String, ByVal chno As String, ByVal bankname As String, ByVal chdate As Date, ByVal checkstate As Integer, ByVal cashstate As Integer, ByVal branch As String, ByVal accno As String, ByVal fyear As String, con1 As SqlConnection, trans As SqlTransaction) As Integer
        ' Only status=0 guards the update here; soft-deleted rows remain untouched and the count
        ' counts live rows only.
        qry = "update bank_details set pdate=@pdate,purpose=@purpose,amount=@amount,amounttype=@amounttype,Chno=@Chno,Bankname=@Bankname,Chdate=@Chdate,checkstate=@checkstate,cashstate=@cashstate,branch=@branch,accno=@accno,fina_year=@fina_year where id = @id and status=0 "
        ' Runs under the caller's trans on con1, so the change is undone if the caller rolls back.
        Dim cmd As New SqlCommand(qry, con1, trans)
        cmd.Parameters.Add("@pdate", SqlDbType.DateTime, 100).Value = pdate
        cmd.Parameters.Add("@purpose", SqlDbType.VarChar, 100).Value = purpose
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 100).Value = id
        cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        cmd.Parameters.Add("@amounttype", SqlDbType.VarChar, 100).Value = amounttype
        cmd.Parameters.Add("@Chno", SqlDbType.VarChar, 100).Value = chno
        cmd.Parameters.Add("@Bankname", SqlDbType.VarChar, 200).Value = bankname
        cmd.Parameters.Add("@Chdate", SqlDbType.DateTime, 200).Value = chdate
        cmd.Parameters.Add("@checkstate", SqlDbType.Bit, 10).Value = checkstate
        cmd.Parameters.Add("@cashstate", SqlDbType.Bit, 10).Value = cashstate
        cmd.Parameters.Add("@branch", SqlDbType.VarChar, 200).Value = branch
        cmd.Parameters.Add("@accno", SqlDbType.VarChar, 200).Value = accno
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = fyear
        i = cmd.ExecuteNonQuery
        Return i
    End Function
    ''' <summary>
    ''' Same statement as insertdetailsordinary_dup1, but the last two parameters come as trans then
    ''' con1; positional callers must match this order.
    ''' </summary>
    Public Function insertdetailsordinary_dup(ByVal id As String, ByVal pdate As Date, ByVal purpose As String, ByVal amount As Double, ByVal amounttype As String, ByVal bank As String, ByVal chdate As Date, ByVal chno As String, ByVal type As Integer, ByVal state As String, ByVal cashstate As Integer, ByVal checkstate As Integer, ByVal branch As String, ByVal accno As String, ByVal checktype As String, ByVal pid As Integer, ByVal fyear As String, trans As SqlTransaction, con1 As SqlConnection) As Integer
        qry = "insert into bank_details(id,pdate,purpose,amount,amounttype,bankname,Chdate,Chno,Type,state,cashstate,checkstate,branch,accno,checktype,pid,fina_year)values(@id,@pdate,@purpose,@amount,@amounttype,@bankname,@Chdate,@Chno,@Type,@state,@cashstate,@checkstate,@branch,@accno,@checktype,@pid,@fina_year)"
        ' SqlCommand itself takes connection then transaction, whatever order the method's own
        ' parameters use.
        Dim cmd As New SqlCommand(qry, con1, trans)
        cmd.Parameters.Add("@pdate", SqlDbType.DateTime, 100).Value = pdate
        cmd.Parameters.Add("@purpose", SqlDbType.VarChar, 100).Value = purpose
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 100).Value = id
        cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        cmd.Parameters.Add("@amounttype", SqlDbType.VarChar, 100).Value = amounttype
        cmd.Parameters.Add("@Chdate", SqlDbType.DateTime, 100).Value = chdate
        cmd.Parameters.Add("@bankname", SqlDbType.VarChar, 500).Value = bank

        cmd.Parameters.Add("@Chno", SqlDbType.VarChar, 500).Value = chno

        cmd.Parameters.Add("@Type", SqlDbType.Bit, 10).Value = type
        cmd.Parameters.Add("@state", SqlDbType.VarChar, 500).Value = state
        cmd.Parameters.Add("@cashstate", SqlDbType.Bit, 10).Value = cashstate
        cmd.Parameters.Add("@checkstate", SqlDbType.Bit, 10).Value = checkstate
        cmd.Parameters.Add("@branch", SqlDbType.VarChar, 500).Value = branch
        cmd.Parameters.Add("@accno", SqlDbType.VarChar, 500).Value = accno
        cmd.Parameters.Add("@checktype", SqlDbType.VarChar, 500).Value = checktype
        cmd.Parameters.Add("@pid", SqlDbType.BigInt, 500).Value = pid
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = fyear
        i = cmd.ExecuteNonQuery
        Return i
    End Function
    ''' <summary>
    ''' Writes to other_expenses. pdate is sent as DateTime, so no culture format is involved.
    ''' </summary>
    Public Function insertotherexpenses(ByVal id As String, ByVal pdate As Date, ByVal purpose As String, ByVal amount As Double, ByVal amounttype As String) As Integer
        ' Writes only id, pdate, purpose, amount and amounttype; fina_year is not set here,
        ' although modifyotherexpensesdetails later writes it.
        qry = "insert into other_expenses(id,pdate,purpose,amount,amounttype)values(@id,@pdate,@purpose,@amount,@amounttype)"
        Dim cmd As New SqlCommand(qry, con.dupcon)
        cmd.Parameters.Add("@pdate", SqlDbType.DateTime, 100).Value = pdate
        cmd.Parameters.Add("@purpose", SqlDbType.VarChar, 100).Value = purpose
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 100).Value = id
        cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        cmd.Parameters.Add("@amounttype", SqlDbType.VarChar, 100).Value = amounttype

        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        i = cmd.ExecuteNonQuery
        con.dupcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Minimal insert with no id and no otherstatus.
    ''' </summary>
    Public Function insertdetailsduplicate(ByVal pdate As Date, ByVal purpose As String, ByVal amount As Double, ByVal amounttype As String, ByVal fyear As String) As Integer
        ' Because no id is supplied, the id-based lookups above will not match this row unless the
        ' table fills id itself; modifydetails and deletedetails reach rows by slno.
        qry = "insert into bank_details(pdate,purpose,amount,amounttype,fina_year)values(@pdate,@purpose,@amount,@amounttype,@fina_year)"
        Dim cmd As New SqlCommand(qry, con.dupcon)
        cmd.Parameters.Add("@pdate", SqlDbType.DateTime, 100).Value = pdate
        cmd.Parameters.Add("@purpose", SqlDbType.VarChar, 100).Value = purpose
        cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        cmd.Parameters.Add("@amounttype", SqlDbType.VarChar, 100).Value = amounttype
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = fyear
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        i = cmd.ExecuteNonQuery
        con.dupcon.Close()
        Return i
    End Function

    ''' <summary>
    ''' Like insertdetailsduplicate but also writes otherstatus as the literal 1, so every row from
    ''' this method carries otherstatus 1.
    ''' </summary>
    Public Function insertdetails1(ByVal pdate As Date, ByVal purpose As String, ByVal amount As Double, ByVal amounttype As String, ByVal fyear As String) As Integer
        ' otherstatus 1 is set in the SQL text, not by a parameter, so callers cannot choose a
        ' different value.
        qry = "insert into bank_details(pdate,purpose,amount,amounttype,otherstatus,fina_year)values(@pdate,@purpose,@amount,@amounttype,1,@fina_year)"
        Dim cmd As New SqlCommand(qry, con.dupcon)
        cmd.Parameters.Add("@pdate", SqlDbType.DateTime, 100).Value = pdate
        cmd.Parameters.Add("@purpose", SqlDbType.VarChar, 100).Value = purpose
        cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        cmd.Parameters.Add("@amounttype", SqlDbType.VarChar, 100).Value = amounttype
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = fyear
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        i = cmd.ExecuteNonQuery
        con.dupcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' con.sqlcon version of insertdetails1 without fina_year; otherstatus is again written as 1.
    ''' </summary>
    Public Function insertdetails1ordinary(ByVal pdate As Date, ByVal purpose As String, ByVal amount As Double, ByVal amounttype As String) As Integer
        qry = "insert into bank_details(pdate,purpose,amount,amounttype,otherstatus)values(@pdate,@purpose,@amount,@amounttype,1)"
        Dim cmd As New SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@pdate", SqlDbType.DateTime, 100).Value = pdate
        cmd.Parameters.Add("@purpose", SqlDbType.VarChar, 100).Value = purpose
        cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        cmd.Parameters.Add("@amounttype", SqlDbType.VarChar, 100).Value = amounttype

        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        i = cmd.ExecuteNonQuery
        con.sqlcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Updates date, purpose, amount, type and fina_year of the live row with this slno through
    ''' con.dupcon; it matches by slno, so it also reaches rows that have no id, and no chequestatus
    ''' test applies.
    ''' </summary>
    Public Function modifydetails(ByVal slno As Integer, ByVal pdate As Date, ByVal purpose As String, ByVal amount As Double, ByVal amounttype As String, ByVal fyear As String) As Integer
        ' At most the rows with that slno and status 0 are changed; a soft-deleted slno gives 0.
        qry = "update bank_details  set pdate=@pdate,purpose=@purpose,amount=@amount,amounttype=@amounttype,fina_year=@fina_year where slno=@slno and status=0"
        Dim cmd As New SqlCommand(qry, con.dupcon)
        cmd.Parameters.Add("@pdate", SqlDbType.DateTime, 100).Value = pdate
        cmd.Parameters.Add("@purpose", SqlDbType.VarChar, 100).Value = purpose
        cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        ' slno arrives as an Integer and goes as BigInt, the same way deletedetails binds it.
        cmd.Parameters.Add("@slno", SqlDbType.BigInt, 100).Value = slno
        cmd.Parameters.Add("@amounttype", SqlDbType.VarChar, 100).Value = amounttype
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = fyear
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        i = cmd.ExecuteNonQuery
        con.dupcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' con.sqlcon version of modifydetails that leaves fina_year unchanged.
    ''' </summary>
    Public Function modifydetailsordinary(ByVal slno As Integer, ByVal pdate As Date, ByVal purpose As String, ByVal amount As Double, ByVal amounttype As String) As Integer
        qry = "update bank_details  set pdate=@pdate,purpose=@purpose,amount=@amount,amounttype=@amounttype where slno=@slno and status=0"
        Dim cmd As New SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@pdate", SqlDbType.DateTime, 100).Value = pdate
        cmd.Parameters.Add("@purpose", SqlDbType.VarChar, 100).Value = purpose
        cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        cmd.Parameters.Add("@slno", SqlDbType.BigInt, 100).Value = slno
        cmd.Parameters.Add("@amounttype", SqlDbType.VarChar, 100).Value = amounttype

        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        i = cmd.ExecuteNonQuery
        con.sqlcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Updates date, amount, cheque number, bank name, cashstate and fina_year of live rows with
    ''' this id and chequestatus 0; purpose and cheque date keep their stored values.
    ''' </summary>
    Public Function modifybankdetails(ByVal id As String, ByVal pdate As Date, ByVal amount As Double, ByVal cno As String, ByVal bank As String, ByVal cashstate As Integer, ByVal fyear As String) As Integer
        ' Rows whose chequestatus is 1 are skipped, so the return is 0 when only such rows carry
        ' this id.
        qry = "update bank_details  set pdate=@pdate,amount=@amount,chno=@chno,bankname=@bankname,cashstate=@cashstate,fina_year=@fina_year where id=@id and status=0 and chequestatus=0"
        Dim cmd As New SqlCommand(qry, con.dupcon)
        cmd.Parameters.Add("@pdate", SqlDbType.DateTime, 100).Value = pdate
        cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 100).Value = id
        cmd.Parameters.Add("@chno", SqlDbType.VarChar, 500).Value = cno
        cmd.Parameters.Add("@bankname", SqlDbType.VarChar, 500).Value = bank
        cmd.Parameters.Add("@cashstate", SqlDbType.Bit, 100).Value = cashstate
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = fyear
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        i = cmd.ExecuteNonQuery
        con.dupcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' con.sqlcon version of modifybankdetails without fina_year, under the same status and
    ''' chequestatus guard.
    ''' </summary>
    Public Function modifybankdetailsordinary(ByVal id As String, ByVal pdate As Date, ByVal amount As Double, ByVal cno As String, ByVal bank As String, ByVal cashstate As Integer) As Integer
        qry = "update bank_details  set pdate=@pdate,amount=@amount,chno=@chno,bankname=@bankname,cashstate=@cashstate where id=@id and status=0 and chequestatus=0"
        Dim cmd As New SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@pdate", SqlDbType.DateTime, 100).Value = pdate
        cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 100).Value = id
        cmd.Parameters.Add("@chno", SqlDbType.VarChar, 500).Value = cno
        cmd.Parameters.Add("@bankname", SqlDbType.VarChar, 500).Value = bank
        ' The size 500 on this Bit parameter has no effect; only 0 or 1 is sent.
        cmd.Parameters.Add("@cashstate", SqlDbType.Bit, 500).Value = cashstate
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        i = cmd.ExecuteNonQuery
        con.sqlcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Updates only pdate, amount and fina_year of live other_expenses rows with this id and
    ''' returns the count, 0 when none is live.
    ''' </summary>
    Public Function modifyotherexpensesdetails(ByVal id As String, ByVal pdate As Date, ByVal amount As Double, ByVal fyear As String) As Integer
        ' purpose and amounttype in other_expenses are not touched by this update.
        qry = "update other_expenses  set pdate=@pdate,amount=@amount,fina_year=@fina_year where id=@id and status=0"
        Dim cmd As New SqlCommand(qry, con.dupcon)
        cmd.Parameters.Add("@pdate", SqlDbType.DateTime, 100).Value = pdate
        cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 100).Value = id
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = fyear
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        i = cmd.ExecuteNonQuery
        con.dupcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' con.sqlcon version of modifyotherexpensesdetails that leaves fina_year unchanged.
    ''' </summary>
    Public Function modifyotherexpensesdetailsordinary(ByVal id As String, ByVal pdate As Date, ByVal amount As Double) As Integer
        qry = "update other_expenses  set pdate=@pdate,amount=@amount where id=@id and status=0"
        Dim cmd As New SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@pdate", SqlDbType.DateTime, 100).Value = pdate
        cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 100).Value = id
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        i = cmd.ExecuteNonQuery
        con.sqlcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Returns 1 if any live bank_details row has this id and 0 otherwise; HasRows answers that
    ''' without reading a row.
    ''' </summary>
    Public Function checkinvoicenoexists(ByVal id As String) As Integer
        Dim val As Integer
        val = 0
        ' select * fetches every column, though only the presence of a row is used.
        qry = "select * from bank_details where id=@id and status=0"
        Dim cmd As New SqlCommand(qry, con.dupcon)
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 100).Value = id
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim dr As SqlDataReader
        dr = cmd.ExecuteReader
        If dr.HasRows Then
            val = 1
        Else
            val = 0
        End If
        dr.Close()
        con.dupcon.Close()
        Return val
    End Function
    ''' <summary>
    ''' Same existence test against other_expenses: 1 when a live row has this id, 0 otherwise.
    ''' </summary>
    Public Function checkinvoicenoexistsother(ByVal id As String) As Integer
        Dim val As Integer
        val = 0
        ' status=0 means a soft-deleted other_expenses row with this id reports 0.
        qry = "select * from other_expenses where id=@id and status=0"
        Dim cmd As New SqlCommand(qry, con.dupcon)
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 100).Value = id
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim dr As SqlDataReader
        dr = cmd.ExecuteReader
        If dr.HasRows Then
            val = 1
        Else
            val = 0
        End If
        dr.Close()
        con.dupcon.Close()
        Return val
    End Function
    ''' <summary>
    ''' Returns the next slno after the highest in bank_details. With no status filter, soft-deleted
    ''' rows count too: if the highest slno is 41 the result is 42, and for an empty table MAX
    ''' yields NULL and the result is 1.
    ''' </summary>
    Public Function fetchcode() As Integer
        qry = "select max(slno) from bank_details"
        Dim dr As SqlDataReader
        Dim cmd As New SqlCommand(qry, con.dupcon)
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim val As Object
        ' ExecuteScalar gives the single MAX value, or DBNull when the table has no rows.
        val = cmd.ExecuteScalar()
        If val Is DBNull.Value Then
            i = 1
        Else
            ' val is an Object holding the numeric MAX; adding 1 converts it, and storing the sum
            ' in the Integer field i narrows it.
            i = val + 1
        End If
        con.dupcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Builds a text id from the next slno on con.dupcon: a highest slno of 41 gives "T42", and an
    ''' empty table gives "T1".
    ''' </summary>
    Public Function id_dup() As String
        qry = "select max(slno) from bank_details"
        Dim dr As SqlDataReader
        Dim cmd As New SqlCommand(qry, con.dupcon)
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim val As Object
        ' The MAX covers soft-deleted rows as well, so deleting the newest row does not bring its
        ' number back.
        val = cmd.ExecuteScalar()
        If val Is DBNull.Value Then
            id_dup = "T" & 1
        Else
            ' + binds tighter than &, so val + 1 is computed first and then appended: with val 41
            ' this is "T" & 42, giving "T42", not "T411".
            id_dup = "T" & val + 1
        End If
        con.dupcon.Close()
        Return id_dup
    End Function
    ''' <summary>
    ''' Same "T" id as id_dup, but the MAX is read through con.sqlcon, so the number follows
    ''' whatever table that connection reaches.
    ''' </summary>
    Public Function id_origin() As String
        qry = "select max(slno) from bank_details"
        Dim dr As SqlDataReader
        Dim cmd As New SqlCommand(qry, con.sqlcon)
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        Dim val As Object
        val = cmd.ExecuteScalar()
        If val Is DBNull.Value Then
            id_origin = "T" & 1
        Else
            ' Same precedence as in id_dup: the addition happens before the concatenation.
            id_origin = "T" & val + 1
        End If
        con.sqlcon.Close()
        Return id_origin
    End Function
    ''' <summary>
    ''' Fills a DataTable with slno, pdate, purpose, amount and amounttype of live rows whose amount
    ''' is above zero, newest slno first, through con.dupcon; rows with a zero or negative amount
    ''' are left out.
    ''' </summary>
    Public Function loaddgv() As DataTable
        Dim da As SqlDataAdapter
        Dim dt As New DataTable
        ' ORDER BY slno desc puts the most recently inserted row at the top of the grid.
        qry = "select slno,pdate,purpose,amount,amounttype from bank_details where status=0 and amount >0 order by slno desc"
        ' Fill would open and close a closed connection on its own; opening it first just keeps it
        ' open until the Close below.
        da = New SqlDataAdapter(qry, con.dupcon)
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        da.Fill(dt)
        ' Rows(0) is read only when there are rows, so an empty result returns an empty table.
        If dt.Rows.Count > 0 AndAlso dt.Rows(0)(0) Is DBNull.Value Then
        End If
        con.dupcon.Close()
        Return dt
    End Function
    ''' <summary>
    ''' con.sqlcon version of loaddgv with the same columns, filters and order.
    ''' </summary>
    Public Function loaddgvordinary() As DataTable
        Dim da As SqlDataAdapter
        Dim dt As New DataTable
        qry = "select slno,pdate,purpose,amount,amounttype from bank_details where status=0 and amount >0 order by slno desc"
        da = New SqlDataAdapter(qry, con.sqlcon)
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        da.Fill(dt)
        ' Rows(0) is read only when there are rows, so an empty result returns an empty table.
        If dt.Rows.Count > 0 AndAlso dt.Rows(0)(0) Is DBNull.Value Then
        End If
        con.sqlcon.Close()
        Return dt
    End Function
    ''' <summary>
    ''' Checks through con.sqlcon whether any live row with checkstate 1 already holds this cheque
    ''' number at this bank, with no row excluded; returns 1 when one is found and 0 otherwise.
    ''' </summary>
    Public Function duplication_check_origin(ByVal chno As String, ByVal bank As String) As Integer
        Dim cmd As SqlCommand
        Dim dr As SqlDataReader
        Dim val As Integer
        Dim retval As Integer
        ' Without an id, pid or sid exclusion, the record being edited matches itself, so this
        ' check fits new entries.
        qry = "select chno,bankname from bank_details where status=0 and bankname=@bankname and chno=@chno and checkstate=1 "
        cmd = New SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@chno", SqlDbType.VarChar, 500).Value = chno
        cmd.Parameters.Add("@bankname", SqlDbType.VarChar, 500).Value = bank

        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        dr = cmd.ExecuteReader
        val = 0
        While dr.Read
            ' Here the "0" test runs before the comparison, so a row whose bankname is "0" returns
            ' 0 at once, before retval is set.
            If dr(1) = "0" Then
                dr.Close()
                con.sqlcon.Close()
                Exit Function
            End If
            ' As in the other checks, the last row read decides retval; no rows leaves the default
            ' 0.
            If chno = dr(0) And bank = dr(1) Then
                retval = 1
            Else
                retval = 0
            End If
        End While
        dr.Close()
        con.sqlcon.Close()
        Return retval
    End Function
    ''' <summary>
    ''' Checks through con.dupcon for a live row with checkstate 1 holding this cheque number and
    ''' bank; the last row read decides, 1 on a match and 0 when there are no rows. There is no "0"
    ''' early exit here.
    ''' </summary>
    Public Function duplication_check_dup11(ByVal chno As String, ByVal bank As String, ByVal sid As Integer) As Integer
        Dim cmd As SqlCommand
        Dim dr As SqlDataReader
        Dim val As Integer
        Dim retval As Integer
        qry = "select chno,bankname from bank_details where status=0 and bankname=@bankname and chno=@chno  and checkstate=1 "
        cmd = New SqlCommand(qry, con.dupcon)
        cmd.Parameters.Add("@chno", SqlDbType.VarChar, 500).Value = chno
        cmd.Parameters.Add("@bankname", SqlDbType.VarChar, 500).Value = bank
        cmd.Parameters.Add("@sid", SqlDbType.BigInt, 500).Value = sid
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        dr = cmd.ExecuteReader

        While dr.Read
            If chno = dr(0) And bank = dr(1) Then
                retval = 1
            Else
                retval = 0
            End If
        End While
        dr.Close()
        con.dupcon.Close()
        Return retval
    End Function
    ''' <summary>
    ''' Transactional check that ignores rows whose sid equals the given sid, so a record being
    ''' re-saved does not match itself; sid is a String sent as VarChar.
    ''' </summary>
    Public Function duplication_check_dup12(ByVal chno As String, ByVal bank As String, ByVal sid As String, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As Integer
        Dim cmd As SqlCommand
        Dim dr As SqlDataReader
        Dim val As Integer
        Dim retval As Integer
        ' sid <> @sid also drops rows whose sid is NULL, since a comparison with NULL is never
        ' true.
        qry = "select chno,bankname from bank_details where status=0 and bankname=@bankname and chno=@chno and sid<>@sid  and checkstate=1 "
        cmd = New SqlCommand(qry, con1, trans)
        cmd.Parameters.Add("@chno", SqlDbType.VarChar, 500).Value = chno
        cmd.Parameters.Add("@bankname", SqlDbType.VarChar, 500).Value = bank
        cmd.Parameters.Add("@sid", SqlDbType.VarChar, 500).Value = sid
        dr = cmd.ExecuteReader

        While dr.Read
            If chno = dr(0) And bank = dr(1) Then
                retval = 1
            Else
                retval = 0
            End If
        End While
        dr.Close()
        Return retval
    End Function
    ''' <summary>
    ''' Transactional check with no row excluded that also returns 0 at once when a row's bankname
    ''' is "0", like duplication_check_origin.
    ''' </summary>
    Public Function duplication_check_dup_sales(ByVal chno As String, ByVal bank As String, con1 As SqlConnection, trans As SqlTransaction) As Integer
        Dim cmd As SqlCommand
        Dim dr As SqlDataReader
        Dim val As Integer
        Dim retval As Integer
        ' The query runs on con1 under trans, so a cheque written earlier in the same transaction
        ' counts as a duplicate.
        qry = "select chno,bankname from bank_details where status=0 and bankname=@bankname and chno=@chno  and checkstate=1 "
        cmd = New SqlCommand(qry, con1, trans)
        cmd.Parameters.Add("@chno", SqlDbType.VarChar, 500).Value = chno
        cmd.Parameters.Add("@bankname", SqlDbType.VarChar, 500).Value = bank

        dr = cmd.ExecuteReader

        While dr.Read
            If dr(1) = "0" Then
                dr.Close()
                Exit Function
            End If
            If chno = dr(0) And bank = dr(1) Then
                retval = 1
            Else
                retval = 0
            End If
        End While
        dr.Close()
        Return retval
    End Function
    ''' <summary>
    ''' Like duplication_check_origin22 but without the "0" early exit: rows whose pid equals the
    ''' given pid are ignored, on con.dupcon.
    ''' </summary>
    Public Function duplication_check_origin2(ByVal chno As String, ByVal bank As String, ByVal pid As String) As Integer
        Dim cmd As SqlCommand
        Dim dr As SqlDataReader
        Dim val As Integer
        Dim retval As Integer
        ' pid <> @pid also drops rows whose pid is NULL, since a comparison with NULL is never
        ' true.
        qry = "select chno,bankname from bank_details where status=0 and bankname=@bankname and chno=@chno and pid<> @pid and checkstate=1 "
        cmd = New SqlCommand(qry, con.dupcon)
        cmd.Parameters.Add("@chno", SqlDbType.VarChar, 500).Value = chno
        cmd.Parameters.Add("@bankname", SqlDbType.VarChar, 500).Value = bank

        cmd.Parameters.Add("@pid", SqlDbType.VarChar, 500).Value = pid
        If con.dupcon.State = 0 Then
            con.dupcon.Open()
        End If
        dr = cmd.ExecuteReader
        val = 0
        While dr.Read
            If chno = dr(0) And bank = dr(1) Then
                retval = 1
            Else
                retval = 0
            End If
        End While
        dr.Close()
        con.dupcon.Close()

        Return retval
    End Function
    ''' <summary>
    ''' Transactional form of duplication_check_origin2: the same pid exclusion, run on the caller's
    ''' con1 under trans.
    ''' </summary>
    Public Function duplication_check_origin3(ByVal chno As String, ByVal bank As String, ByVal pid As String, con1 As SqlConnection, trans As SqlTransaction) As Integer
        Dim cmd As SqlCommand
        Dim dr As SqlDataReader
        Dim val As Integer
        Dim retval As Integer
        qry = "select chno,bankname from bank_details where status=0 and bankname=@bankname and chno=@chno and pid<> @pid and checkstate=1 "
        cmd = New SqlCommand(qry, con1, trans)
        cmd.Parameters.Add("@chno", SqlDbType.VarChar, 500).Value = chno
        cmd.Parameters.Add("@bankname", SqlDbType.VarChar, 500).Value = bank

        cmd.Parameters.Add("@pid", SqlDbType.VarChar, 500).Value = pid
       
        ' The reader is closed before return; con1 stays open for the caller.
        dr = cmd.ExecuteReader

        While dr.Read
            If chno = dr(0) And bank = dr(1) Then
                retval = 1
            Else
                retval = 0
            End If
        End While
        dr.Close()

        Return retval
    End Function

    Public Function duplication_check_origin4(ByVal chno As String, ByVal bank As String, ByVal pid As String) As Integer
        Dim cmd As SqlCommand
        Dim dr As SqlDataReader
        Dim val As Integer
        Dim retval As Integer
        qry = "select chno,bankname from bank_details where status=0 and bankname=@bankname and chno=@chno and sid<> @sid and checkstate=1 "
        cmd = New SqlCommand(qry, con.dupcon)
        cmd.Parameters.Add("@chno", SqlDbType.VarChar, 500).Value = chno
        cmd.Parameters.Add("@bankname", SqlDbType.VarChar, 500).Value = bank

        ' The value bound here comes from the argument named pid.
        cmd.Parameters.Add("@sid", SqlDbType.VarChar, 500).Value = pid
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        dr = cmd.ExecuteReader
        val = 0
        While dr.Read
            If chno = dr(0) And bank = dr(1) Then
                retval = 1
            Else
                retval = 0
            End If
        End While
        dr.Close()
        con.dupcon.Close()
        Return retval
    End Function
    ''' <summary>
    ''' String check on con.dupcon that ignores rows with this pid: it returns "" when no row is
    ''' found, otherwise "Exist" or "Not Exist" from the last row read. A caller should test for
    ''' "Exist" rather than for a non-empty string.
    ''' </summary>
    Public Function duplication_check_dup(ByVal chno As String, ByVal bank As String, ByVal pid As Integer) As String
        Dim cmd As SqlCommand
        Dim dr As SqlDataReader
        Dim retval As String
        retval = ""
        qry = "select chno,bankname from bank_details where status=0 and bankname=@bankname and chno=@chno and pid<>@pid and checkstate=1"
        cmd = New SqlCommand(qry, con.dupcon)
        cmd.Parameters.Add("@chno", SqlDbType.VarChar, 500).Value = chno
        cmd.Parameters.Add("@bankname", SqlDbType.VarChar, 500).Value = bank
        ' pid is bound as BigInt here, while the origin variants send pid as VarChar.
        cmd.Parameters.Add("@pid", SqlDbType.BigInt, 500).Value = pid
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If

        dr = cmd.ExecuteReader


        ' Each row overwrites retval, so for rows that all match it ends as "Exist".
        While dr.Read
            If chno = dr(0) And bank = dr(1) Then
                retval = "Exist"
            Else
                retval = "Not Exist"
            End If
        End While
        dr.Close()
        con.dupcon.Close()
        Return retval
    End Function
    ''' <summary>
    ''' Same as duplication_check_dup, but the pid argument is compared with the sid column, so rows
    ''' with that sid are ignored.
    ''' </summary>
    Public Function duplication_check_dup1(ByVal chno As String, ByVal bank As String, ByVal pid As Integer) As String
        Dim cmd As SqlCommand
        Dim dr As SqlDataReader
        Dim retval As String
        retval = ""
        qry = "select chno,bankname from bank_details where status=0 and bankname=@bankname and chno=@chno and sid<>@sid and checkstate=1"
        cmd = New SqlCommand(qry, con.dupcon)
        cmd.Parameters.Add("@chno", SqlDbType.VarChar, 500).Value = chno
        cmd.Parameters.Add("@bankname", SqlDbType.VarChar, 500).Value = bank
        ' The argument named pid fills the @sid parameter as BigInt.
        cmd.Parameters.Add("@sid", SqlDbType.BigInt, 500).Value = pid
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If

        dr = cmd.ExecuteReader


        While dr.Read
            If chno = dr(0) And bank = dr(1) Then
                retval = "Exist"
            Else
                retval = "Not Exist"
            End If
        End While
        dr.Close()
        con.dupcon.Close()
        Return retval
    End Function
    ''' <summary>
    ''' Returns "Exist" once any live row with checkstate 1 matches both cheque number and bank, and
    ''' "" otherwise; no row is excluded.
    ''' </summary>
    Public Function check_pass_not(ByVal chno As String, ByVal bank As String) As String
        Dim cmd As SqlCommand
        Dim dr As SqlDataReader
        Dim retval As String
        retval = ""
        qry = "select chno,bankname from bank_details where status=0 and bankname=@bankname and chno=@chno and checkstate=1 "
        cmd = New SqlCommand(qry, con.dupcon)
        cmd.Parameters.Add("@chno", SqlDbType.VarChar, 500).Value = chno
        cmd.Parameters.Add("@bankname", SqlDbType.VarChar, 500).Value = bank

        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If

        dr = cmd.ExecuteReader


        ' The empty Else means a later non-matching row cannot clear an earlier "Exist".
        While dr.Read
            If chno = dr(0) And bank = dr(1) Then
                retval = "Exist"
            Else

            End If
        End While
        dr.Close()
        con.dupcon.Close()
        Return retval
    End Function
    ''' <summary>
    ''' Like loaddgv but limited to pdate between fromdate and todate. BETWEEN includes both ends,
    ''' so a todate at midnight leaves out entries later that same day.
    ''' </summary>
    Public Function loaddgvbtdate(ByVal fromdate As DateTime, ByVal todate As DateTime) As DataTable
        Dim da As SqlDataAdapter
        Dim dt As New DataTable
        ' The dates bind as DateTime parameters, so no text date format is involved in the range
        ' test.
        qry = "select slno,pdate,purpose,amount,amounttype from bank_details where status=0 and (pdate between @fromdate and @todate) and amount >0 order by slno desc"
        da = New SqlDataAdapter(qry, con.dupcon)
        da.SelectCommand.Parameters.Add("@fromdate", SqlDbType.DateTime, 100).Value = fromdate
        da.SelectCommand.Parameters.Add("@todate", SqlDbType.DateTime, 100).Value = todate
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        da.Fill(dt)
        ' Rows(0) is read only when there are rows, so an empty result returns an empty table.
        If dt.Rows.Count > 0 AndAlso dt.Rows(0)(0) Is DBNull.Value Then

        End If
        con.dupcon.Close()
        Return dt
    End Function
    ''' <summary>
    ''' con.sqlcon version of loaddgvbtdate with the same range, filters and order.
    ''' </summary>
    Public Function loaddgvbtdateordinary(ByVal fromdate As DateTime, ByVal todate As DateTime) As DataTable
        Dim da As SqlDataAdapter
        Dim dt As New DataTable
        qry = "select slno,pdate,purpose,amount,amounttype from bank_details where status=0 and (pdate between @fromdate and @todate) and amount >0 order by slno desc"
        da = New SqlDataAdapter(qry, con.sqlcon)
        da.SelectCommand.Parameters.Add("@fromdate", SqlDbType.DateTime, 100).Value = fromdate
        da.SelectCommand.Parameters.Add("@todate", SqlDbType.DateTime, 100).Value = todate
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        da.Fill(dt)
        ' Rows(0) is read only when there are rows, so an empty result returns an empty table.
        If dt.Rows.Count > 0 AndAlso dt.Rows(0)(0) Is DBNull.Value Then

        End If
        con.sqlcon.Close()
        Return dt
    End Function
    ''' <summary>
    ''' Date-range grid query narrowed by a LIKE on purpose, through con.dupcon. The purpose text is
    ''' the whole pattern, so the caller adds any % wildcards: "rent%" finds purposes starting with
    ''' rent, while "rent" finds only exact matches.
    ''' </summary>
    Public Function loaddgvbysearch(ByVal purpose As String, ByVal fromdate As DateTime, ByVal todate As DateTime) As DataTable

        Dim dt As New DataTable
        Try
            qry = "select slno,pdate,purpose,amount,amounttype from bank_details where status=0 and (pdate between @fromdate and @todate) and purpose like @purpose and amount>0 order by slno desc"

            Dim da As New SqlDataAdapter(qry, con.dupcon)
            da.SelectCommand.Parameters.Add("@fromdate", SqlDbType.DateTime, 100).Value = fromdate
            da.SelectCommand.Parameters.Add("@todate", SqlDbType.DateTime, 100).Value = todate
            ' The VarChar size 100 cuts a longer pattern to its first 100 characters before it
            ' reaches LIKE.
            da.SelectCommand.Parameters.Add("@purpose", SqlDbType.VarChar, 100).Value = purpose

            If con.dupcon.State = ConnectionState.Closed Then
                con.dupcon.Open()
            End If
            da.Fill(dt)
            ' On an empty result Rows(0) throws IndexOutOfRangeException, which the Catch
            ' swallows, so the caller gets the empty table back.
            If dt.Rows(0)(0) Is DBNull.Value Then

            End If
            con.dupcon.Close()
        Catch ex As IndexOutOfRangeException

        End Try

        Return dt
    End Function
    ''' <summary>
    ''' Returns live rows with a positive amount inside the date range, newest slno first, through
    ''' con.dupcon; rows are filtered by the dates and amount alone.
    ''' </summary>
    Public Function loaddgvbycurrentrecord(ByVal purpose As String, ByVal fromdate As DateTime, ByVal todate As DateTime) As DataTable

        Dim dt As New DataTable
        Try
            qry = "select slno,pdate,purpose,amount,amounttype from bank_details where status=0 and (pdate between @fromdate and @todate) and amount>0 order by slno desc"

            Dim da As New SqlDataAdapter(qry, con.dupcon)
            da.SelectCommand.Parameters.Add("@fromdate", SqlDbType.DateTime, 100).Value = fromdate
            da.SelectCommand.Parameters.Add("@todate", SqlDbType.DateTime, 100).Value = todate
            da.SelectCommand.Parameters.Add("@purpose", SqlDbType.VarChar, 100).Value = purpose

            If con.dupcon.State = ConnectionState.Closed Then
                con.dupcon.Open()
            End If
            da.Fill(dt)
            ' Same empty-result path as loaddgvbysearch: the IndexOutOfRangeException is caught
            ' and the empty table is returned.
            If dt.Rows(0)(0) Is DBNull.Value Then

            End If
            con.dupcon.Close()
        Catch ex As IndexOutOfRangeException

        End Try

        Return dt
    End Function
    ''' <summary>
    ''' con.sqlcon version of loaddgvbysearch, with the same LIKE pattern rule and the same
    ''' empty-result handling.
    ''' </summary>
    Public Function loaddgvbysearchordinary(ByVal purpose As String, ByVal fromdate As DateTime, ByVal todate As DateTime) As DataTable

        Dim dt As New DataTable
        Try
            qry = "select slno,pdate,purpose,amount,amounttype from bank_details where status=0 and (pdate between @fromdate and @todate) and purpose like @purpose and amount>0 order by slno desc"

            Dim da As New SqlDataAdapter(qry, con.sqlcon)
            da.SelectCommand.Parameters.Add("@fromdate", SqlDbType.DateTime, 100).Value = fromdate
            da.SelectCommand.Parameters.Add("@todate", SqlDbType.DateTime, 100).Value = todate
            da.SelectCommand.Parameters.Add("@purpose", SqlDbType.VarChar, 100).Value = purpose

            If con.sqlcon.State = ConnectionState.Closed Then
                con.sqlcon.Open()
            End If
            da.Fill(dt)
            ' An empty table throws here and the Catch returns it as it is.
            If dt.Rows(0)(0) Is DBNull.Value Then

            End If
            con.sqlcon.Close()
        Catch ex As IndexOutOfRangeException

        End Try

        Return dt
    End Function
    ''' <summary>
    ''' con.sqlcon version of loaddgvbycurrentrecord, filtering by the date range and a positive
    ''' amount.
    ''' </summary>
    Public Function loaddgvbycurrentrecordordinary(ByVal purpose As String, ByVal fromdate As DateTime, ByVal todate As DateTime) As DataTable

        Dim dt As New DataTable
        Try
            qry = "select slno,pdate,purpose,amount,amounttype from bank_details where status=0 and (pdate between @fromdate and @todate) and  amount>0 order by slno desc"

            Dim da As New SqlDataAdapter(qry, con.sqlcon)
            da.SelectCommand.Parameters.Add("@fromdate", SqlDbType.DateTime, 100).Value = fromdate
            da.SelectCommand.Parameters.Add("@todate", SqlDbType.DateTime, 100).Value = todate
            da.SelectCommand.Parameters.Add("@purpose", SqlDbType.VarChar, 100).Value = purpose

            If con.sqlcon.State = ConnectionState.Closed Then
                con.sqlcon.Open()
            End If
            da.Fill(dt)
            ' An empty table throws at Rows(0); the exception is caught and the empty table
            ' returned.
            If dt.Rows(0)(0) Is DBNull.Value Then

            End If
            con.sqlcon.Close()
        Catch ex As IndexOutOfRangeException

        End Try

        Return dt
    End Function
    ''' <summary>
    ''' Collects each distinct purpose in bank_details, soft-deleted rows included, into a string
    ''' collection for autocomplete, through con.dupcon.
    ''' </summary>
    Public Function autocompletesearch() As AutoCompleteStringCollection
        Dim ac As New AutoCompleteStringCollection
        ' DISTINCT returns each purpose once, so the list has no repeats.
        qry = "select distinct(purpose) from bank_details"
        Dim cmd As New SqlCommand(qry, con.dupcon)
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim dr As SqlDataReader
        dr = cmd.ExecuteReader
        While dr.Read()
            ' Each value is converted to a String as it is added.
            ac.Add(dr(0))
        End While
        dr.Close()
        con.dupcon.Close()
        Return ac
    End Function
    ''' <summary>
    ''' con.sqlcon version of autocompletesearch with the same distinct purposes.
    ''' </summary>
    Public Function autocompletesearchordinary() As AutoCompleteStringCollection
        Dim ac As New AutoCompleteStringCollection
        qry = "select distinct(purpose) from bank_details"
        Dim cmd As New SqlCommand(qry, con.sqlcon)
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        Dim dr As SqlDataReader
        dr = cmd.ExecuteReader
        While dr.Read()
            ac.Add(dr(0))
        End While
        dr.Close()
        con.sqlcon.Close()
        Return ac
    End Function
    ''' <summary>
    ''' Soft delete: sets status to 1 for the row with this slno, which hides it from every status=0
    ''' query above. It returns 1 the first time and 0 on a repeat, because the row no longer has
    ''' status 0.
    ''' </summary>
    Public Function deletedetails(ByVal slno As Integer) As Integer
        ' The row stays in the table, so MAX(slno) in fetchcode and the id builders still counts
        ' it.
        qry = "update bank_details  set status=1 where slno=@slno and status=0"
        Dim cmd As New SqlCommand(qry, con.dupcon)
        cmd.Parameters.Add("@slno", SqlDbType.BigInt, 100).Value = slno
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        i = cmd.ExecuteNonQuery
        con.dupcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' con.sqlcon version of deletedetails with the same soft delete and the same 1-then-0 return.
    ''' </summary>
    Public Function deletedetailsordinary(ByVal slno As Integer) As Integer
        qry = "update bank_details  set status=1 where slno=@slno and status=0"
        Dim cmd As New SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@slno", SqlDbType.BigInt, 100).Value = slno
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        i = cmd.ExecuteNonQuery
        con.sqlcon.Close()
        Return i
    End Function

    
    ''' <summary>
    ''' Totals in code the amounts of live rows whose amounttype is exactly "Debit". For rows Debit
    ''' 100, Credit 40 and Debit 25.5 the result is 125.5.
    ''' </summary>
    Public Function fetchdebitamount() As Double
        Dim cmd As SqlCommand
        Dim total As Double = 0.0
        ' Every live row is read, and the filtering by type happens in the loop rather than in
        ' SQL.
        qry = "select amounttype,amount from bank_details where status=0"
        cmd = New SqlCommand(qry, con.dupcon)
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim dr As SqlDataReader
        dr = cmd.ExecuteReader
        While dr.Read()
            If dr(0).ToString = "Debit" Then
                ' dr(1) is an Object; adding it to the Double converts the money value.
                total = total + dr(1)
            End If
        End While
        dr.Close()
        con.dupcon.Close()

        Return total

    End Function
    ''' <summary>
    ''' Sums live "Expense" amounts while leaving out one slno, such as the entry being edited. When
    ''' nothing matches, SUM still returns one row holding NULL, and the total stays 0.
    ''' </summary>
    Public Function fetchdebitamountduplicatewithoutslno(ByVal slno As Integer) As Double
        Dim cmd As SqlCommand
        Dim total As Double = 0.0
        ' SUM runs on the server, so only one value comes back however many rows match.
        qry = "select sum(amount) from bank_details  where status=0 and amounttype=@type and slno<>@slno"

        cmd = New SqlCommand(qry, con.dupcon)
        cmd.Parameters.Add("@type", SqlDbType.VarChar, 100).Value = "Expense"
        ' slno is bound as VarChar, so SQL Server converts it for the comparison with the slno
        ' column.
        cmd.Parameters.Add("@slno", SqlDbType.VarChar, 100).Value = slno
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim dr As SqlDataReader
        dr = cmd.ExecuteReader
        While dr.Read()
            ' Only the one SUM row is read; with Expense rows of 200 and 50 besides the excluded
            ' slno, total becomes 250.
            If dr(0) IsNot DBNull.Value Then total = CDbl(dr(0))
        End While
        dr.Close()
        con.dupcon.Close()

        Return total

    End Function

    ''' <summary>
    ''' Sums live rows whose amounttype is "Expense" with SQL SUM through con.dupcon, returning 0.0
    ''' when there are none.
    ''' </summary>
    Public Function fetchdebitamountduplicate() As Double
        Dim cmd As SqlCommand
        Dim total As Double = 0.0
        qry = "select sum(amount) from bank_details  where status=0 and amounttype=@type"

        cmd = New SqlCommand(qry, con.dupcon)
        cmd.Parameters.Add("@type", SqlDbType.VarChar, 100).Value = "Expense"
        Dim dr As SqlDataReader
        Try
            If con.dupcon.State = ConnectionState.Closed Then
                con.dupcon.Open()
            End If
            dr = cmd.ExecuteReader
            While dr.Read()
                ' With no Expense rows SUM returns NULL, CDbl of DBNull throws
                ' InvalidCastException, and the Catch turns that into 0.
                total = CDbl(dr(0))
            End While
            dr.Close()
            con.dupcon.Close()
        Catch ex As Exception
            total = 0.0
            ' The throw leaves the reader open; closing the connection closes it too.
            con.dupcon.Close()
        End Try
        Return total
    End Function
    ''' <summary>
    ''' Counterpart of fetchdebitamount for rows whose amounttype is exactly "Credit"; rows of
    ''' Credit 40 and Credit 60 give 100.
    ''' </summary>
    Public Function fetchcreditamount() As Double
        Dim cmd As SqlCommand
        Dim total As Double = 0.0
        qry = "select amounttype,amount from bank_details where status=0"
        cmd = New SqlCommand(qry, con.dupcon)

        Dim dr As SqlDataReader
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        dr = cmd.ExecuteReader
        While dr.Read()
            ' ToString turns the type into text before the comparison with "Credit".
            If dr(0).ToString = "Credit" Then
                total = total + dr(1)
            End If
        End While
        dr.Close()
        con.dupcon.Close()
        Return total

    End Function
    ''' <summary>
    ''' Sums live "Income" rows through con.dupcon; when none match, the NULL from SUM ends in the
    ''' Catch with 0, as in fetchdebitamountduplicate.
    ''' </summary>
    Public Function fetchcreditamountduplicate() As Double
        Dim cmd As SqlCommand
        Dim total As Double = 0.0
        qry = "select sum(amount) from bank_details  where status=0 and amounttype=@type"
        cmd = New SqlCommand(qry, con.dupcon)
        cmd.Parameters.Add("@type", SqlDbType.VarChar, 100).Value = "Income"
        Dim dr As SqlDataReader
        Try
            If con.dupcon.State = ConnectionState.Closed Then
                con.dupcon.Open()
            End If
            dr = cmd.ExecuteReader
            While dr.Read()
                ' Only one SUM row exists, so the loop assigns total at most once.
                total = CDbl(dr(0))
            End While
            dr.Close()
            con.dupcon.Close()
        Catch ex As Exception
            total = 0.0
            ' The throw leaves the reader open; closing the connection closes it too.
            con.dupcon.Close()
        End Try

        Return total
    End Function
    ''' <summary>
    ''' Reads otherstatus from the live other_expenses row with this slno. With several rows the
    ''' last one read wins, and with none the result is 0; any exception also ends with 0, the
    ''' Integer default returned by Exit Function.
    ''' </summary>
    Public Function selectidfromoe(ByVal slno As Integer) As Integer
        Dim val As Integer
        Dim valstate As Integer
        Dim cmd As SqlCommand
        Dim dr As SqlDataReader
        Try
            ' slno is bound as BigInt, as in the other slno-based statements.
            qry = "select otherstatus from other_expenses where slno=@slno and status=0"
            cmd = New SqlCommand(qry, con.dupcon)
            cmd.Parameters.Add("@slno", SqlDbType.BigInt, 100).Value = slno
            If con.dupcon.State = ConnectionState.Closed Then
                con.dupcon.Open()
            End If
            dr = cmd.ExecuteReader
            While dr.Read()
                ' dr(0) is converted to Integer on assignment; a NULL otherstatus would throw and
                ' land in the Catch.
                valstate = dr(0)
            End While
            dr.Close()
            con.dupcon.Close()
            Return valstate
        Catch ex As Exception
            Exit Function
        End Try


    End Function
End Class
