Imports System.Data.SqlClient

''' <summary>
''' Stock lookups that the stock conversion and the stock transfer forms both call: the stock's
''' items as "item,subcategory,company" and an item's batch codes. Moved here from stockconvert so
''' that one definition serves both forms; each reads the chosen company's database on a connection
''' of its own.
''' </summary>
Public Module StockFunctions
    ''' <summary>
    ''' Each fetch opens the shared dupcon only when it is closed, and closes it after reading.
    ''' </summary>
    Function fetchTotItem() As ArrayList
        Dim con As New connection
        Dim arritem As New ArrayList
        ' The comma join here must keep the order that ComboBoxEx1_SelectedIndexChanged splits on.
        Dim sqlcmd As New SqlCommand("select distinct item+','+subcategory+','+company as item from stockreport where  status=0 ORDER BY Item", con.dupcon)
        If (con.dupcon.State = ConnectionState.Closed) Then
            con.dupcon.Open()
        End If
        Dim reader As SqlDataReader = sqlcmd.ExecuteReader
        While reader.Read
            arritem.Add(reader(0))
        End While
        reader.Close()
        con.dupcon.Close()
        Return arritem
    End Function
    Function fetch_Bcode_dup(ByVal company As String, ByVal item As String, ByVal subcategory As String, ByVal itemcode As String) As ArrayList
        Dim con As New connection
        Dim AR As New ArrayList
        Dim sqlcommand As New SqlCommand("select batchcode from StockReport where  status=0 and itemcode=@itemcode ", con.dupcon)
        sqlcommand.Parameters.Add("@itemcode", SqlDbType.VarChar, 100).Value = itemcode

        If (con.dupcon.State = ConnectionState.Closed) Then
            con.dupcon.Open()
        End If

        Dim reader As SqlDataReader = sqlcommand.ExecuteReader()
        While reader.Read
            AR.Add(reader(0))
        End While
        reader.Close()
        con.dupcon.Close()
        Return AR
    End Function
End Module
