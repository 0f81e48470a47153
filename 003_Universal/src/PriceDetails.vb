''' <summary>
''' Price list of the items in stock, opened from the sales entry: retail, wholesale and MRP
''' prices with tax and cost, narrowed by company, item or category as they are typed.
''' </summary>
Public Class PriceDetails
    Dim sp As New salespricelistclass

    Private Sub PriceDetails_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        loadgrid(sp.loaddgvduplicate())
    End Sub

    ''' <summary>
    ''' Shows the rows of a price query. The price list functions give Nothing when their query
    ''' fails, which shows as an empty list.
    ''' </summary>
    Sub loadgrid(ByVal dt As DataTable)
        dgv.Rows.Clear()
        If dt Is Nothing Then Exit Sub
        For i As Integer = 0 To dt.Rows.Count - 1
            dgv.Rows.Add()
            dgv.Rows(i).Cells("colcompany").Value = dt.Rows(i)("company")
            dgv.Rows(i).Cells("colitem").Value = dt.Rows(i)("item")
            dgv.Rows(i).Cells("colsubcategory").Value = dt.Rows(i)("subcategory")
            dgv.Rows(i).Cells("colbatchcode").Value = dt.Rows(i)("batchcode")
            dgv.Rows(i).Cells("colmrp").Value = dt.Rows(i)("mrp")
            dgv.Rows(i).Cells("colsprice").Value = dt.Rows(i)("s_price")
            dgv.Rows(i).Cells("colwsprice").Value = dt.Rows(i)("w_s_price")
            dgv.Rows(i).Cells("coltax").Value = dt.Rows(i)("tax")
            dgv.Rows(i).Cells("colpprice").Value = dt.Rows(i)("p_price")
        Next
    End Sub

    Private Sub txtcompany_TextChanged(sender As Object, e As EventArgs) Handles txtcompany.TextChanged
        loadgrid(sp.loaddgvbycompanyduplicate("%" & txtcompany.Text.Trim & "%"))
    End Sub

    Private Sub txtitem_TextChanged(sender As Object, e As EventArgs) Handles txtitem.TextChanged
        loadgrid(sp.loaddgvbyitemduplicate("%" & txtitem.Text.Trim & "%"))
    End Sub

    Private Sub txtcategory_TextChanged(sender As Object, e As EventArgs) Handles txtcategory.TextChanged
        loadgrid(sp.loaddgvbycategoryduplicate("%" & txtcategory.Text.Trim & "%"))
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
