''' <summary>
''' Works out the next serial number for the item table and for the purchase table by reading the
''' largest slno and adding one. Each method runs its own single query and returns the number as a
''' string.
''' </summary>
Public Class GenerateNew
    Dim con As New Connectionclass

    Public Function NewItem() As String
        Dim cmd As New SqlClient.SqlCommand("select max(slno) from  ItemMaster", con.SQLCON)
        If (con.SQLCON.State = ConnectionState.Closed) Then
            con.SQLCON.Open()
        End If
        Dim i As Object
        Dim slno As String
        i = cmd.ExecuteScalar
        Dim k As Integer
        ' On an empty table MAX returns NULL, which arrives as DBNull, so numbering starts at 1.
        ' Otherwise, for example, a stored maximum of 41 gives k = 42 and the string "42".
        If i Is System.DBNull.Value Then
            k = 1
        Else
            k = i + 1
        End If
        slno = k
        con.SQLCON.Close()
        Return slno
    End Function
    Public Function NewPurchaseNo() As String
        Dim cmd As New SqlClient.SqlCommand("select max(slno) from  PurchaseMaster", con.SQLCON)
        If (con.SQLCON.State = ConnectionState.Closed) Then
            con.SQLCON.Open()
        End If
        Dim i As Object
        Dim slno As String
        i = cmd.ExecuteScalar
        Dim k As Integer
        If i Is System.DBNull.Value Then
            k = 1
        Else
            k = i + 1
        End If
        slno = k
        con.SQLCON.Close()
        Return slno
    End Function
End Class
