''' <summary>
''' Tracks the quantity on hand for each item in StockReport. A row is created when an item is
''' added, then quantities are raised or lowered by item name, and the row is renamed or hidden by
''' item code. Updates touch only rows with status 0, except removal, and each call runs one command
''' on its own SQLCON connection.
''' </summary>
Public Class StockClass
    Dim con As New Connectionclass

    ''' <summary>
    ''' Writes only the code and the name, so Qty and status take whatever values the table gives
    ''' new rows.
    ''' </summary>
    Public Function AddItemToStock(ByVal itemcode As String, ByVal item As String) As Integer
        Dim Icode As Integer = 0

        Dim cmd As New SqlClient.SqlCommand("INSERT INTO StockReport " & _
                         "(ItemCode, Item)" & _
                         "VALUES     (@ItemCode, @Item)", con.SQLCON)
        cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 50).Value = itemcode
        cmd.Parameters.Add("@Item", SqlDbType.VarChar, 200).Value = item

        If con.SQLCON.State = ConnectionState.Closed Then
            con.SQLCON.Open()
        End If
        Icode = cmd.ExecuteNonQuery
        con.SQLCON.Close()
        Return Icode
    End Function
    ''' <summary>
    ''' Matches by item name, not code, so every active row with that name is changed. For example,
    ''' a quantity of 10 plus 5 becomes 15. An unknown name changes nothing and returns 0.
    ''' </summary>
    Public Function AddStock(ByVal item As String, ByVal Quantity As Integer) As Integer
        Dim Icode As Integer = 0

        Dim cmd As New SqlClient.SqlCommand("Update StockReport set Qty=Qty+@Qty where  Item=@Item and status=0", con.SQLCON)
        cmd.Parameters.Add("@Item", SqlDbType.VarChar, 200).Value = item
        cmd.Parameters.Add("Qty", SqlDbType.Int, 10).Value = Quantity

        If con.SQLCON.State = ConnectionState.Closed Then
            con.SQLCON.Open()
        End If
        Icode = cmd.ExecuteNonQuery
        con.SQLCON.Close()
        Return Icode
    End Function
    ''' <summary>
    ''' No lower limit is checked, so stock can go negative. For example, 3 minus 5 leaves -2.
    ''' </summary>
    Public Function MinusStock(ByVal item As String, ByVal Quantity As Integer) As Integer
        Dim Icode As Integer = 0

        Dim cmd As New SqlClient.SqlCommand("Update StockReport set Qty=Qty-@Qty where  Item=@Item and status=0", con.SQLCON)
        cmd.Parameters.Add("@Item", SqlDbType.VarChar, 200).Value = item
        cmd.Parameters.Add("Qty", SqlDbType.Int, 10).Value = Quantity

        If con.SQLCON.State = ConnectionState.Closed Then
            con.SQLCON.Open()
        End If
        Icode = cmd.ExecuteNonQuery
        con.SQLCON.Close()
        Return Icode
    End Function
    ''' <summary>
    ''' Keeps the stock row's name in step with a renamed item. AddStock and MinusStock find rows by
    ''' name, so they miss the row if this is not called after a rename.
    ''' </summary>
    Public Function ModifyStockItem(ByVal itemCode As String, ByVal Item As String) As Integer
        Dim Icode As Integer = 0

        Dim cmd As New SqlClient.SqlCommand("Update StockReport Set Item=@Item" & _
                                            " where Itemcode=@ItemCode and status=0", con.SQLCON)
        cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 50).Value = itemCode
        cmd.Parameters.Add("@Item", SqlDbType.VarChar, 200).Value = Item

        If con.SQLCON.State = ConnectionState.Closed Then
            con.SQLCON.Open()
        End If
        Icode = cmd.ExecuteNonQuery
        con.SQLCON.Close()
        Return Icode
    End Function

    ''' <summary>
    ''' Hides the stock row by setting status to 1. There is no status filter, so repeat calls still
    ''' count the already hidden row.
    ''' </summary>
    Public Function RemoveItemFomStock(ByVal itemCode As String) As Integer
        Dim Icode As Integer = 0

        Dim cmd As New SqlClient.SqlCommand("Update StockReport Set status=1" & _
                                            " where itemCode=@ItemCode ", con.SQLCON)
        cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 50).Value = itemCode

        If con.SQLCON.State = ConnectionState.Closed Then
            con.SQLCON.Open()
        End If
        Icode = cmd.ExecuteNonQuery
        con.SQLCON.Close()
        Return Icode
    End Function

    Public Function GetStockItems() As DataTable
        Dim da As SqlClient.SqlDataAdapter
        Dim dt As New DataTable
        da = New SqlClient.SqlDataAdapter("Select ItemCode,Item,Qty from StockReport where status=0", con.SQLCON)
        If con.SQLCON.State = ConnectionState.Closed Then
            con.SQLCON.Open()
        End If
        da.Fill(dt)
        con.SQLCON.Close()
        Return dt
    End Function
End Class
