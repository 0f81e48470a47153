Imports System.Data.SqlClient

''' <summary>
''' Puts manufactured products into stock: the runs that ManufacturingItems saved (their raw
''' material already taken out of stock, mfstatus 0) are listed; for the one selected, the quantity
''' actually made goes into the product's stock under the batch and rack given, and the run is
''' marked finished (mfstatus 1, mfqty the quantity made), in one transaction.
''' </summary>
Public Class ManufacturingStock
    Dim con As New connection
    ''' <summary>
    ''' The selected run's product and unit price.
    ''' </summary>
    Dim run As DataRow

    Private Sub ManufacturingStock_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ClearRun()
    End Sub

    Private Sub LoadRuns()
        ShowRows(dgv, FillTable(New SqlDataAdapter("SELECT ID, mfdate, orderno, ItemCode, company, item, subcategory, qty, unitprice, totalprice FROM MANUFACTURING_PRODUCT WHERE status = 0 AND mfstatus = 0 ORDER BY slno", con.dupcon)))
    End Sub

    Private Sub ClearRun()
        run = Nothing
        For Each t As TextBox In New TextBox() {txtproduct, txtqty, txtmfqty, txtbcode, txtrack, txtsprice, txtmrp, txttax}
            t.Clear()
        Next
        lblid.Text = ""
        btnSave.Enabled = False
        LoadRuns()
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ClearRun()
    End Sub

    ''' <summary>
    ''' Selecting a run offers its planned quantity as made, a batch code of its id, and the
    ''' product's selling price and tax from the item master.
    ''' </summary>
    Private Sub dgv_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv.CellContentClick
        If e.RowIndex < 0 OrElse dgv.Columns(e.ColumnIndex).Name <> "colSelect" Then Exit Sub
        SelectRun(Convert.ToString(dgv.Rows(e.RowIndex).Cells("colid").Value))
    End Sub

    Public Sub SelectRun(ByVal id As String)
        Dim da As New SqlDataAdapter("SELECT p.ID, p.ItemCode, p.company, p.item, p.subcategory, p.qty, p.unitprice, i.Sp, i.Tax FROM MANUFACTURING_PRODUCT AS p LEFT OUTER JOIN ITEMMASTER AS i ON i.ItemCode = p.ItemCode AND i.status = 0 WHERE p.ID = @id AND p.status = 0 AND p.mfstatus = 0", con.dupcon)
        da.SelectCommand.Parameters.Add("@id", SqlDbType.VarChar, 50).Value = id
        Dim dt As DataTable = FillTable(da)
        If dt.Rows.Count = 0 Then Exit Sub
        run = dt.Rows(0)
        lblid.Text = run("ID").ToString
        txtproduct.Text = run("company").ToString & " - " & run("item").ToString & " - " & run("subcategory").ToString
        txtqty.Text = Val(run("qty").ToString)
        txtmfqty.Text = txtqty.Text
        txtbcode.Text = "MF" & run("ID").ToString
        txtrack.Text = "MF"
        txtsprice.Text = Val(run("Sp").ToString)
        txttax.Text = Val(run("Tax").ToString)
        btnSave.Enabled = True
        txtmfqty.Focus()
    End Sub

    ''' <summary>
    ''' Finishes the selected run; False when it was finished meanwhile or the save failed.
    ''' </summary>
    Public Function FinishRun() As Boolean
        Dim con1 As New SqlConnection(con.dupconstr)
        con1.Open()
        Dim trans As SqlTransaction = con1.BeginTransaction
        Try
            Dim cmd As New SqlCommand("UPDATE MANUFACTURING_PRODUCT SET mfqty = @mfqty, mfstatus = 1 WHERE ID = @id AND status = 0 AND mfstatus = 0", con1, trans)
            cmd.Parameters.Add("@mfqty", SqlDbType.Float).Value = Val(txtmfqty.Text)
            cmd.Parameters.Add("@id", SqlDbType.VarChar, 50).Value = lblid.Text
            If cmd.ExecuteNonQuery = 0 Then
                trans.Rollback()
                con1.Close()
                Return False
            End If
            stockclass.addstock(con1, trans, run("company").ToString, run("item").ToString, run("subcategory").ToString, txtbcode.Text.Trim.ToUpper, txtrack.Text.Trim.ToUpper, _
                                Val(txtmfqty.Text), Val(run("unitprice").ToString), Val(txtsprice.Text), Val(txttax.Text), Val(txtmrp.Text))
            trans.Commit()
        Catch ex As Exception
            trans.Rollback()
            con1.Close()
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            Return False
        End Try
        con1.Close()
        Return True
    End Function

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If run Is Nothing Then
            MsgBox("Please select a run", MsgBoxStyle.Information)
            Exit Sub
        End If
        If Val(txtmfqty.Text) <= 0 Or txtbcode.Text.Trim = "" Then
            MsgBox("Please enter the quantity made and the batch code", MsgBoxStyle.Information)
            txtmfqty.Focus()
            Exit Sub
        End If
        If FinishRun() Then
            MsgBox("Added to stock", MsgBoxStyle.Information)
            ClearRun()
        End If
    End Sub
End Class
