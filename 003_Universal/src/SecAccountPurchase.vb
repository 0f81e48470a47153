Imports System.Data.SqlClient

''' <summary>
''' Moves purchase bills of one company (cboFromdb) into another (cboTodb), the purchase side of
''' SecAccountSales: the bills of the range not yet moved are listed, Select shows a bill's lines
''' (all ticked), and Transfer writes the bill with the ticked lines into the other company under
''' its next purchase number, keeps the source number as refno, and adds the quantities to that
''' company's stock, in one transaction there.
''' </summary>
Public Class SecAccountPurchase
    Dim con1 As SqlConnection
    Dim con2 As SqlConnection

    ''' <summary>
    ''' Fills a list with the companies of the company list (sdb), leaving one out.
    ''' </summary>
    Friend Shared Sub FillCompanies(ByVal cbo As ComboBox, ByVal except As String)
        Dim slc As New selectcom_name
        Dim da As New SqlDataAdapter("select company from dbpath where status=0 and company<>@company order by company", New SqlConnection(slc.cnstr))
        da.SelectCommand.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = except
        Dim dt As DataTable = FillTable(da)
        cbo.Items.Clear()
        For i As Integer = 0 To dt.Rows.Count - 1
            cbo.Items.Add(dt.Rows(i).Item(0).ToString)
        Next
    End Sub

    Private Sub SecAccountPurchase_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dtpFrom.Value = Now
        dtpTo.Value = Now
        FillCompanies(cboFromdb, "")
    End Sub

    Private Sub cboFromdb_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboFromdb.SelectedIndexChanged
        FillCompanies(cboTodb, cboFromdb.Text)
        dgv.Rows.Clear()
        dgviewitem.Rows.Clear()
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        If cboFromdb.Text = "" Or cboTodb.Text = "" Then
            MsgBox("Please select both companies", MsgBoxStyle.Information)
            Exit Sub
        End If
        con1 = New SqlConnection(connection.serverstr(cboFromdb.Text))
        con2 = New SqlConnection(connection.serverstr(cboTodb.Text))
        Dim da As New SqlDataAdapter("SELECT DOP, PurchaseNo, InvoiceNo, Dealer, ActualAmt FROM PURCHASEMASTER WHERE status = 0 AND DOP >= @sdate AND DOP < @edate ORDER BY DOP, Slno", con1)
        da.SelectCommand.Parameters.Add("@sdate", SqlDbType.DateTime).Value = dtpFrom.Value.Date
        da.SelectCommand.Parameters.Add("@edate", SqlDbType.DateTime).Value = dtpTo.Value.Date.AddDays(1)
        Dim dt As DataTable = FillTable(da)
        dgv.Rows.Clear()
        dgviewitem.Rows.Clear()
        For i As Integer = 0 To dt.Rows.Count - 1
            If Not Moved(dt.Rows(i)("PurchaseNo").ToString) Then
                dgv.Rows.Add(i + 1, Nothing, dt.Rows(i)("DOP"), dt.Rows(i)("PurchaseNo"), dt.Rows(i)("InvoiceNo"), dt.Rows(i)("Dealer"), dt.Rows(i)("ActualAmt"))
            End If
        Next
        If dgv.Rows.Count = 0 Then MsgBox("No more records to transfer", MsgBoxStyle.Information)
    End Sub

    ''' <summary>
    ''' True when the other company already holds a live bill moved from this purchase number.
    ''' </summary>
    Private Function Moved(ByVal pno As String) As Boolean
        Dim da As New SqlDataAdapter("SELECT PurchaseNo FROM PURCHASEMASTER WHERE status = 0 AND refno = @refno", con2)
        da.SelectCommand.Parameters.Add("@refno", SqlDbType.VarChar, 100).Value = pno
        Return FillTable(da).Rows.Count > 0
    End Function

    Private Sub dgv_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv.CellContentClick
        If e.RowIndex < 0 OrElse dgv.Columns(e.ColumnIndex).Name <> "colSelect" Then Exit Sub
        Dim da As New SqlDataAdapter("SELECT ItemSlno, company, item, subcategory, bcode, rack, Quantity, up, tax, taxamt, total, sp, mrp1 FROM PURCHASEDETAILS WHERE PurchaseNo = @pno AND status = 0 ORDER BY ItemSlno", con1)
        da.SelectCommand.Parameters.Add("@pno", SqlDbType.VarChar, 50).Value = Convert.ToString(dgv.Rows(e.RowIndex).Cells("colpno").Value)
        ShowRows(dgviewitem, FillTable(da))
        For Each r As DataGridViewRow In dgviewitem.Rows
            r.Cells("colcheck").Value = True
        Next
    End Sub

    ''' <summary>
    ''' Copies a bill and the lines ticked in the lines grid into the other company; returns its new
    ''' purchase number. Runs on con2 inside trans.
    ''' </summary>
    Private Function CopyBill(ByVal pno As String, ByVal trans As SqlTransaction) As String
        Dim cmd As New SqlCommand("select MAX(CAST(SUBSTRING(purchaseno, 2, LEN(purchaseno)) AS int)) from purchasemaster", con2, trans)
        Dim o As Object = cmd.ExecuteScalar()
        Dim newno As String = "P" & IIf(IsDBNull(o), 1, Val(Convert.ToString(o)) + 1)
        Dim da As New SqlDataAdapter("SELECT InvoiceNo, DOP, Dealer, DealerCode, Address, Place, Phone, mode, netvalue, taxamt, cess, ActualAmt, PaidAmt, BalAmt, discount, fright, tin, fina_year FROM PURCHASEMASTER WHERE PurchaseNo = @pno AND status = 0", con1)
        da.SelectCommand.Parameters.Add("@pno", SqlDbType.VarChar, 50).Value = pno
        Dim h As DataRow = FillTable(da).Rows(0)
        cmd = New SqlCommand("INSERT INTO PURCHASEMASTER (PurchaseNo, InvoiceNo, DOP, Dealer, DealerCode, Address, Place, Phone, mode, netvalue, taxamt, cess, ActualAmt, PaidAmt, BalAmt, discount, fright, tin, fina_year, refno, status) " & _
            "VALUES (@PurchaseNo, @InvoiceNo, @DOP, @Dealer, @DealerCode, @Address, @Place, @Phone, @mode, @netvalue, @taxamt, @cess, @ActualAmt, @PaidAmt, @BalAmt, @discount, @fright, @tin, @fina_year, @refno, 0)", con2, trans)
        cmd.Parameters.Add("@PurchaseNo", SqlDbType.VarChar, 50).Value = newno
        cmd.Parameters.Add("@refno", SqlDbType.VarChar, 100).Value = pno
        For Each c As DataColumn In h.Table.Columns
            cmd.Parameters.AddWithValue("@" & c.ColumnName, h(c))
        Next
        cmd.ExecuteNonQuery()
        For Each r As DataGridViewRow In dgviewitem.Rows
            If r.Cells("colcheck").Value = True Then
                cmd = New SqlCommand("INSERT INTO PURCHASEDETAILS (PurchaseNo, ItemSlno, company, item, subcategory, bcode, rack, Quantity, up, tax, taxamt, total, sp, mrp1, DOP, status) " & _
                    "VALUES (@pno, @slno, @company, @item, @subcategory, @bcode, @rack, @qty, @up, @tax, @taxamt, @total, @sp, @mrp, @dop, 0)", con2, trans)
                cmd.Parameters.Add("@pno", SqlDbType.VarChar, 50).Value = newno
                cmd.Parameters.Add("@slno", SqlDbType.Int).Value = Val(Convert.ToString(r.Cells("colItemSlno").Value))
                cmd.Parameters.Add("@company", SqlDbType.VarChar, 50).Value = Convert.ToString(r.Cells("colcompany").Value)
                cmd.Parameters.Add("@item", SqlDbType.VarChar, 1000).Value = Convert.ToString(r.Cells("colitem").Value)
                cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = Convert.ToString(r.Cells("colsubcat").Value)
                cmd.Parameters.Add("@bcode", SqlDbType.VarChar, 300).Value = Convert.ToString(r.Cells("colbcode").Value)
                cmd.Parameters.Add("@rack", SqlDbType.VarChar, 50).Value = Convert.ToString(r.Cells("colrack").Value)
                cmd.Parameters.Add("@qty", SqlDbType.Float).Value = Val(Convert.ToString(r.Cells("colqty").Value))
                cmd.Parameters.Add("@up", SqlDbType.Money).Value = Val(Convert.ToString(r.Cells("colup").Value))
                cmd.Parameters.Add("@tax", SqlDbType.Float).Value = Val(Convert.ToString(r.Cells("coltax").Value))
                cmd.Parameters.Add("@taxamt", SqlDbType.Money).Value = Val(Convert.ToString(r.Cells("coltaxamt").Value))
                cmd.Parameters.Add("@total", SqlDbType.Money).Value = Val(Convert.ToString(r.Cells("coltotal1").Value))
                cmd.Parameters.Add("@sp", SqlDbType.Money).Value = Val(Convert.ToString(r.Cells("colsp").Value))
                cmd.Parameters.Add("@mrp", SqlDbType.Money).Value = Val(Convert.ToString(r.Cells("colmrp").Value))
                cmd.Parameters.Add("@dop", SqlDbType.DateTime).Value = h("DOP")
                cmd.ExecuteNonQuery()
                stockclass.addstock(con2, trans, Convert.ToString(r.Cells("colcompany").Value), Convert.ToString(r.Cells("colitem").Value), Convert.ToString(r.Cells("colsubcat").Value), _
                         Convert.ToString(r.Cells("colbcode").Value), Convert.ToString(r.Cells("colrack").Value), Val(Convert.ToString(r.Cells("colqty").Value)), _
                         Val(Convert.ToString(r.Cells("colup").Value)), Val(Convert.ToString(r.Cells("colsp").Value)), Val(Convert.ToString(r.Cells("coltax").Value)), Val(Convert.ToString(r.Cells("colmrp").Value)))
            End If
        Next
        Return newno
    End Function

    Private Sub btnTransfer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTransfer.Click
        If dgv.CurrentRow Is Nothing Or dgviewitem.Rows.Count = 0 Then
            MsgBox("Please select a bill", MsgBoxStyle.Information)
            Exit Sub
        End If
        Dim ticked As Integer = 0
        For Each r As DataGridViewRow In dgviewitem.Rows
            If r.Cells("colcheck").Value = True Then ticked = ticked + 1
        Next
        If ticked = 0 Then
            MsgBox("Please select aleast one record", MsgBoxStyle.Information)
            Exit Sub
        End If
        Dim pno As String = Convert.ToString(dgv.CurrentRow.Cells("colpno").Value)
        If Moved(pno) Then
            MsgBox("This Purchase Bill (" & pno & ") Already Moved", MsgBoxStyle.Information)
            Exit Sub
        End If
        If MsgBox("Do you want to transfer?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        Try
            MsgBox("Moved as " & TransferBill(pno), MsgBoxStyle.Information)
            btnSearch_Click(sender, e)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Moves the bill with the ticked lines in one transaction in the other company and returns
    ''' its number there.
    ''' </summary>
    Public Function TransferBill(ByVal pno As String) As String
        If con2.State = ConnectionState.Closed Then con2.Open()
        Dim trans As SqlTransaction = con2.BeginTransaction
        Try
            Dim newno As String = CopyBill(pno, trans)
            trans.Commit()
            con2.Close()
            Return newno
        Catch ex As Exception
            trans.Rollback()
            con2.Close()
            Throw
        End Try
    End Function
End Class
