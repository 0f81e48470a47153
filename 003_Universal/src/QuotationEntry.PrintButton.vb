Imports System.Data.SqlClient

''' <summary>
''' The print preview reads the quotation by EntryNo; SimpleQtn is the company's simple_qtn
''' setting, which picks the layout.
''' </summary>
Partial Public Class QuotationEntry
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        If loaded = "" Then
            MsgBox("Please save or search the quotation", MsgBoxStyle.Information)
            Exit Sub
        End If
        Dim dt As DataTable = FillTable(New SqlDataAdapter("SELECT simple_qtn FROM COMPANYMASTER WHERE status = 0", con.dupcon))
        PrintPriview.EntryNo = loaded
        PrintPriview.SimpleQtn = If(dt.Rows.Count = 0, "", dt.Rows(0)(0).ToString)
        PrintPriview.lblprint.Text = "9"
        PrintPriview.Show()
    End Sub
End Class
