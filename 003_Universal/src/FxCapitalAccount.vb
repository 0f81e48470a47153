''' <summary>
''' The partners' capital (FX_CAPITAL): the opening capital (type OP) and additions (ADD) of each
''' partner with the partner's share of the profit, which the capital account, the balance sheet and
''' the profit and loss appropriation read.
''' </summary>
Public Class FxCapitalAccount
    Dim fa As New fxaccountsclass
    Dim fc As New Finantialclass

    Private Sub FxCapitalAccount_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dt As DataTable = fc.fetch_fina_year()
        Try
            txtfyear.Text = dt.Rows(0).Item(0) & "/" & dt.Rows(0).Item(1)
        Catch ex As IndexOutOfRangeException
        End Try
        clear()
    End Sub

    Sub loadgrid()
        Dim dt As DataTable = ReportGrid.QueryTable("select id,entry_no,amt_date,business_man,case when typ='OP' then 'Opening' else 'Additional' end,capital_amt,proportion,remarks from fx_capital order by id", Date.Now, Date.Now)
        ReportGrid.FillGrid(dgv, dt)
    End Sub

    Function saveentry() As Integer
        Dim id As Long = Val(lblid.Text)
        Dim amt As Double = Val(txtamount.Text.Trim)
        ' The partner's capital after this entry, the other entries of the partner included.
        Dim bal As Double = fa.fetchamount("select sum(capital_amt) from fx_capital where business_man=@name and id<>@id", Date.Now, Date.Now, cbopartner.Text.Trim.ToUpper, id) + amt
        Dim v As New Dictionary(Of String, Object)
        v("amt_date") = dtpdate.Value.Date
        v("business_man") = cbopartner.Text.Trim.ToUpper
        v("remarks") = txtremarks.Text.Trim
        v("capital_amt") = amt
        v("typ") = IIf(cbotype.SelectedIndex = 0, "OP", "ADD")
        v("proportion") = Val(txtshare.Text.Trim)
        v("entry_no") = txtno.Text
        v("final_bal") = bal
        Return fa.saveentry("fx_capital", "id", id, v)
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
        txtno.Text = fa.nextno("fx_capital", "id")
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
            If fa.deleteentry("fx_capital", "id", Val(lblid.Text)) > 0 Then clear()
        End If
    End Sub

    Private Sub btnclear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnclear.Click
        clear()
    End Sub

    Private Sub btnprint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnprint.Click
        ReportGrid.PrintGrid("Capital Entries", "", dgv)
    End Sub

    Sub clear()
        lblid.Text = ""
        txtno.Text = fa.nextno("fx_capital", "id")
        cbopartner.Items.Clear()
        cbopartner.Items.AddRange(fa.loadpartners().ToArray)
        cbopartner.Text = ""
        cbotype.SelectedIndex = 0
        txtamount.Text = ""
        txtshare.Text = ""
        txtremarks.Text = ""
        dtpdate.Value = Date.Now
        loadgrid()
    End Sub

    Private Sub dgv_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv.CellClick
        If e.RowIndex < 0 Then Exit Sub
        Dim r As DataGridViewRow = dgv.Rows(e.RowIndex)
        lblid.Text = r.Cells("colid").Value
        txtno.Text = r.Cells("colno").Value.ToString
        dtpdate.Value = CDate(r.Cells("coldate").Value)
        cbopartner.Text = r.Cells("colpartner").Value
        cbotype.Text = r.Cells("coltype").Value
        txtamount.Text = r.Cells("colamount").Value
        txtshare.Text = r.Cells("colshare").Value.ToString
        txtremarks.Text = r.Cells("colremarks").Value.ToString
    End Sub
End Class
