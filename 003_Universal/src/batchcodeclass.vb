Imports System.Data.SqlClient
''' <summary>
''' Checks on batch codes and serial numbers in the duplicate database's stock before a row is
''' added: "exist" when a matching stock row is there, "" otherwise.
''' </summary>
Public Class batchcodeclass
    Dim con As New connection

    ''' <summary>
    ''' Whether the item already has a stock row for this batch (opening-stock batches carry the
    ''' "OP" suffix) in this rack.
    ''' </summary>
    Function duplication_checkop(ByVal item As String, ByVal company As String, ByVal bcode As String, ByVal rack As String, ByVal subcategory As String, ByVal itemcode As String) As String
        Dim cmd As New SqlCommand("select count(*) from stockreport where itemcode=@itemcode and batchcode=@batchcode and rack=@rack and status=0", con.dupcon)
        cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 500).Value = itemcode
        cmd.Parameters.Add("@batchcode", SqlDbType.VarChar, 500).Value = bcode
        cmd.Parameters.Add("@rack", SqlDbType.VarChar, 500).Value = rack
        Return check(cmd)
    End Function

    ''' <summary>
    ''' Whether an item of this batch already has the computer serial number slno in stock.
    ''' </summary>
    Function duplication_checkopslno(ByVal item As String, ByVal company As String, ByVal bcode As String, ByVal rack As String, ByVal subcategory As String, ByVal slno As String, ByVal itemcode As String) As String
        Dim cmd As New SqlCommand("select count(*) from stockreport where itemcode=@itemcode and batchcode=@batchcode and computer_slno=@slno and status=0", con.dupcon)
        cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 500).Value = itemcode
        cmd.Parameters.Add("@batchcode", SqlDbType.VarChar, 500).Value = bcode
        cmd.Parameters.Add("@slno", SqlDbType.VarChar, 150).Value = slno
        Return check(cmd)
    End Function

    Private Function check(ByVal cmd As SqlCommand) As String
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim n As Integer = cmd.ExecuteScalar
        con.dupcon.Close()
        Return IIf(n > 0, "exist", "")
    End Function
End Class
