' Checks whether a quantity would push an item batch's stock below zero, and loads online stock
' transactions into the credit note form. A button fills Cboonline with the distinct tid values
' from the web stock table. Picking one of them reads that transaction's rows and sets onlineflag
' to 1. Each row is then copied into the entry controls and passed to btnadd_Click in turn.
Imports System.Data.SqlClient
Partial Public Class creditnote
    Inherits System.Windows.Forms.Form

#Region "status"
    ''' <summary>
    ''' Returns True when the stored quantity for the batch, minus Qty, is below zero. For example,
    ''' with 5 in stock, Qty 8 gives -3, which is True, while Qty 5 gives 0, which is False.
    ''' </summary>
    Private Function ISNegativeStockExist(ByVal Category As String, ByVal Company As String, ByVal Item As String, ByVal Subcategory As String, ByVal batch As String, ByVal Qty As Double, ByVal itemcode As String) As Boolean

        Dim tmpbal As Double
        Dim cmdstock As SqlClient.SqlCommand
        ISNegativeStockExist = False
        ' The filter uses only itemcode, batchcode and status 0. ExecuteScalar returns the qty of
        ' the first matching row.
        cmdstock = New SqlClient.SqlCommand("SELECT  qty FROM STOCKREPORT WHERE  (status = 0) AND itemcode=@itemcode AND (batchcode = @batchcode)", con.dupcon)
        cmdstock.Parameters.Add("@category", SqlDbType.VarChar, 500).Value = Category
        cmdstock.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = Company
        cmdstock.Parameters.Add("@Item", SqlDbType.VarChar, 500).Value = Item
        cmdstock.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = Subcategory
        cmdstock.Parameters.Add("@batchcode", SqlDbType.VarChar, 500).Value = batch
        cmdstock.Parameters.Add("@itemcode", SqlDbType.VarChar, 100).Value = itemcode
        tmpbal = cmdstock.ExecuteScalar
        ' When no row matches, the balance counts as 0, so any positive Qty reports negative
        ' stock.
        If tmpbal = Nothing Then
            tmpbal = 0
        End If

        If tmpbal - Qty < 0 Then
            ISNegativeStockExist = True
        End If
        Return ISNegativeStockExist
    End Function


    Private Sub btnonline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnonline.Click

        Dim fillcmd As SqlClient.SqlDataAdapter
        Dim dt As New DataTable
        ' Rows are read through con.sqlconweb, not con.dupcon.
        fillcmd = New SqlClient.SqlDataAdapter("select distinct(tid) from stockreport ", con.sqlconweb)
        fillcmd.Fill(dt)
        ' The list is cleared first, so pressing the button again replaces the entries instead of
        ' adding duplicates.
        Cboonline.Items.Clear()


        For i As Integer = 0 To dt.Rows.Count - 1 Step 1
            Cboonline.Items.Add(dt.Rows(i).Item(0))
        Next
    End Sub

    Private Sub Cboonline_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cboonline.SelectedIndexChanged
        ' The flag is set before any rows load, so code that runs from btnadd_Click can see that
        ' the entry came from an online load.
        onlineflag = 1
        Dim fillcmd As SqlClient.SqlDataAdapter
        Dim dt As New DataTable
        fillcmd = New SqlClient.SqlDataAdapter("select itemcode, company, item, qty, rack,  tax, s_price, w_s_price, p_price, ventor,  batchcode, category, subcategory, comm, wcomm, mrp,PRate, state, CGST, SGST,  tid,  trans_date from stockreport where tid=@tid", con.sqlconweb)
        fillcmd.SelectCommand.Parameters.Add("@tid", SqlDbType.VarChar, 100).Value = Cboonline.Text.Trim
        fillcmd.Fill(dt)
        ' Grid rows are cleared, so only the selected transaction's rows are added.
        dgv.Rows.Clear()
        For i As Integer = 0 To dt.Rows.Count - 1 Step 1
            txtcategory1.Text = dt.Rows(i).Item("category")
            txtcompany1.Text = dt.Rows(i).Item("company")
            cbosubcat1.Text = dt.Rows(i).Item("subcategory")
            ' FindStringExact returns -1 when the item name is not in the list, and that clears
            ' the selection.
            txtitem1.SelectedIndex = txtitem1.FindStringExact(dt.Rows(i).Item("Item"))
            txtbcode.Text = dt.Rows(i).Item("batchcode")
            txtup.Text = dt.Rows(i).Item("qty")
            ' Val turns the stored value into a number, and text that does not start with a number
            ' becomes 0.
            txtpprice.Text = Val(dt.Rows(i).Item("p_price"))
            txttax.Text = Val(dt.Rows(i).Item("tax"))
            txtwsp.Text = dt.Rows(i).Item("w_s_price")
            txtsprice.Text = dt.Rows(i).Item("s_price")
            txtrack.Text = dt.Rows(i).Item("rack")
            txtmrp.Text = dt.Rows(i).Item("mrp")
            dtppDate.Value = dt.Rows(0).Item("trans_date")

            ' Each row runs through the add handler using the controls just filled from that row.
            btnadd_Click(sender, e)

        Next

    End Sub
#End Region
End Class
