' Runs the database reads and writes for sundry creditor and debtor accounts across the
' sundry_details, purchaseaccounts, salesaccounts and salesmaster tables. Most operations exist
' twice: one form runs on con.sqlcon, and a "duplicate" form runs on con.dupcon and often writes
' extra columns such as creditlimit, EntryDate, fina_year, dop and balamt. Each method runs one
' SQL statement and returns a warning string, an affected-row count, a scalar or a DataTable. Most
' methods open their connection only when it is closed and close it before returning. No method
' calls another, and in sundry_details the Creditor and Debtor kinds are told apart by the type
' column.
Imports System.Data.SqlClient
Public Class sundryclass
    ''' <summary>
    ''' Connection holder shared by every method. Its sqlcon and dupcon members are the two
    ''' SqlConnection objects the statements run on.
    ''' </summary>
    Dim con As New connection
    ''' <summary>
    ''' Scratch text for the SQL of the current call. Methods that declare their own local qry
    ''' shadow it, and no method reads a value that another call left here.
    ''' </summary>
    Dim qry As String
    ''' <summary>
    ''' Holds the affected-row count from the latest ExecuteNonQuery. Every write method sets it and
    ''' returns it at once.
    ''' </summary>
    Dim i As Integer

    ''' <summary>
    ''' Returns a warning text when name matches an active (status=0) sundry_details row of the
    ''' given type, and an empty string otherwise. Every active name of that type is loaded and
    ''' compared in VB rather than in SQL, so the match follows Option Compare, not the database
    ''' collation. For example, with type "Debtor" and rows Ravi and Anu, name "Anu" yields the
    ''' message and "Bala" yields "".
    ''' </summary>
    Function Checksundrydetails(ByVal name As String, ByVal type As String) As String
        Dim cmd As SqlCommand
        Dim sdr As SqlDataReader
        Dim msg As String = ""
        qry = "select name from sundry_details where status=0 and type=@type"
        cmd = New SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@type", SqlDbType.VarChar, 100).Value = type
        ' Open only when closed, so a connection that an earlier call left open is reused instead
        ' of raising an error on a second Open.
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        sdr = cmd.ExecuteReader
        ' The loop reads all rows without stopping at the first hit. Further matches assign the
        ' same text again, and when no rows come back msg stays empty.
        While sdr.Read
            If name = sdr(0) Then
                msg = "An account with the name already exists!,Please enter another one"
            End If
        End While
        sdr.Close()
        ' Closing here returns the connection to the closed state, so the next method's state
        ' check reopens it.
        con.sqlcon.Close()
        Return msg
    End Function
    ''' <summary>
    ''' Same name check as Checksundrydetails, run on con.dupcon instead of con.sqlcon, with the
    ''' same empty-string result when no active row matches.
    ''' </summary>
    Function Checksundrydetailsduplicate(ByVal name As String, ByVal type As String) As String
        Dim cmd As SqlCommand
        Dim sdr As SqlDataReader
        Dim msg As String = ""
        qry = "select name from sundry_details where status=0 and type=@type"
        cmd = New SqlCommand(qry, con.dupcon)
        cmd.Parameters.Add("@type", SqlDbType.VarChar, 100).Value = type
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        sdr = cmd.ExecuteReader
        While sdr.Read
            If name = sdr(0) Then
                msg = "An account with the name already exists!,Please enter another one"
            End If
        End While
        sdr.Close()
        con.dupcon.Close()
        Return msg
    End Function
    ''' <summary>
    ''' Lists active Debtor rows with balance, serial number, credit limit and site, sorted by name.
    ''' The site argument is compared with the name column through LIKE, so any wildcards must
    ''' already be in it: "Ra%" matches "Ravi", while "Ra" matches only that exact name. Unlike the
    ''' other Debtor lists, this one keeps rows with a zero balance.
    ''' </summary>
    Function loaddgvbyitemfromsalesaccountsduplicate1(ByVal site As String) As DataTable
        Dim da As SqlDataAdapter
        Dim dt As New DataTable
        Dim qry As String = "select name,bal,slno,creditlimit,site from sundry_details where status=0 and name like @site and type=@type order by name asc"
        da = New SqlDataAdapter(qry, con.dupcon)
        da.SelectCommand.Parameters.Add("@site", SqlDbType.VarChar, 500).Value = site
        da.SelectCommand.Parameters.Add("@type", SqlDbType.VarChar, 500).Value = "Debtor"
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        ' Fill runs the select and adds one DataRow per match. When nothing matches, dt still gets
        ' its columns but has zero rows.
        da.Fill(dt)
        con.dupcon.Close()
        Return dt
    End Function
    ''' <summary>
    ''' Moves one active sundry_details row, picked by slno and type, to a new site on con.dupcon.
    ''' It returns the rows changed: 1 on a hit, and 0 when the slno is absent, inactive or of
    ''' another type.
    ''' </summary>
    Function modifyduplicateSite(ByVal slno As Integer, ByVal site As String, ByVal type As String) As Integer
        Dim icmd As New SqlCommand("update sundry_details set site=@site where slno=@slno and type=@type and status=0", con.dupcon)
        ' Size is ignored for fixed-length types such as BigInt and Money, so the 100 here has no
        ' effect. The Integer slno widens to BigInt without loss.
        icmd.Parameters.Add("@slno", SqlDbType.BigInt, 100).Value = slno
        icmd.Parameters.Add("@site", SqlDbType.VarChar, 500).Value = site
        icmd.Parameters.Add("@type", SqlDbType.VarChar, 500).Value = type
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        i = icmd.ExecuteNonQuery
        con.dupcon.Close()
        Return i
    End Function

    ''' <summary>
    ''' Returns the outstanding amount of the customer's latest active salesmaster row, along with
    ''' its oldbalance. The subquery picks the highest active slno for the name. For example,
    ''' granttotal 5000, paidamt 3000 and camt 500 give billamt 1500. A customer with no active sale
    ''' gives an empty table.
    ''' </summary>
    Function last_billamt(ByVal name As String) As DataTable
        Dim billbal As Double = 0.0
        Dim da As SqlDataAdapter
        Dim dt As New DataTable
        ' @name appears twice, in the outer filter and in the subquery, and the one parameter
        ' supplies both.
        Dim qry As String = "select (granttotal-(paidamt+camt)) as billamt,oldbalance from salesmaster where status=0 and  custname=@name and slno=(select max(slno) from salesmaster where status=0 and  custname=@name )"
        da = New SqlDataAdapter(qry, con.dupcon)
        da.SelectCommand.Parameters.Add("@name", SqlDbType.VarChar, 500).Value = name
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        da.Fill(dt)
        con.dupcon.Close()
        Return dt
    End Function
    ''' <summary>
    ''' Checks the name against every active salesaccounts customer and returns the warning text on
    ''' a match. Any exception, including a failed Open, is caught and ignored, so the caller gets
    ''' whatever msg held when the exception was thrown.
    ''' </summary>
    Function Checksalesaccounts(ByVal name As String) As String
        Dim msg As String = ""
        Dim cmd As SqlCommand
        Dim sdr As SqlDataReader
        Try
            ' No parameter here: all active customers are read and the comparison is done in VB.
            qry = "select customer from salesaccounts where status=0"
            cmd = New SqlCommand(qry, con.sqlcon)
            If con.sqlcon.State = ConnectionState.Closed Then
                con.sqlcon.Open()
            End If
            sdr = cmd.ExecuteReader
            While sdr.Read
                If name = sdr(0) Then
                    msg = "An account with the name already exists!,Please enter another one"
                End If
            End While
            sdr.Close()
            con.sqlcon.Close()
        Catch ex As Exception

        End Try
        Return msg
    End Function
    ''' <summary>
    ''' Adds a purchaseaccounts row for a dealer, with the opening amount in actualamt and sstatus
    ''' set to 1, and returns the affected-row count.
    ''' </summary>
    Function insertpurchaseaccounts(ByVal dealer As String, ByVal balance As String, ByVal DealerCode As String) As Integer
        qry = "insert into purchaseaccounts(dealer,actualamt,sstatus,DealerCode,dop) values(@dealer,@balance,1,@DealerCode,@dop)"
        Dim cmd As New SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@dealer", SqlDbType.VarChar, 500).Value = dealer
        ' Precondition: balance must be text that converts to Money, such as "1500.50". The
        ' conversion happens when the command executes, so other text makes ExecuteNonQuery throw
        ' and the Close below is not reached.
        cmd.Parameters.Add("@balance", SqlDbType.Money, 100).Value = balance
        cmd.Parameters.Add("@DealerCode", SqlDbType.VarChar, 500).Value = DealerCode
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        i = cmd.ExecuteNonQuery
        con.sqlcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Same insert as insertpurchaseaccounts, but also writes acc_type as the literal 1.
    ''' </summary>
    Function insertpurchaseaccountsNew(ByVal dealer As String, ByVal balance As String, ByVal DealerCode As String) As Integer
        qry = "insert into purchaseaccounts(dealer,actualamt,sstatus,DealerCode,dop,acc_type) values(@dealer,@balance,1,@DealerCode,@dop,1)"
        Dim cmd As New SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@dealer", SqlDbType.VarChar, 500).Value = dealer
        cmd.Parameters.Add("@balance", SqlDbType.Money, 100).Value = balance
        cmd.Parameters.Add("@DealerCode", SqlDbType.VarChar, 500).Value = DealerCode
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        i = cmd.ExecuteNonQuery
        con.sqlcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Inserts an opening-amount purchaseaccounts row on con.dupcon for a financial year. The one
    ''' balance value goes into both actualamt and balamt, and particulers is the fixed text
    ''' "oldbalance". For example, balance "2500" stores 2500 in both amount columns.
    ''' </summary>
    Function insertpurchaseaccountsduplicate(ByVal dealer As String, ByVal balance As String, ByVal dealercode As String, ByVal fyear As String, ByVal dop As DateTime, Optional ByVal Lease As String = "NO") As Integer
        qry = "insert into purchaseaccounts(dealer,actualamt,sstatus,DealerCode,fina_year,dop,balamt,particulers,MangoLease) values(@dealer,@actualamt,1,@DealerCode,@fina_year,@dop,@balance,@particulers,@MangoLease)"
        Dim cmd As New SqlCommand(qry, con.dupcon)
        cmd.Parameters.Add("@dealer", SqlDbType.VarChar, 500).Value = dealer
        cmd.Parameters.Add("@balance", SqlDbType.Money, 100).Value = balance
        cmd.Parameters.Add("@actualamt", SqlDbType.Money, 100).Value = balance
        cmd.Parameters.Add("@DealerCode", SqlDbType.VarChar, 500).Value = dealercode
        cmd.Parameters.Add("@particulers", SqlDbType.VarChar, 500).Value = "oldbalance"
        ' dop is sent as SqlDbType.DateTime, so its time part is stored along with the date.
        cmd.Parameters.Add("@dop", SqlDbType.DateTime, 500).Value = dop
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = fyear
        cmd.Parameters.Add("@MangoLease", SqlDbType.VarChar, 50).Value = "Lease"
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        i = cmd.ExecuteNonQuery
        con.dupcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Same as insertpurchaseaccountsduplicate, but without the MangoLease column and with acc_type
    ''' fixed at 1.
    ''' </summary>
    Function insertpurchaseaccountsduplicateNew(ByVal dealer As String, ByVal balance As String, ByVal dealercode As String, ByVal fyear As String, ByVal dop As DateTime) As Integer
        qry = "insert into purchaseaccounts(dealer,actualamt,sstatus,DealerCode,fina_year,dop,balamt,particulers,acc_type) values(@dealer,@actualamt,1,@DealerCode,@fina_year,@dop,@balance,@particulers,1)"
        Dim cmd As New SqlCommand(qry, con.dupcon)
        cmd.Parameters.Add("@dealer", SqlDbType.VarChar, 500).Value = dealer
        cmd.Parameters.Add("@balance", SqlDbType.Money, 100).Value = balance
        cmd.Parameters.Add("@actualamt", SqlDbType.Money, 100).Value = balance
        cmd.Parameters.Add("@DealerCode", SqlDbType.VarChar, 500).Value = dealercode
        cmd.Parameters.Add("@particulers", SqlDbType.VarChar, 500).Value = "oldbalance"
        cmd.Parameters.Add("@dop", SqlDbType.DateTime, 500).Value = dop
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = fyear
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        i = cmd.ExecuteNonQuery
        con.dupcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Overwrites actualamt on every active purchaseaccounts row of the dealer, not just the
    ''' latest, and returns how many rows changed. A dealer with three active rows returns 3.
    ''' </summary>
    Function modifypurchaseaccounts(ByVal dealer As String, ByVal balance As String) As Integer
        qry = "update purchaseaccounts set actualamt=@balamt where dealer=@dealer and status=0"
        Dim cmd As New SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@dealer", SqlDbType.VarChar, 500).Value = dealer
        cmd.Parameters.Add("@balamt", SqlDbType.Money, 100).Value = balance
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        i = cmd.ExecuteNonQuery
        con.sqlcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Like modifypurchaseaccounts, but runs on con.dupcon and also sets balamt to the same amount,
    ''' so each matched row's balamt equals its actualamt afterwards.
    ''' </summary>
    Function modifypurchaseaccountsduplicate(ByVal dealer As String, ByVal balance As String) As Integer
        qry = "update purchaseaccounts set actualamt=@balamt,balamt=@balance where dealer=@dealer and status=0"
        Dim cmd As New SqlCommand(qry, con.dupcon)
        cmd.Parameters.Add("@dealer", SqlDbType.VarChar, 500).Value = dealer
        cmd.Parameters.Add("@balamt", SqlDbType.Money, 100).Value = balance
        cmd.Parameters.Add("@balance", SqlDbType.Money, 100).Value = balance
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        i = cmd.ExecuteNonQuery
        con.dupcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Same name test as Checksundrydetails on con.sqlcon, returning a different warning text. The
    ''' result is empty when no active row of that type has the name.
    ''' </summary>
    Function checkduplicationsundrydetails(ByVal name As String, ByVal type As String) As String
        Dim cmd As SqlCommand
        Dim sdr As SqlDataReader
        Dim msg As String = ""
        qry = "select name from sundry_details where type=@type and status=0"
        cmd = New SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@type", SqlDbType.VarChar, 500).Value = type
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        sdr = cmd.ExecuteReader
        While sdr.Read
            If name = sdr(0) Then
                msg = "The name is already entered !,Please enter another one"
            End If
        End While
        sdr.Close()
        con.sqlcon.Close()
        Return msg
    End Function
    ''' <summary>
    ''' Computes the outstanding purchase balance as the total of actualamt minus the totals of
    ''' paidamt, camt and dis over active rows. The dealer argument is matched against the company
    ''' column. For example, 1000 actual, 600 paid, 50 camt and 20 dis give 330.
    ''' </summary>
    Function getbalancepurchaseaccounts(ByVal dealer As String, ByVal type As String) As Double
        Dim bal As Double
        ' An aggregate without GROUP BY returns exactly one row, so the loop body runs once.
        Dim cmd As New SqlCommand("select sum(actualamt)-(sum(paidamt)+sum(camt)+sum(dis)) as bal from purchaseaccounts where status=0 and company=@dealer", con.sqlcon)
        cmd.Parameters.Add("@dealer", SqlDbType.VarChar, 500).Value = dealer
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        Dim sdr As SqlDataReader = cmd.ExecuteReader
        While sdr.Read
            bal = sdr(0)
        End While
        sdr.Close()
        con.sqlcon.Close()
        Return bal
    End Function
    ''' <summary>
    ''' Sales-side counterpart of getbalancepurchaseaccounts that sums the customer's salesaccounts
    ''' rows. The subtraction happens in SQL, so bal receives the finished figure.
    ''' </summary>
    Function getbalancesalesaccounts(ByVal dealer As String, ByVal type As String) As Double
        Dim bal As Double
        Dim cmd As New SqlCommand("select sum(actualamt)-(sum(paidamt)+sum(camt)+sum(dis)) as bal from salesaccounts where status=0 and customer=@dealer", con.sqlcon)
        cmd.Parameters.Add("@dealer", SqlDbType.VarChar, 500).Value = dealer
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        Dim sdr As SqlDataReader = cmd.ExecuteReader
        While sdr.Read
            bal = sdr(0)
        End While
        sdr.Close()
        con.sqlcon.Close()
        Return bal
    End Function
    ''' <summary>
    ''' Adds a sundry_details row with the given id, name, opening balance and type on con.sqlcon,
    ''' and returns the inserted row count. Name uniqueness is tested separately by
    ''' Checksundrydetails or checkduplicationsundrydetails.
    ''' </summary>
    Function insertsundrydetails(ByVal id As String, ByVal name As String, ByVal bal As Double, ByVal type As String) As Integer
        Dim cmd As New SqlCommand("insert into sundry_details(id,name,bal,type)values(@id,@name,@bal,@type)", con.sqlcon)
        cmd.Parameters.Add("@name", SqlDbType.VarChar, 500).Value = name
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 500).Value = id
        cmd.Parameters.Add("@bal", SqlDbType.Money, 100).Value = bal
        cmd.Parameters.Add("@type", SqlDbType.VarChar, 500).Value = type
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        i = cmd.ExecuteNonQuery
        con.sqlcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Variant on con.dupcon that also stores creditlimit and EntryDate.
    ''' </summary>
    Function insertsundrydetailsduplicate(ByVal id As String, ByVal name As String, ByVal bal As Double, ByVal type As String, ByVal creditlimit As Double, ByVal EntryDate As DateTime) As Integer
        Dim cmd As New SqlCommand("insert into sundry_details(id,name,bal,type,creditlimit,EntryDate)values(@id,@name,@bal,@type,@creditlimit,@EntryDate)", con.dupcon)
        cmd.Parameters.Add("@name", SqlDbType.VarChar, 500).Value = name
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 500).Value = id
        cmd.Parameters.Add("@bal", SqlDbType.Money, 100).Value = bal
        cmd.Parameters.Add("@creditlimit", SqlDbType.Money, 100).Value = creditlimit
        cmd.Parameters.Add("@type", SqlDbType.VarChar, 500).Value = type
        ' No size is given here; DateTime is fixed-length, so none is needed.
        cmd.Parameters.Add("@EntryDate", SqlDbType.DateTime).Value = EntryDate
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        i = cmd.ExecuteNonQuery
        con.dupcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Renames and rebalances the active row with this id and type. It returns 0 when the id is
    ''' unknown, the row is inactive or the type differs.
    ''' </summary>
    Function modifysundrydetails(ByVal id As String, ByVal name As String, ByVal bal As Double, ByVal type As String) As Integer
        Dim cmd As New SqlCommand("update sundry_details set bal=@bal,name=@name where id=@id and type=@type and status=0", con.sqlcon)
        cmd.Parameters.Add("@name", SqlDbType.VarChar, 500).Value = name
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 500).Value = id
        cmd.Parameters.Add("@bal", SqlDbType.Money, 100).Value = bal
        cmd.Parameters.Add("@type", SqlDbType.VarChar, 500).Value = type
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        i = cmd.ExecuteNonQuery
        con.sqlcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Sets balance and credit limit on the active row picked by slno and type on con.sqlcon, and
    ''' returns the row count.
    ''' </summary>
    Function modify(ByVal slno As Integer, ByVal bal As Double, ByVal type As String, ByVal creditlimit As Double) As Integer
        Dim cmd As New SqlCommand("update sundry_details set bal=@bal,creditlimit=@creditlimit where slno=@slno and type=@type and status=0", con.sqlcon)
        cmd.Parameters.Add("@slno", SqlDbType.BigInt, 100).Value = slno
        cmd.Parameters.Add("@bal", SqlDbType.Money, 100).Value = bal
        cmd.Parameters.Add("@type", SqlDbType.VarChar, 500).Value = type
        cmd.Parameters.Add("@creditlimit", SqlDbType.Money, 500).Value = creditlimit
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        i = cmd.ExecuteNonQuery
        con.sqlcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' con.dupcon form of modify that also writes LeaseDate into EntryDate.
    ''' </summary>
    Function modifyduplicate(ByVal slno As Integer, ByVal bal As Double, ByVal type As String, ByVal creditlimit As Double, ByVal LeaseDate As Date) As Integer
        Dim cmd As New SqlCommand("update sundry_details set bal=@bal,creditlimit=@creditlimit,EntryDate=@EntryDate where slno=@slno and type=@type and status=0", con.dupcon)
        cmd.Parameters.Add("@slno", SqlDbType.BigInt, 100).Value = slno
        cmd.Parameters.Add("@bal", SqlDbType.Money, 100).Value = bal
        cmd.Parameters.Add("@creditlimit", SqlDbType.Money, 100).Value = creditlimit
        cmd.Parameters.Add("@type", SqlDbType.VarChar, 500).Value = type
        cmd.Parameters.Add("@EntryDate", SqlDbType.DateTime, 8).Value = LeaseDate
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        i = cmd.ExecuteNonQuery
        con.dupcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Updates the balance by name and type instead of by id. Every active row sharing that name
    ''' and type changes, so the return value can exceed 1, and the name itself is left as it is.
    ''' </summary>
    Function modifysundrydetailswithoutid(ByVal id As String, ByVal name As String, ByVal bal As Double, ByVal type As String) As Integer
        Dim cmd As New SqlCommand("update sundry_details set bal=@bal where name=@name and type=@type and status=0", con.sqlcon)
        cmd.Parameters.Add("@name", SqlDbType.VarChar, 500).Value = name
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 500).Value = id
        cmd.Parameters.Add("@bal", SqlDbType.Money, 100).Value = bal
        cmd.Parameters.Add("@type", SqlDbType.VarChar, 500).Value = type
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        i = cmd.ExecuteNonQuery
        con.sqlcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Sales-side twin of insertpurchaseaccounts: adds a salesaccounts row with the opening amount
    ''' in actualamt and sstatus 1.
    ''' </summary>
    Function insertsalesaccounts(ByVal customer As String, ByVal balance As String, ByVal Custcode As String) As Integer
        qry = "insert into salesaccounts(customer,actualamt,sstatus,Custcode) values(@customer,@balance,1,@Custcode)"
        Dim cmd As New SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@customer", SqlDbType.VarChar, 500).Value = customer
        cmd.Parameters.Add("@balance", SqlDbType.Money, 100).Value = balance
        cmd.Parameters.Add("@Custcode", SqlDbType.VarChar, 500).Value = Custcode
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        i = cmd.ExecuteNonQuery
        con.sqlcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Same insert with acc_type fixed at 1.
    ''' </summary>
    Function insertsalesaccountsNew(ByVal customer As String, ByVal balance As String, ByVal Custcode As String) As Integer
        qry = "insert into salesaccounts(customer,actualamt,sstatus,Custcode,acc_type) values(@customer,@balance,1,@Custcode,1)"
        Dim cmd As New SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@customer", SqlDbType.VarChar, 500).Value = customer
        cmd.Parameters.Add("@balance", SqlDbType.Money, 100).Value = balance
        cmd.Parameters.Add("@Custcode", SqlDbType.VarChar, 500).Value = Custcode
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        i = cmd.ExecuteNonQuery
        con.sqlcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Inserts an opening-amount salesaccounts row on con.dupcon. balance feeds both actualamt and
    ''' balamt, particulers is "oldbalance", and date1 becomes dop.
    ''' </summary>
    Function insertsalesaccountsduplicate(ByVal customer As String, ByVal balance As String, ByVal Custcode As String, ByVal fyear As String, ByVal date1 As DateTime) As Integer
        qry = "insert into salesaccounts(customer,actualamt,sstatus,Custcode,fina_year,dop,balamt,particulers) values(@customer,@balance,1,@Custcode,@fina_year,@dop,@balamt,@particulers)"
        Dim cmd As New SqlCommand(qry, con.dupcon)
        cmd.Parameters.Add("@customer", SqlDbType.VarChar, 500).Value = customer
        cmd.Parameters.Add("@balance", SqlDbType.Money, 100).Value = balance
        cmd.Parameters.Add("@Custcode", SqlDbType.VarChar, 500).Value = Custcode
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = fyear
        cmd.Parameters.Add("@dop", SqlDbType.DateTime, 50).Value = date1
        cmd.Parameters.Add("@balamt", SqlDbType.Money, 100).Value = balance
        cmd.Parameters.Add("@particulers", SqlDbType.VarChar, 500).Value = "oldbalance"
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        i = cmd.ExecuteNonQuery
        con.dupcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' As insertsalesaccountsduplicate, plus acc_type set to 1.
    ''' </summary>
    Function insertsalesaccountsduplicateNew(ByVal customer As String, ByVal balance As String, ByVal Custcode As String, ByVal fyear As String, ByVal date1 As DateTime) As Integer
        qry = "insert into salesaccounts(customer,actualamt,sstatus,Custcode,fina_year,dop,balamt,particulers,acc_type) values(@customer,@balance,1,@Custcode,@fina_year,@dop,@balamt,@particulers,1)"
        Dim cmd As New SqlCommand(qry, con.dupcon)
        cmd.Parameters.Add("@customer", SqlDbType.VarChar, 500).Value = customer
        cmd.Parameters.Add("@balance", SqlDbType.Money, 100).Value = balance
        cmd.Parameters.Add("@Custcode", SqlDbType.VarChar, 500).Value = Custcode
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = fyear
        cmd.Parameters.Add("@dop", SqlDbType.DateTime, 50).Value = date1
        cmd.Parameters.Add("@balamt", SqlDbType.Money, 100).Value = balance
        cmd.Parameters.Add("@particulers", SqlDbType.VarChar, 500).Value = "oldbalance"
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        i = cmd.ExecuteNonQuery
        con.dupcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Sets actualamt on every active salesaccounts row of the customer and returns how many rows
    ''' changed.
    ''' </summary>
    Function modifysalesaccounts(ByVal customer As String, ByVal balance As String) As Integer
        qry = "update salesaccounts set actualamt=@balamt where customer=@customer and status=0"
        Dim cmd As New SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@customer", SqlDbType.VarChar, 500).Value = customer
        cmd.Parameters.Add("@balamt", SqlDbType.Money, 100).Value = balance
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        i = cmd.ExecuteNonQuery
        con.sqlcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' On con.dupcon, sets actualamt and balamt to the same amount on every active row of the
    ''' customer.
    ''' </summary>
    Function modifysalesaccountsduplicate(ByVal customer As String, ByVal balance As String) As Integer
        qry = "update salesaccounts set actualamt=@balamt,balamt=@balance where customer=@customer and status=0"
        Dim cmd As New SqlCommand(qry, con.dupcon)
        cmd.Parameters.Add("@customer", SqlDbType.VarChar, 500).Value = customer
        cmd.Parameters.Add("@balamt", SqlDbType.Money, 100).Value = balance
        cmd.Parameters.Add("@balance", SqlDbType.Money, 100).Value = balance
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        i = cmd.ExecuteNonQuery
        con.dupcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Returns, as text, the sstatus of the dealer's row with the highest slno. The max is taken
    ''' over all of the dealer's rows whatever their status, and only then is status=0 applied. So
    ''' when that latest row is inactive, no row comes back and the result is "". For example, slno
    ''' 7 active and slno 9 inactive returns "".
    ''' </summary>
    Function fetchsstatuspurchaseaccounts(ByVal name As String) As String
        Dim cmd As SqlCommand
        Dim sdr As SqlDataReader
        Dim val As String = ""
        qry = "select sstatus from purchaseaccounts where dealer=@name and slno=(select max(slno) from purchaseaccounts where dealer=@name) and status=0"
        cmd = New SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@name", SqlDbType.VarChar, 500).Value = name
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        sdr = cmd.ExecuteReader
        ' HasRows guards the loop; when there is no row, val keeps its empty initial value.
        If sdr.HasRows Then
            While sdr.Read
                val = sdr(0)
            End While
        Else
        End If
        sdr.Close()
        con.sqlcon.Close()
        Return val
    End Function
    ''' <summary>
    ''' Same lookup as fetchsstatuspurchaseaccounts, run on con.dupcon.
    ''' </summary>
    Function fetchsstatuspurchaseaccountsduplicate(ByVal name As String) As String
        Dim cmd As SqlCommand
        Dim sdr As SqlDataReader
        Dim val As String = ""
        qry = "select sstatus from purchaseaccounts where dealer=@name and slno=(select max(slno) from purchaseaccounts where dealer=@name) and status=0"
        cmd = New SqlCommand(qry, con.dupcon)
        cmd.Parameters.Add("@name", SqlDbType.VarChar, 500).Value = name
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        sdr = cmd.ExecuteReader
        If sdr.HasRows Then
            While sdr.Read
                val = sdr(0)
            End While
        Else
        End If
        sdr.Close()
        con.dupcon.Close()
        Return val
    End Function
    ''' <summary>
    ''' Sales-side version that reads salesaccounts by customer. It gives the same empty result when
    ''' the latest row is inactive or the customer is unknown.
    ''' </summary>
    Function fetchsstatussalesaccounts(ByVal name As String) As String
        Dim cmd As SqlCommand
        Dim sdr As SqlDataReader
        Dim val As String = ""
        qry = "select sstatus from salesaccounts where customer=@name and slno=(select max(slno) from salesaccounts where customer=@name) and status=0"
        cmd = New SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@name", SqlDbType.VarChar, 500).Value = name
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        sdr = cmd.ExecuteReader
        If sdr.HasRows Then
            While sdr.Read
                val = sdr(0)
            End While
        Else
        End If
        sdr.Close()
        con.sqlcon.Close()
        Return val
    End Function
    ''' <summary>
    ''' con.dupcon form of fetchsstatussalesaccounts.
    ''' </summary>
    Function fetchsstatussalesaccountsduplicate(ByVal name As String) As String
        Dim cmd As SqlCommand
        Dim sdr As SqlDataReader
        Dim val As String = ""
        qry = "select sstatus from salesaccounts where customer=@name and slno=(select max(slno) from salesaccounts where customer=@name) and status=0"
        cmd = New SqlCommand(qry, con.dupcon)
        cmd.Parameters.Add("@name", SqlDbType.VarChar, 500).Value = name
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        sdr = cmd.ExecuteReader
        If sdr.HasRows Then
            While sdr.Read
                val = sdr(0)
            End While
        Else
        End If
        sdr.Close()
        con.dupcon.Close()
        Return val
    End Function
    ''' <summary>
    ''' Lists active Creditor rows with a non-zero balance, sorted by name. Accounts with a zero
    ''' balance are left out.
    ''' </summary>
    Function loaddgvfrompurchaseaccounts() As DataTable
        Dim da As SqlDataAdapter
        Dim dt As New DataTable
        Dim qry As String = "select name,bal,slno,creditlimit from sundry_details where status=0 and  bal<>0 and type=@type order by name asc"
        da = New SqlDataAdapter(qry, con.sqlcon)
        da.SelectCommand.Parameters.Add("@type", SqlDbType.VarChar, 500).Value = "Creditor"
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        da.Fill(dt)
        con.sqlcon.Close()
        Return dt
    End Function
    ''' <summary>
    ''' Same list with EntryDate added, on con.dupcon. There is no explicit Open here:
    ''' SqlDataAdapter.Fill opens a closed connection itself and closes it again afterwards, so the
    ''' connection ends in the state it started in.
    ''' </summary>
    Function loaddgvfrompurchaseaccountsduplicate() As DataTable
        Dim da As SqlDataAdapter
        Dim dt As New DataTable
        Dim qry As String = "select name,bal,slno,creditlimit,EntryDate from sundry_details where status=0 and  bal<>0 and type=@type order by name asc"
        da = New SqlDataAdapter(qry, con.dupcon)
        da.SelectCommand.Parameters.Add("@type", SqlDbType.VarChar, 500).Value = "Creditor"
        da.Fill(dt)
        Return dt
    End Function
    ''' <summary>
    ''' Returns bal and slno of active Creditor rows with exactly this name and a non-zero balance.
    ''' It uses equality, not LIKE, so wildcards have no effect.
    ''' </summary>
    Function loaddgvfrompurchaseaccountsduplicatebyname(ByVal name As String) As DataTable
        Dim da As SqlDataAdapter
        Dim dt As New DataTable
        Dim qry As String = "select bal,slno from sundry_details where status=0 and  bal<>0 and name=@name and type=@type"
        da = New SqlDataAdapter(qry, con.dupcon)
        da.SelectCommand.Parameters.Add("@type", SqlDbType.VarChar, 500).Value = "Creditor"
        da.SelectCommand.Parameters.Add("@name", SqlDbType.VarChar, 500).Value = name
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        da.Fill(dt)
        con.dupcon.Close()
        Return dt
    End Function
    ''' <summary>
    ''' Pattern search over the names of active Creditor rows with a non-zero balance, on
    ''' con.sqlcon. Any exception is swallowed and the function ends without a Return, so the caller
    ''' receives Nothing in that case.
    ''' </summary>
    Function loaddgvbyitemfrompurchaseaccounts(ByVal name As String) As DataTable
        Try
            Dim da As SqlDataAdapter
            Dim dt As New DataTable
            Dim qry As String = "select name,bal,slno from sundry_details where status=0 and name like @name and type=@type and bal <> 0 order by name asc"
            da = New SqlDataAdapter(qry, con.sqlcon)
            da.SelectCommand.Parameters.Add("@name", SqlDbType.VarChar, 500).Value = name
            da.SelectCommand.Parameters.Add("@type", SqlDbType.VarChar, 500).Value = "Creditor"
            If con.sqlcon.State = ConnectionState.Closed Then
                con.sqlcon.Open()
            End If
            da.Fill(dt)
            con.sqlcon.Close()
            Return dt
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' con.dupcon form of the creditor pattern search, also returning creditlimit and EntryDate.
    ''' Exceptions propagate to the caller here.
    ''' </summary>
    Function loaddgvbyitemfrompurchaseaccountsduplicate(ByVal name As String) As DataTable
        Dim da As SqlDataAdapter
        Dim dt As New DataTable
        Dim qry As String = "select name,bal,slno,creditlimit,EntryDate from sundry_details where status=0 and name like @name and type=@type and bal <> 0 order by name asc"
        da = New SqlDataAdapter(qry, con.dupcon)
        da.SelectCommand.Parameters.Add("@name", SqlDbType.VarChar, 500).Value = name
        da.SelectCommand.Parameters.Add("@type", SqlDbType.VarChar, 500).Value = "Creditor"
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        da.Fill(dt)
        con.dupcon.Close()
        Return dt
    End Function
    ''' <summary>
    ''' Debtor search that matches the pattern against site rather than name. For example, "North%"
    ''' lists every active non-zero debtor whose site starts with North.
    ''' </summary>
    Function loaddgvbyitemfromsalesaccounts(ByVal name As String) As DataTable
        Dim da As SqlDataAdapter
        Dim dt As New DataTable
        Dim qry As String = "select name,bal,slno,site from sundry_details where status=0 and site like @name and type=@type and  bal<>0 order by name asc"
        da = New SqlDataAdapter(qry, con.sqlcon)
        da.SelectCommand.Parameters.Add("@name", SqlDbType.VarChar, 500).Value = name
        da.SelectCommand.Parameters.Add("@type", SqlDbType.VarChar, 500).Value = "Debtor"
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        da.Fill(dt)
        con.sqlcon.Close()
        Return dt
    End Function
    ''' <summary>
    ''' Same site search on con.dupcon, also returning creditlimit.
    ''' </summary>
    Function loaddgvbyitemfromsalesaccountsduplicate(ByVal name As String) As DataTable
        Dim da As SqlDataAdapter
        Dim dt As New DataTable
        Dim qry As String = "select name,bal,slno,creditlimit,site from sundry_details where status=0 and site like @name and type=@type and  bal<>0 order by name asc"
        da = New SqlDataAdapter(qry, con.dupcon)
        da.SelectCommand.Parameters.Add("@name", SqlDbType.VarChar, 500).Value = name
        da.SelectCommand.Parameters.Add("@type", SqlDbType.VarChar, 500).Value = "Debtor"
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        da.Fill(dt)
        con.dupcon.Close()
        Return dt
    End Function
    ''' <summary>
    ''' Reads bal of the active purchaseaccounts row with this slno. An unknown or inactive slno
    ''' leaves bal at 0, the Double default.
    ''' </summary>
    Function loadlastbalancefrompurchaseaccounts(ByVal slno As Integer) As Double
        Dim bal As Double
        qry = "select bal from purchaseaccounts where slno=@slno and status=0 "
        Dim cmd As New SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@slno", SqlDbType.BigInt, 100).Value = slno
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        Dim sdr As SqlDataReader = cmd.ExecuteReader
        While sdr.Read
            bal = sdr(0)
        End While
        sdr.Close()
        con.sqlcon.Close()
        Return bal
    End Function
    ''' <summary>
    ''' Lists active Debtor rows with a non-zero balance, sorted by name, on con.sqlcon.
    ''' </summary>
    Function loaddgvfromsalesaccounts() As DataTable
        Dim da As SqlDataAdapter
        Dim dt As New DataTable
        Dim qry As String = "select name,bal,slno from sundry_details where status=0 and  bal<>0 and type=@type order by name asc"
        da = New SqlDataAdapter(qry, con.sqlcon)
        da.SelectCommand.Parameters.Add("@type", SqlDbType.VarChar, 500).Value = "Debtor"
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        da.Fill(dt)
        con.sqlcon.Close()
        Return dt
    End Function
    ''' <summary>
    ''' con.dupcon form that also returns creditlimit and site.
    ''' </summary>
    Function loaddgvfromsalesaccountsduplicate() As DataTable
        Dim da As SqlDataAdapter
        Dim dt As New DataTable
        Dim qry As String = "select name,bal,slno,creditlimit,site from sundry_details where status=0 and  bal<>0 and type=@type order by name asc"
        da = New SqlDataAdapter(qry, con.dupcon)
        da.SelectCommand.Parameters.Add("@type", SqlDbType.VarChar, 500).Value = "Debtor"
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        da.Fill(dt)
        con.dupcon.Close()
        Return dt
    End Function
    ''' <summary>
    ''' Same single-row bal lookup in salesaccounts; the result is 0 when no active row has the
    ''' slno.
    ''' </summary>
    Function loadlastbalancefromsalesaccounts(ByVal slno As Integer) As Double
        Dim bal As Double
        qry = "select bal from salesaccounts where slno=@slno and status=0 "
        Dim cmd As New SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@slno", SqlDbType.BigInt, 100).Value = slno
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        Dim sdr As SqlDataReader = cmd.ExecuteReader
        While sdr.Read
            bal = sdr(0)
        End While
        sdr.Close()
        con.sqlcon.Close()
        Return bal
    End Function
    ''' <summary>
    ''' Builds the next id by prefixing "Su" to one more than the largest slno in sundry_details.
    ''' The max runs over all rows, inactive ones and both types included. '+' binds tighter than
    ''' '&amp;', so a max of 41 gives "Su42", and an empty table gives "Su1".
    ''' </summary>
    Function generete_id_dup_creditor() As String
        Dim id As String = ""
        Dim cmd As New SqlCommand("Select max(slno) from sundry_details", con.dupcon)
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim sdr As SqlDataReader = cmd.ExecuteReader()
        While sdr.Read()
            ' The aggregate returns one row even on an empty table, holding DBNull, so the first
            ' record is handled by this branch rather than by an empty reader.
            If sdr(0) Is DBNull.Value Then
                id = "Su" & 1
            Else
                id = "Su" & sdr(0) + 1
            End If
        End While
        sdr.Close()
        con.dupcon.Close()
        Return id
    End Function
    ''' <summary>
    ''' Same scheme as generete_id_dup_creditor but with the "Sd" prefix. Both prefixes count from
    ''' the same slno, so a max of 41 gives "Sd42" here as well.
    ''' </summary>
    Function generete_id_dup_deptor() As String
        Dim id As String = ""
        Dim cmd As New SqlCommand("Select max(slno) from sundry_details", con.dupcon)
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim sdr As SqlDataReader = cmd.ExecuteReader()
        While sdr.Read()
            If sdr(0) Is DBNull.Value Then
                id = "Sd" & 1
            Else
                id = "Sd" & sdr(0) + 1
            End If
        End While
        sdr.Close()
        con.dupcon.Close()
        Return id
    End Function
    ''' <summary>
    ''' con.sqlcon counterpart that produces "Su" ids from the same max(slno).
    ''' </summary>
    Function generete_id_creditor() As String
        Dim id As String = ""
        Dim cmd As New SqlCommand("Select max(slno) from sundry_details", con.sqlcon)
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        Dim sdr As SqlDataReader = cmd.ExecuteReader()
        While sdr.Read()
            If sdr(0) Is DBNull.Value Then
                id = "Su" & 1
            Else
                id = "Su" & sdr(0) + 1
            End If
        End While
        sdr.Close()
        con.sqlcon.Close()
        Return id
    End Function
    ''' <summary>
    ''' con.sqlcon counterpart that produces "Sd" ids from the same max(slno).
    ''' </summary>
    Function generete_id_debtor() As String
        Dim id As String = ""
        Dim cmd As New SqlCommand("Select max(slno) from sundry_details", con.sqlcon)
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        Dim sdr As SqlDataReader = cmd.ExecuteReader()
        While sdr.Read()
            If sdr(0) Is DBNull.Value Then
                id = "Sd" & 1
            Else
                id = "Sd" & sdr(0) + 1
            End If
        End While
        sdr.Close()
        con.sqlcon.Close()
        Return id
    End Function
End Class
