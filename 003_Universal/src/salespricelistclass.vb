Imports System.Data.SqlClient
''' <summary>
''' Reads in-stock rows from the stockreport table for a sales price list, fills a print table for
''' that list, and works out the next serial number for SalesAccounts. Each method uses one of the
''' two connections exposed by con: the plain variants use sqlcon, and the methods ending in
''' "duplicate" or "dup" use dupcon. Every method opens its connection only if it is closed, runs
''' one statement, and then closes it. All loaders keep only rows with status=0, and the filtered
''' ones also require qty&gt;0. To print, clear the print table with truncatesalespricelist_printing
''' and then call insertprinting once per row.
''' </summary>
Public Class salespricelistclass
    ''' <summary>
    ''' Supplies both sqlcon and dupcon, so one instance serves the plain and the duplicate methods.
    ''' </summary>
    Dim con As New connection
    ''' <summary>
    ''' Each method overwrites this before building its adapter, so a value left over from an
    ''' earlier call is never used.
    ''' </summary>
    Dim qry As String
    Function loaddgv() As DataTable


        Try
            Dim dt As New DataTable
            ' This query has no qty filter, so rows that are out of stock are still listed.
            qry = "select company,item,s_price,category from stockreport where status=0"
            Dim da As New SqlDataAdapter(qry, con.sqlcon)
            If con.sqlcon.State = ConnectionState.Closed Then
                con.sqlcon.Open()
            End If
            da.Fill(dt)
            If dt.Rows.Count > 0 AndAlso dt.Rows(0)(0) Is DBNull.Value Then
            Else
            End If
            con.sqlcon.Close()
            Return dt
        Catch ex As Exception

        End Try

    End Function


    Function loaddgvduplicate(Optional ByVal args As String = "") As DataTable


        Try
            Dim dt As New DataTable
            ' The p_price column is returned with tax added, for example p_price 200 and tax 5
            ' give 200*5/100+200 = 210. landing_cost subtracts the discount, taken on the untaxed
            ' price, from that taxed price. With discountper 10 it is 210 - 200*10/100 = 190.
            qry = "select company,item,s_price,category,batchcode,w_s_price,subcategory, p_price * tax / 100 + p_price AS p_price,itemcode,mrp,tax,((p_price * tax / 100 + p_price)-(p_price * discountper / 100)) as landing_cost  from stockreport where status=0 "
            Dim da As New SqlDataAdapter(qry, con.dupcon)
            If con.dupcon.State = ConnectionState.Closed Then
                con.dupcon.Open()
            End If
            da.Fill(dt)
            con.dupcon.Close()
            Return dt
        Catch ex As Exception

        End Try

    End Function

    Function loaddgvbycompany(ByVal company As String) As DataTable


        Try
            Dim dt As New DataTable
            ' LIKE is applied to the bound value as given, so any % wildcards must already be in
            ' company. Without them, only matching names are returned.
            qry = "select company,item,s_price,category from stockreport where status=0 and qty>0 and company like @company"
            Dim da As New SqlDataAdapter(qry, con.sqlcon)
            da.SelectCommand.Parameters.Add("@company", SqlDbType.VarChar, 100).Value = company
            If con.sqlcon.State = ConnectionState.Closed Then
                con.sqlcon.Open()
            End If
            da.Fill(dt)
            If dt.Rows.Count > 0 AndAlso dt.Rows(0)(0) Is DBNull.Value Then
            Else
            End If
            con.sqlcon.Close()
            Return dt
        Catch ex As Exception

        End Try

    End Function

    Function loaddgvbycompanyduplicate(ByVal company As String, Optional ByVal args As String = "") As DataTable


        Try
            Dim dt As New DataTable
            ' One parameter is tested against both company and barcode, so a scanned barcode finds
            ' its row through the same call. The args text is appended directly after the WHERE
            ' clause, so it can add further conditions or ordering. Unlike loaddgvduplicate,
            ' landing_cost here is read from the stored column rather than computed.
            qry = "select company,item,s_price,category,batchcode,w_s_price,subcategory, p_price * tax / 100 + p_price AS p_price,itemcode,mrp,tax,landing_cost from stockreport where status=0 and qty>0 and (company like @company or barcode like @company) " & args
            Dim da As New SqlDataAdapter(qry, con.dupcon)
            da.SelectCommand.Parameters.Add("@company", SqlDbType.VarChar, 100).Value = company
            If con.dupcon.State = ConnectionState.Closed Then
                con.dupcon.Open()
            End If
            da.Fill(dt)

            con.dupcon.Close()
            Return dt
        Catch ex As Exception

        End Try

    End Function

    Function loaddgvbyitem(ByVal item As String) As DataTable


        Try
            Dim dt As New DataTable
            ' Same shape as loaddgvbycompany, but it matches on the item name.
            qry = "select company,item,s_price,category from stockreport where status=0 and qty>0 and item like @item"
            Dim da As New SqlDataAdapter(qry, con.sqlcon)
            If con.sqlcon.State = ConnectionState.Closed Then
                con.sqlcon.Open()
            End If
            ' The parameter is added after the connection opens. It only has to be bound before
            ' Fill runs the command, so this order is harmless.
            da.SelectCommand.Parameters.Add("@item", SqlDbType.VarChar, 100).Value = item
            da.Fill(dt)
            If dt.Rows.Count > 0 AndAlso dt.Rows(0)(0) Is DBNull.Value Then
            Else
            End If
            con.sqlcon.Close()
            Return dt
        Catch ex As Exception

        End Try

    End Function

    Function loaddgvbyitemduplicate(ByVal item As String, Optional ByVal args As String = "") As DataTable


        Try
            Dim dt As New DataTable
            ' Returns the wider duplicate column set filtered by item name, with args appended
            ' after the WHERE clause as in the company variant.
            qry = "select company,item,s_price,category,batchcode,w_s_price,subcategory, p_price * tax / 100 + p_price AS p_price,itemcode,mrp,tax,landing_cost from stockreport where status=0 and qty>0 and  item like @item  " & args
            Dim da As New SqlDataAdapter(qry, con.dupcon)
            If con.dupcon.State = ConnectionState.Closed Then
                con.dupcon.Open()
            End If
            da.SelectCommand.Parameters.Add("@item", SqlDbType.VarChar, 100).Value = item
            da.Fill(dt)
            If dt.Rows.Count > 0 AndAlso dt.Rows(0)(0) Is DBNull.Value Then
            Else
            End If
            con.dupcon.Close()
            Return dt
        Catch ex As Exception

        End Try

    End Function

    Function loaddgvbysubCatduplicate(ByVal item As String, Optional ByVal args As String = "") As DataTable


        Try
            Dim dt As New DataTable
            ' The parameter is named @item, but it is matched against subcategory, not item.
            qry = "select company,item,s_price,category,batchcode,w_s_price,subcategory, p_price * tax / 100 + p_price AS p_price,itemcode,mrp,tax,landing_cost from stockreport where status=0 and qty>0 and subcategory like @item " & args
            Dim da As New SqlDataAdapter(qry, con.dupcon)
            If con.dupcon.State = ConnectionState.Closed Then
                con.dupcon.Open()
            End If
            da.SelectCommand.Parameters.Add("@item", SqlDbType.VarChar, 100).Value = item
            da.Fill(dt)
            If dt.Rows.Count > 0 AndAlso dt.Rows(0)(0) Is DBNull.Value Then
            Else
            End If
            con.dupcon.Close()
            Return dt
        Catch ex As Exception

        End Try

    End Function

    Function loaddgvbycategoryduplicate(ByVal category As String, Optional ByVal args As String = "") As DataTable


        Try
            Dim dt As New DataTable
            ' Filters by category on dupcon. The columns and taxed p_price are the same as in the
            ' other duplicate loaders.
            qry = "select company,item,s_price,category,batchcode,w_s_price,subcategory, p_price * tax / 100 + p_price AS p_price,itemcode,mrp,tax,landing_cost from stockreport where status=0 and qty>0 and category like @category " & args
            Dim da As New SqlDataAdapter(qry, con.dupcon)
            If con.dupcon.State = ConnectionState.Closed Then
                con.dupcon.Open()
            End If
            da.SelectCommand.Parameters.Add("@category", SqlDbType.VarChar, 100).Value = category
            da.Fill(dt)
            If dt.Rows.Count > 0 AndAlso dt.Rows(0)(0) Is DBNull.Value Then
            Else
            End If
            con.dupcon.Close()
            Return dt
        Catch ex As Exception

        End Try

    End Function

    Function loaddgvbycategory(ByVal category As String) As DataTable


        Try
            Dim dt As New DataTable
            ' The plain counterpart of loaddgvbycategoryduplicate, returning only the four basic
            ' columns.
            qry = "select company,item,s_price,category from stockreport where status=0 and qty>0 and category like @category"
            Dim da As New SqlDataAdapter(qry, con.sqlcon)
            If con.sqlcon.State = ConnectionState.Closed Then
                con.sqlcon.Open()
            End If
            da.SelectCommand.Parameters.Add("@category", SqlDbType.VarChar, 100).Value = category
            da.Fill(dt)
            If dt.Rows.Count > 0 AndAlso dt.Rows(0)(0) Is DBNull.Value Then
            Else
            End If
            con.sqlcon.Close()
            Return dt
        Catch ex As Exception

        End Try

    End Function
    ''' <summary>
    ''' Unlike the loaders, this method has no Try block, so a database error reaches the caller.
    ''' </summary>
    Function truncatesalespricelist_printing() As Integer

        ' Removes every row of the print table so that the insertprinting calls that follow leave
        ' only the new price list in it.
        Dim cmd As New SqlCommand("truncate table salespricelist_printing", con.sqlcon)
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        Dim i As Integer = cmd.ExecuteNonQuery
        con.sqlcon.Close()
        Return i
    End Function
    ''' <summary>
    ''' Adds one row to the print table. Any exception propagates to the caller, because there is no
    ''' Try block here either.
    ''' </summary>
    Function insertprinting(ByVal company As String, ByVal item As String, ByVal sp As Double) As Integer
        Dim cmd As New SqlCommand("insert into salespricelist_printing (company,item,sp) values(@company,@item,@sp)", con.sqlcon)
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 100).Value = company
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 100).Value = item
        ' The Double sp is bound to a parameter declared as VarChar.
        cmd.Parameters.Add("@sp", SqlDbType.VarChar, 100).Value = sp
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        Dim i As Integer = cmd.ExecuteNonQuery
        con.sqlcon.Close()
        Return i
    End Function

    Function gen_id() As Integer
        ' MAX always returns exactly one row, so the loop below runs once. Its value is NULL when
        ' SalesAccounts is empty.
        Dim cmd As New SqlCommand("Select max(Slno) from SalesAccounts", con.sqlcon)
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        Dim dr As SqlDataReader = cmd.ExecuteReader
        While dr.Read
            ' An empty table gives 1. Otherwise the value is the highest Slno plus one, so a
            ' maximum of 41 yields 42.
            If dr(0) Is DBNull.Value Then
                gen_id = 1
            Else
                gen_id = dr(0) + 1
            End If

        End While
        dr.Close()
        con.sqlcon.Close()


        Return gen_id

    End Function

    Function gen_id_dup() As Integer
        ' Same calculation as gen_id, but it reads SalesAccounts through dupcon.
        Dim cmd As New SqlCommand("Select max(Slno) from SalesAccounts", con.dupcon)
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim dr As SqlDataReader = cmd.ExecuteReader
        While dr.Read
            ' As in gen_id, NULL from MAX means no rows, so numbering starts at 1.
            If dr(0) Is DBNull.Value Then
                gen_id_dup = 1
            Else
                gen_id_dup = dr(0) + 1
            End If

        End While
        dr.Close()
        con.dupcon.Close()


        Return gen_id_dup

    End Function
End Class
