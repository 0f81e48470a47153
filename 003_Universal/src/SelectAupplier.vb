Imports System.Data.SqlClient
''' <summary>
''' Picks the supplier of a purchase from the supplier records (CUSTOMERRECORDS, mode 1), narrowed
''' by the name typed; the chosen supplier's name, address, TIN, GSTIN and state go into the
''' purchase entry.
''' </summary>
Public Class SelectAupplier
    Dim con As New connection

    Private Sub SelectAupplier_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        txtsearch.Clear()
        loadgrid("")
    End Sub

    Sub loadgrid(ByVal name As String)
        Dim da As New SqlDataAdapter("SELECT custname, address, phone, cu_gst, cu_state, tin, cu_st_code FROM CUSTOMERRECORDS WHERE mode=1 and status=0 and custname like @name order by custname", con.dupcon)
        da.SelectCommand.Parameters.Add("@name", SqlDbType.VarChar, 500).Value = "%" & name & "%"
        Dim dt As New DataTable
        da.Fill(dt)
        dgv.Rows.Clear()
        For i As Integer = 0 To dt.Rows.Count - 1
            dgv.Rows.Add()
            dgv.Rows(i).Cells("colname").Value = dt.Rows(i)("custname")
            dgv.Rows(i).Cells("coladdress").Value = dt.Rows(i)("address")
            dgv.Rows(i).Cells("colphone").Value = dt.Rows(i)("phone")
            dgv.Rows(i).Cells("colgst").Value = dt.Rows(i)("cu_gst")
            dgv.Rows(i).Cells("colstate").Value = dt.Rows(i)("cu_state")
            dgv.Rows(i).Cells("coltin").Value = dt.Rows(i)("tin")
            dgv.Rows(i).Cells("colstcode").Value = dt.Rows(i)("cu_st_code")
        Next
    End Sub

    Private Sub txtsearch_TextChanged(sender As Object, e As EventArgs) Handles txtsearch.TextChanged
        loadgrid(txtsearch.Text.Trim)
    End Sub

    Private Sub txtsearch_KeyDown(sender As Object, e As KeyEventArgs) Handles txtsearch.KeyDown
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Down Then
            dgv.Focus()
        End If
    End Sub

    Private Sub dgv_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgv.CellDoubleClick
        If e.RowIndex >= 0 Then
            btnSelect_Click(sender, e)
        End If
    End Sub

    Private Sub dgv_KeyDown(sender As Object, e As KeyEventArgs) Handles dgv.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            btnSelect_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Puts the selected supplier into the purchase entry, the same fields its supplier lookup
    ''' fills, and closes.
    ''' </summary>
    Private Sub btnSelect_Click(sender As Object, e As EventArgs) Handles btnSelect.Click
        If dgv.CurrentRow Is Nothing Then
            MsgBox("Please select a supplier", MsgBoxStyle.Information)
            Exit Sub
        End If
        Dim r As DataGridViewRow = dgv.CurrentRow
        PurchaseEntry.txtDistributer.Text = r.Cells("colname").Value.ToString
        PurchaseEntry.txtPlace.Text = r.Cells("coladdress").Value.ToString
        PurchaseEntry.txttin.Text = r.Cells("coltin").Value.ToString
        PurchaseEntry.txtgst.Text = r.Cells("colgst").Value.ToString
        PurchaseEntry.cmbstate.Text = r.Cells("colstate").Value.ToString
        PurchaseEntry.txtst_code.Text = r.Cells("colstcode").Value.ToString
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
