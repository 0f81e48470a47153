''' <summary>
''' Checks, creates, updates and lists purchase accounts, keyed by dealer in purchaseaccounts, and
''' sales accounts, keyed by customer in salesaccounts. Almost every operation exists twice with
''' identical SQL: the plain version runs on con.sqlcon and the version ending in duplicate runs on
''' con.dupcon, so a change to one query normally needs the same change in its twin. Every query
''' restricts the rows it returns or updates to status=0, and inserts always write sstatus 1. Each
''' method opens its connection if it is closed and closes it before returning, and the fields qry
''' and i are overwritten by every call rather than carrying state between calls.
''' </summary>
Public Class oldsundryclass
    Dim con As New connection
    Dim qry As String
    Dim i As Int32

#Region "Purchase account"
    ''' <summary>
    ''' Fetches every active dealer name and compares each one with name on the client, returning
    ''' the warning text if any is equal and an empty string otherwise; further matches set the same
    ''' message again.
    ''' </summary>
    Function Checkpurchaseaccounts(ByVal name As String) As String
        Dim msg As String = ""
        qry = "select dealer from purchaseaccounts where status=0"
        Dim cmd As New SqlClient.SqlCommand(qry, con.sqlcon)

        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        Dim dr As SqlClient.SqlDataReader = cmd.ExecuteReader
        Do While dr.Read = True
            ' dr.Item(0) is an Object, so this is a late-bound comparison between the string
            ' argument and the column value.
            If name = dr.Item(0) Then
                msg = "An account with the name already exists!,Please enter another one"
            End If
        Loop
        dr.Close()
        con.sqlcon.Close()
        Return msg
    End Function
    ''' <summary>
    ''' Returns sstatus of the dealer's row with the highest slno, but only when that row itself has
    ''' status=0, because the subquery takes the maximum over all of the dealer's rows regardless of
    ''' status. Example: rows slno 4 (status 0, sstatus 1) and slno 7 (status 1) give a maximum of
    ''' 7, the outer status filter rejects it, and the result is an empty string rather than 1.
    ''' </summary>
    Function fetchsstatuspurchaseaccounts(ByVal name As String) As String
        Dim sstatus As String = ""
        qry = "select sstatus from purchaseaccounts where dealer=@name and slno=(select max(slno) from purchaseaccounts where dealer=@name) and status=0"
        Dim cmd As New SqlClient.SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@name", SqlDbType.VarChar, 100).Value = name
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If

        Dim dr As SqlClient.SqlDataReader = cmd.ExecuteReader
        ' HasRows only guards the loop; with no matching row, sstatus keeps its initial empty
        ' string.
        If dr.HasRows Then
            Do While dr.Read = True
                sstatus = dr.Item(0)
            Loop
        Else
        End If

        dr.Close()
        con.sqlcon.Close()
        Return sstatus
    End Function
    ''' <summary>
    ''' Same latest-row lookup as fetchsstatuspurchaseaccounts, keyed by customer in salesaccounts,
    ''' with the same empty result when the newest row is not active.
    ''' </summary>
    Function fetchsstatussalesaccounts(ByVal name As String) As String
        Dim sstatus As String = ""
        qry = "select sstatus from salesaccounts where customer=@name and slno=(select max(slno) from salesaccounts where customer=@name) and status=0"
        Dim cmd As New SqlClient.SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@name", SqlDbType.VarChar, 100).Value = name
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If

        Dim dr As SqlClient.SqlDataReader = cmd.ExecuteReader
        If dr.HasRows Then
            Do While dr.Read = True
                sstatus = dr.Item(0)
            Loop
        Else
        End If

        dr.Close()
        con.sqlcon.Close()
        Return sstatus
    End Function
    ''' <summary>
    ''' Same query and result rules as fetchsstatuspurchaseaccounts, executed on dupcon instead of
    ''' sqlcon.
    ''' </summary>
    Function fetchsstatuspurchaseaccountsduplicate(ByVal name As String) As String
        Dim sstatus As String = ""
        qry = "select sstatus from purchaseaccounts where dealer=@name and slno=(select max(slno) from purchaseaccounts where dealer=@name) and status=0"
        Dim cmd As New SqlClient.SqlCommand(qry, con.dupcon)
        cmd.Parameters.Add("@name", SqlDbType.VarChar, 100).Value = name
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If

        Dim dr As SqlClient.SqlDataReader = cmd.ExecuteReader
        If dr.HasRows Then
            Do While dr.Read = True
                sstatus = dr.Item(0)
            Loop
        Else
        End If

        dr.Close()
        con.dupcon.Close()
        Return sstatus
    End Function
    ''' <summary>
    ''' Same query and result rules as fetchsstatussalesaccounts, executed on dupcon.
    ''' </summary>
    Function fetchsstatussalesaccountsduplicate(ByVal name As String) As String
        Dim sstatus As String = ""
        qry = "select sstatus from salesaccounts where customer=@name and slno=(select max(slno) from salesaccounts where customer=@name) and status=0"
        Dim cmd As New SqlClient.SqlCommand(qry, con.dupcon)
        cmd.Parameters.Add("@name", SqlDbType.VarChar, 100).Value = name
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If

        Dim dr As SqlClient.SqlDataReader = cmd.ExecuteReader
        If dr.HasRows Then
            Do While dr.Read = True
                sstatus = dr.Item(0)
            Loop
        Else
        End If

        dr.Close()
        con.dupcon.Close()
        Return sstatus
    End Function
    ''' <summary>
    ''' Same client-side name scan as Checkpurchaseaccounts, over the customer column of
    ''' salesaccounts.
    ''' </summary>
    Function Checksalesaccounts(ByVal name As String) As String
        Dim msg As String = ""
        qry = "select customer from salesaccounts where status=0"
        Dim cmd As New SqlClient.SqlCommand(qry, con.sqlcon)

        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        Dim dr As SqlClient.SqlDataReader = cmd.ExecuteReader
        Do While dr.Read = True
            If name = dr.Item(0) Then
                msg = "An account with the name already exists!,Please enter another one"
            End If
        Loop
        dr.Close()
        con.sqlcon.Close()
        Return msg
    End Function


    ''' <summary>
    ''' dupcon twin of Checkpurchaseaccounts: the same scan and the same message or empty string.
    ''' </summary>
    Function Checkpurchaseaccountsduplicate(ByVal name As String) As String
        Dim msg As String = ""
        qry = "select dealer from purchaseaccounts where status=0"
        Dim cmd As New SqlClient.SqlCommand(qry, con.dupcon)

        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim dr As SqlClient.SqlDataReader = cmd.ExecuteReader
        ' The loop does not stop at a match, so every active name is read to the end of the result
        ' set.
        Do While dr.Read = True
            If name = dr.Item(0) Then
                msg = "An account with the name already exists!,Please enter another one"
            End If
        Loop
        dr.Close()
        con.dupcon.Close()
        Return msg
    End Function
    ''' <summary>
    ''' dupcon twin of Checksalesaccounts.
    ''' </summary>
    Function Checksalesaccountsduplicate(ByVal name As String) As String
        Dim msg As String = ""
        qry = "select customer from salesaccounts where status=0"
        Dim cmd As New SqlClient.SqlCommand(qry, con.dupcon)

        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim dr As SqlClient.SqlDataReader = cmd.ExecuteReader
        Do While dr.Read = True
            If name = dr.Item(0) Then
                msg = "An account with the name already exists!,Please enter another one"
            End If
        Loop
        dr.Close()
        con.dupcon.Close()
        Return msg
    End Function
    ''' <summary>
    ''' Adds a dealer row with sstatus 1. balance arrives as text and SqlClient converts it to money
    ''' when the command runs, so text that is not numeric throws at ExecuteNonQuery rather than at
    ''' the assignment. Returns the affected row count, which is 1 on success.
    ''' </summary>
    Function insertpurchaseaccounts(ByVal dealer As String, ByVal balance As String) As Integer
        qry = "insert into purchaseaccounts(dealer,balamt,sstatus) values(@dealer,@balance,1)"
        Dim cmd As New SqlClient.SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@dealer", SqlDbType.VarChar, 100).Value = dealer
        cmd.Parameters.Add("@balance", SqlDbType.Money, 100).Value = balance
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        i = cmd.ExecuteNonQuery
        con.sqlcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Sets balamt on every status=0 row of the dealer, not only the newest one, and returns how
    ''' many rows changed; 0 means no active row matched.
    ''' </summary>
    Function modifypurchaseaccounts(ByVal dealer As String, ByVal balance As String) As Integer
        qry = "update purchaseaccounts set balamt=@balamt where dealer=@dealer and status=0"
        Dim cmd As New SqlClient.SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@dealer", SqlDbType.VarChar, 100).Value = dealer
        cmd.Parameters.Add("@balamt", SqlDbType.Money, 100).Value = balance

        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If

        i = cmd.ExecuteNonQuery
        con.sqlcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Same insert as insertpurchaseaccounts, written through dupcon; the same text-to-money
    ''' conversion applies.
    ''' </summary>
    Function insertpurchaseaccountsduplicate(ByVal dealer As String, ByVal balance As String) As Integer
        qry = "insert into purchaseaccounts(dealer,balamt,sstatus) values(@dealer,@balance,1)"
        Dim cmd As New SqlClient.SqlCommand(qry, con.dupcon)
        cmd.Parameters.Add("@dealer", SqlDbType.VarChar, 100).Value = dealer
        cmd.Parameters.Add("@balance", SqlDbType.Money, 100).Value = balance
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        i = cmd.ExecuteNonQuery
        con.dupcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' dupcon twin of modifypurchaseaccounts, which also updates every active row of the dealer.
    ''' </summary>
    Function modifypurchaseaccountsduplicate(ByVal dealer As String, ByVal balance As String) As Integer
        qry = "update purchaseaccounts set balamt=@balamt where dealer=@dealer and status=0"
        Dim cmd As New SqlClient.SqlCommand(qry, con.dupcon)
        cmd.Parameters.Add("@dealer", SqlDbType.VarChar, 100).Value = dealer
        cmd.Parameters.Add("@balamt", SqlDbType.Money, 100).Value = balance

        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If

        i = cmd.ExecuteNonQuery
        con.dupcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Adds a customer row with sstatus 1; the text balance is converted to money at execution, as
    ''' in insertpurchaseaccounts.
    ''' </summary>
    Function insertsalesaccounts(ByVal customer As String, ByVal balance As String) As Integer
        qry = "insert into salesaccounts(customer,balamt,sstatus) values(@customer,@balance,1)"
        Dim cmd As New SqlClient.SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@customer", SqlDbType.VarChar, 100).Value = customer
        cmd.Parameters.Add("@balance", SqlDbType.Money, 100).Value = balance
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        i = cmd.ExecuteNonQuery
        con.sqlcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Updates balamt on all active rows of the customer and returns the number changed, which is 0
    ''' when none match.
    ''' </summary>
    Function modifysalesaccounts(ByVal customer As String, ByVal balance As String) As Integer
        qry = "update salesaccounts set balamt=@balamt where customer=@customer and status=0"
        Dim cmd As New SqlClient.SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@customer", SqlDbType.VarChar, 100).Value = customer
        cmd.Parameters.Add("@balamt", SqlDbType.Money, 100).Value = balance
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        i = cmd.ExecuteNonQuery
        con.sqlcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' dupcon twin of insertsalesaccounts.
    ''' </summary>
    Function insertsalesaccountsduplicate(ByVal customer As String, ByVal balance As String) As Integer
        qry = "insert into salesaccounts(customer,balamt,sstatus) values(@customer,@balance,1)"
        Dim cmd As New SqlClient.SqlCommand(qry, con.dupcon)
        cmd.Parameters.Add("@customer", SqlDbType.VarChar, 100).Value = customer
        cmd.Parameters.Add("@balance", SqlDbType.Money, 100).Value = balance
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        i = cmd.ExecuteNonQuery
        con.dupcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' dupcon twin of modifysalesaccounts.
    ''' </summary>
    Function modifysalesaccountsduplicate(ByVal customer As String, ByVal balance As String) As Integer
        qry = "update salesaccounts set balamt=@balamt where customer=@customer and status=0"
        Dim cmd As New SqlClient.SqlCommand(qry, con.dupcon)
        cmd.Parameters.Add("@customer", SqlDbType.VarChar, 100).Value = customer
        cmd.Parameters.Add("@balamt", SqlDbType.Money, 100).Value = balance

        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If

        i = cmd.ExecuteNonQuery
        con.dupcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Returns one row per active dealer with the highest slno among that dealer's status=0 rows.
    ''' The second column has no name, so it must be read by position. Example: active rows slno 3
    ''' and 9 for one dealer give (dealer, 9). Unlike the fetchsstatus queries, this maximum ignores
    ''' inactive rows.
    ''' </summary>
    Function loaddgvfrompurchaseaccounts() As DataTable
        Dim dt As New DataTable
        Dim qry As String = "select distinct(dealer),max(slno) from purchaseaccounts where status=0 group by dealer"
        Dim da As New SqlClient.SqlDataAdapter(qry, con.sqlcon)
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        ' Fill opens and closes a closed connection by itself, but it leaves an already open
        ' connection open, so the explicit Close below is what releases it here.
        da.Fill(dt)
        con.sqlcon.Close()
        Return dt
    End Function
    ''' <summary>
    ''' Same grouping, filtered with LIKE. No wildcards are added, so the caller must put % or _
    ''' into dealer for a partial match; plain text matches only names equal to it.
    ''' </summary>
    Function loaddgvbyitemfrompurchaseaccounts(ByVal dealer As String) As DataTable
        Dim dt As New DataTable
        Dim qry As String = "select distinct(dealer),max(slno) from purchaseaccounts where status=0 and dealer like @dealer group by dealer"
        Dim da As New SqlClient.SqlDataAdapter(qry, con.sqlcon)
        da.SelectCommand.Parameters.Add("@dealer", SqlDbType.VarChar, 100).Value = dealer
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        da.Fill(dt)
        con.sqlcon.Close()
        Return dt
    End Function
    ''' <summary>
    ''' dupcon twin of loaddgvbyitemfrompurchaseaccounts, with the same caller-supplied LIKE
    ''' pattern.
    ''' </summary>
    Function loaddgvbyitemfrompurchaseaccountsduplicate(ByVal dealer As String) As DataTable
        Dim dt As New DataTable
        Dim qry As String = "select distinct(dealer),max(slno) from purchaseaccounts where status=0 and dealer like @dealer group by dealer"
        Dim da As New SqlClient.SqlDataAdapter(qry, con.dupcon)
        da.SelectCommand.Parameters.Add("@dealer", SqlDbType.VarChar, 100).Value = dealer
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        da.Fill(dt)
        con.dupcon.Close()
        Return dt
    End Function
    Function loaddgvbyitemfromsalesaccountsduplicate(ByVal dealer As String) As DataTable
        Dim dt As New DataTable
        Dim qry As String = "select distinct(customer),max(slno) from salesaccounts where status=0 and customer like @dealer group by customer"
        Dim da As New SqlClient.SqlDataAdapter(qry, con.dupcon)
        da.SelectCommand.Parameters.Add("@dealer", SqlDbType.VarChar, 100).Value = dealer
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        da.Fill(dt)
        con.dupcon.Close()
        Return dt
    End Function
    ''' <summary>
    ''' sqlcon counterpart of loaddgvbyitemfromsalesaccountsduplicate; the caller supplies any
    ''' wildcards.
    ''' </summary>
    Function loaddgvbyitemfromsalesaccounts(ByVal dealer As String) As DataTable
        Dim dt As New DataTable
        Dim qry As String = "select distinct(customer),max(slno) from salesaccounts where status=0 and customer like @dealer group by customer"
        Dim da As New SqlClient.SqlDataAdapter(qry, con.sqlcon)
        da.SelectCommand.Parameters.Add("@dealer", SqlDbType.VarChar, 100).Value = dealer
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        da.Fill(dt)
        con.sqlcon.Close()
        Return dt
    End Function
    ''' <summary>
    ''' dupcon twin of loaddgvfrompurchaseaccounts, with the same unnamed maximum-slno column.
    ''' </summary>
    Function loaddgvfrompurchaseaccountsduplicate() As DataTable
        Dim dt As New DataTable
        Dim qry As String = "select distinct(dealer),max(slno) from purchaseaccounts where status=0 group by dealer"
        Dim da As New SqlClient.SqlDataAdapter(qry, con.dupcon)
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        da.Fill(dt)
        con.dupcon.Close()
        Return dt
    End Function
    ''' <summary>
    ''' Returns balamt of the active row with this slno, for example the value in the second column
    ''' of loaddgvfrompurchaseaccounts. If no active row has it, the loop never runs and the result
    ''' is 0. slno is sent as BigInt, which holds any Integer value.
    ''' </summary>
    Function loadlastbalancefrompurchaseaccounts(ByVal slno As Integer) As Double
        Dim lbamt As Double
        qry = "select balamt from purchaseaccounts where slno=@slno and status=0 "
        Dim cmd As New SqlClient.SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@slno", SqlDbType.BigInt, 100).Value = slno
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        Dim dr As SqlClient.SqlDataReader
        dr = cmd.ExecuteReader()
        Do While dr.Read = True
            ' If several active rows shared this slno, the last one read would determine the
            ' result.
            lbamt = dr.Item(0)
        Loop
        dr.Close()
        con.sqlcon.Close()
        Return lbamt
    End Function
    ''' <summary>
    ''' dupcon twin of loadlastbalancefrompurchaseaccounts, returning 0 when no active row matches.
    ''' </summary>
    Function loadlastbalancefrompurchaseaccountsduplicate(ByVal slno As Integer) As Double
        Dim lbamt As Double
        qry = "select balamt from purchaseaccounts where slno=@slno and status=0 "
        Dim cmd As New SqlClient.SqlCommand(qry, con.dupcon)
        cmd.Parameters.Add("@slno", SqlDbType.BigInt, 100).Value = slno
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim dr As SqlClient.SqlDataReader
        dr = cmd.ExecuteReader()
        Do While dr.Read = True
            lbamt = dr.Item(0)
        Loop
        dr.Close()
        con.dupcon.Close()
        Return lbamt
    End Function

