''' <summary>
''' What the partners draw from the business in cash or goods (FX_DRAWINGS); the capital account, the
''' balance sheet and the interest on drawings read them.
''' </summary>
Public Class FxDrawingsEntry
    Dim fa As New fxaccountsclass
    Dim fc As New Finantialclass

    Private Sub FxDrawingsEntry_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dt As DataTable = fc.fetch_fina_year()
        Try
            txtfyear.Text = dt.Rows(0).Item(0) & "/" & dt.Rows(0).Item(1)
        Catch ex As IndexOutOfRangeException
        End Try
        clear()
    End Sub

    Sub loadgrid()
        Dim dt As DataTable = ReportGrid.QueryTable("select id,dno,d_date,businesman,cash_good,d_value,remarks from fx_drawings order by id", Date.Now, Date.Now)
        ReportGrid.FillGrid(dgv, dt)
    End Sub

    Function saveentry() As Integer
        Dim v As New Dictionary(Of String, Object)
        v("d_date") = dtpdate.Value.Date
        v("dno") = txtno.Text
        v("businesman") = cbopartner.Text.Trim.ToUpper
        v("d_value") = Val(txtamount.Text.Trim)
        v("cash_good") = cbotype.Text
        v("remarks") = txtremarks.Text.Trim
        Return fa.saveentry("fx_drawings", "id", Val(lblid.Text), v)
    End Function

    Function checkfields() As Boolean
        If cbopartner.Text.Trim = "" Then
            MsgBox("Please enter the partner's name", MsgBoxStyle.Information)
            Return False
        End If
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
            If fa.deleteentry("fx_drawings", "id", Val(lblid.Text)) > 0 Then clear()
        End If
    End Sub

    Private Sub btnclear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnclear.Click
        clear()
    End Sub

    Private Sub btnprint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnprint.Click
        ReportGrid.PrintGrid("Drawings", "", dgv)
    End Sub

    Sub clear()
        lblid.Text = ""
        cbopartner.Items.Clear()
        cbopartner.Items.AddRange(fa.loadpartners().ToArray)
        cbopartner.Text = ""
        txtno.Text = fa.nextno("fx_drawings", "id")
        cbotype.SelectedIndex = 0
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
        cbopartner.Text = r.Cells("colpartner").Value
        cbotype.Text = r.Cells("coltype").Value
    End Sub
End Class
