' Lists the vendors that have stock-report rows with status 0 for the current financial year and
' shows the chosen vendor's records in a grid. On load, the year is read, written into the year
' box, and used to fill the vendor list. Picking a vendor then queries by that year text and the
' vendor name.
Imports System.Data.SqlClient
Imports System.Data.Sql
Public Class vendorStock
    Dim fy As New Finantialclass
    Dim op As New operations
    Dim con As New connection
    Private Sub vendorStock_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim dt As New DataTable
        Dim da As SqlDataAdapter
        dt = fy.fetch_fina_year
        ' With no financial year set the user is told and the form closes, as the capital account
        ' report does.
        If dt.Rows.Count = 0 Then
            MsgBox("Please set the financial year", MsgBoxStyle.Information)
            Me.Close()
            Exit Sub
        End If
        ' The first two columns of the first row, joined by a slash, form the year key used by
        ' both queries.
        txtfyear.Text = dt.Rows(0)(0) & "/" & dt.Rows(0)(1)
        ' Distinct keeps each vendor once in the list.
        da = New SqlDataAdapter("select distinct(ventor) from stockreport where fina_year=@fina_year and status=0", con.dupcon)
        da.SelectCommand.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = txtfyear.Text.Trim
        dt = New DataTable
        ' The shared connection is opened only when closed, so one that is already open is reused.
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        da.Fill(dt)
        For i = 0 To dt.Rows.Count - 1
            cboVendor.Items.Add(dt.Rows(i)(0))
        Next
    End Sub
    Sub loadgrid()
        Dim dt As New DataTable
        dt = op.searchvendor(txtfyear.Text.Trim, cboVendor.Text.Trim)
        ' Clearing the source first makes the grid rebind from scratch instead of keeping the
        ' previous vendor's binding.
        dgvfast.DataSource = Nothing
        dgvfast.Refresh()
        dgvfast.DataSource = dt
    End Sub
    Private Sub cboVendor_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboVendor.SelectedIndexChanged
        loadgrid()
    End Sub
End Class
