' Saves a completed service job to SQL Server and lowers stock counts. SaveHeader writes one
' summary row from the form's text boxes. SaveEngineerDetails writes one row per checked engineer
' line in dgv1. SaveServiceDetails writes one row per part line in dgv, and UpdateStock subtracts
' a quantity from a matching stockreport row. Every method runs its command on the connection and
' transaction passed in, so the caller can commit or roll back all the writes as one unit.
Imports System.Data.SqlClient

Partial Public Class Serv_Complete
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns the number of rows the insert affected, which is 1 on success. The mode argument is
    ''' stored as given, while the money fields come from Val on the text boxes. Val reads digits
    ''' only up to the first character it cannot parse, so "1,200" is stored as 1 and "abc" as 0.
    ''' </summary>
    Private Function SaveHeader(ByVal mode As String, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As Integer
        Dim sales As New SqlCommand("INSERT INTO service_header " & _
                                    "(cmp_no, entry_date, name, srv_charge, srv_tax, spare_cost, spare_tax, commission, discount, tot_tax, net_amt, mode, cash, bank_amt, " & _
                                    "bank, branch, acc, cheque, ch_date, remarks) values " & _
                                    "(@cmp_no, @entry_date, @name, @srv_charge, @srv_tax, @spare_cost, @spare_tax, @commission, @discount, @tot_tax, @net_amt, @mode, @cash, @bank_amt, " & _
                                    "@bank, @branch, @acc, @cheque, @ch_date, @remarks)", con1, trans)
        ' The complaint number is trimmed and upper-cased here and in both detail inserts, so the
        ' header and its detail rows carry the same cmp_no key.
        sales.Parameters.Add("@cmp_no", SqlDbType.VarChar, 500).Value = txtCmpNo.Text.Trim.ToUpper
        sales.Parameters.Add("@entry_date", SqlDbType.DateTime).Value = dtpDate.Value.ToShortDateString
        sales.Parameters.Add("@name", SqlDbType.VarChar, 500).Value = txtName.Text.Trim.ToUpper
        sales.Parameters.Add("@srv_charge", SqlDbType.Money).Value = Val(txtService.Text)
        sales.Parameters.Add("@srv_tax", SqlDbType.Money).Value = Val(txtSrvTax.Text)
        sales.Parameters.Add("@spare_cost", SqlDbType.Money).Value = Val(txtSpareCost.Text)
        sales.Parameters.Add("@spare_tax", SqlDbType.Money).Value = Val(txtSpareTax.Text)
        sales.Parameters.Add("@commission", SqlDbType.Money).Value = Val(txtCommission.Text)
        sales.Parameters.Add("@discount", SqlDbType.Money).Value = Val(TxtDiscount.Text)
        sales.Parameters.Add("@tot_tax", SqlDbType.Money).Value = Val(txtTotTax.Text)
        sales.Parameters.Add("@net_amt", SqlDbType.Money).Value = Val(txtNetAmt.Text)
        sales.Parameters.Add("@mode", SqlDbType.VarChar, 50).Value = mode
        sales.Parameters.Add("@cash", SqlDbType.Money).Value = Val(txtCash.Text)
        sales.Parameters.Add("@bank_amt", SqlDbType.Money).Value = Val(txtcamt.Text)
        sales.Parameters.Add("@bank", SqlDbType.VarChar, 500).Value = cbobank.Text.Trim.ToUpper
        sales.Parameters.Add("@branch", SqlDbType.VarChar, 500).Value = cbobranch.Text.Trim.ToUpper
        sales.Parameters.Add("@acc", SqlDbType.VarChar, 500).Value = cboaccno.Text.Trim.ToUpper
        sales.Parameters.Add("@cheque", SqlDbType.VarChar, 500).Value = txtcno.Text.Trim.ToUpper
        sales.Parameters.Add("@ch_date", SqlDbType.DateTime).Value = dtpChDate.Value.ToShortDateString
        sales.Parameters.Add("@remarks", SqlDbType.VarChar, 500).Value = txtRemarks.Text.Trim.ToUpper

        SaveHeader = sales.ExecuteNonQuery
    End Function


    ''' <summary>
    ''' Only rows whose first cell is True are saved. The result is the affected-row count of the
    ''' last insert, or the Integer default 0 when no row is checked.
    ''' </summary>
    Private Function SaveEngineerDetails(ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As Integer

        Dim i As Integer
        For i = 0 To dgv1.Rows.Count - 1
            ' Cell 0 is the selection check box. Cells 3 to 7 supply emp_id, sid, charge, tax and
            ' commision in that order.
            If dgv1.Rows(i).Cells(0).Value = True Then
                SaveEngineerDetails = 0
                With dgv1
                    Dim cmd As New SqlCommand("INSERT INTO service_eng_details " & _
                                              "(cmp_no, emp_id, sid, charge, tax, commision)" & _
                                              " VALUES (@cmp_no, @emp_id, @sid, @charge, @tax, @commision)", con1, trans)
                    cmd.Parameters.Add("@cmp_no", SqlDbType.VarChar, 500).Value = txtCmpNo.Text.Trim.ToUpper
                    cmd.Parameters.Add("@emp_id", SqlDbType.VarChar, 100).Value = Trim(.Rows(i).Cells(3).Value)
                    cmd.Parameters.Add("@sid", SqlDbType.VarChar, 500).Value = Trim(.Rows(i).Cells(4).Value)
                    cmd.Parameters.Add("@charge", SqlDbType.Money).Value = Val(.Rows(i).Cells(5).Value)
                    cmd.Parameters.Add("@commision", SqlDbType.Money).Value = Val(.Rows(i).Cells(7).Value)
                    ' @tax is added after @commision, but SqlClient binds parameters by name, so
                    ' the order of the Add calls does not change which column gets which value.
                    cmd.Parameters.Add("@tax", SqlDbType.Money).Value = Val(.Rows(i).Cells(6).Value)
                    SaveEngineerDetails = cmd.ExecuteNonQuery
                End With
            End If
        Next

    End Function

    ''' <summary>
    ''' Inserts every row of dgv, with no selection filter. The result is reset before each insert
    ''' and then set to that insert's affected count, so the caller sees only the last row's result.
    ''' </summary>
    Private Function SaveServiceDetails(ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As Integer
        Dim i As Integer
        For i = 0 To dgv.Rows.Count - 1
            SaveServiceDetails = 0
            With dgv
                Dim cmd As New SqlCommand("INSERT INTO SERVICE_DETAILS " & _
                                          "(cmp_no, COMPANY, item, BATCHCODE, SUBCATEGORY, qty, up, taxper, TAX, taxable, TOTALAMT)" & _
                                          " VALUES (@cmp_no, @COMPANY, @item, @BATCHCODE, @SUBCATEGORY, @qty, @up, @taxper, @TAX, @taxable, @TOTALAMT)", con1, trans)
                cmd.Parameters.Add("@cmp_no", SqlDbType.VarChar, 500).Value = txtCmpNo.Text.Trim.ToUpper
                ' The text fields pass the raw cell objects without Val or Trim, while the
                ' quantity and amount cells from 6 to 11 go through Val.
                cmd.Parameters.Add("@COMPANY", SqlDbType.VarChar, 200).Value = .Rows(i).Cells(2).Value
                cmd.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = .Rows(i).Cells(3).Value
                cmd.Parameters.Add("@BATCHCODE", SqlDbType.VarChar, 100).Value = .Rows(i).Cells(5).Value
                cmd.Parameters.Add("@SUBCATEGORY", SqlDbType.VarChar, 500).Value = .Rows(i).Cells(4).Value

                cmd.Parameters.Add("@qty", SqlDbType.Money).Value = Val(.Rows(i).Cells(6).Value)
                cmd.Parameters.Add("@up", SqlDbType.Money).Value = Val(.Rows(i).Cells(7).Value)
                cmd.Parameters.Add("@taxable", SqlDbType.Money).Value = Val(.Rows(i).Cells(8).Value)
                cmd.Parameters.Add("@taxper", SqlDbType.Money).Value = Val(.Rows(i).Cells(9).Value)
                cmd.Parameters.Add("@TAX", SqlDbType.Money).Value = Val(.Rows(i).Cells(10).Value)
                cmd.Parameters.Add("@TOTALAMT", SqlDbType.Money).Value = Val(.Rows(i).Cells(11).Value)
                SaveServiceDetails = cmd.ExecuteNonQuery
            End With
        Next
    End Function

    ''' <summary>
    ''' Subtracts qty from the stock row matched on item, company, rack, batch code and subcategory,
    ''' and only from rows with status 0. For example, a stock qty of 10 with qty 3 passed in
    ''' becomes 7. The return value is the number of rows changed, so 0 means no open stock row
    ''' matched.
    ''' </summary>
    Function UpdateStock(ByVal company As String, ByVal item As String, ByVal qty As Double, ByVal rack As String, ByVal bcode As String, ByVal subcategory As String, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As Integer
        ' The subtraction is done inside the UPDATE statement, so the new value is computed from
        ' the row as stored at that moment and not from a value read earlier.
        Dim cmd As New SqlCommand("update stockreport set qty=(qty-@qty) where item=@item and company=@company and rack=@rack and batchcode=@batchcode and status=0 and subcategory=@subcategory", con1, trans)
        cmd.Parameters.Add("@qty", SqlDbType.Float, 300).Value = qty
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = item
        cmd.Parameters.Add("@rack", SqlDbType.VarChar, 500).Value = rack
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
        cmd.Parameters.Add("@batchcode", SqlDbType.VarChar, 500).Value = bcode
        cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = subcategory
        UpdateStock = cmd.ExecuteNonQuery
    End Function
End Class