#End Region
#Region "Sales account"
    ''' <summary>
    ''' One row per active customer with that customer's highest active slno in an unnamed second
    ''' column, as in the purchase version.
    ''' </summary>
    Function loaddgvfromsalesaccounts() As DataTable
        Dim dt As New DataTable
        Dim qry As String = "select distinct(customer),max(slno) from salesaccounts where status=0 group by customer"
        Dim da As New SqlClient.SqlDataAdapter(qry, con.sqlcon)
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        da.Fill(dt)
        con.sqlcon.Close()
        Return dt
    End Function
    ''' <summary>
    ''' Balance of the active salesaccounts row with this slno, or 0 when no row matches, since
    ''' lbamt is never assigned.
    ''' </summary>
    Function loadlastbalancefromsalesaccounts(ByVal slno As Integer) As Double
        Dim lbamt As Double
        qry = "select balamt from salesaccounts where slno=@slno and status=0 "
        Dim cmd As New SqlClient.SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@slno", SqlDbType.BigInt, 100).Value = slno
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        Dim dr As SqlClient.SqlDataReader
        dr = cmd.ExecuteReader()
        Do While dr.Read = True
            lbamt = dr.Item(0)
        Loop
        dr.Close()
        con.sqlcon.Close()
        Return lbamt
    End Function
    ''' <summary>
    ''' dupcon twin of loaddgvfromsalesaccounts.
    ''' </summary>
    Function loaddgvfromsalesaccountsduplicate() As DataTable
        Dim dt As New DataTable
        Dim qry As String = "select distinct(customer),max(slno)from salesaccounts where status=0 group by customer"
        Dim da As New SqlClient.SqlDataAdapter(qry, con.dupcon)
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        da.Fill(dt)
        con.dupcon.Close()
        Return dt
    End Function
    ''' <summary>
    ''' dupcon twin of loadlastbalancefromsalesaccounts, with the same 0 result when nothing
    ''' matches.
    ''' </summary>
    Function loadlastbalancefromsalesaccountsduplicate(ByVal slno As Integer) As Double
        Dim lbamt As Double
        qry = "select balamt from salesaccounts where slno=@slno and status=0 "
        Dim cmd As New SqlClient.SqlCommand(qry, con.dupcon)
        cmd.Parameters.Add("@slno", SqlDbType.BigInt, 100).Value = slno
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim dr As SqlClient.SqlDataReader
        dr = cmd.ExecuteReader()
        Do While dr.Read = True
            lbamt = dr.Item(0)
        Loop
        dr.Close()
        con.dupcon.Close()
        Return lbamt
    End Function
#End Region
End Class
