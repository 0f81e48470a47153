' Data-access helpers for the operations class that query SQL Server through the two connections
' exposed by the shared connection object, sqlcon and dupcon. Most lookups come in pairs: the
' plain method reads through sqlcon and the "duplicate" twin runs the same query through dupcon.
' Each method follows one pattern. It opens its connection only if it is closed, runs a
' parameterized query, copies the reader's values into a scalar, an ArrayList or an
' AutoCompleteStringCollection, and then closes the reader and usually the connection. The
' autocomplete loaders run the same query on both connections one after the other and merge both
' result sets into one collection. Callers read the ArrayList results by position, so the column
' order in each SELECT is part of the contract.
Imports MySql.Data.MySqlClient
Imports System.Data.Odbc
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports excel = Microsoft.Office.Interop.Excel

Partial Public Class operations
    ''' <summary>
    ''' Each operations instance builds its own connection object, and every method opens and closes
    ''' the connections on it. Two calls on the same instance therefore share connection state.
    ''' </summary>
    Dim con As New connection
    ''' <summary>
    ''' Class-level counter shared by methods. changedstatuslogin stores its affected-row count
    ''' here, and getitemfromsalesdetails uses it as a loop index, so each call overwrites the
    ''' other's value.
    ''' </summary>
    Dim i As Integer

    ''' <summary>
    ''' Returns the total extra payment recorded for a dealer in purchaseaccounts through dupcon.
    ''' </summary>
    Function getextrapaypurchaseaccountsduplicate(ByVal dealer As String, ByVal type As String) As Double
        Dim cmd As SqlCommand
        cmd = New SqlCommand("select sum(extrapayamt)  from purchaseaccounts where  dealer=@dealer", con.dupcon)
        cmd.Parameters.Add("@dealer", SqlDbType.VarChar, 100).Value = dealer
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If

        Dim dr As SqlDataReader
        dr = cmd.ExecuteReader
        While dr.Read
            ' SUM over zero matching rows still returns one row holding NULL, which is mapped to 0
            ' here. For example, rows of 100 and 50 give 150, and no rows gives 0.
            If dr.Item(0) Is DBNull.Value Then
                getextrapaypurchaseaccountsduplicate = 0
            Else
                getextrapaypurchaseaccountsduplicate = dr.Item(0)
            End If
        End While
        dr.Close()
        ' Closing here means the next dupcon method must reopen the connection, which each of them
        ' does through its State check.
        con.dupcon.Close()
    End Function
    ''' <summary>
    ''' Same total as the duplicate version above, read through sqlcon instead of dupcon.
    ''' </summary>
    Function getextrapaypurchaseaccounts(ByVal dealer As String, ByVal type As String) As Double
        Dim cmd As SqlCommand
        cmd = New SqlCommand("select sum(extrapayamt)  from purchaseaccounts where  dealer=@dealer", con.sqlcon)
        cmd.Parameters.Add("@dealer", SqlDbType.VarChar, 100).Value = dealer
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If

        Dim dr As SqlDataReader
        dr = cmd.ExecuteReader
        While dr.Read
            If dr.Item(0) Is DBNull.Value Then
                getextrapaypurchaseaccounts = 0
            Else
                getextrapaypurchaseaccounts = dr.Item(0)
            End If
        End While
        dr.Close()
        con.sqlcon.Close()
    End Function
    ''' <summary>
    ''' Looks up an active (status 0) item by its code and returns its company and item name through
    ''' sqlcon.
    ''' </summary>
    Function fetchdetailsfromitemcode(ByVal itemcode As String) As ArrayList
        Dim al As New ArrayList
        Dim cmd As SqlCommand
        cmd = New SqlCommand("select company,item from itemmaster where itemcode=@itemcode and status=0", con.sqlcon)
        cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 500).Value = itemcode
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If

        Dim dr As SqlDataReader
        dr = cmd.ExecuteReader
        ' Values are appended as flat pairs. One match gives [company, item] with Count 2, and no
        ' match gives an empty list, so callers should check Count before indexing.
        While dr.Read
            al.Add(dr.Item(0))
            al.Add(dr.Item(1))
        End While
        dr.Close()
        con.sqlcon.Close()
        Return al
    End Function
    ''' <summary>
    ''' dupcon twin of fetchdetailsfromitemcode, with the same flat company/item pairing in the
    ''' result.
    ''' </summary>
    Function fetchdetailsfromitemcodeduplicate(ByVal itemcode As String) As ArrayList
        Dim al As New ArrayList
        Dim cmd As SqlCommand
        cmd = New SqlCommand("select company,item from itemmaster where itemcode=@itemcode and status=0", con.dupcon)
        cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 500).Value = itemcode
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If

        Dim dr As SqlDataReader
        dr = cmd.ExecuteReader
        While dr.Read
            al.Add(dr.Item(0))
            al.Add(dr.Item(1))
        End While
        dr.Close()
        con.dupcon.Close()
        Return al
    End Function
    ''' <summary>
    ''' Lists distinct companies that appear on active stockreport rows in the dupcon database.
    ''' </summary>
    Function getitemcompanyduplicate() As ArrayList
        Dim al As New ArrayList
        al.Clear()
        Dim cmd As SqlCommand
        cmd = New SqlCommand("select distinct(company) from stockreport  where  status=0", con.dupcon)
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If

        Dim dr As SqlDataReader
        dr = cmd.ExecuteReader
        While dr.Read
            ' A NULL company would otherwise be added as DBNull, so the empty Then branch simply
            ' skips it.
            If dr(0) Is DBNull.Value Then
            Else
                al.Add(dr(0))
            End If
        End While
        dr.Close()
        con.dupcon.Close()
        Return al
    End Function
    ''' <summary>
    ''' Same company list, narrowed to stock rows with a positive quantity. A company whose active
    ''' rows all have qty 0 or less is left out.
    ''' </summary>
    Function getitemcompanyduplicate1() As ArrayList
        Dim al As New ArrayList
        al.Clear()

        Dim cmd As SqlCommand
        cmd = New SqlCommand("select distinct(company) from stockreport  where  status=0 and qty>0", con.dupcon)
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If

        Dim dr As SqlDataReader
        dr = cmd.ExecuteReader
        While dr.Read
            If dr(0) Is DBNull.Value Then

            Else
                al.Add(dr(0))
            End If
        End While
        dr.Close()
        con.dupcon.Close()
        Return al
    End Function
    ''' <summary>
    ''' Runs the same distinct-company query as getitemcompanyduplicate, without the quantity
    ''' filter.
    ''' </summary>
    Function getitemcompanyduplicate11() As ArrayList
        Dim al As New ArrayList
        al.Clear()

        Dim cmd As SqlCommand
        cmd = New SqlCommand("select distinct(company) from stockreport  where  status=0 ", con.dupcon)
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If

        Dim dr As SqlDataReader
        dr = cmd.ExecuteReader
        While dr.Read
            If dr(0) Is DBNull.Value Then

            Else
                al.Add(dr(0))
            End If
        End While
        dr.Close()
        con.dupcon.Close()
        Return al
    End Function
    ''' <summary>
    ''' Builds autocomplete suggestions for item names from both databases.
    ''' </summary>
    Function autocompleteitem() As AutoCompleteStringCollection
        Dim col As New AutoCompleteStringCollection
        col.Clear()
        Dim cmd1, cmd2 As SqlCommand
        cmd1 = New SqlCommand("select distinct(item) from  itemmaster where status=0 ", con.sqlcon)
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        Dim dr As SqlDataReader
        dr = cmd1.ExecuteReader
        While dr.Read
            col.Add(dr(0).ToString)
        End While
        dr.Close()
        ' sqlcon is closed before the dupcon query starts, so the two readers are never open at
        ' the same time.
        con.sqlcon.Close()
        cmd2 = New SqlCommand("select distinct(item) from  itemmaster where status=0 ", con.dupcon)
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If

        Dim dr2 As SqlDataReader
        dr2 = cmd2.ExecuteReader
        While dr2.Read
            ' Rows from the second source are appended after the first. An item name present in
            ' both databases is added once for each source.
            col.Add(dr2(0).ToString)
        End While
        dr2.Close()
        con.dupcon.Close()
        Return col
    End Function
    ''' <summary>
    ''' Autocomplete variant that filters item names with two LIKE patterns. The caller's strings
    ''' are passed unchanged, so any % or _ wildcards must already be in likeitem and item1.
    ''' </summary>
    Function autocompleteitemLIKE(ByVal likeitem As String, ByVal item1 As String) As AutoCompleteStringCollection
        Dim col As New AutoCompleteStringCollection
        col.Clear()
        Dim cmd1, cmd2 As SqlCommand
        cmd1 = New SqlCommand("select distinct(item) from  itemmaster where status=0 and item like @item or item like @item1", con.sqlcon)
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        ' The parameters are attached after the connection opens. That order is harmless, because
        ' they only need to exist before ExecuteReader runs.
        cmd1.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = likeitem
        cmd1.Parameters.Add("@item1", SqlDbType.VarChar, 500).Value = item1
        Dim dr As SqlDataReader
        dr = cmd1.ExecuteReader
        While dr.Read
            col.Add(dr(0).ToString)
        End While
        dr.Close()
        con.sqlcon.Close()
        ' The second query reuses the same two patterns against dupcon, and its matches are
        ' appended after the sqlcon matches.
        cmd2 = New SqlCommand("select distinct(item) from  itemmaster where status=0 and item like @item or item like @item1", con.dupcon)
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        cmd2.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = likeitem
        cmd2.Parameters.Add("@item1", SqlDbType.VarChar, 500).Value = item1
        Dim dr2 As SqlDataReader
        dr2 = cmd2.ExecuteReader
        While dr2.Read
            col.Add(dr2(0).ToString)
        End While
        dr2.Close()
        con.dupcon.Close()
        Return col
    End Function
    ''' <summary>
    ''' Builds HSN code suggestions from active items in both databases.
    ''' </summary>
    Function autocompletehsn() As AutoCompleteStringCollection
        Try
            Dim col As New AutoCompleteStringCollection
            col.Clear()
            Dim cmd1, cmd2 As SqlCommand
            cmd1 = New SqlCommand("select distinct(hsncode) from  itemmaster where status=0 ", con.sqlcon)
            If con.sqlcon.State = ConnectionState.Closed Then
                con.sqlcon.Open()
            End If
            Dim dr As SqlDataReader
            dr = cmd1.ExecuteReader
            While dr.Read
                col.Add(dr(0).ToString)
            End While
            dr.Close()
            con.sqlcon.Close()
            cmd2 = New SqlCommand("select distinct(hsncode) from  itemmaster where status=0", con.dupcon)
            If con.dupcon.State = ConnectionState.Closed Then
                con.dupcon.Open()
            End If
            Dim dr2 As SqlDataReader
            dr2 = cmd2.ExecuteReader
            While dr2.Read
                col.Add(dr2(0).ToString)
            End While
            dr2.Close()
            con.dupcon.Close()
            Return col
        Catch ex As InvalidCastException

        End Try

    End Function
    ''' <summary>
    ''' Builds company suggestions from both databases.
    ''' </summary>
    Function autocompletecompany() As AutoCompleteStringCollection
        ' col is declared outside the Try block. On any exception the handler swallows the error,
        ' and the suggestions gathered so far are still returned.
        Dim col As New AutoCompleteStringCollection
        Try
            col.Clear()
            Dim cmd1, cmd2 As SqlCommand
            cmd1 = New SqlCommand("select distinct(company) from  itemmaster where status=0", con.sqlcon)
            If con.sqlcon.State = ConnectionState.Closed Then
                con.sqlcon.Open()
            End If
            Dim dr As SqlDataReader
            dr = cmd1.ExecuteReader
            While dr.Read
                col.Add(dr(0).ToString)
            End While
            dr.Close()
            con.sqlcon.Close()
            cmd2 = New SqlCommand("select distinct(company) from  itemmaster where status=0", con.dupcon)
            If con.dupcon.State = ConnectionState.Closed Then
                con.dupcon.Open()
            End If
            Dim dr2 As SqlDataReader
            dr2 = cmd2.ExecuteReader
            While dr2.Read
                col.Add(dr2(0).ToString)
            End While
            dr2.Close()
            con.dupcon.Close()
        Catch ex As Exception

        End Try

        Return col
    End Function

    ''' <summary>
    ''' Lists active item categories from sqlcon, leaving out the 'FIXED ASSET' category.
    ''' </summary>
    Function loadcategory() As ArrayList
        Dim al As New ArrayList
        al.Clear()
        Dim cmd1, cmd2 As SqlCommand
        cmd1 = New SqlCommand("select distinct(category) from  itemmaster where status=0 and category<>'FIXED ASSET'", con.sqlcon)
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        Dim dr As SqlDataReader
        dr = cmd1.ExecuteReader
        While dr.Read
            al.Add(dr(0))
        End While
        dr.Close()
        con.sqlcon.Close()

        Return al
    End Function
    ''' <summary>
    ''' dupcon twin of loadcategory. Any exception is swallowed, and the list collected up to that
    ''' point is returned.
    ''' </summary>
    Function loadcategoryduplicate() As ArrayList
        Dim al As New ArrayList
        Try
            al.Clear()
            Dim cmd1, cmd2 As SqlCommand
            cmd1 = New SqlCommand("select distinct(category) from  itemmaster where status=0 and category<>'FIXED ASSET'", con.dupcon)
            If con.dupcon.State = ConnectionState.Closed Then
                con.dupcon.Open()
            End If
            Dim dr As SqlDataReader
            dr = cmd1.ExecuteReader
            While dr.Read
                al.Add(dr(0))
            End While
            dr.Close()
            con.dupcon.Close()
        Catch ex As Exception
        End Try

        Return al
    End Function
    ''' <summary>
    ''' Collects the item names on one sales invoice through sqlcon, showing message boxes while it
    ''' reads.
    ''' </summary>
    Function getitemfromsalesdetails(ByVal invoiceno As String) As ArrayList
        Dim l As New ArrayList
        Dim cmd As New SqlCommand("select item from salesdetails where invoiceno=@invoiceno", con.sqlcon)
        cmd.Parameters.Add("@invoiceno", SqlDbType.VarChar, 200).Value = invoiceno
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If

        Dim dr As SqlDataReader
        dr = cmd.ExecuteReader
        While dr.Read
            MsgBox("hai")
            l.Add(dr(0))
        End While
        dr.Close()
        con.sqlcon.Close()
        ' The loop variable is the class field i, so after this loop i holds the list's Count.
        For i = 0 To l.Count - 1
            MsgBox(l(i))
        Next

        Return l
    End Function
    ''' <summary>
    ''' Builds the next sales invoice label by taking the highest salesmaster slno and prefixing
    ''' "S".
    ''' </summary>
    Function getinvoice() As String
        Dim cmd As New SqlCommand("select max(slno) from  salesmaster", con.sqlcon)
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If

        Dim oj As Object
        oj = cmd.ExecuteScalar
        Dim inv As String
        ' MAX over an empty table yields NULL, so the first invoice becomes "S1".
        If oj Is DBNull.Value Then
            inv = "S" & 1
        Else
            Dim al As String
            al = oj
            ' Because + binds tighter than &, al + 1 is evaluated first. VB converts the numeric
            ' string to a number for that addition, so a max slno of 41 gives "S" & 42, which is
            ' "S42".
            inv = "S" & al + 1
        End If

        con.sqlcon.Close()
        Return inv
    End Function
    ''' <summary>
    ''' Returns the number of salesmaster rows with a non-null slno through sqlcon.
    ''' </summary>
    Function getcountsalesmaster() As Integer
        Dim cmd As New SqlCommand("select count(slno) from salesmaster", con.sqlcon)
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If

        Dim dr As SqlDataReader
        dr = cmd.ExecuteReader
        While dr.Read
            ' COUNT always returns exactly one row, so an empty table yields 0 rather than leaving
            ' the result unset.
            getcountsalesmaster = dr.Item(0)
        End While
        dr.Close()
        con.sqlcon.Close()
    End Function
    ''' <summary>
    ''' dupcon twin of getcountsalesmaster.
    ''' </summary>
    Function getcountsalesmasterduplicate() As Integer
        Dim cmd As New SqlCommand("select count(slno) from salesmaster", con.dupcon)
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If

        Dim dr As SqlDataReader
        dr = cmd.ExecuteReader
        While dr.Read
            getcountsalesmasterduplicate = dr.Item(0)
        End While
        dr.Close()
        con.dupcon.Close()
    End Function

    ''' <summary>
    ''' Writes one fixed code value into demotable through dupcon and reports how many rows changed.
    ''' </summary>
    Function changedstatuslogin() As Integer
        Dim cmd As SqlCommand
        ' The UPDATE has no WHERE clause, so every row in demotable receives the same code.
        cmd = New SqlCommand("update demotable set code=@code", con.dupcon)
        cmd.Parameters.Add("@code", SqlDbType.VarChar, 100).Value = "<ACTIVATION_CODE>"

        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If

        ' The affected-row count is stored in the shared field i before it is returned.
        i = cmd.ExecuteNonQuery

        con.dupcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Returns the selling price and tax for an active item of a given company through sqlcon.
    ''' </summary>
    Function getitemdetails(ByVal company As String, ByVal item As String) As ArrayList
        Dim al As New ArrayList
        Dim cmd As SqlCommand
        ' The price is rounded to two decimals in SQL. For example, a stored Sp of 12.345 comes
        ' back as 12.35, and the result is [SellPrice, tax].
        cmd = New SqlCommand("select round(Sp,2) as SellPrice,tax from itemmaster where  item=@item and status=0 and company=@company", con.sqlcon)
        Dim paramitem As SqlParameter
        paramitem = cmd.Parameters.Add("@item", SqlDbType.VarChar, 300)
        paramitem.Value = item
        Dim paramcompany As SqlParameter
        ' The parameters are matched by name, so adding @item before @company does not need to
        ' follow their order in the SQL text.
        paramcompany = cmd.Parameters.Add("@company", SqlDbType.VarChar, 300)
        paramcompany.Value = company
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        Dim dr As SqlDataReader
        dr = cmd.ExecuteReader
        While dr.Read
            al.Add(dr(0))
            al.Add(dr(1))
        End While
        dr.Close()
        con.sqlcon.Close()
        Return al
    End Function
    ''' <summary>
    ''' dupcon twin of getitemdetails. The WHERE clause lists its conditions in a different order,
    ''' but the rows and the [SellPrice, tax] layout are the same.
    ''' </summary>
    Function getitemdetailsduplicate(ByVal company As String, ByVal item As String) As ArrayList
        Dim al As New ArrayList
        Dim cmd As SqlCommand
        cmd = New SqlCommand("select round(Sp,2) as SellPrice,tax from itemmaster where  company=@company and item=@item and status=0", con.dupcon)
        Dim paramitem As SqlParameter
        paramitem = cmd.Parameters.Add("@item", SqlDbType.VarChar, 300)
        paramitem.Value = item
        Dim paramcompany As SqlParameter
        paramcompany = cmd.Parameters.Add("@company", SqlDbType.VarChar, 300)
        paramcompany.Value = company
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim dr As SqlDataReader
        dr = cmd.ExecuteReader
        While dr.Read
            al.Add(dr(0))
            al.Add(dr(1))
        End While
        dr.Close()
        con.dupcon.Close()
        Return al
    End Function
    ''' <summary>
    ''' Fetches the date, paid amount and balance from a customer's latest active salesaccounts
    ''' entry through sqlcon.
    ''' </summary>
    Function selectsalesaccountdetails(ByVal customer As String) As ArrayList
        Dim l As New ArrayList
        ' The subquery picks the highest slno among that customer's status-0 rows, so only one row
        ' can match. An unknown customer makes the subquery NULL, and the list comes back empty.
        Dim cmd As New SqlCommand("select dop,paidamt,balamt from salesaccounts where slno=(select max(slno) from salesaccounts where customer=@customer and status=0)", con.sqlcon)
        cmd.Parameters.Add("@customer", SqlDbType.VarChar, 200).Value = customer
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If

        Dim dr As SqlDataReader
        dr = cmd.ExecuteReader
        While dr.Read
            ' The order is fixed as [dop, paidamt, balamt], and callers index the list by these
            ' positions.
            l.Add(dr(0))
            l.Add(dr(1))
            l.Add(dr(2))
        End While
        dr.Close()
        con.sqlcon.Close()
        Return l
    End Function
    ''' <summary>
    ''' dupcon twin of selectsalesaccountdetails, returning the same three-value layout.
    ''' </summary>
    Function selectsalesaccountdetailsduplicate(ByVal customer As String) As ArrayList
        Dim l As New ArrayList
        Dim cmd As New SqlCommand("select dop,paidamt,balamt from salesaccounts where slno=(select max(slno) from salesaccounts where customer=@customer and status=0)", con.dupcon)
        cmd.Parameters.Add("@customer", SqlDbType.VarChar, 200).Value = customer
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If

        Dim dr As SqlDataReader
        dr = cmd.ExecuteReader
        While dr.Read
            l.Add(dr(0))
            l.Add(dr(1))
            l.Add(dr(2))
        End While
        dr.Close()
        con.dupcon.Close()
        Return l
    End Function

    ''' <summary>
    ''' Returns the available stock for one rack, batch and item code as the sum of its qty and
    ''' dupqty columns in stockreport.
    ''' </summary>
    Function getmaximumqty(ByVal company As String, ByVal item As String, ByVal rack As String, ByVal batchcode As String, ByVal subcategory As String, ByVal itemcode As String) As Double

        Try
            Dim qty As Double

            ' Only @rack, @batchcode and @itemcode appear in the SQL text, so only those three
            ' values narrow the match. For example, qty 8 and dupqty 2 give 10.
            Dim cmd As New SqlCommand("select qty+dupqty from stockreport where   rack=@rack and status=0 and batchcode=@batchcode and itemcode=@itemcode", con.sqlcon)

            cmd.Parameters.Add("@item", SqlDbType.VarChar, 100).Value = item
            cmd.Parameters.Add("@company", SqlDbType.VarChar, 100).Value = company
            cmd.Parameters.Add("@rack", SqlDbType.VarChar, 100).Value = rack
            cmd.Parameters.Add("@batchcode", SqlDbType.VarChar, 100).Value = batchcode
            cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 100).Value = subcategory
            cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 100).Value = itemcode
            If con.sqlcon.State = ConnectionState.Closed Then con.sqlcon.Open()
            Try
                Dim dr As SqlDataReader
                If con.sqlcon.State = ConnectionState.Closed Then con.sqlcon.Open()
                dr = cmd.ExecuteReader
                ' If several rows match, qty ends up holding the last row read. If none match, qty
                ' keeps its default of 0.
                While dr.Read
                    qty = dr(0)
                End While
                dr.Close()
            Catch ex As InvalidCastException
                MsgBox("No such item", MsgBoxStyle.Information, "No item")
            End Try
            Return qty
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Returns the quantity recorded for one line of a purchase in debitnote_details through
    ''' dupcon, matching rack, batch code, purchase number and item code.
    ''' </summary>
    Function getmaximumqtyFromPurchaseModify(ByVal company As String, ByVal item As String, ByVal rack As String, ByVal batchcode As String, ByVal subcategory As String, ByVal pno As String, ByVal itemcode As String) As Double
        Try
            Dim qty As Double
            ' The item code is compared against the clientid column, and the purchase number
            ' against purchaseno.
            Dim cmd As New SqlCommand("select quantity from debitnote_details where  rack=@rack and status=0 and bcode=@batchcode and clientid=@itemcode and purchaseno=@pno", con.dupcon)
            cmd.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = item
            cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
            cmd.Parameters.Add("@rack", SqlDbType.VarChar, 500).Value = rack
            cmd.Parameters.Add("@batchcode", SqlDbType.VarChar, 500).Value = batchcode
            cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = subcategory
            cmd.Parameters.Add("@pno", SqlDbType.VarChar, 100).Value = pno
            cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 100).Value = itemcode

            Try
                Dim dr As SqlDataReader
                If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
                dr = cmd.ExecuteReader
                While dr.Read
                    qty = dr(0)
                End While
                dr.Close()
            Catch ex As InvalidCastException
            End Try

            Return qty
        Catch ex As Exception

        End Try

    End Function
    ''' <summary>
    ''' Returns the quantity sold on one invoice line in salesdetails through dupcon, matched by
    ''' rack, batch code, item code and invoice number.
    ''' </summary>
    Function getmaximumqtyFromSalesModify(ByVal company As String, ByVal item As String, ByVal rack As String, ByVal batchcode As String, ByVal subcategory As String, ByVal pno As String, ByVal itemcode As String) As Double

        Try
            Dim qty As Double
            Dim cmd As New SqlCommand("select qty from salesdetails where  rack=@rack and status=0 and bcode=@batchcode and itemcode=@itemcode and invoiceno=@pno", con.dupcon)
            cmd.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = item
            cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
            cmd.Parameters.Add("@rack", SqlDbType.VarChar, 500).Value = rack
            cmd.Parameters.Add("@batchcode", SqlDbType.VarChar, 500).Value = batchcode
            cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = subcategory
            cmd.Parameters.Add("@pno", SqlDbType.VarChar, 100).Value = pno
            cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 100).Value = itemcode

            Try


                Dim dr As SqlDataReader
                ' No open step comes before this read, so con.dupcon must already be open.
                ' Otherwise ExecuteReader throws, and the outer handler makes the method return 0.
                dr = cmd.ExecuteReader
                While dr.Read
                    qty = dr(0)
                End While
                dr.Close()
            Catch ex As InvalidCastException
            End Try

            ' With no matching row, qty keeps its default and the result is 0.
            Return qty
        Catch ex As Exception

        End Try

    End Function

End Class
