Imports System.Data.SqlClient
''' <summary>
''' The customers the sales bills have recorded (CUSTOMERRECORDS), with their address, GSTIN and
''' state.
''' </summary>
Public Class CustomerList
    Dim con As New connection

    Private Sub CustomerList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        loadgrid()
    End Sub

    Sub loadgrid()
        Dim dt As New DataTable
        Dim da As New SqlDataAdapter("select custcode,custname,address,cu_gst,cu_state,cu_st_code from customerrecords where status=0 and custname like @name order by custname", con.dupcon)
        da.SelectCommand.Parameters.Add("@name", SqlDbType.VarChar, 500).Value = txtname.Text.Trim & "%"
        da.Fill(dt)
        ReportGrid.FillGrid(dgv, dt)
        txttotal.Text = dt.Rows.Count
    End Sub

    Private Sub btnsearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsearch.Click
        loadgrid()
    End Sub

    Private Sub btnprint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnprint.Click
        ReportGrid.PrintGrid("Customer List", "", dgv)
    End Sub

    Private Sub btnexcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnexcel.Click
        ReportGrid.ExportToExcel(dgv)
    End Sub
End Class
