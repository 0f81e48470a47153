' Lists stock whose quantity is above zero and whose expiry date is on or before the date chosen
' in dtsearch, filling the grid dgv and totalling its quantity and value. The form's Load handler
' calls the same refresh as a date change, so the grid is filled on opening and again after every
' pick.
Imports System.Data.SqlClient
Public Class Expired_Stock_Report
    Dim con As New connection
    Dim trans As SqlTransaction
    Dim con1 As New SqlConnection(con.dupconstr)
    Private Sub Expired_Stock_Report_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dtsearch_ValueChanged(sender, e)
    End Sub
    Public Function LoadCategory() As DataTable
        Dim StrSql As String
        Dim dt As New DataTable
        StrSql = "select distinct(category) from ITEMMASTER where status=0"
        Dim sqlcmd1 As New SqlDataAdapter(StrSql, con.sqlcon)
        ' Opens the shared connection only if it is closed, then closes it once the table is
        ' filled.
        If con.sqlcon.State = ConnectionState.Closed Then con.sqlcon.Open()
        sqlcmd1.Fill(dt)
        con.sqlcon.Close()
        Return dt

    End Function

    Public Function LoadDetailsbyDate() As DataTable
        Dim strsql As String
        Dim dt As New DataTable
        ' The eighth column is computed as qty*p_price, the row's stock value. The grid code reads
        ' these columns by position, so their order here must stay in step with it.
        strsql = "select company,Item,Subcategory,Qty,ExpiryDate,Batchcode,p_price,qty*p_price from STOCKREPORT where qty>0 and ExpiryDate<=@dtsearch and status=0"
        Dim cmd As New SqlDataAdapter(strsql, con.sqlcon)
        ' Fill opens and closes the connection itself when it finds it closed.
        cmd.SelectCommand.Parameters.Add("@dtsearch", SqlDbType.DateTime).Value = dtsearch.Text
        cmd.Fill(dt)
        Return dt
    End Function
    Private Sub dtsearch_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtsearch.ValueChanged
        Dim rowindex As Integer = 0
        Dim i As Integer = 0
        Dim totsvalue As Decimal = 0
        Dim totqty As Integer = 0
        Dim dt As New DataTable
        dt = LoadDetailsbyDate()
        dgv.Rows.Clear()
        For rowindex = 0 To dt.Rows.Count - 1
            ' NewRowIndex is read before Add because the added row takes that index.
            i = dgv.NewRowIndex
            dgv.Rows.Add()
            dgv.Rows(i).Cells("colslno").Value = rowindex + 1
            dgv.Rows(i).Cells("colcomp").Value = dt.Rows(rowindex).Item(0)
            dgv.Rows(i).Cells("colitem").Value = dt.Rows(rowindex).Item(1)
            dgv.Rows(i).Cells("colSubcat").Value = dt.Rows(rowindex).Item(2)
            dgv.Rows(i).Cells("colqty").Value = dt.Rows(rowindex).Item(3)
            dgv.Rows(i).Cells("colexp").Value = dt.Rows(rowindex).Item(4)
            dgv.Rows(i).Cells("colbatchcode").Value = dt.Rows(rowindex).Item(5)
            dgv.Rows(i).Cells("colUP").Value = dt.Rows(rowindex).Item(6)
            dgv.Rows(i).Cells("colsvalue").Value = dt.Rows(rowindex).Item(7)
            totqty = totqty + dt.Rows(rowindex).Item(3)
            ' With two rows, 5 at 2 and 3 at 4, the totals come to 8 and 22.
            totsvalue = totsvalue + dt.Rows(rowindex).Item(7)
        Next
        txtqty.Text = totqty
        txtstock.Text = totsvalue
    End Sub
End Class
