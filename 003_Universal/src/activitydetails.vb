''' <summary>
''' Shows activity records whose dates fall between two date pickers in the grid dgv, with data
''' taken from the shared activityclass instance act. Clicking search or changing either date
''' reloads records for all users. Choosing a user in ListBox1, which is filled with act.loadusers
''' on load, reloads only that user's records. Both fill loops share the fields i and j.
''' </summary>
Public Class activitydetails
    Private act As New activityclass

    ''' <summary>
    ''' These are form-level counters, so the two fill loops reuse them and neither keeps its own.
    ''' </summary>
    Dim i, j As Integer
    Private Sub btnsearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsearch.Click
        Try

            dgv.Rows.Clear()
            Dim dt As New DataTable
            ' Passing each date through ToShortDateString and CDate drops the time of day, so only
            ' whole days are passed.
            dt = act.fetchactivity(CDate(dtpFrom.Value.ToShortDateString), CDate(dtpTo.Value.ToShortDateString))

            dgv.Rows.Clear()
            For i = 0 To dt.Rows.Count - 1
                j = dgv.NewRowIndex
                dgv.Rows.Add()
                ' j is read from NewRowIndex before Add, so it is the new row's index and the
                ' serial starts at 1. For example, the first row gets 0 + 1 = 1.
                dgv.Rows(i).Cells(0).Value = j + 1
                dgv.Rows(i).Cells(1).Value = dt.Rows(i).Item(0)
                dgv.Rows(i).Cells(2).Value = dt.Rows(i).Item(1)
                dgv.Rows(i).Cells(3).Value = dt.Rows(i).Item(2)
                dgv.Rows(i).Cells(4).Value = dt.Rows(i).Item(3)
                dgv.Rows(i).Cells(5).Value = dt.Rows(i).Item(4)
                dgv.Rows(i).Cells(6).Value = dt.Rows(i).Item(5)
                dgv.Rows(i).Cells(7).Value = dt.Rows(i).Item(6)
                ' Columns 1 to 7 copy source fields 0 to 6 by position, but column 8 reads the
                ' field named amount.
                dgv.Rows(i).Cells(8).Value = dt.Rows(i).Item("amount")

            Next

        Catch ex As NullReferenceException
            ' If fetchactivity returns Nothing, dt.Rows raises this exception and the grid is left
            ' empty.
            dgv.Rows.Clear()
        End Try
    End Sub

    Private Sub activitydetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim items As New ArrayList
        items.Clear()
        items = act.loadusers
        ListBox1.DataSource = items
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        Try

            dgv.Rows.Clear()
            Dim dt As New DataTable
            dgv.Rows.Clear()
            ' With no user selected, SelectedItem is Nothing, and the exception handler below
            ' clears the grid.
            dt = act.fetchactivitybyuser(ListBox1.SelectedItem.ToString, CDate(dtpFrom.Value.ToShortDateString), CDate(dtpTo.Value.ToShortDateString))

            dgv.Rows.Clear()
            For i = 0 To dt.Rows.Count - 1
                j = dgv.NewRowIndex
                dgv.Rows.Add()
                dgv.Rows(i).Cells(0).Value = j + 1
                dgv.Rows(i).Cells(1).Value = dt.Rows(i).Item(0)
                dgv.Rows(i).Cells(2).Value = dt.Rows(i).Item(1)
                dgv.Rows(i).Cells(3).Value = dt.Rows(i).Item(2)
                dgv.Rows(i).Cells(4).Value = dt.Rows(i).Item(3)
                dgv.Rows(i).Cells(5).Value = dt.Rows(i).Item(4)
                dgv.Rows(i).Cells(6).Value = dt.Rows(i).Item(5)
                dgv.Rows(i).Cells(7).Value = dt.Rows(i).Item(6)
                dgv.Rows(i).Cells(8).Value = dt.Rows(i).Item("amount")

            Next

        Catch ex As NullReferenceException
            dgv.Rows.Clear()
        End Try
    End Sub
    Private Sub dtpTo_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpTo.ValueChanged

        dgv.Rows.Clear()
        ' A date change reruns the search for all users, so any filter by user is dropped.
        btnsearch_Click(sender, e)
    End Sub

    Private Sub dtpFrom_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpFrom.ValueChanged
        dgv.Rows.Clear()

        btnsearch_Click(sender, e)

    End Sub

    Private Sub dgv_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv.CellContentClick
        Dim str As New MsgBoxResult
        str = MsgBox("want to remove the selected column ?", vbYesNo)
        If str = vbYes Then
            ' The click hides the column of the current cell, not a row.
            dgv.Columns(dgv.CurrentCell.ColumnIndex).Visible = False
        End If
    End Sub

End Class
