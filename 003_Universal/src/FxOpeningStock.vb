Imports System.Data.SqlClient
''' <summary>
''' The fixed assets held when the accounts start: FX_STOCKREPORT rows whose opening quantity (os)
''' and price give the opening value that the balance sheet and the machinery account read. The
''' quantity held (qty) starts at the opening quantity; fixed asset purchases and sales move it.
''' </summary>
Public Class FxOpeningStock
    Dim fa As New fxaccountsclass
    Dim fc As New Finantialclass
    Dim con As New connection

    Private Sub FxOpeningStock_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dt As DataTable = fc.fetch_fina_year()
        Try
            txtfyear.Text = dt.Rows(0).Item(0) & "/" & dt.Rows(0).Item(1)
        Catch ex As IndexOutOfRangeException
        End Try
        clear()
    End Sub

    Sub loadgrid()
        Dim dt As DataTable = ReportGrid.QueryTable("select slno,itemcode,item,company,os,p_price,os*p_price from fx_stockreport where status=0 and os>0 order by slno", Date.Now, Date.Now)
        txtvalue.Text = ""
        ReportGrid.FillGrid(dgv, dt)
    End Sub

    Function saveasset() As Integer
        Dim con1 As New SqlConnection(con.dupconstr)
        con1.Open()
        Dim i As Integer = fa.insertasset(txtitem.Text.Trim.ToUpper, txtcompany.Text.Trim.ToUpper, Val(txtqty.Text.Trim), Val(txtqty.Text.Trim), Val(txtprice.Text.Trim), txtfyear.Text.Trim, con1, Nothing)
        con1.Close()
        Return i
    End Function

    ''' <summary>
    ''' Rewrites the asset; the quantity held moves by the change of the opening quantity.
    ''' </summary>
    Function modifyasset() As Integer
        Dim cmd As New SqlCommand("update fx_stockreport set item=@item,company=@company,qty=qty-os+@os,os=@os,p_price=@p_price where slno=@slno and status=0", con.dupcon)
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = txtitem.Text.Trim.ToUpper
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = txtcompany.Text.Trim.ToUpper
        cmd.Parameters.Add("@os", SqlDbType.Float).Value = Val(txtqty.Text.Trim)
        cmd.Parameters.Add("@p_price", SqlDbType.Money).Value = Val(txtprice.Text.Trim)
        cmd.Parameters.Add("@slno", SqlDbType.BigInt).Value = Val(lblid.Text)
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        Dim i As Integer = cmd.ExecuteNonQuery
        con.dupcon.Close()
        Return i
    End Function

    Function checkfields() As Boolean
        If txtitem.Text.Trim = "" Then
            MsgBox("Please enter the asset", MsgBoxStyle.Information)
            Return False
        End If
        If Val(txtqty.Text.Trim) <= 0 Or Val(txtprice.Text.Trim) <= 0 Then
            MsgBox("Please enter the quantity and the price", MsgBoxStyle.Information)
            Return False
        End If
        Return True
    End Function

    Private Sub txtqty_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtqty.TextChanged, txtprice.TextChanged
        txtvalue.Text = Format(Val(txtqty.Text) * Val(txtprice.Text), "0.00")
    End Sub

    Private Sub btnsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsave.Click
        If Not checkfields() Then Exit Sub
        If saveasset() > 0 Then
            MsgBox("Saved", MsgBoxStyle.Information)
            clear()
        End If
    End Sub

    Private Sub btnmodify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnmodify.Click
        If lblid.Text = "" Then
            MsgBox("Please select an asset from the list", MsgBoxStyle.Information)
            Exit Sub
        End If
        If Not checkfields() Then Exit Sub
        If modifyasset() > 0 Then
            MsgBox("Modified", MsgBoxStyle.Information)
            clear()
        End If
    End Sub

    Private Sub btndelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btndelete.Click
        If lblid.Text = "" Then
            MsgBox("Please select an asset from the list", MsgBoxStyle.Information)
            Exit Sub
        End If
        If MsgBox("Delete this asset?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.Yes Then
            Dim v As New Dictionary(Of String, Object)
            v("status") = 1
            If fa.saveentry("fx_stockreport", "slno", Val(lblid.Text), v) > 0 Then clear()
        End If
    End Sub

    Private Sub btnclear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnclear.Click
        clear()
    End Sub

    Private Sub btnprint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnprint.Click
        ReportGrid.PrintGrid("Opening Fixed Assets", "", dgv)
    End Sub

    Sub clear()
        lblid.Text = ""
        txtitem.Text = ""
        txtcompany.Text = ""
        txtqty.Text = ""
        txtprice.Text = ""
        loadgrid()
    End Sub

    Private Sub dgv_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv.CellClick
        If e.RowIndex < 0 Then Exit Sub
        Dim r As DataGridViewRow = dgv.Rows(e.RowIndex)
        lblid.Text = r.Cells("colid").Value
        txtitem.Text = r.Cells("colitem").Value.ToString
        txtcompany.Text = r.Cells("colcompany").Value.ToString
        txtqty.Text = r.Cells("colqty").Value
        txtprice.Text = r.Cells("colprice").Value
    End Sub
End Class
