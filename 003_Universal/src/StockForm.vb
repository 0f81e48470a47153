' Lists groups of open stock entries (status 0) that share item code, company, item, subcategory
' and batch code, and lets the user merge or split them. stock runs the grouping query, and
' loadstock copies its rows into the grid. The grid's buttons update quantity or delete surplus
' rows for the selected group, matching on batch and item code. Button1 instead gives each
' duplicate entry a distinct batch code, reading serial numbers through loadslno.
Imports System.Data.SqlClient
Public Class StockForm
    Dim con As New connection
    Private Sub StockForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        loadstock()
    End Sub
    ''' <summary>
    ''' Rebuilds the grid from scratch with one row per duplicate group; colqty gets the group's
    ''' summed quantity and colcount its serial-number count.
    ''' </summary>
    Sub loadstock()
        Dim dt As New DataTable
        Dim newrowindex As Integer
        dt.Rows.Clear()
        dgvs.Rows.Clear()
        dt = stock()

        For i As Integer = 0 To dt.Rows.Count - 1
            ' NewRowIndex is read before Add because the added row takes the new-row placeholder's
            ' index.
            newrowindex = dgvs.NewRowIndex
            dgvs.Rows.Add()
            dgvs.Rows(newrowindex).Cells("colItemCode").Value = dt.Rows(i)("itemcode")
            dgvs.Rows(newrowindex).Cells("colcompany").Value = dt.Rows(i)("company")
            dgvs.Rows(newrowindex).Cells("colitem").Value = dt.Rows(i)("item")
            dgvs.Rows(newrowindex).Cells("colSubcategory").Value = dt.Rows(i)("subcategory")
            dgvs.Rows(newrowindex).Cells("colbcode").Value = dt.Rows(i)("batchcode")
            dgvs.Rows(newrowindex).Cells("colqty").Value = dt.Rows(i)("qty1")
            dgvs.Rows(newrowindex).Cells("colcount").Value = dt.Rows(i)("slno1")
        Next
    End Sub
    ''' <summary>
    ''' Only groups with more than one row are returned, so every grid row is a duplicated batch;
    ''' slno1 counts non-null serial numbers.
    ''' </summary>
    Function stock() As DataTable
        Dim dt As New DataTable
        Dim da As New SqlDataAdapter("select itemcode,company,item,subcategory,batchcode,sum(qty) as qty1, COUNT(slno) AS slno1 from stockreport where (status = 0) GROUP BY ItemCode, company, Item, subcategory, batchcode HAVING (COUNT(*) > 1)", con.sqlcon)
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        da.Fill(dt)
        con.sqlcon.Close()
        Return dt
    End Function

    Private Sub dgvs_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvs.CellContentClick
        If dgvs.Columns(e.ColumnIndex).Name = "btnupdate" Then
            Dim cnt As Integer = 0

            Dim cmd As New SqlCommand("update stockreport set qty=@qty where status=0 and batchcode=@batchcode and itemcode=@itemcode", con.sqlcon)

            ' The grid holds the group's summed quantity. The filter has status but no company, so
            ' every open entry with this batch and item code gets that value.
            cmd.Parameters.Add("@qty", SqlDbType.Float, 8).Value = dgvs.CurrentRow.Cells("colqty").Value
            cmd.Parameters.Add("@batchcode", SqlDbType.VarChar, 50).Value = dgvs.CurrentRow.Cells("colbcode").Value
            cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 50).Value = dgvs.CurrentRow.Cells("colItemCode").Value
            If con.sqlcon.State = ConnectionState.Closed Then
                con.sqlcon.Open()
            End If
            cnt = cmd.ExecuteNonQuery
            con.sqlcon.Close()
            If cnt > 0 Then
                MsgBox("Updated Succesfully")
            End If
        ElseIf dgvs.Columns(e.ColumnIndex).Name = "btndelete" Then

            Dim k As Integer = 0
            Dim j As Integer = 0
            Dim stcock As Integer = dgvs.CurrentRow.Cells("colcount").Value
            ' With a count of 3, j is 2, so two matching open rows are deleted and one is kept;
            ' TOP without ORDER BY lets the server choose which rows go.
            j = Val(stcock - 1)

            Dim cmd As New SqlCommand("delete TOP(" & j & ") FROM StockReport where status=0 and batchcode=@batchcode and itemcode=@itemcode", con.sqlcon)
            cmd.Parameters.Add("@batchcode", SqlDbType.VarChar, 50).Value = dgvs.CurrentRow.Cells("colbcode").Value
            cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 50).Value = dgvs.CurrentRow.Cells("colItemCode").Value
            If con.sqlcon.State = ConnectionState.Closed Then
                con.sqlcon.Open()
            End If
            k = cmd.ExecuteNonQuery
            con.sqlcon.Close()
            ' The grid row is removed only when at least one database row was deleted.
            If k > 0 Then
                MsgBox("Deleted Succesfully")
                dgvs.Rows.Remove(dgvs.CurrentRow)
            End If
        End If
    End Sub
    ''' <summary>
    ''' With no match, reading Rows(0) raises IndexOutOfRangeException, which is caught; when the
    ''' first serial is null, Exit Try skips the return. In both cases the function returns Nothing.
    ''' </summary>
    Public Function loadslno(batchcode As String, itemcode As String) As DataTable
        Try
            Dim dt As New DataTable
            Dim str As String = "select slno from stockreport where status=0 and batchcode=@batchcode and itemcode=@itemcode"
            Dim da As New SqlDataAdapter(str, con.dupcon)
            da.SelectCommand.Parameters.Add("@batchcode", SqlDbType.VarChar, 100).Value = batchcode
            da.SelectCommand.Parameters.Add("@itemcode", SqlDbType.VarChar, 100).Value = itemcode
            If con.dupcon.State = ConnectionState.Closed Then
                con.dupcon.Open()
            End If
            da.Fill(dt)
            If dt.Rows(0)(0) Is DBNull.Value Then
                Exit Try
            End If
            con.dupcon.Close()
            Return dt
        Catch ex As IndexOutOfRangeException
        End Try
    End Function
    ''' <summary>
    ''' Clears the grid without refilling it, then appends each entry's position within its group to
    ''' the batch code, so three entries of batch B7 become B70, B71 and B72.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim dt As New DataTable, dt0 As New DataTable
        Dim r As Integer
        dt.Rows.Clear()
        dgvs.Rows.Clear()
        dt = stock()
        ' sqlcon stays open across the loop, while loadslno opens and closes its own dupcon
        ' connection.
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If

        For i As Integer = 0 To dt.Rows.Count - 1
            dt0 = loadslno(dt.Rows(i)("batchcode"), dt.Rows(i)("itemcode"))
            For j As Integer = 0 To dt0.Rows.Count - 1
                ' Rows are picked by serial number, not status; @j is sent as text to be joined
                ' onto the existing batch code.
                Dim cmd As New SqlCommand("update stockreport set batchcode=batchcode+@j where batchcode=@batchcode and itemcode=@itemcode and slno=@slno", con.sqlcon)
                cmd.Parameters.Add("@j", SqlDbType.VarChar, 50).Value = j.ToString
                cmd.Parameters.Add("@batchcode", SqlDbType.VarChar, 50).Value = dt.Rows(i)("batchcode")
                cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 50).Value = dt.Rows(i)("itemcode")
                cmd.Parameters.Add("@slno", SqlDbType.Int, 50).Value = dt0.Rows(j)("slno")
                If con.sqlcon.State = ConnectionState.Closed Then
                    con.sqlcon.Open()
                End If
                r = cmd.ExecuteNonQuery
            Next
        Next
        con.sqlcon.Close()
    End Sub
End Class
