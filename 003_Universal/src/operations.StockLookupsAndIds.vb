' Reads and updates inventory, purchase, party-balance and lookup data for forms through two
' shared connections, con.sqlcon and con.dupcon, which each method uses in whatever state it finds
' them. Most methods open their connection when State is 0 (Closed), run one query and close it
' again; a few expect it to be open already, and some leave it open. Autocomplete builders fill
' string collections, loaders fill DataTables, and single-value readers keep the last row read.
' The id and batch-code generators derive the next number from the current maximum serial, and the
' textile pair writes a value that checktextile reads back.
Imports System.Data.SqlClient
Partial Public Class operations
    ''' <summary>
    ''' Builds suggestions from every distinct bank name and skips NULL names rather than adding
    ''' them. A SqlException ends the loop and returns the names gathered so far, and dupcon is
    ''' closed only on the normal path.
    ''' </summary>
    Public Function autocompletebankduplicate_bankCreation() As AutoCompleteStringCollection
        Dim col As New AutoCompleteStringCollection
        col.Clear()
        Try
            Dim cmd As New SqlCommand("select distinct(Bname) from  bankcreation ", con.dupcon)
            If con.dupcon.State = 0 Then
                con.dupcon.Open()
            End If
            Dim rd As SqlDataReader
            rd = cmd.ExecuteReader
            While rd.Read
                If rd.Item(0) Is DBNull.Value Then
                Else
                    col.Add(rd.Item(0))
                End If
            End While
            rd.Close()
            con.dupcon.Close()
        Catch ex As SqlException
        End Try
        Return col
    End Function
    ''' <summary>
    ''' Merges two lists into one collection: first the names of active mode-1 customers, then the
    ''' distinct active dealers from purchase accounts. DISTINCT applies within each query only, so
    ''' a name present in both tables is added twice. ToString turns NULLs into empty strings.
    ''' </summary>
    Public Function autocompletedealerduplicate() As AutoCompleteStringCollection
        Dim col As New AutoCompleteStringCollection
        col.Clear()
        Try
            ' dupcon is opened when closed and left open. Only SqlException is swallowed, and
            ' the list gathered so far is returned.
            Dim cmd As New SqlCommand("select distinct(custname) from  customerrecords where status=0 and mode=1", con.dupcon)

            Dim rd As SqlDataReader
            If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
            rd = cmd.ExecuteReader
            While rd.Read
                col.Add(rd.Item(0).ToString)
            End While
            ' The first reader must be closed before the second query runs, because a connection
            ' serves only one open reader at a time unless multiple active result sets are
            ' enabled.
            rd.Close()
            Dim com As New SqlCommand("select distinct(dealer) from  purchaseaccounts where status=0", con.dupcon)

            rd = com.ExecuteReader
            While rd.Read
                col.Add(rd.Item(0).ToString)
            End While
            rd.Close()
        Catch ex As SqlException
        End Try
        Return col
    End Function
    ''' <summary>
    ''' Suggests distinct purchase remarks. The inner handler catches SqlException and the outer one
    ''' catches any other exception, so callers always get a collection back, which may be partly
    ''' filled or empty.
    ''' </summary>
    Public Function autocompleteremarks() As AutoCompleteStringCollection
        Dim col As New AutoCompleteStringCollection
        Try
            col.Clear()
            Try
                Dim cmd As New SqlCommand("select distinct(remarks) from  purchasemaster", con.dupcon)
                Dim rd As SqlDataReader
                If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
                rd = cmd.ExecuteReader
                While rd.Read
                    col.Add(rd.Item(0).ToString)
                End While
                rd.Close()
                con.sqlcon.Close()
            Catch ex As SqlException
            End Try
        Catch ex As Exception

        End Try
        Return col
    End Function
    Public Function autocompletelogin() As AutoCompleteStringCollection
        Dim col As New AutoCompleteStringCollection
        Try
            col.Clear()
            Dim cmd As New SqlCommand("select distinct(username) from login where status=0 and username !=@user", con.dupcon)
            cmd.Parameters.Add("@user", SqlDbType.VarChar, 100).Value = "jdoe"

            Dim rd As SqlDataReader
            rd = cmd.ExecuteReader
            While rd.Read
                col.Add(rd.Item(0).ToString)
            End While
            rd.Close()
            con.dupcon.Close()
        Catch ex As Exception

        End Try
        Return col
    End Function
    Public Function autocompleteplace() As AutoCompleteStringCollection
        Dim col As New AutoCompleteStringCollection
        col.Clear()
        ' There is no handler here, so a query error reaches the caller. dupcon is opened when
        ' closed and stays open.
        Dim cmd As New SqlCommand("select distinct(place) from  purchasemaster", con.dupcon)

        Dim rd As SqlDataReader
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        rd = cmd.ExecuteReader
        While rd.Read
            col.Add(rd.Item(0).ToString)
        End While
        rd.Close()
        Return col
    End Function
    ''' <summary>
    ''' Runs the same query with the same connection handling as autocompleteplace: there is no
    ''' handler, and dupcon is opened if closed and not closed afterwards.
    ''' </summary>
    Public Function autocompleteplaceduplicate() As AutoCompleteStringCollection
        Dim col As New AutoCompleteStringCollection
        col.Clear()
        Dim cmd As New SqlCommand("select distinct(place) from  purchasemaster", con.dupcon)

        Dim rd As SqlDataReader
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        rd = cmd.ExecuteReader
        While rd.Read
            col.Add(rd.Item(0).ToString)
        End While
        rd.Close()
        Return col
    End Function
    ''' <summary>
    ''' Returns the item of each detail row for one purchase in reader order, as raw values, so a
    ''' NULL item appears as DBNull. sqlcon is not opened here and must be open on entry. It is
    ''' closed on return, so a caller making a further query must reopen it.
    ''' </summary>
    Public Function fetchitem(ByVal purchaseno As Integer) As ArrayList
        Dim arr As New ArrayList
        Dim cmd As New SqlCommand("select item from purchasedetails where purchaseno=@purchaseno", con.sqlcon)
        Dim prm1 As SqlParameter
        prm1 = cmd.Parameters.Add("@purchaseno", SqlDbType.BigInt, 300)
        prm1.Value = purchaseno
        Dim rd As SqlDataReader

        rd = cmd.ExecuteReader
        While rd.Read
            arr.Add(rd.Item(0))
        End While
        rd.Close()
        con.sqlcon.Close()
        Return arr
    End Function
    ''' <summary>
    ''' Reads the Debtor balance for a named party from sundry_details. When several active rows
    ''' match, the last one read wins, and with no match 0 is returned. The value is converted to
    ''' Double implicitly, so a NULL bal raises a conversion error.
    ''' </summary>
    Function fetcholdbalancesalesaccounts(ByVal dealer As String) As Double
        Dim bal As Double
        Dim cmd As New SqlCommand("select bal from sundry_details where  name=@dealer and status=0 and type=@type", con.sqlcon)
        Dim prm1 As SqlParameter
        prm1 = cmd.Parameters.Add("@dealer", SqlDbType.VarChar, 300)
        prm1.Value = dealer
        cmd.Parameters.Add("@type", SqlDbType.VarChar, 500).Value = "Debtor"
        Dim rd As SqlDataReader
        If con.sqlcon.State = 0 Then
            con.sqlcon.Open()
        End If
        rd = cmd.ExecuteReader
        While rd.Read

            bal = rd.Item(0)

        End While
        rd.Close()
        con.sqlcon.Close()
        Return bal
    End Function
    ''' <summary>
    ''' Runs the same Debtor balance lookup as fetcholdbalancesalesaccounts, but against dupcon
    ''' instead of sqlcon.
    ''' </summary>
    Function fetcholdbalanceduplicatesalesaccounts(ByVal dealer As String) As Double
        Dim bal As Double
        Dim cmd As New SqlCommand("select bal from sundry_details where  name=@dealer and status=0 and type=@type", con.dupcon)
        Dim prm1 As SqlParameter
        prm1 = cmd.Parameters.Add("@dealer", SqlDbType.VarChar, 300)
        prm1.Value = dealer
        cmd.Parameters.Add("@type", SqlDbType.VarChar, 500).Value = "Debtor"
        Dim rd As SqlDataReader
        If con.dupcon.State = 0 Then
            con.dupcon.Open()
        End If
        rd = cmd.ExecuteReader
        While rd.Read

            bal = rd.Item(0)

        End While
        rd.Close()
        con.dupcon.Close()
        Return bal
    End Function
    ''' <summary>
    ''' Returns the quantity of one item on one purchase. The last matching row wins, and 0 means no
    ''' row matched. Like fetchitem, it needs sqlcon open on entry and closes it afterwards.
    ''' </summary>
    Function fetchqty(ByVal item As String, ByVal purchaseno As Integer) As Integer
        Dim qty As Integer
        Dim cmd As New SqlCommand("select quantity from purchasedetails where item=@item and purchaseno=@purchaseno", con.sqlcon)
        Dim prm1, prm2 As SqlParameter
        prm1 = cmd.Parameters.Add("@item", SqlDbType.VarChar, 300)
        prm1.Value = item
        prm2 = cmd.Parameters.Add("@purchaseno", SqlDbType.BigInt, 300)
        prm2.Value = purchaseno
        Dim rd As SqlDataReader
        rd = cmd.ExecuteReader
        While rd.Read
            qty = rd.Item(0)
        End While
        rd.Close()
        con.sqlcon.Close()
        Return qty
    End Function
    ''' <summary>
    ''' Subtracts qty from the stock of every active row with that item name and returns the number
    ''' of rows changed, which is 0 when the item is absent. Example: a stock of 10 with qty 3
    ''' leaves 7. A negative qty adds stock back.
    ''' </summary>
    Public Function updatestock(ByVal item As String, ByVal qty As Integer) As Integer
        Dim cmd As New SqlCommand("update stockreport set qty=qty-@qty where item=@item and status=0", con.sqlcon)
        Dim prm1, prm2 As SqlParameter
        prm1 = cmd.Parameters.Add("@qty", SqlDbType.Int, 10)
        prm1.Value = qty
        prm2 = cmd.Parameters.Add("@item", SqlDbType.VarChar, 300)
        prm2.Value = item

        If con.sqlcon.State = 0 Then
            con.sqlcon.Open()
        End If
        Dim i As Integer = cmd.ExecuteNonQuery
        con.sqlcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Matches item with LIKE, so the caller supplies any wildcards; for example, 'ri%' finds names
    ''' starting with ri. A plain name matches only itself unless it contains LIKE wildcard
    ''' characters such as _. Zero matches return an empty table silently. The message box appears
    ''' only when an exception is thrown, and the table is still returned.
    ''' </summary>
    Public Function getstockitem(ByVal item As String) As DataTable
        Dim dt As New DataTable
        Try
            Dim cmd As New SqlDataAdapter("select itemcode,item,qty from stockreport where item like @item", con.sqlcon)
            cmd.SelectCommand.Parameters.Add("@item", SqlDbType.VarChar, 100).Value = item
            If con.sqlcon.State = 0 Then
                con.sqlcon.Open()
            End If
            cmd.Fill(dt)
            con.sqlcon.Close()
        Catch ex As Exception
            MsgBox("There are no items", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "No items")
        End Try
        Return dt
    End Function
    Public Function loadstockreport() As DataTable
        Dim dt As New DataTable
        Dim sqlstr As String
        ' Returns active stock rows with a positive quantity. qty is cast to money before the
        ' comparison so it is compared as a number, and any qty value that cannot be cast makes
        ' the whole query fail.
        sqlstr = "select company,item,qty,rack,itemcode,ventor,tax,s_price,p_price,batchcode,computer_slno from stockreport where status=0 and cast(qty as money)>0"

        Dim cmd As New SqlDataAdapter(sqlstr, con.sqlcon)
        If con.sqlcon.State = 0 Then
            con.sqlcon.Open()
        End If
        cmd.Fill(dt)
        con.sqlcon.Close()
        Return dt
    End Function
    ''' <summary>
    ''' Unlike the other loaders, this neither opens nor closes dupcon itself. SqlDataAdapter.Fill
    ''' opens a closed connection and closes it again, and leaves an already open one open. qty is
    ''' compared without a cast here.
    ''' </summary>
    Public Function fetchitem_tmr() As DataTable
        Dim dt As New DataTable
        dt.Rows.Clear()
        Dim sqlstr As String
        sqlstr = "select company,item,qty,itemcode,batchcode from stockreport where status=0 and QTY > 0"

        Dim cmd As New SqlDataAdapter(sqlstr, con.dupcon)
        cmd.Fill(dt)

        Return dt
    End Function
    ''' <summary>
    ''' Values stock for one category by joining item master to stock on item code, company, item
    ''' name and equal status. The unnamed last column is quantity times unit price, for example 5 ×
    ''' 12.5 = 62.5. Status is matched between the two tables rather than fixed to 0, and items with
    ''' no stock row are dropped because the join is inner.
    ''' </summary>
    Public Function loadstockvalue(ByVal category As String) As DataTable
        Dim dt As New DataTable
        Dim strsql As String
        strsql = "select  a.itemcode,a.item,a.company,a.category,b.qty,a.up,b.qty*a.up  from itemmaster a,stockreport b where  a.status=b.status and a.itemcode=b.itemcode and a.company=b.company and a.item=b.item and a.category=@category"
        Dim cmd As New SqlDataAdapter(strsql, con.sqlcon)
        cmd.SelectCommand.Parameters.Add("@category", SqlDbType.VarChar, 100).Value = category
        If con.sqlcon.State = 0 Then
            con.sqlcon.Open()
        End If
        cmd.Fill(dt)
        con.sqlcon.Close()
        Return dt
    End Function
    ''' <summary>
    ''' Runs the same valuation join as the category overload, over all categories.
    ''' </summary>
    Public Function loadstockvalue() As DataTable
        Dim dt As New DataTable
        Dim strsql As String
        strsql = "select  a.itemcode,a.item,a.company,a.category,b.qty,a.up,b.qty*a.up  from itemmaster a,stockreport b where  a.status=b.status and a.itemcode=b.itemcode and a.company=b.company and a.item=b.item "
        Dim cmd As New SqlDataAdapter(strsql, con.sqlcon)

        If con.sqlcon.State = 0 Then
            con.sqlcon.Open()
        End If
        cmd.Fill(dt)
        con.sqlcon.Close()
        Return dt
    End Function
    ''' <summary>
    ''' Returns the distinct categories of active items as a single column, read through dupcon;
    ''' loadcompany1 runs the same query on sqlcon.
    ''' </summary>
    Public Function loadcompany1duplicate() As DataTable
        Dim dt As New DataTable
        Dim str As String
        str = "select distinct(category) from itemmaster where status=0 "
        Dim cmd As New SqlDataAdapter(str, con.dupcon)
        If con.dupcon.State = 0 Then
            con.dupcon.Open()
        End If
        cmd.Fill(dt)
        con.dupcon.Close()
        Return dt
    End Function
    Public Function loadcompany1() As DataTable
        Dim dt As New DataTable
        Dim str As String
        str = "select distinct(category)from itemmaster where status=0 "
        Dim cmd As New SqlDataAdapter(str, con.sqlcon)
        If con.sqlcon.State = 0 Then
            con.sqlcon.Open()
        End If
        cmd.Fill(dt)
        con.sqlcon.Close()
        Return dt
    End Function
    ''' <summary>
    ''' Returns fourteen columns in a different order from loadstockreport, with s_price before tax
    ''' and ventor after p_price, and adds wholesale price, category, subcategory and ex_duty.
    ''' Positive qty is compared without a cast.
    ''' </summary>
    Public Function loadstockreportduplicate() As DataTable
        Dim dt As New DataTable
        Dim sqlstr As String
        sqlstr = "select company,item,qty,rack,itemcode,s_price,tax,p_price,ventor,batchcode,w_s_price,category,subcategory,ex_duty from stockreport where status=0 and qty>0"
        Dim cmd As New SqlDataAdapter(sqlstr, con.dupcon)
        If con.dupcon.State = 0 Then
            con.dupcon.Open()
        End If
        cmd.Fill(dt)
        con.dupcon.Close()
        Return dt
    End Function

    ''' <summary>
    ''' Computes the next purchase account serial. MAX always yields one row, which is NULL on an
    ''' empty table and gives 1; otherwise the result is the maximum plus one, so a highest Slno of
    ''' 41 gives 42.
    ''' </summary>
    Public Function gen_id() As Integer
        Dim Id As Integer
        Dim cmd As New SqlCommand("Select max(Slno) from PurchaseAccounts", con.sqlcon)
        Dim rd As SqlDataReader
        If con.sqlcon.State = 0 Then
            con.sqlcon.Open()
        End If
        rd = cmd.ExecuteReader
        While rd.Read
            If rd.Item(0) Is DBNull.Value Then
                Id = 1
            Else
                Id = rd.Item(0) + 1
            End If
        End While
        rd.Close()
        con.sqlcon.Close()
        Return Id
    End Function
    ''' <summary>
    ''' Applies the same rule as gen_id, but counts through dupcon, independent of the value read
    ''' through sqlcon.
    ''' </summary>
    Public Function gen_id_dup() As Integer
        Dim id_dup As Integer
        Dim com As New SqlCommand("Select max(Slno) from PurchaseAccounts", con.dupcon)
        Dim rd As SqlDataReader
        If con.dupcon.State = 0 Then
            con.dupcon.Open()
        End If
        rd = com.ExecuteReader
        While rd.Read
            If rd.Item(0) Is DBNull.Value Then
                id_dup = 1
            Else
                id_dup = rd.Item(0) + 1
            End If
        End While
        rd.Close()
        con.dupcon.Close()
        Return id_dup
    End Function
    ''' <summary>
    ''' Builds a batch code from StockReport's highest slno. Addition binds tighter than &amp;, so
    ''' the number is incremented before the prefix is joined: a maximum of 41 gives "B42", and an
    ''' empty table gives "B1".
    ''' </summary>
    Public Function gene_batchcode_org() As String
        Dim strgen As String = ""
        Dim cmd As New SqlCommand("Select max(slno) from StockReport", con.sqlcon)
        Dim rd As SqlDataReader
        If con.sqlcon.State = 0 Then
            con.sqlcon.Open()
        End If
        rd = cmd.ExecuteReader
        While rd.Read
            If rd.Item(0) Is DBNull.Value Then
                strgen = "B" & 1
            Else
                strgen = "B" & rd.Item(0) + 1
            End If
        End While
        rd.Close()
        con.sqlcon.Close()
        Return strgen
    End Function
    ''' <summary>
    ''' Uses the same derivation as gene_batchcode_org through dupcon but with the prefix "Bc", so a
    ''' maximum slno of 41 gives "Bc42".
    ''' </summary>
    Public Function gene_batchcode_dup() As String
        Dim strgen As String = ""
        Dim cmd As New SqlCommand("Select max(slno) from StockReport", con.dupcon)
        Dim rd As SqlDataReader
        If con.dupcon.State = 0 Then
            con.dupcon.Open()
        End If
        rd = cmd.ExecuteReader
        While rd.Read
            If rd.Item(0) Is DBNull.Value Then
                strgen = "Bc" & 1
            Else
                strgen = "Bc" & rd.Item(0) + 1
            End If
        End While
        rd.Close()
        con.dupcon.Close()
        Return strgen
    End Function
    ''' <summary>
    ''' Looks up active stock rows by batch code and item code. Each matching row appends seven
    ''' values in this order: w_s_price, tax, ventor, qty, CGST, SGST, computer_slno. Two matching
    ''' rows give 14 entries, and no match gives an empty list.
    ''' </summary>
    Public Function getitemdetails_org_stock(ByVal company As String, ByVal item As String, ByVal bcode As String, ByVal subcategory As String, ByVal itemcode As String) As ArrayList
        Dim arr As New ArrayList
        Dim cmd As New SqlCommand("select w_s_price,tax,ventor,qty,CGST,SGST,computer_slno,state,cess from StockReport where   status=0 and batchcode=@batchcode and itemcode=@itemcode", con.sqlcon)
        Dim prm1, prm2 As SqlParameter
        prm1 = cmd.Parameters.Add("@item", SqlDbType.VarChar, 300)
        prm1.Value = item
        prm2 = cmd.Parameters.Add("@company", SqlDbType.VarChar, 300)
        prm2.Value = company
        Dim prm4 As SqlParameter
        prm4 = cmd.Parameters.Add("@batchcode", SqlDbType.VarChar, 300)
        prm4.Value = bcode

        Dim prm5 As SqlParameter
        prm5 = cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 300)
        prm5.Value = subcategory
        cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 100).Value = itemcode
        Dim rd As SqlDataReader
        If con.sqlcon.State = 0 Then
            con.sqlcon.Open()
        End If
        rd = cmd.ExecuteReader
        While rd.Read
            arr.Add(rd.Item(0))
            arr.Add(rd.Item(1))
            arr.Add(rd.Item(2))
            arr.Add(rd.Item(3))
            arr.Add(rd.Item(4))
            arr.Add(rd.Item(5))
            arr.Add(rd.Item(6))


        End While
        rd.Close()
        con.sqlcon.Close()
        Return arr
    End Function
    ''' <summary>
    ''' Each matching row appends twelve values: the chosen price column, tax, ventor, rack,
    ''' ex_duty, CGST, SGST, computer_slno, state, qty, p_price and cess, with cess fetched by name.
    ''' No match leaves the list empty.
    ''' </summary>
    Public Function getitemdetails_dup_stock(ByVal company As String, ByVal item As String, ByVal bcode As String, ByVal subcategory As String, ByVal fldprice As String, ByVal itemcode As String) As ArrayList
        Dim arr As New ArrayList
        ' The caller chooses the price column, and its name is quoted as an identifier: brackets
        ' enclose it and each ] inside is doubled, so 's_price' becomes [s_price] and 'a]b'
        ' becomes [a]]b].
        Dim cmd As New SqlCommand("select  [" & Replace(fldprice, "]", "]]") & "] ,tax,ventor,rack,ex_duty,CGST,SGST,computer_slno,state,qty,p_price,cess from StockReport where  status=0 and batchcode=@batchcode and itemcode=@itemcode", con.dupcon)
        Dim prm1, prm2 As SqlParameter
        prm1 = cmd.Parameters.Add("@item", SqlDbType.VarChar, 300)
        prm1.Value = item
        prm2 = cmd.Parameters.Add("@company", SqlDbType.VarChar, 300)
        prm2.Value = company
        Dim prm4 As SqlParameter
        prm4 = cmd.Parameters.Add("@batchcode", SqlDbType.VarChar, 300)
        prm4.Value = bcode

        Dim prm5 As SqlParameter
        prm5 = cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 300)
        prm5.Value = subcategory
        cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 100).Value = itemcode
        Dim rd As SqlDataReader
        If con.dupcon.State = 0 Then
            con.dupcon.Open()
        End If
        rd = cmd.ExecuteReader
        If rd.HasRows Then
            While rd.Read
                arr.Add(rd.Item(0))
                arr.Add(rd.Item(1))
                arr.Add(rd.Item(2))
                arr.Add(rd.Item(3))
                arr.Add(rd.Item(4))
                arr.Add(rd.Item(5))
                arr.Add(rd.Item(6))
                arr.Add(rd.Item(7))
                arr.Add(rd.Item(8))
                arr.Add(rd.Item(9))
                arr.Add(rd.Item(10))
                arr.Add(rd.Item("cess"))

            End While
        Else
        End If
        rd.Close()
        con.dupcon.Close()
        Return arr
    End Function
    ''' <summary>
    ''' This overload is fixed to s_price and appends seven values per row: s_price, tax, ventor,
    ''' rack, ex_duty, CGST and SGST. Their positions match the first seven of the fldprice
    ''' overload.
    ''' </summary>
    Public Function getitemdetails_dup_stock(ByVal company As String, ByVal item As String, ByVal bcode As String, ByVal subcategory As String, ByVal itemcode As String) As ArrayList
        Dim arr As New ArrayList
        Dim cmd As New SqlCommand("select  s_price,tax,ventor,rack,ex_duty,CGST,SGST from StockReport where   status=0 and batchcode=@batchcode and itemcode=@itemcode", con.dupcon)
        Dim prm1, prm2 As SqlParameter
        prm1 = cmd.Parameters.Add("@item", SqlDbType.VarChar, 300)
        prm1.Value = item
        prm2 = cmd.Parameters.Add("@company", SqlDbType.VarChar, 300)
        prm2.Value = company
        Dim prm4 As SqlParameter
        prm4 = cmd.Parameters.Add("@batchcode", SqlDbType.VarChar, 300)
        prm4.Value = bcode

        Dim prm5 As SqlParameter
        prm5 = cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 300)
        prm5.Value = subcategory
        cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 100).Value = itemcode
        Dim rd As SqlDataReader
        If con.dupcon.State = 0 Then
            con.dupcon.Open()
        End If
        rd = cmd.ExecuteReader
        If rd.HasRows Then
            While rd.Read
                arr.Add(rd.Item(0))
                arr.Add(rd.Item(1))
                arr.Add(rd.Item(2))
                arr.Add(rd.Item(3))
                arr.Add(rd.Item(4))
                arr.Add(rd.Item(5))
                arr.Add(rd.Item(6))
            End While
        Else
        End If
        rd.Close()
        con.dupcon.Close()
        Return arr
    End Function
    ''' <summary>
    ''' Writes one fixed code value into every row of Textile_Table, since there is no WHERE, and
    ''' returns the number of rows changed. updatetextile1 writes the other value, and checktextile
    ''' reads the result back.
    ''' </summary>
    Function updatetextile() As Integer
        Dim cmd As New SqlCommand("update Textile_Table set code=@code", con.dupcon)
        cmd.Parameters.Add("@code", SqlDbType.VarChar, 500).Value = "<TEXTILE_CODE_ON>"
        If con.dupcon.State = 0 Then
            con.dupcon.Open()
        End If
        Dim stat As Integer = cmd.ExecuteNonQuery
        con.dupcon.Close()
        Return stat
    End Function
    Function updatetextile1() As Integer
        Dim cmd As New SqlCommand("update Textile_Table set code=@code", con.dupcon)
        cmd.Parameters.Add("@code", SqlDbType.VarChar, 500).Value = "<TEXTILE_CODE_OFF>"
        If con.dupcon.State = 0 Then
            con.dupcon.Open()
        End If
        Dim stat As Integer = cmd.ExecuteNonQuery
        con.dupcon.Close()
        Return stat
    End Function
    ''' <summary>
    ''' Returns code from the last row read, or an empty string when the table has no rows.
    ''' </summary>
    Function checktextile() As String
        Dim str As String = ""
        Dim cmd As New SqlCommand("select code from Textile_Table", con.dupcon)
        Dim rd As SqlDataReader
        If con.dupcon.State = 0 Then
            con.dupcon.Open()
        End If

        rd = cmd.ExecuteReader
        While rd.Read
            str = rd.Item(0)
        End While
        rd.Close()
        con.dupcon.Close()
        Return str
    End Function
    ''' <summary>
    ''' Follows the same pattern as checktextile but reads the status column.
    ''' </summary>
    Function checktextilestatus() As String
        Dim str As String = ""
        Dim cmd As New SqlCommand("select status from Textile_Table", con.dupcon)
        Dim rd As SqlDataReader
        If con.dupcon.State = 0 Then
            con.dupcon.Open()
        End If

        rd = cmd.ExecuteReader
        While rd.Read
            str = rd.Item(0)
        End While
        rd.Close()
        con.dupcon.Close()
        Return str
    End Function
    ''' <summary>
    ''' Counts sales invoices. COUNT(invoiceno) skips rows whose invoiceno is NULL, and the single
    ''' aggregate row always exists, so an empty table gives 0.
    ''' </summary>
    Public Function getcount_purchasemaster() As Integer
        Dim count As Integer
        Dim cmd As New SqlCommand("Select count(invoiceno) from salesmaster ", con.dupcon)
        Dim rd As SqlDataReader
        If con.dupcon.State = 0 Then
            con.dupcon.Open()
        End If
        rd = cmd.ExecuteReader
        While rd.Read
            count = rd.Item(0)
        End While
        rd.Close()
        con.dupcon.Close()
        Return count
    End Function
    ''' <summary>
    ''' Returns the distinct incharge names from withdrawals in one financial year that are active
    ''' and not cancelled, matching fina_year as exact text.
    ''' </summary>
    Public Function fetch_incharge(ByVal fyear As String) As DataTable
        Dim get_details As New SqlDataAdapter("select DISTINCT(incharge) from withdraw where status=0 and fina_year=@fina_year and cancelstate=0", con.dupcon)
        get_details.SelectCommand.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = fyear
        Dim dt As New DataTable
        If con.dupcon.State = 0 Then
            con.dupcon.Open()
        End If
        get_details.Fill(dt)
        con.dupcon.Close()
        Return dt
    End Function
    ''' <summary>
    ''' Applies the same filter as fetch_incharge and returns the distinct purposes.
    ''' </summary>
    Public Function fetch_purpose(ByVal fyear As String) As DataTable
        Dim get_details As New SqlDataAdapter("select DISTINCT(purpose) from withdraw where status=0 and fina_year=@fina_year and cancelstate=0", con.dupcon)
        get_details.SelectCommand.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = fyear
        Dim dt As New DataTable
        If con.dupcon.State = 0 Then
            con.dupcon.Open()
        End If
        get_details.Fill(dt)
        con.dupcon.Close()
        Return dt
    End Function
End Class
