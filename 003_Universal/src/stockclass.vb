' Reads and updates rows of the stockreport table through two connections held by one shared
' connection object: sqlcon and dupcon. Each method comes in a pair, one per connection, and the
' pairs match except for selected columns and quantity comparison. The three list loaders filter
' live rows (status=0) with a positive quantity by company, item or rack and return a DataTable.
' fetchrackqty reads the quantity of one company/item/rack row, and reducestock subtracts from it.
' Every method opens its connection only when closed and closes it after use, so calls can run in
' any order.
Imports MySql.Data.MySqlClient
Public Class stockclass
    Dim con As New connection
    ''' <summary>
    ''' Overwritten by every method just before use, so it holds only the most recent query text.
    ''' </summary>
    Dim qry As String
    ''' <summary>
    ''' Holds the affected-row count from the last reduce call.
    ''' </summary>
    Dim i As Integer

    Function loaddgvbycompany(company As String) As DataTable
        Dim dta As New DataTable
        Try
            ' LIKE matches exactly unless the caller puts wildcards such as % into company.
            ' Quantity is cast to money before the positive test, so rows at zero or below are
            ' left out.
            qry = "select company,item,qty,rack,itemcode,computer_slno from stockreport where status=0 and company like @company and cast(qty as money)>0"
            Dim adp As New SqlClient.SqlDataAdapter(qry, con.sqlcon)
            adp.SelectCommand.Parameters.Add("company", SqlDbType.VarChar, 100).Value = company
            If con.sqlcon.State = ConnectionState.Closed Then
                con.sqlcon.Open()
            End If
            adp.Fill(dta)
            ' When no rows match, Rows(0) raises IndexOutOfRangeException. The Catch absorbs it,
            ' so the caller gets an empty DataTable instead of an error.
            If dta.Rows(0)(0) Is DBNull.Value Then

            End If
            con.sqlcon.Close()
        Catch ex As IndexOutOfRangeException

        End Try
        Return dta
    End Function

    Function loaddgvbycompanyduplicate(company As String) As DataTable
        Dim dta As New DataTable
        Try
            ' Unlike the sqlcon version, this returns batchcode, subcategory and category in place
            ' of computer_slno, and compares qty with 0 without a cast.
            qry = "select company,item,qty,rack,itemcode,batchcode,subcategory,category from stockreport where status=0 and company like @company and qty>0"
            Dim adp As New SqlClient.SqlDataAdapter(qry, con.dupcon)
            adp.SelectCommand.Parameters.Add("company", SqlDbType.VarChar, 100).Value = company
            If con.dupcon.State = ConnectionState.Closed Then
                con.dupcon.Open()
            End If
            adp.Fill(dta)
            con.dupcon.Close()
        Catch ex As IndexOutOfRangeException

        End Try
        Return dta
    End Function

    Function loaddgvbyitem(item As String) As DataTable
        Dim dta As New DataTable
        Try
            ' Same filtering as loaddgvbycompany, but the LIKE applies to the item column.
            qry = "select company,item,qty,rack,itemcode,computer_slno from stockreport where status=0 and item like @item and cast(qty as money)>0"
            Dim adp As New SqlClient.SqlDataAdapter(qry, con.sqlcon)
            adp.SelectCommand.Parameters.Add("item", SqlDbType.VarChar, 100).Value = item
            If con.sqlcon.State = ConnectionState.Closed Then
                con.sqlcon.Open()
            End If
            adp.Fill(dta)
            If dta.Rows(0)(0) Is DBNull.Value Then

            End If
            con.sqlcon.Close()
        Catch ex As IndexOutOfRangeException

        End Try
        Return dta
    End Function
    ''' <summary>
    ''' This pairs loaddgvbyitem with the dupcon connection and the wider column set. An empty
    ''' result ends in the caught IndexOutOfRangeException and returns an empty table.
    ''' </summary>
    Function loaddgvbyitemduplicate(item As String) As DataTable
        Dim dta As New DataTable
        Try
            qry = "select company,item,qty,rack,itemcode,batchcode,subcategory,category from stockreport where status=0 and item like @item and qty>0"
            Dim adp As New SqlClient.SqlDataAdapter(qry, con.dupcon)
            adp.SelectCommand.Parameters.Add("item", SqlDbType.VarChar, 100).Value = item
            If con.dupcon.State = ConnectionState.Closed Then
                con.dupcon.Open()
            End If
            adp.Fill(dta)
            If dta.Rows(0)(0) Is DBNull.Value Then

            End If
            con.dupcon.Close()
        Catch ex As IndexOutOfRangeException

        End Try
        Return dta
    End Function
    Function loaddgvbyrack(rack As String) As DataTable
        Dim dta As New DataTable
        Try
            ' Same filtering as the company and item loaders, with the LIKE applied to rack.
            qry = "select company,item,qty,rack,itemcode,computer_slno from stockreport where status=0 and rack like @rack and cast(qty as money)>0"
            Dim adp As New SqlClient.SqlDataAdapter(qry, con.sqlcon)
            adp.SelectCommand.Parameters.Add("rack", SqlDbType.VarChar, 100).Value = rack
            If con.sqlcon.State = ConnectionState.Closed Then
                con.sqlcon.Open()
            End If
            adp.Fill(dta)
            If dta.Rows(0)(0) Is DBNull.Value Then

            End If
            con.sqlcon.Close()
        Catch ex As IndexOutOfRangeException

        End Try
        Return dta
    End Function
    Function loaddgvbyrackduplicate(rack As String) As DataTable
        Dim dta As New DataTable
        Try
            ' This is the dupcon rack query. A rack reduced to zero by reducestockduplicate drops
            ' out of this list because of qty>0.
            qry = "select company,item,qty,rack,itemcode,batchcode,subcategory,category from stockreport where status=0 and rack like @rack and qty>0"
            Dim adp As New SqlClient.SqlDataAdapter(qry, con.dupcon)
            adp.SelectCommand.Parameters.Add("rack", SqlDbType.VarChar, 100).Value = rack
            If con.dupcon.State = ConnectionState.Closed Then
                con.dupcon.Open()
            End If
            adp.Fill(dta)
            If dta.Rows(0)(0) Is DBNull.Value Then

            End If
            con.dupcon.Close()
        Catch ex As IndexOutOfRangeException

        End Try
        Return dta
    End Function
    ''' <summary>
    ''' No return type is declared, so the Double is returned as Object. Unlike reducestock, the
    ''' match ignores status, so rows with any status are read.
    ''' </summary>
    Function fetchrackqty(company As String, item As String, rack As String)
        Dim qt As Double
        qry = "select qty from stockreport where company=@company and item=@item and rack=@rack"
        Dim cmd As New SqlClient.SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 100).Value = company
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 100).Value = item
        cmd.Parameters.Add("@rack", SqlDbType.VarChar, 100).Value = rack
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        Dim r As SqlClient.SqlDataReader
        r = cmd.ExecuteReader
        If r.HasRows Then
            While r.Read
                ' Each loop pass overwrites qt, so if several rows match, the last row read wins.
                qt = r(0)
            End While
        Else
            ' A missing company/item/rack row reads as quantity 0, not as an error.
            qt = 0
        End If
        r.Close()
        con.sqlcon.Close()
        Return qt
    End Function
    ''' <summary>
    ''' This mirrors fetchrackqty on dupcon, but with a declared Double return.
    ''' </summary>
    Function fetchrackqtyduplicate(company As String, item As String, rack As String) As Double
        Dim qt As Double
        qry = "select qty from stockreport where company=@company and item=@item and rack=@rack"
        Dim cmd As New SqlClient.SqlCommand(qry, con.dupcon)
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 100).Value = company
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 100).Value = item
        cmd.Parameters.Add("@rack", SqlDbType.VarChar, 100).Value = rack
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim r As SqlClient.SqlDataReader
        r = cmd.ExecuteReader
        If r.HasRows Then
            While r.Read
                qt = r(0)
            End While
        Else
            qt = 0.0
        End If
        r.Close()
        con.dupcon.Close()
        Return qt
    End Function
    'Stock reduction...
    Function reducestock(company As String, item As String, qty As Double, rack As String) As Integer
        ' Subtracts in the database in one statement, so the current stored value is used rather
        ' than one read earlier. For example, stock 10 reduced by 3 leaves 7. A row reaching 0
        ' stops appearing in the loaders.
        qry = "update stockreport set qty=qty-@qty where item=@item and company=@company and rack=@rack and status=0"
        Dim cmd As New SqlClient.SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@qty", SqlDbType.Float, 100).Value = qty
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 100).Value = item
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 100).Value = company
        cmd.Parameters.Add("@rack", SqlDbType.VarChar, 100).Value = rack
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        ' ExecuteNonQuery gives the number of rows changed. A result of 0 means no live row
        ' matched company, item and rack.
        i = cmd.ExecuteNonQuery
        con.sqlcon.Close()
        Return i
    End Function
    Function reducestockduplicate(company As String, item As String, qty As Double, rack As String) As Integer
        ' This runs the same update as reducestock against dupcon. The count is returned the same
        ' way, with 0 meaning nothing was reduced.
        qry = "update stockreport set qty=qty-@qty where item=@item and company=@company and rack=@rack and status=0"
        Dim cmd As New SqlClient.SqlCommand(qry, con.dupcon)
        cmd.Parameters.Add("@qty", SqlDbType.Float, 100).Value = qty
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 100).Value = item
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 100).Value = company
        cmd.Parameters.Add("@rack", SqlDbType.VarChar, 100).Value = rack
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        i = cmd.ExecuteNonQuery
        con.dupcon.Close()
        Return i
    End Function
End Class
