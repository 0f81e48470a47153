''' <summary>
''' Depreciation charged on the fixed assets (FX_DEPRECIATION): a rate on the written down value of the
''' assets held, which the balance sheet and the depreciation and machinery accounts read.
''' </summary>
Public Class FxDepreciation
    Dim fa As New fxaccountsclass
    Dim fc As New Finantialclass

    Private Sub FxDepreciation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dt As DataTable = fc.fetch_fina_year()
        Try
            txtfyear.Text = dt.Rows(0).Item(0) & "/" & dt.Rows(0).Item(1)
        Catch ex As IndexOutOfRangeException
        End Try
        clear()
    End Sub

    Sub loadgrid()
        Dim dt As DataTable = ReportGrid.QueryTable("select id,d_no,d_date,d_per,d_amt,remarks from fx_depreciation order by id", Date.Now, Date.Now)
        ReportGrid.FillGrid(dgv, dt)
    End Sub

    Function saveentry() As Integer
        Dim v As New Dictionary(Of String, Object)
        v("d_date") = dtpdate.Value.Date
        v("d_no") = txtno.Text
        v("d_per") = Val(txtrate.Text.Trim)
        v("d_amt") = Val(txtamount.Text.Trim)
        v("remarks") = txtremarks.Text.Trim
        Return fa.saveentry("fx_depreciation", "id", Val(lblid.Text), v)
    End Function

    Function checkfields() As Boolean
        If Val(txtamount.Text.Trim) <= 0 Then
            MsgBox("Please enter the amount", MsgBoxStyle.Information)
            Return False
        End If
        Return True
    End Function

    Private Sub btnsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsave.Click
        lblid.Text = ""
        If Not checkfields() Then Exit Sub
        If saveentry() > 0 Then
            MsgBox("Saved", MsgBoxStyle.Information)
            clear()
        End If
    End Sub

    Private Sub btnmodify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnmodify.Click
        If lblid.Text = "" Then
            MsgBox("Please select an entry from the list", MsgBoxStyle.Information)
            Exit Sub
        End If
        If Not checkfields() Then Exit Sub
        If saveentry() > 0 Then
            MsgBox("Modified", MsgBoxStyle.Information)
            clear()
        End If
    End Sub

    Private Sub btndelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btndelete.Click
        If lblid.Text = "" Then
            MsgBox("Please select an entry from the list", MsgBoxStyle.Information)
            Exit Sub
        End If
        If MsgBox("Delete this entry?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.Yes Then
            If fa.deleteentry("fx_depreciation", "id", Val(lblid.Text)) > 0 Then clear()
        End If
    End Sub

    Private Sub btnclear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnclear.Click
        clear()
    End Sub

    Private Sub btnprint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnprint.Click
        ReportGrid.PrintGrid("Depreciation", "", dgv)
    End Sub

    Sub clear()
        lblid.Text = ""
        txtno.Text = fa.nextno("fx_depreciation", "id")
        ' The written down value: the assets held at their price less the depreciation charged.
        txtvalue.Text = Format(fa.fetchamount("select coalesce((select sum(qty*p_price) from fx_stockreport where status=0),0)-coalesce((select sum(d_amt) from fx_depreciation),0)", Date.Now, Date.Now, ""), "0.00")
        txtrate.Text = ""
        txtamount.Text = ""
        txtremarks.Text = ""
        dtpdate.Value = Date.Now
        loadgrid()
    End Sub

    Private Sub dgv_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv.CellClick
        If e.RowIndex < 0 Then Exit Sub
        Dim r As DataGridViewRow = dgv.Rows(e.RowIndex)
        lblid.Text = r.Cells("colid").Value
        dtpdate.Value = CDate(r.Cells("coldate").Value)
        txtamount.Text = r.Cells("colamount").Value
        txtremarks.Text = r.Cells("colremarks").Value.ToString
        txtno.Text = r.Cells("colno").Value.ToString
        txtrate.Text = r.Cells("colrate").Value.ToString
        txtamount.Text = r.Cells("colamount").Value
    End Sub

    Private Sub txtrate_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtrate.TextChanged
        txtamount.Text = Format(Val(txtvalue.Text) * Val(txtrate.Text) / 100, "0.00")
    End Sub
End Class
