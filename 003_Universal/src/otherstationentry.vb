Imports System.Data.SqlClient

''' <summary>
''' The quantities of a company's goods entered at other stations (otherstationentry): each entry
''' keeps its quantity and what remains of it; Delete takes the selected entry out (status 1).
''' </summary>
Public Class otherstationentry
    Dim con As New connection
    Dim fc As New Finantialclass

    Private Sub otherstationentry_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dtpdate.Value = Now
        FillList(cbostation, "SELECT DISTINCT stationname FROM OTHERSTATIONENTRY WHERE status = 0 ORDER BY stationname", False)
        FillList(cbocompany, "SELECT DISTINCT company FROM ITEMMASTER WHERE status = 0 ORDER BY company", False)
        LoadEntries()
    End Sub

    Private Sub LoadEntries()
        ShowRows(dgv, FillTable(New SqlDataAdapter("SELECT slno, edate, stationname, company, qty, qtyremain FROM OTHERSTATIONENTRY WHERE status = 0 ORDER BY edate DESC, slno DESC", con.dupcon)))
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If cbostation.Text.Trim = "" Or cbocompany.Text.Trim = "" Then
            MsgBox("Please enter the station and the company", MsgBoxStyle.Information)
            Exit Sub
        End If
        If Val(txtqty.Text) <= 0 Then
            MsgBox("Please enter the quantity", MsgBoxStyle.Information)
            txtqty.Focus()
            Exit Sub
        End If
        Dim fyear As String = ""
        Dim dtf As DataTable = fc.fetch_fina_year()
        If dtf.Rows.Count > 0 Then fyear = dtf.Rows(0).Item(0) & "/" & dtf.Rows(0).Item(1)
        Dim cmd As New SqlCommand("INSERT INTO OTHERSTATIONENTRY (stationname, company, qty, qtyremain, edate, fina_year, status) VALUES (@stationname, @company, @qty, @qty, @edate, @fina_year, 0)", con.dupcon)
        cmd.Parameters.Add("@stationname", SqlDbType.VarChar, 500).Value = cbostation.Text.Trim.ToUpper
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = cbocompany.Text.Trim.ToUpper
        cmd.Parameters.Add("@qty", SqlDbType.Float).Value = Val(txtqty.Text)
        cmd.Parameters.Add("@edate", SqlDbType.DateTime).Value = dtpdate.Value.Date
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = fyear
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        cmd.ExecuteNonQuery()
        con.dupcon.Close()
        txtqty.Clear()
        If Not cbostation.Items.Contains(cbostation.Text.Trim.ToUpper) Then cbostation.Items.Add(cbostation.Text.Trim.ToUpper)
        LoadEntries()
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        If dgv.CurrentRow Is Nothing Then
            MsgBox("Please select an entry", MsgBoxStyle.Information)
            Exit Sub
        End If
        If MsgBox("Delete the selected entry?", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub
        Dim cmd As New SqlCommand("UPDATE OTHERSTATIONENTRY SET status = 1 WHERE slno = @slno", con.dupcon)
        cmd.Parameters.Add("@slno", SqlDbType.BigInt).Value = CLng(dgv.CurrentRow.Cells("colslno").Value)
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        cmd.ExecuteNonQuery()
        con.dupcon.Close()
        LoadEntries()
    End Sub
End Class
