Imports System.Data.SqlClient
''' <summary>
''' Cash credits and debits that are not sales or purchases (other_expenses rows of amount type
''' Credit or Debit), entered and listed for the financial year through otherexpensesclass. The day
''' book and the income and expenditure account read them. otherexpensesordinary is this form on
''' otherexpensesclassordinary: it overrides the data calls.
''' </summary>
Public Class otherexpenses
    Dim oe As New otherexpensesclass
    Dim fc As New Finantialclass
    Dim con As New connection

    Private Sub otherexpenses_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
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
    ''' The entries of the dates whose purpose starts with the text searched for; Nothing when
    ''' there are none.
    ''' </summary>
    Overridable Function searchrows() As DataTable
        Return oe.loaddgvbysearch(txtsearch.Text.Trim & "%", dtpFrom.Value.ToShortDateString, dtpTo.Value.ToShortDateString, txtfyear.Text.Trim)
    End Function

    Overridable Function purposes() As AutoCompleteStringCollection
        Return oe.autocompletesearch()
    End Function

    ''' <summary>
    ''' The entry's otherstatus: 1 (True) for the entries of this form.
    ''' </summary>
    Overridable Function entrystatus(ByVal slno As Integer) As String
        Return oe.selectidfromoe(slno) & ""
    End Function

    ''' <summary>
    ''' The connection that deleteentry writes through.
    ''' </summary>
    Overridable Function db() As SqlConnection
        Return con.dupcon
    End Function

    Sub loadgrid()
        Dim dt As DataTable = searchrows()
        If dt Is Nothing Then dt = New DataTable
        dgv.Rows.Clear()
        Dim credit, debit As Double
        For i As Integer = 0 To dt.Rows.Count - 1
            dgv.Rows.Add(dt.Rows(i)("slno"), Convert.ToDateTime(dt.Rows(i)("pdate")).ToShortDateString, dt.Rows(i)("purpose"), dt.Rows(i)("amount"), dt.Rows(i)("amounttype"))
            If dt.Rows(i)("amounttype").ToString.ToUpper = "CREDIT" Then
                credit = credit + dt.Rows(i)("amount")
            ElseIf dt.Rows(i)("amounttype").ToString.ToUpper = "DEBIT" Then
                debit = debit + dt.Rows(i)("amount")
            End If
        Next
        txtcredit.Text = Format(credit, "0.00")
        txtdebit.Text = Format(debit, "0.00")
    End Sub

    Overridable Function saveentry() As Integer
        Return oe.insertdetails(dtpdate.Value.ToShortDateString, txtpurpose.Text.Trim.ToUpper, Val(txtamount.Text.Trim), cbotype.Text, txtfyear.Text.Trim)
    End Function

    Overridable Function modifyentry() As Integer
        Return oe.modifydetails(Val(lblslno.Text), dtpdate.Value.ToShortDateString, txtpurpose.Text.Trim.ToUpper, Val(txtamount.Text.Trim), cbotype.Text, txtfyear.Text.Trim)
    End Function

    ''' <summary>
    ''' Withdraws an entry of this form; the rows that sales and purchases wrote stay.
    ''' </summary>
    Function deleteentry() As Integer
        Dim cmd As New SqlCommand("update other_expenses set status=1 where slno=@slno and status=0 and otherstatus=1", db)
        cmd.Parameters.Add("@slno", SqlDbType.BigInt).Value = Val(lblslno.Text)
        If db.State = ConnectionState.Closed Then db.Open()
        Dim i As Integer = cmd.ExecuteNonQuery
        db.Close()
        Return i
    End Function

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
        If saveentry() > 0 Then
            MsgBox("Saved", MsgBoxStyle.Information)
            clear()
        End If
    End Sub

    Private Sub btnmodify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnmodify.Click
        If lblslno.Text = "" Then
            MsgBox("Please select an entry of this form from the list", MsgBoxStyle.Information)
            Exit Sub
        End If
        If Not checkfields() Then Exit Sub
        If modifyentry() > 0 Then
            MsgBox("Modified", MsgBoxStyle.Information)
            clear()
        End If
    End Sub

    Private Sub btndelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btndelete.Click
        If lblslno.Text = "" Then
            MsgBox("Please select an entry of this form from the list", MsgBoxStyle.Information)
            Exit Sub
        End If
        If MsgBox("Delete this entry?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.Yes Then
            If deleteentry() > 0 Then clear()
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
        ReportGrid.PrintGrid("Credit/Debit Report", "From " & dtpFrom.Value.ToShortDateString & " To " & dtpTo.Value.ToShortDateString, dgv)
    End Sub

    Private Sub dgv_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv.CellClick
        If e.RowIndex < 0 Then Exit Sub
        Dim r As DataGridViewRow = dgv.Rows(e.RowIndex)
        ' otherstatus 1 marks the entries made here; the others come from sales and purchases.
        Dim st As String = entrystatus(r.Cells("colslno").Value)
        If st = "True" Or st = "1" Then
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
