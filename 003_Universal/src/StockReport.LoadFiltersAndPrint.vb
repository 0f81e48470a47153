''' <summary>
''' The stock report: the batches in stock (through stockclass), searched by company or item and
''' narrowed by subcategory and category, with their total quantity; printed or exported as the grid shows
''' them, and the way on to the expired stock, the stock conversion and the stock prints.
''' </summary>
Partial Public Class StockReport

    Private Sub StockReport_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        username = UniversalMaster.UserName
        cbocategory.Items.Clear()
        cbocategory.Items.Add("ALL")
        For Each c In op.loadcat()
            cbocategory.Items.Add(c)
        Next
        cbocategory.SelectedIndex = 0
        LoadGrid(stk.loaddgvbycompanyduplicate("%"))
        txtcompany.Focus()
    End Sub

    Private Sub StockReport_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub StockReport_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' The report's own connection goes with it.
        con.dupcon.Dispose()
    End Sub

    ''' <summary>
    ''' Shows the stock rows (company, item, qty, rack, item code, batch, subcategory, category) of
    ''' the chosen category and typed subcategory, and their total quantity.
    ''' </summary>
    Sub LoadGrid(ByVal dt As DataTable)
        dgv1.Rows.Clear()
        Dim total As Double = 0
        For Each r As DataRow In dt.Rows
            If (cbocategory.Text = "ALL" Or cbocategory.Text = "" Or r("category").ToString.ToUpper = cbocategory.Text.ToUpper) And r("subcategory").ToString.ToUpper.StartsWith(txtrack.Text.Trim.ToUpper) Then
                Dim n As Integer = dgv1.Rows.Add()
                dgv1.Rows(n).Cells("colItemCode").Value = r("itemcode")
                dgv1.Rows(n).Cells("colcompany").Value = r("company")
                dgv1.Rows(n).Cells("colitem").Value = r("item")
                dgv1.Rows(n).Cells("colSubcategory").Value = r("subcategory")
                dgv1.Rows(n).Cells("colqty").Value = r("qty")
                dgv1.Rows(n).Cells("colrack").Value = r("rack")
                dgv1.Rows(n).Cells("colcategory").Value = r("category")
                dgv1.Rows(n).Cells("colbcode").Value = r("batchcode")
                total += Val(r("qty") & "")
            End If
        Next
        txttotal.Text = total
    End Sub

    Private Sub txtcompany_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtcompany.TextChanged
        LoadGrid(stk.loaddgvbycompanyduplicate(txtcompany.Text.Trim & "%"))
    End Sub

    Private Sub txtitem_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtitem.TextChanged
        LoadGrid(stk.loaddgvbyitemduplicate(txtitem.Text.Trim & "%"))
    End Sub

    Private Sub txtrack_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtrack.TextChanged
        LoadGrid(stk.loaddgvbycompanyduplicate(txtcompany.Text.Trim & "%"))
    End Sub

    Private Sub cbocategory_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbocategory.SelectedIndexChanged
        LoadGrid(stk.loaddgvbycompanyduplicate(txtcompany.Text.Trim & "%"))
    End Sub

    Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        If dgv1.Rows.Count = 0 Then
            MsgBox("No Records to Print", MsgBoxStyle.Information)
            Exit Sub
        End If
        Call New gridprintclass().printgrid(dgv1, "Stock Report")
    End Sub

    Private Sub btnexprint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnexprint.Click
        SaveFileDialog1.Filter = "(Excel)|*.xls|All files (*.*)|*.*"
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            Call New gridprintclass().exportxls(dgv1, SaveFileDialog1.FileName.Trim)
        End If
    End Sub

    Private Sub btnexpired_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnexpired.Click
        Expired_Stock_Report.MdiParent = Me.MdiParent
        Expired_Stock_Report.Show()
        Expired_Stock_Report.BringToFront()
    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        Printstockwithimge.ShowDialog()
    End Sub

    Private Sub btnstock_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnstock.Click
        printstock.ShowDialog()
    End Sub

    ''' <summary>
    ''' Convert on a row opens the stock conversion on that row's item, with the row's item code,
    ''' batch and quantity as the source it converts from.
    ''' </summary>
    Private Sub dgv1_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv1.CellContentClick
        If e.RowIndex < 0 OrElse e.ColumnIndex <> dgv1.Columns("colconvert").Index Then Exit Sub
        Dim r As DataGridViewRow = dgv1.Rows(e.RowIndex)
        stockconvert.MdiParent = Me.MdiParent
        stockconvert.Show()
        stockconvert.BringToFront()
        stockconvert.ComboBoxEx1.Text = r.Cells("colitem").Value & "," & r.Cells("colSubcategory").Value & "," & r.Cells("colcompany").Value
        stockconvert.lblcode.Text = r.Cells("colItemCode").Value
        stockconvert.lblbatch.Text = r.Cells("colbcode").Value
        stockconvert.lblqty.Text = r.Cells("colqty").Value
    End Sub
End Class
