' Looks up the company, item and subcategory for an item code in the stock report and returns the
' matching rows as a table.
Imports MySql.Data.MySqlClient
Partial Public Class StockOnDate
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' If the query throws, the exception is passed on to the caller.
    ''' </summary>
    Private Function fetchcom_item_sub_WITHOUTBATCH(ByVal itemcode As String, ByVal bcode As String) As DataTable
        Try
            Dim dt As New DataTable
            ' Only rows with status 0 and the given item code match, so an unknown code gives an
            ' empty table.
            Dim da As New SqlClient.SqlDataAdapter("select company, item, subcategory from stockreport where status=0 and itemcode=@itemcode", con.dupcon)
            da.SelectCommand.Parameters.Add("@itemcode", SqlDbType.VarChar, 500).Value = itemcode
            da.SelectCommand.Parameters.Add("@batchcode", SqlDbType.VarChar, 500).Value = bcode
            ' Fill opens the connection if it is closed and closes it again afterwards.
            da.Fill(dt)
            Return dt
        Catch ex As Exception
            Throw
        End Try

    End Function


End Class
