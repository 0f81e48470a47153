Imports System.Data.SqlClient

''' <summary>
''' Brings stock of one company (cboFromdb) into another (cboTodb), so that the bills moved there
''' by SecAccountSales find their stock: the ticked rows' quantities, as set in the grid, are added
''' to the other company's stock rows of the same item, batch and rack (made where missing), in one
''' transaction there.
''' </summary>
Public Class SecAccountStock

    Private Sub SecAccountStock_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SecAccountPurchase.FillCompanies(cboFromdb, "")
    End Sub

    Private Sub cboFromdb_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboFromdb.SelectedIndexChanged
        SecAccountPurchase.FillCompanies(cboTodb, cboFromdb.Text)
        dgv.Rows.Clear()
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        If cboFromdb.Text = "" Or cboTodb.Text = "" Then
            MsgBox("Please select both companies", MsgBoxStyle.Information)
            Exit Sub
        End If
        Dim da As New SqlDataAdapter("SELECT ItemCode, company, Item, subcategory, batchcode, rack, qty, p_price, s_price, mrp, tax FROM STOCKREPORT WHERE status = 0 AND qty > 0 AND Item LIKE @item ORDER BY company, Item, subcategory, batchcode", New SqlConnection(connection.serverstr(cboFromdb.Text)))
        da.SelectCommand.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = "%" & txtitem.Text.Trim & "%"
        ShowRows(dgv, FillTable(da))
        If dgv.Rows.Count = 0 Then MsgBox("No stock found", MsgBoxStyle.Information)
    End Sub

    ''' <summary>
    ''' Adds the ticked rows to the other company's stock; returns how many rows were moved.
    ''' </summary>
    Public Function MoveStock() As Integer
        Dim n As Integer = 0
        Dim con2 As New SqlConnection(connection.serverstr(cboTodb.Text))
        con2.Open()
        Dim trans As SqlTransaction = con2.BeginTransaction
        Try
            For Each r As DataGridViewRow In dgv.Rows
                If r.Cells("colcheck").Value = True AndAlso Val(Convert.ToString(r.Cells("colqty").Value)) > 0 Then
                    stockclass.addstock(con2, trans, Convert.ToString(r.Cells("colcompany").Value), Convert.ToString(r.Cells("colitem").Value), Convert.ToString(r.Cells("colsubcat").Value), _
                        Convert.ToString(r.Cells("colbcode").Value), Convert.ToString(r.Cells("colrack").Value), Val(Convert.ToString(r.Cells("colqty").Value)), _
                        Val(Convert.ToString(r.Cells("colpprice").Value)), Val(Convert.ToString(r.Cells("colsprice").Value)), Val(Convert.ToString(r.Cells("coltax").Value)), Val(Convert.ToString(r.Cells("colmrp").Value)))
                    n = n + 1
                End If
            Next
            trans.Commit()
        Catch ex As Exception
            trans.Rollback()
            con2.Close()
            Throw
        End Try
        con2.Close()
        Return n
    End Function

    Private Sub btnTransfer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTransfer.Click
        If cboTodb.Text = "" Then
            MsgBox("Please select the company to move to", MsgBoxStyle.Information)
            Exit Sub
        End If
        dgv.EndEdit()
        If MsgBox("Do you want to transfer?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        Try
            Dim n As Integer = MoveStock()
            If n = 0 Then
                MsgBox("Please select aleast one record", MsgBoxStyle.Information)
            Else
                MsgBox(n & " stock rows moved", MsgBoxStyle.Information)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
