Imports System.Data.SqlClient
''' <summary>
''' Mango parties: lease parties (LEASE 1, named with their period, e.g. "SHOP(2020-2024)") and
''' plain parties (LEASE 0), kept in PARTYMASTER. The public fields hold the party being saved.
''' A lease's amount is also a purchase account row of the party (MANGOLEASE 'LEASE', pno "LE"
''' and the party id), which the mango purchase reads as the lease balance.
''' </summary>
Public Class PartyMaster
    Dim con As New connection
    Public pid As String
    Public name As String
    Public address As String
    Public mob As String
    Public remarks As String
    Public LeaseAmts As Double
    Public LeaseOrNot As Boolean
    Public entrydate As Date
    Public NoOfYears As Integer

    ''' <summary>
    ''' The parties of one kind: PID, PARTYNAME, PARTYADDRESS, MOBILE, REMARKS, LEASEAMT, EXPDATE,
    ''' NoOfYears.
    ''' </summary>
    Public Function GetMasterRecord(ByVal lease As Boolean) As DataTable
        Return fill("select PID,PARTYNAME,PARTYADDRESS,MOBILE,REMARKS,LEASEAMT,EXPDATE,NoOfYears from PARTYMASTER where status=0 and LEASE=@lease order by PARTYNAME", lease)
    End Function

    ''' <summary>
    ''' The parties of one kind with the advance paid to each (ADVANCE, from PARTYADVANCE).
    ''' </summary>
    Public Function GetMasterRecordwithJoin(ByVal lease As Boolean) As DataTable
        Return fill("select m.PID,m.PARTYNAME,m.PARTYADDRESS,m.MOBILE,m.LEASEAMT,m.EXPDATE,m.NoOfYears,isnull(sum(a.ADVANCEAMT),0) as ADVANCE " & _
                    "from PARTYMASTER m left join PARTYADVANCE a on a.PARTYNAME=m.PARTYNAME and a.status=0 where m.status=0 and m.LEASE=@lease " & _
                    "group by m.PID,m.PARTYNAME,m.PARTYADDRESS,m.MOBILE,m.LEASEAMT,m.EXPDATE,m.NoOfYears order by m.PARTYNAME", lease)
    End Function

    Private Function fill(ByVal sql As String, ByVal lease As Boolean) As DataTable
        Dim dt As New DataTable
        Dim da As New SqlDataAdapter(sql, con.dupcon)
        da.SelectCommand.Parameters.Add("@lease", SqlDbType.Bit).Value = lease
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        da.Fill(dt)
        con.dupcon.Close()
        Return dt
    End Function

    ''' <summary>
    ''' True when no party has this name yet.
    ''' </summary>
    Public Function CheckDuplicate(ByVal partyname As String) As Boolean
        Dim cmd As New SqlCommand("select count(*) from PARTYMASTER where PARTYNAME=@PARTYNAME and status=0", con.dupcon)
        cmd.Parameters.Add("@PARTYNAME", SqlDbType.VarChar, 500).Value = partyname
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim n As Integer = cmd.ExecuteScalar
        con.dupcon.Close()
        Return n = 0
    End Function

    ''' <summary>
    ''' The id of the next party: one above the highest.
    ''' </summary>
    Public Function fetchpayNo() As String
        Dim cmd As New SqlCommand("select isnull(max(cast(PID as int)),0)+1 from PARTYMASTER", con.dupcon)
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim n As Integer = cmd.ExecuteScalar
        con.dupcon.Close()
        Return n
    End Function

    ''' <summary>
    ''' Years for the period boxes: with past True the count years up to this one, otherwise this
    ''' year and the count years after it.
    ''' </summary>
    Public Function getListOfYears(ByVal count As Integer, ByVal past As Boolean) As List(Of Integer)
        Dim years As New List(Of Integer)
        Dim y As Integer = Date.Today.Year
        If past Then
            For k As Integer = y - count To y
                years.Add(k)
            Next
        Else
            For k As Integer = y To y + count
                years.Add(k)
            Next
        End If
        Return years
    End Function

    ''' <summary>
    ''' The number of years of a period, e.g. 2020 to 2024 gives 4.
    ''' </summary>
    Public Function getYearDiff(ByVal fromyear As Integer, ByVal toyear As Integer) As Integer
        Return toyear - fromyear
    End Function

    ''' <summary>
    ''' Saves, modifies or deletes (status 1) the party held in the fields, with a lease's
    ''' purchase account row, in one transaction. Returns the party rows written.
    ''' </summary>
    Public Function CreateLeaseParty(ByVal lease As Boolean, ByVal mode As String) As Integer
        Dim con1 As New SqlConnection(con.dupconstr)
        con1.Open()
        Dim trans As SqlTransaction = con1.BeginTransaction
        Try
            Dim q, qa As String
            If mode = "Save" Then
                q = "insert into PARTYMASTER(PID,PARTYNAME,PARTYADDRESS,MOBILE,REMARKS,LEASEAMT,EXPDATE,NoOfYears,LEASE,status)values(@PID,@PARTYNAME,@PARTYADDRESS,@MOBILE,@REMARKS,@LEASEAMT,@EXPDATE,@NoOfYears,@LEASE,0)"
                qa = "insert into PURCHASEACCOUNTS(pno,DOP,Dealer,ActualAmt,PaidAmt,BalAmt,mangolease,particulers,status)values(@pno,@EXPDATE,@PARTYNAME,@LEASEAMT,0,@LEASEAMT,'LEASE','LEASE',0)"
            ElseIf mode = "Modify" Then
                q = "update PARTYMASTER set PARTYNAME=@PARTYNAME,PARTYADDRESS=@PARTYADDRESS,MOBILE=@MOBILE,REMARKS=@REMARKS,LEASEAMT=@LEASEAMT,EXPDATE=@EXPDATE,NoOfYears=@NoOfYears where PID=@PID and status=0"
                qa = "update PURCHASEACCOUNTS set DOP=@EXPDATE,Dealer=@PARTYNAME,ActualAmt=@LEASEAMT,BalAmt=@LEASEAMT-PaidAmt where pno=@pno and status=0"
            Else
                q = "update PARTYMASTER set status=1 where PID=@PID and status=0"
                qa = "update PURCHASEACCOUNTS set status=1 where pno=@pno and status=0"
            End If
            Dim i As Integer = run(q, con1, trans)
            If lease And i > 0 Then run(qa, con1, trans)
            trans.Commit()
            Return i
        Catch ex As Exception
            trans.Rollback()
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            Return 0
        Finally
            con1.Close()
        End Try
    End Function

    Private Function run(ByVal q As String, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As Integer
        Dim cmd As New SqlCommand(q, con1, trans)
        cmd.Parameters.Add("@PID", SqlDbType.VarChar, 50).Value = pid
        cmd.Parameters.Add("@pno", SqlDbType.VarChar, 50).Value = "LE" & pid
        cmd.Parameters.Add("@PARTYNAME", SqlDbType.VarChar, 500).Value = name
        cmd.Parameters.Add("@PARTYADDRESS", SqlDbType.VarChar, 2350).Value = address
        cmd.Parameters.Add("@MOBILE", SqlDbType.VarChar, 50).Value = mob
        cmd.Parameters.Add("@REMARKS", SqlDbType.VarChar, 3450).Value = remarks
        cmd.Parameters.Add("@LEASEAMT", SqlDbType.Money).Value = LeaseAmts
        cmd.Parameters.Add("@EXPDATE", SqlDbType.DateTime).Value = entrydate
        cmd.Parameters.Add("@NoOfYears", SqlDbType.Int).Value = NoOfYears
        cmd.Parameters.Add("@LEASE", SqlDbType.Bit).Value = LeaseOrNot
        Return cmd.ExecuteNonQuery()
    End Function
End Class
