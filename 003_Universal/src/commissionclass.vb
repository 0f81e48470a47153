' Reads stock and item-master rows for commission entry through the connection object's sqlcon,
' opening it only when it is closed and closing it after each query. loadcombo and fetchDETAILS
' both clear and return the one arr field, so a list returned earlier is emptied and refilled by
' the next call to either.
Imports System.Data.SqlClient
Class commissionclass
    Dim con As New connection
    Dim qry As String
    Dim dr As SqlDataReader
    Dim i As Integer
    Dim arr As New ArrayList
    ''' <summary>
    ''' Returns the ITEM of every stockreport row with STATUS 0, in reader order; with no such rows
    ''' the list comes back empty.
    ''' </summary>
    Public Function loadcombo() As ArrayList
        arr.Clear()
        qry = "select ITEM from stockreport where STATUS=0"
        Dim cmd As New SqlCommand(qry, con.sqlcon)
        If con.sqlcon.State = ConnectionState.Closed Then con.sqlcon.Open()
        dr = cmd.ExecuteReader
        While (dr.Read())

            If dr Is DBNull.Value Then
                MsgBox("No Items", MsgBoxStyle.Information, "Invalid")
            Else
                arr.Add(dr.Item(0))
            End If
        End While
        dr.Close()
        con.sqlcon.Close()

        Return arr
    End Function
    ''' <summary>
    ''' Returns qty from the last matching row, converted to Integer; with no match the function's
    ''' default of 0 is returned, and a null qty leaves the earlier value unchanged after the
    ''' message.
    ''' </summary>
    Public Function fetchqty(ByVal item As String) As Integer
        qry = "select qty from stockreport where item=@item"
        Dim cmd As New SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 300).Value = item
        If con.sqlcon.State = ConnectionState.Closed Then con.sqlcon.Open()
        dr = cmd.ExecuteReader
        While (dr.Read())
            If dr.IsDBNull(0) Then
                MsgBox("There is no such item", MsgBoxStyle.Information, "Invalid")
            Else
                fetchqty = dr.Item(0)
            End If
        End While
        dr.Close()
        con.sqlcon.Close()
        Return fetchqty
    End Function
    ''' <summary>
    ''' Adds up then tax for each matching row, so one row gives [up, tax] and two rows give four
    ''' items.
    ''' </summary>
    Public Function fetchDETAILS(ByVal company As String, ByVal item As String) As ArrayList
        arr.Clear()
        qry = "select up,tax from itemmaster where company=@company and item=@item and status=0"
        Dim cmd As New SqlCommand(qry, con.sqlcon)
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = item
        If con.sqlcon.State = ConnectionState.Closed Then con.sqlcon.Open()
        dr = cmd.ExecuteReader
        While (dr.Read())
            If dr Is DBNull.Value Then
                MsgBox("There is no such item", MsgBoxStyle.Information, "Invalid")
            Else
                arr.Add(dr.Item(0))
                arr.Add(dr.Item(1))
            End If
        End While
        dr.Close()
        con.sqlcon.Close()
        Return arr
    End Function
End Class
