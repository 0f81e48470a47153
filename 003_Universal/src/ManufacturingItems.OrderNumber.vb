Imports System.Data.SqlClient

''' <summary>
''' The production entry's order number: the open manufacturing orders (PURCH_ORDER_HEADER, typ
''' MAN) are offered in txtOrderNo, and a run saved with one carries it (orderno of
''' MANUFACTURING_PRODUCT and MANUFACTURING_DETAILS), which the production report and the finished
''' product entry show.
''' </summary>
Partial Public Class ManufacturingItems

    ''' <summary>
    ''' Manufacturing orders entered in another window since the last visit are offered too; the
    ''' number chosen stays.
    ''' </summary>
    Private Sub ManufacturingItems_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Dim orderno As String = txtOrderNo.Text
        Dim da As New SqlDataAdapter("SELECT pno FROM PURCH_ORDER_HEADER WHERE typ = 'MAN' AND status = 0 ORDER BY id", con.dupcon)
        Dim dt As New DataTable
        da.Fill(dt)
        txtOrderNo.Items.Clear()
        For Each r As DataRow In dt.Rows
            txtOrderNo.Items.Add(r(0).ToString)
        Next
        txtOrderNo.Text = orderno
    End Sub

    ''' <summary>
    ''' Writes the order number onto the run and its raw material rows, in the save's transaction.
    ''' </summary>
    Function SaveOrderNo(ByVal id As String, ByVal orderno As String, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As Integer
        Dim res As Integer = 0
        For Each tbl As String In New String() {"MANUFACTURING_PRODUCT", "MANUFACTURING_DETAILS"}
            Dim cmd As New SqlCommand("UPDATE " & tbl & " SET orderno = @orderno WHERE ID = @ID", con1, trans)
            cmd.Parameters.Add("@orderno", SqlDbType.VarChar, 50).Value = orderno
            cmd.Parameters.Add("@ID", SqlDbType.VarChar, 50).Value = id
            res += cmd.ExecuteNonQuery
        Next
        Return res
    End Function

    ''' <summary>
    ''' The order number a saved run carries, or "" when it has none.
    ''' </summary>
    Function RunOrderNo(ByVal id As String) As String
        Dim cmd As New SqlCommand("SELECT orderno FROM MANUFACTURING_PRODUCT WHERE ID = @ID", con.dupcon)
        cmd.Parameters.Add("@ID", SqlDbType.VarChar, 50).Value = id
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        Dim res As Object = cmd.ExecuteScalar
        con.dupcon.Close()
        Return IIf(res Is Nothing OrElse IsDBNull(res), "", res)
    End Function
End Class
