' Shows manufactured products whose date falls between two pickers in a header grid, and shows one
' product's parts in a detail grid. LoadHgrid runs on form load and on Search. For each header row
' it gets the highest order number for that product's ID from the details table, then looks up
' that order's distributor. Clicking a row's Select cell fills the detail grid from the details
' table for that ID. FetchOrderNo opens the shared connection, and FetchOrderNoName depends on it
' already being open.
Imports System.Data.SqlClient
Public Class ManuFactRepo
    Private con As New connection
    Dim con1 As New SqlConnection(con.dupconstr)
    Private Sub LoadHgrid()
        Try
            Dim str As String
            str = "SELECT MFDate, ID, Company, Item, SubCategory, Qty, TotalPrice, UnitPrice FROM MANUFACTURING_PRODUCT where mfdate between @SDATE And @Edate"
            Dim dt As New DataTable
            Dim da As New SqlDataAdapter(str, con.dupcon)

            ' ToShortDateString drops the time of day, so each bound becomes midnight of the
            ' chosen day when the string is converted back to DateTime.
            da.SelectCommand.Parameters.Add("@sdate", SqlDbType.DateTime).Value = dtFrom.Value.ToShortDateString
            da.SelectCommand.Parameters.Add("@edate", SqlDbType.DateTime).Value = dtTo.Value.ToShortDateString
            da.Fill(dt)
            ' Both grids are cleared together because details shown for an earlier selection may
            ' not belong to the new header rows.
            DgvH.Rows.Clear()
            dgvD.Rows.Clear()
            For i As Integer = 0 To dt.Rows.Count - 1
                DgvH.Rows.Add()
                ' The grid columns are shifted by two from the query. Cell 0 holds a 1-based
                ' serial number and cell 1 holds the Select label that DgvH_CellContentClick
                ' responds to. So query column k goes to cell k+2.
                DgvH.Rows(i).Cells(0).Value = i + 1
                DgvH.Rows(i).Cells(1).Value = "Select"
                DgvH.Rows(i).Cells(2).Value = dt.Rows(i).Item(0)
                DgvH.Rows(i).Cells(3).Value = dt.Rows(i).Item(1)
                DgvH.Rows(i).Cells(4).Value = dt.Rows(i).Item(2)
                DgvH.Rows(i).Cells(5).Value = dt.Rows(i).Item(3)
                DgvH.Rows(i).Cells(6).Value = dt.Rows(i).Item(4)
                DgvH.Rows(i).Cells(7).Value = dt.Rows(i).Item(5)
                DgvH.Rows(i).Cells(8).Value = dt.Rows(i).Item(6)
                DgvH.Rows(i).Cells(9).Value = dt.Rows(i).Item(7)
                ' The ID is in query column 1, which makes it grid cell 3. The detail click reads
                ' it back from that cell.
                DgvH.Rows(i).Cells(10).Value = FetchOrderNo(dt.Rows(i).Item(1))
                ' The order number is trimmed before the lookup. If no order exists, FetchOrderNo
                ' returns an empty string, and that is what gets looked up.
                DgvH.Rows(i).Cells(11).Value = UCase(FetchOrderNoName(Trim(DgvH.Rows(i).Cells(10).Value)))
            Next

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try


    End Sub
    Private Function FetchOrderNo(ByVal ID As String) As String
        ' Unlike Fill, ExecuteScalar does not open the connection itself, so it is opened here
        ' when closed; the customer look-up after it finds it open.
        Dim cmd As New SqlCommand("select max(orderno) from MANUFACTURING_DETAILS where id=@id", con.dupcon)
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        cmd.Parameters.Add("@ID", SqlDbType.VarChar, 500).Value = ID
        ' MAX over no rows returns NULL, which becomes an empty string. IIf evaluates both
        ' branches, so the query runs a second time to supply the result.
        Dim PoNo As String = IIf(IsDBNull(cmd.ExecuteScalar) = False, cmd.ExecuteScalar, "")
        FetchOrderNo = PoNo
    End Function
    Private Function FetchOrderNoName(ByVal OrderID As String) As String
        Dim cmd As New SqlCommand("select distributor from purch_order_header where pno=@id", con.dupcon)
        cmd.Parameters.Add("@ID", SqlDbType.VarChar, 500).Value = OrderID
        ' This runs on the connection that FetchOrderNo opened, so it must be called after it.
        Dim Name As String = IIf(IsDBNull(cmd.ExecuteScalar) = False, cmd.ExecuteScalar, "")
        FetchOrderNoName = Name
    End Function
    Private Sub ManuFactRepo_Load(sender As Object, e As EventArgs) Handles Me.Load
        LoadHgrid()
    End Sub

    Private Sub DgvH_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DgvH.CellContentClick
        Try
            ' Only column 1, the Select cell, loads details. Clicks in any other column are
            ' ignored.
            If e.ColumnIndex = 1 Then
                Dim str As String
                str = "SELECT Company, Item, SubCategory, BatchCode, Qty, P_price FROM MANUFACTURING_DETAILS where id=@id "
                Dim dt As New DataTable
                Dim da As New SqlDataAdapter(str, con.dupcon)
                ' Reads the ID from cell 3 of the current row, which LoadHgrid filled from the ID
                ' column.
                da.SelectCommand.Parameters.Add("@id", SqlDbType.VarChar, 500).Value = DgvH.CurrentRow.Cells(3).Value
                da.Fill(dt)
                dgvD.Rows.Clear()
                For i As Integer = 0 To dt.Rows.Count - 1
                    dgvD.Rows.Add()
                    dgvD.Rows(i).Cells(0).Value = i + 1
                    dgvD.Rows(i).Cells(1).Value = dt.Rows(i).Item(0)
                    dgvD.Rows(i).Cells(2).Value = dt.Rows(i).Item(1)
                    dgvD.Rows(i).Cells(3).Value = dt.Rows(i).Item(2)
                    dgvD.Rows(i).Cells(4).Value = dt.Rows(i).Item(3)
                    dgvD.Rows(i).Cells(5).Value = dt.Rows(i).Item(4)
                    dgvD.Rows(i).Cells(6).Value = dt.Rows(i).Item(5)

                Next
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try

    End Sub

    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        LoadHgrid()
    End Sub
End Class
