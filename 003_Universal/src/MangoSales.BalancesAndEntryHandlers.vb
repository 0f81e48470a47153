' Partial form class for a mango sales entry screen, with balance lookups against the
' salesaccounts table, a reset routine and the handlers that keep totals current while the user
' types. Leaving a grid cell recomputes that row's total and writes the grid sums into txtNetamt,
' lblTotalQty and Pkgs. Each change to txtNetamt and to the other amount boxes then calls addExp.
' clear puts the form back into new-entry mode and takes the next purchase number from
' fetchpnoduplicate. Both balance queries run on the shared con.dupcon connection, which must
' already be open.
Imports System.Data.SqlClient
Imports itextsharp
Imports itextsharp.text
Imports itextsharp.text.pdf
Partial Public Class MangoSales
    Inherits System.Windows.Forms.Form

    Public WithEvents txtremarks As System.Windows.Forms.TextBox
    Public WithEvents txtOldBal As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents Phone1 As System.Windows.Forms.TextBox
    Public WithEvents Party1 As System.Windows.Forms.TextBox
    Public WithEvents Address1 As System.Windows.Forms.TextBox
    Public WithEvents Search As System.Windows.Forms.TextBox
    Public WithEvents lblStatus As System.Windows.Forms.Label
    Public WithEvents lblLoadSlno As System.Windows.Forms.Label

    ''' <summary>
    ''' Drops the first character of pno and reads the rest as an integer, e.g. "K105" gives 105. It
    ''' then returns the dealer's outstanding amount (actual minus paid minus camt) over status-0
    ''' invoices starting with K whose number is below 105. A pno of one character makes
    ''' Convert.ToInt32 throw FormatException, and an empty pno makes Substring throw
    ''' ArgumentOutOfRangeException.
    ''' </summary>
    Public Function getBalFromSalesAccByBill(ByVal dealer As String, ByVal pno As String) As Double
        Dim nos As Int32 = 0
        Dim chars As String
        chars = pno.Substring(1, pno.Length - 1)
        nos = Convert.ToInt32(chars)
        Dim sqlcmd As New SqlCommand("select (sum(actualamt))-(sum(paidamt)+sum(camt)) as bal  from salesaccounts where  customer=@dealer and status=0  and CAST(CASE WHEN invoiceno like 'K%' THEN SUBSTRING(invoiceno, 2, len(invoiceno)) END AS INT) < @pno and invoiceno like 'K%'  ", con.dupcon)
        sqlcmd.Parameters.Add("@dealer", SqlDbType.VarChar, 500).Value = dealer
        sqlcmd.Parameters.Add("@pno", SqlDbType.Int, 8).Value = nos
        Dim sqlRd As SqlDataReader = sqlcmd.ExecuteReader
        Dim dbal As Double
        While sqlRd.Read
            ' SUM over no matching rows yields NULL, so a dealer with no earlier K invoices gets
            ' 0.
            If sqlRd.Item(0) Is DBNull.Value Then
                dbal = 0
            Else
                dbal = sqlRd.Item(0)
            End If

        End While
        sqlRd.Close()
        Return dbal
    End Function
    ''' <summary>
    ''' Returns paidamt plus camt summed over the dealer's status-0 entries starting with "sa" whose
    ''' slno is below the slno of the status-0 row whose invoiceno equals pno. If no row matches
    ''' pno, the subquery yields NULL, no rows qualify and the result is 0.
    ''' </summary>
    Public Function getBalFromSalesAccByacc(ByVal dealer As String, ByVal pno As String) As Double
        Dim nos As Int32 = 0
        Dim chars As String
        chars = pno.Substring(1, pno.Length - 1)
        nos = Convert.ToInt32(chars)
        Dim sqlcmd As New SqlCommand("select (sum(paidamt)+sum(camt)) as bal  from salesaccounts where  customer=@dealer and status=0   and invoiceno like 'sa%' and slno<(select slno from salesaccounts where status=0 and invoiceno=@pno ) ", con.dupcon)
        sqlcmd.Parameters.Add("@dealer", SqlDbType.VarChar, 500).Value = dealer
        ' The comparison uses pno as full text, including its first character.
        sqlcmd.Parameters.Add("@pno", SqlDbType.VarChar, 500).Value = pno
        Dim sqlRd As SqlDataReader = sqlcmd.ExecuteReader
        Dim dbal As Double
        While sqlRd.Read
            If sqlRd.Item(0) Is DBNull.Value Then
                dbal = 0
            Else
                dbal = sqlRd.Item(0)
            End If

        End While
        sqlRd.Close()
        Return dbal
    End Function
    ''' <summary>
    ''' After the fields are cleared, the load handler runs again so whatever it sets up is rebuilt.
    ''' </summary>
    Private Sub btnclear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnclear.Click
        Me.clear()
        MangoSales_Load(sender, e)
    End Sub
    ''' <summary>
    ''' Resets every entry field and puts the form into submit mode, with Submit enabled and Modify
    ''' and Delete disabled. Setting the amount boxes to 0 fires their TextChanged handlers, so
    ''' addExp runs several times during the reset.
    ''' </summary>
    Sub clear()
        lblLoadSlno.Text = "NO"
        lblStatus.Text = "NO"
        cashpaid = 0
        VehicleNo.Clear()
        Pkgs.Clear()
        lblTotalQty.Text = 0
        Search.Text = ""
        Phone1.Clear()
        Party1.Clear()
        Address1.Clear()
        dgv.Rows.Clear()
        txtmt1.Clear()
        txtMTV1.Clear()
        txtmt2.Clear()
        txtMTV2.Clear()
        txtmt3.Clear()
        txtMTV3.Clear()
        txtmt4.Clear()
        txtMTV4.Clear()
        txtmt5.Clear()
        txtMTV5.Clear()
        txtmt6.Clear()
        txtMTV6.Clear()
        txtNetamt.Text = 0
        Pkgs.Text = ""
        txtDis.Text = 0
        txtExpense.Text = 0
        txtTotal.Text = 0
        txtOldBal.Text = 0
        txtCashpaid.Text = 0
        txtTotalBal.Text = 0
        ' Each reset asks for a fresh purchase number.
        lblPurchaseno.Text = fetchpnoduplicate()
        lblPurchase.Text = ""
        txtremarks.Text = ""
        ' Re-enables the mode checkbox that Item_Grade_Leave locks once a mode is chosen.
        chkExpChecker.Enabled = True
        ' The date goes through its short string form and back to Date, so the conversion follows
        ' the current culture.
        dtp.Value = Date.Today.ToShortDateString
        btnSubmit.Enabled = True
        btnModify.Enabled = False
        btnDelete.Enabled = False
    End Sub
    ''' <summary>
    ''' Hands the searched invoice number and the current purchase number to the print dialog as a
    ''' sales (SAL) transaction.
    ''' </summary>
    Private Sub btnprint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnprint.Click


        PurchasePrint.INVNO = Search.Text
        PurchasePrint.salePno = lblPurchaseno.Text
        PurchasePrint.TrnType = "SAL"
        PurchasePrint.ShowDialog()
    End Sub
    Private Sub Phone_TabIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub
    ''' <summary>
    ''' All amount boxes except txtOldBal route to addExp, so editing the old balance alone does not
    ''' trigger a recalculation here.
    ''' </summary>
    Private Sub txtNetamt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNetamt.TextChanged
        addExp()
    End Sub
    Private Sub txtExpense_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtExpense.TextChanged
        addExp()
    End Sub
    Private Sub txtMTV1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMTV1.TextChanged
        addExp()
    End Sub
    Private Sub txtMTV2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMTV2.TextChanged
        addExp()
    End Sub
    Private Sub txtMTV3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMTV3.TextChanged
        addExp()
    End Sub
    Private Sub txtMTV4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMTV4.TextChanged
        addExp()
    End Sub
    Private Sub txtMTV5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMTV5.TextChanged
        addExp()
    End Sub
    Private Sub txtMTV6_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMTV6.TextChanged
        addExp()
    End Sub
    Private Sub txtOldBal_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOldBal.TextChanged

    End Sub
    Private Sub txtCashpaid_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCashpaid.TextChanged
        addExp()
    End Sub
    Private Sub txtDis_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDis.TextChanged
        addExp()
    End Sub

    ''' <summary>
    ''' Pressing Enter in the search box behaves like clicking Search.
    ''' </summary>
    Private Sub Search_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Search.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnSearch_Click(sender, e)
        End If
    End Sub

    Private Sub Item_Grade_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Item_Grade.Leave
        Dim expence As String

        ' Runs only while the grid holds a single row, so the mode is asked once, at the start of
        ' an entry.
        If dgv.Rows.Count - 1 = 0 Then
            expence = InputBox("Please select mode of sales")
            ' Any non-empty answer selects Add Expence and an empty answer selects Less Expence.
            ' In both cases the checkbox is then locked until clear runs.
            If expence <> "" Then
                chkExpChecker.Checked = True
                chkExpChecker.Enabled = False
                Item_Grade.Text = Item_Grade.Text.ToUpper.Trim()

            Else
                chkExpChecker.Checked = False
                chkExpChecker.Enabled = False
            End If

        End If


    End Sub

    Private Sub chkExpChecker_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkExpChecker.CheckedChanged
        If chkExpChecker.Checked Then
            chkExpChecker.Text = "Add Expence"
        Else
            chkExpChecker.Text = "Less Expence"
        End If
    End Sub

    Private Sub Item_Description_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Item_Description.Leave
        Item_Description.Text = Item_Description.Text.ToUpper()
    End Sub
    ''' <summary>
    ''' Row total is Qty × Rate in Add Expence mode. Otherwise a Box row uses colUnit × Rate, e.g. 4
    ''' units at 50 gives 200, while other rows use Qty × Rate, e.g. 10 at 50 gives 500. Val turns
    ''' empty or non-numeric cells into 0.
    ''' </summary>
    Private Sub dgv_CellLeave(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv.CellLeave
        Dim i, rowcount As Integer
        Dim sum As Double = 0.0
        Dim total As Double = 0.0
        Dim qty As Double = 0.0
        Dim crate As Double
        Dim cunit As Double = 0.0
        Dim txt As New TextBox
        Dim col As New DataGridViewTextBoxColumn
        ' A non-numeric rate on a row that has a description shows a warning and is treated as 0.
        If Not IsNumeric(dgv.CurrentRow.Cells("Rate").Value) And dgv.CurrentRow.Cells("Description").Value <> "" Then
            ToolStripStatusLabel1.Text = "Please enter Numeric value!"
            crate = 0
        Else

            ToolStripStatusLabel1.Text = ""
            If IsNumeric(dgv.CurrentRow.Cells("Rate").Value) Then crate = dgv.CurrentRow.Cells("Rate").Value
        End If

        If chkExpChecker.Checked = True Then
            total = (Val(dgv.CurrentRow.Cells("Qty").Value) * Val(crate))
            dgv.CurrentRow.Cells("Total").Value = total
        Else
            If dgv.CurrentRow.Cells("colContainer").Value = "Box" Then
                total = (Val(dgv.CurrentRow.Cells("colUnit").Value) * Val(crate))
                dgv.CurrentRow.Cells("Total").Value = total
            Else
                total = Val(dgv.CurrentRow.Cells("Qty").Value) * Val(crate)
                dgv.CurrentRow.Cells("Total").Value = total

            End If
        End If

        ' Sums every row, including one with empty cells, which Val counts as 0. The results go
        ' into txtNetamt, whose change handler then calls addExp.
        For i = 0 To dgv.Rows.Count - 1
            sum = sum + Val(dgv.Rows(i).Cells("Total").Value)
            qty = qty + Val(dgv.Rows(i).Cells("Qty").Value)
            cunit = Val(cunit) + Val(dgv.Rows(i).Cells("colUnit").Value)

        Next
        txtNetamt.Text = sum
        lblTotalQty.Text = qty
        Pkgs.Text = cunit
    End Sub
    Private Sub dgv_CellValueChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv.CellValueChanged

    End Sub
    Private Sub dgv_DataMemberChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgv.DataMemberChanged

    End Sub
    Private Sub dgv_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgv.KeyDown
        If My.Computer.Keyboard.ShiftKeyDown And e.KeyCode = Keys.Space Then
            Dim i As Integer = dgv.CurrentRow.Index + 1
            Dim j As Integer = dgv.Columns("Rate").Index
            dgv.CurrentCell.Selected = True
        End If
    End Sub

    ''' <summary>
    ''' args must name one of the columns MT1 to MT6. Each status-0 row adds its value as text, and
    ''' a DBNull adds an empty string. Only SqlException is caught, which returns the values
    ''' gathered so far; other errors reach the caller.
    ''' </summary>
    Public Function autocompleteMT_args(Optional ByVal args As String = "") As AutoCompleteStringCollection
        Dim collection As AutoCompleteStringCollection = New AutoCompleteStringCollection
        collection.Clear()
        Try
            Dim sqlcmd As SqlCommand = New SqlCommand("SELECT     MT1, MT2, MT3, MT4, MT5, MT6 FROM         SALESMASTERMANGO where status=0", con.dupcon)
            Using read As SqlDataReader = sqlcmd.ExecuteReader
                While read.Read

                    collection.Add(read(args).ToString)
                End While
                read.Close()
            End Using
        Catch ex As SqlException

        End Try
        Return collection
    End Function

End Class
