Imports System.Data.SqlClient

''' <summary>
''' The new financial year's copy: with the last year's company (From) and the new one (To)
''' chosen, Copy Masters brings over the states, items, products, services and bonus cards, and
''' Copy Settings the company's settings.
''' </summary>
Partial Public Class CompanySettingsInNewFinancialYear
    Inherits System.Windows.Forms.Form

    Private Sub cboTodb_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboTodb.SelectedIndexChanged
        btnset.Enabled = cboTodb.Text <> ""
        btnUpdate.Enabled = cboTodb.Text <> ""
    End Sub

    Private Sub btnset_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnset.Click
        Dim fy As DataTable = New Finantialclass().fetch_fina_year
        fina_year = If(fy.Rows.Count > 0, fy.Rows(0)(0) & "/" & fy.Rows(0)(1), "")
        Dim cn1 As New SqlConnection(connection.serverstr(cboFromdb.Text.Trim))
        Dim cn2 As New SqlConnection(connection.serverstr(cboTodb.Text.Trim))
        copystates(cn1, cn2)
        copyitemmaster(fina_year, cn1, cn2)
        copy_productmaster(cn1, cn2)
        copy_productdetails(cn1, cn2)
        copy_service_MASTER(cn1, cn2)
        copy_ServiceHeader(cn1, cn2)
        copy_service_DETAILS(cn1, cn2)
        copy_BONUS_MASTER(cn1, cn2)
    End Sub

    Private Sub btnUpdate_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnUpdate.Click
        Dim cn2 As New SqlConnection(connection.serverstr(cboTodb.Text.Trim))
        If UpdateCompanyMaster(New SqlConnection(connection.serverstr(cboFromdb.Text.Trim)), cn2) > 0 Then
            lblMsg.Text = "Successfully transfered the company settings"
            MsgBox(lblMsg.Text, MsgBoxStyle.Information)
        End If
        cn2.Close()
    End Sub
End Class
