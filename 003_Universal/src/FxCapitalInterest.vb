''' <summary>
''' Interest on the partners' capital (Trn_Type ADD) or on their drawings (LESS) in
''' FX_CAPITAL_INTEREST: a rate on the partner's capital or on the drawings of the financial year.
''' The callers set Trn_Type, the captions lblCap and lblAmtTYpe and the window title before Show.
''' </summary>
Public Class FxCapitalInterest
    Dim fa As New fxaccountsclass
    Dim fc As New Finantialclass
    ''' <summary>
    ''' ADD: interest on capital; LESS: interest on drawings.
    ''' </summary>
    Public Trn_Type As String = "ADD"
    Dim fromdate, todate As Date

    Private Sub FxCapitalInterest_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dt As DataTable = fc.fetch_fina_year()
        fromdate = Date.Now
        todate = Date.Now
        Try
            txtfyear.Text = dt.Rows(0).Item(0) & "/" & dt.Rows(0).Item(1)
            fromdate = dt.Rows(0).Item(0)
            todate = dt.Rows(0).Item(1)
        Catch ex As IndexOutOfRangeException
        End Try
        clear()
    End Sub

    Sub loadgrid()
        Dim dt As DataTable = ReportGrid.QueryTable("select id,entry_no,inc_date,business_man,amt_per,amount,remarks from fx_capital_interest where trn_type=@name order by id", Date.Now, Date.Now, Trn_Type)
        ReportGrid.FillGrid(dgv, dt)
    End Sub

    ''' <summary>
    ''' The partner's capital, or for LESS the partner's drawings of the financial year.
    ''' </summary>
    Function fetchbase() As Double
        If Trn_Type = "LESS" Then
            Return fa.fetchamount("select sum(d_value) from fx_drawings where businesman=@name and d_date between @from and @to", fromdate, todate, cbopartner.Text.Trim.ToUpper)
        End If
        Return fa.fetchamount("select sum(capital_amt) from fx_capital where business_man=@name", fromdate, todate, cbopartner.Text.Trim.ToUpper)
    End Function

    Function saveentry() As Integer
        Dim v As New Dictionary(Of String, Object)
        v("inc_date") = dtpdate.Value.Date
        v("amt_per") = Val(txtrate.Text.Trim)
        v("amount") = Val(txtamount.Text.Trim)
        v("business_man") = cbopartner.Text.Trim.ToUpper
        v("remarks") = txtremarks.Text.Trim
        v("trn_type") = Trn_Type
        v("entry_no") = txtno.Text
        Return fa.saveentry("fx_capital_interest", "id", Val(lblid.Text), v)
    End Function

    Function checkfields() As Boolean
        If cbopartner.Text.Trim = "" Then
            MsgBox("Please select the partner", MsgBoxStyle.Information)
            Return False
        End If
        If Val(txtamount.Text.Trim) <= 0 Then
            MsgBox("Please enter the interest", MsgBoxStyle.Information)
            Return False
        End If
        Return True
    End Function

    Private Sub cbopartner_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbopartner.TextChanged
        txtbase.Text = Format(fetchbase(), "0.00")
        txtamount.Text = Format(Val(txtbase.Text) * Val(txtrate.Text) / 100, "0.00")
    End Sub

    Private Sub txtrate_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtrate.TextChanged
        txtamount.Text = Format(Val(txtbase.Text) * Val(txtrate.Text) / 100, "0.00")
    End Sub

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
            If fa.deleteentry("fx_capital_interest", "id", Val(lblid.Text)) > 0 Then clear()
        End If
    End Sub

    Private Sub btnclear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnclear.Click
        clear()
    End Sub

    Private Sub btnprint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnprint.Click
        ReportGrid.PrintGrid(lblCap.Text, "", dgv)
    End Sub

    Sub clear()
        lblid.Text = ""
        txtno.Text = fa.nextno("fx_capital_interest", "id")
        cbopartner.Items.Clear()
        cbopartner.Items.AddRange(fa.loadpartners().ToArray)
        cbopartner.Text = ""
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
        txtno.Text = r.Cells("colno").Value.ToString
        dtpdate.Value = CDate(r.Cells("coldate").Value)
        cbopartner.Text = r.Cells("colpartner").Value
        txtrate.Text = r.Cells("colrate").Value.ToString
        txtamount.Text = r.Cells("colamount").Value
        txtremarks.Text = r.Cells("colremarks").Value.ToString
    End Sub
End Class
