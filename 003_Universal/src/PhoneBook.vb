Imports System.Data.SqlClient
''' <summary>
''' The phone numbers the program holds: dealers, clients, vendors and staff, found by name.
''' </summary>
Public Class PhoneBook
    Dim con As New connection

    Private Sub PhoneBook_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        loadgrid()
    End Sub

    Sub loadgrid()
        Dim dt As New DataTable
        Dim da As New SqlDataAdapter("select dealer,phone,mob,address,'Dealer' from dealerinfo where status=0 and dealer like @name" & _
            " union all select clientname,landno,mobno,address,'Client' from clientdetails where status=0 and clientname like @name" & _
            " union all select vendor,phone,'',address,'Vendor' from vendorcreation where status=0 and vendor like @name" & _
            " union all select name,phone,'',address,'Staff' from staff_master where name like @name order by 1", con.dupcon)
        da.SelectCommand.Parameters.Add("@name", SqlDbType.VarChar, 500).Value = txtname.Text.Trim & "%"
        da.Fill(dt)
        ReportGrid.FillGrid(dgv, dt)
    End Sub

    Private Sub txtname_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtname.TextChanged
        loadgrid()
    End Sub

    Private Sub btnsearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsearch.Click
        loadgrid()
    End Sub

    Private Sub btnprint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnprint.Click
        ReportGrid.PrintGrid("Phone Book", "", dgv)
    End Sub

    Private Sub btnexcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnexcel.Click
        ReportGrid.ExportToExcel(dgv)
    End Sub
End Class
