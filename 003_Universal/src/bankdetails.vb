''' <summary>
''' Income and expenses that pass through the bank (bank_details rows of amount type Income or
''' Expense), entered, listed by date and purpose, corrected and removed through bankdetailsclass.
''' bankdetailsordinary is this form on bankdetailsclassordinary: it overrides the data calls.
''' </summary>
Public Class bankdetails
    Dim bd As New bankdetailsclass
    Dim fc As New Finantialclass

    Private Sub bankdetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dt As DataTable = fc.fetch_fina_year()
        Try
            txtfyear.Text = dt.Rows(0).Item(0) & "/" & dt.Rows(0).Item(1)
            dtpFrom.Value = dt.Rows(0).Item(0)
        Catch ex As IndexOutOfRangeException
        End Try
        txtpurpose.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        txtpurpose.AutoCompleteSource = AutoCompleteSource.CustomSource
        clear()
    End Sub

    ''' <summary>
    ''' The rows of the dates whose purpose starts with the text searched for.
    ''' </summary>
    Overridable Function searchrows() As DataTable
        Return bd.loaddgvbysearch(txtsearch.Text.Trim & "%", dtpFrom.Value.ToShortDateString, dtpTo.Value.ToShortDateString)
    End Function

    Overridable Function totalincome() As Double
        Return bd.fetchcreditamountduplicate()
    End Function

    Overridable Function totalexpense() As Double
        Return bd.fetchdebitamountduplicate()
    End Function

    Overridable Function purposes() As AutoCompleteStringCollection
        Return bd.autocompletesearch()
    End Function

    Overridable Function savedetails() As Integer
        Return bd.insertdetails1(dtpdate.Value.ToShortDateString, txtpurpose.Text.Trim.ToUpper, Val(txtamount.Text.Trim), cbotype.Text, txtfyear.Text.Trim)
    End Function

    Overridable Function modifydetails() As Integer
        Return bd.modifydetails(Val(lblslno.Text), dtpdate.Value.ToShortDateString, txtpurpose.Text.Trim.ToUpper, Val(txtamount.Text.Trim), cbotype.Text, txtfyear.Text.Trim)
    End Function

    Overridable Function deletedetails() As Integer
        Return bd.deletedetails(Val(lblslno.Text))
    End Function

    Sub loadgrid()
        Dim dt As DataTable = searchrows()
        If dt Is Nothing Then dt = New DataTable
        dgv.Rows.Clear()
        For i As Integer = 0 To dt.Rows.Count - 1
            dgv.Rows.Add(dt.Rows(i)("slno"), Convert.ToDateTime(dt.Rows(i)("pdate")).ToShortDateString, dt.Rows(i)("purpose"), dt.Rows(i)("amount"), dt.Rows(i)("amounttype"))
        Next
        txtincome.Text = Format(totalincome(), "0.00")
        txtexpense.Text = Format(totalexpense(), "0.00")
    End Sub

    Function checkfields() As Boolean
        If txtpurpose.Text.Trim = "" Then
            MsgBox("Please enter the purpose", MsgBoxStyle.Information)
            Return False
        End If
        If Val(txtamount.Text.Trim) <= 0 Then
            MsgBox("Please enter the amount", MsgBoxStyle.Information)
            Return False
        End If
        Return True
    End Function

    Private Sub btnsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsave.Click
        If Not checkfields() Then Exit Sub
        If savedetails() > 0 Then
            MsgBox("Saved", MsgBoxStyle.Information)
            clear()
        End If
    End Sub

    Private Sub btnmodify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnmodify.Click
        If lblslno.Text = "" Then
            MsgBox("Please select an income or expense entry from the list", MsgBoxStyle.Information)
            Exit Sub
        End If
        If Not checkfields() Then Exit Sub
        If modifydetails() > 0 Then
            MsgBox("Modified", MsgBoxStyle.Information)
            clear()
        End If
    End Sub

    Private Sub btndelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btndelete.Click
        If lblslno.Text = "" Then
            MsgBox("Please select an income or expense entry from the list", MsgBoxStyle.Information)
            Exit Sub
        End If
        If MsgBox("Delete this entry?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.Yes Then
            If deletedetails() > 0 Then clear()
        End If
    End Sub

    Private Sub btnclear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnclear.Click
        clear()
    End Sub

    Sub clear()
        txtpurpose.Text = ""
        txtamount.Text = ""
        lblslno.Text = ""
        cbotype.SelectedIndex = 0
        dtpdate.Value = Date.Now
        txtpurpose.AutoCompleteCustomSource = purposes()
        loadgrid()
    End Sub

    Private Sub btnsearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsearch.Click
        loadgrid()
    End Sub

    Private Sub btnprint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnprint.Click
        ReportGrid.PrintGrid("Bank Details", "From " & dtpFrom.Value.ToShortDateString & " To " & dtpTo.Value.ToShortDateString, dgv)
    End Sub

    Private Sub dgv_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv.CellClick
        If e.RowIndex < 0 Then Exit Sub
        Dim r As DataGridViewRow = dgv.Rows(e.RowIndex)
        ' Only the entries of this form are changed here; cheque and payment rows belong to the
        ' sales, purchase and payment entries that wrote them.
        If cbotype.Items.Contains(r.Cells("coltype").Value.ToString) Then
            lblslno.Text = r.Cells("colslno").Value
            dtpdate.Value = CDate(r.Cells("coldate").Value)
            txtpurpose.Text = r.Cells("colpurpose").Value
            txtamount.Text = r.Cells("colamount").Value
            cbotype.Text = r.Cells("coltype").Value
        Else
            lblslno.Text = ""
        End If
    End Sub
End Class
