''' <summary>
''' Purchase of fixed assets: the bill in FX_PURCH_HEADER, which the trial balance, balance sheet and
''' day book read, and its assets added to the fixed asset stock (FX_STOCKREPORT).
''' </summary>
Public Class FxPurchase
    Dim fa As New fxaccountsclass
    Dim fc As New Finantialclass

    Private Sub FxPurchase_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dt As DataTable = fc.fetch_fina_year()
        Try
            txtfyear.Text = dt.Rows(0).Item(0) & "/" & dt.Rows(0).Item(1)
        Catch ex As IndexOutOfRangeException
        End Try
        clear()
    End Sub

    Sub loadgrid()
        Dim dt As DataTable = ReportGrid.QueryTable("select pno,pdate,invno,dist,narration,netamount from fx_purch_header order by id", Date.Now, Date.Now)
        ReportGrid.FillGrid(dgv, dt)
    End Sub

    Sub calctotal()
        Dim subtotal As Double = 0
        For Each r As DataGridViewRow In dgvitems.Rows
            subtotal = subtotal + Val(r.Cells("coltotal").Value & "")
        Next
        txtsubtotal.Text = Format(subtotal, "0.00")
        txtnet.Text = Format(subtotal + Val(txtextra.Text) - Val(txtdiscount.Text), "0.00")
    End Sub

    Private Sub txtextra_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtextra.TextChanged, txtdiscount.TextChanged
        calctotal()
    End Sub

    Private Sub btnadd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnadd.Click
        If txtitem.Text.Trim = "" Or Val(txtqty.Text) <= 0 Or Val(txtprice.Text) <= 0 Then
            MsgBox("Please enter the asset, its quantity and price", MsgBoxStyle.Information)
            Exit Sub
        End If
        dgvitems.Rows.Add(0, txtitem.Text.Trim.ToUpper, txtcompany.Text.Trim.ToUpper, Val(txtqty.Text), Val(txtprice.Text), Val(txtqty.Text) * Val(txtprice.Text))
        txtitem.Text = ""
        txtcompany.Text = ""
        txtqty.Text = ""
        txtprice.Text = ""
        calctotal()
    End Sub

    Private Sub btnremove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnremove.Click
        If dgvitems.CurrentRow IsNot Nothing Then dgvitems.Rows.Remove(dgvitems.CurrentRow)
        calctotal()
    End Sub

    ''' <summary>
    ''' Writes the bill and its assets; returns 1, or 0 when nothing was written.
    ''' </summary>
    Function savebill() As Integer
        Dim v As New Dictionary(Of String, Object)
        v("pdate") = dtpdate.Value.Date
        v("pno") = txtno.Text
        v("invno") = txtinvno.Text.Trim
        v("dist") = txtdist.Text.Trim.ToUpper
        v("place") = txtplace.Text.Trim
        v("phn") = txtphone.Text.Trim
        v("tin") = txttin.Text.Trim
        v("narration") = txtnarration.Text.Trim
        v("subtotal") = Val(txtsubtotal.Text)
        v("extra") = Val(txtextra.Text)
        v("discount") = Val(txtdiscount.Text)
        v("netamount") = Val(txtnet.Text)
        Dim lines As New DataTable
        For Each c As String In New String() {"slno", "item", "company", "qty", "price"}
            lines.Columns.Add(c)
        Next
        For Each r As DataGridViewRow In dgvitems.Rows
            lines.Rows.Add(r.Cells("colslno").Value, r.Cells("colitem").Value, r.Cells("colcompany").Value, r.Cells("colqty").Value, r.Cells("colprice").Value)
        Next
        Return fa.savebill("fx_purch_header", v, lines, 1, txtfyear.Text.Trim)
    End Function

    Private Sub btnsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsave.Click
        If txtdist.Text.Trim = "" Then
            MsgBox("Please enter the name", MsgBoxStyle.Information)
            Exit Sub
        End If
        If dgvitems.Rows.Count = 0 Then
            MsgBox("Please add the assets", MsgBoxStyle.Information)
            Exit Sub
        End If
        If savebill() > 0 Then
            MsgBox("Bill " & txtno.Text & " saved", MsgBoxStyle.Information)
            clear()
        Else
            MsgBox("The bill was not saved", MsgBoxStyle.Critical)
        End If
    End Sub

    Private Sub btnclear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnclear.Click
        clear()
    End Sub

    Private Sub btnprint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnprint.Click
        ReportGrid.PrintGrid(lblhead.Text, "", dgv)
    End Sub

    Sub clear()
        txtno.Text = fa.nextno("fx_purch_header", "id")
        For Each t As TextBox In New TextBox() {txtinvno, txtdist, txtplace, txtphone, txttin, txtnarration, txtitem, txtcompany, txtqty, txtprice, txtextra, txtdiscount}
            t.Text = ""
        Next
        dtpdate.Value = Date.Now
        dgvitems.Rows.Clear()
        calctotal()
        loadgrid()
    End Sub
End Class
