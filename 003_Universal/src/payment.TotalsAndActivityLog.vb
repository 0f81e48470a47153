' Keeps the payment form's tax and total boxes in step with its amount and tax-rate boxes, moves
' focus from the rate box by keyboard, and writes activity-log rows inside the form's current
' transaction. A change to either amount box or to the rate reruns the same calculation.
Imports System.Data.SqlClient
Partial Public Class payment
    Inherits System.Windows.Forms.Form

#Region "Calculation"
    ''' <summary>
    ''' Taxable amount is the sum of both amount boxes, and the rate is split evenly into CGST and
    ''' SGST. Val turns blank or non-numeric text into 0. Example: 1000 and 0 at a rate of 18 give
    ''' 90.00 for each tax and a total of 1180.00.
    ''' </summary>
    Private Sub CalcTotal()
        Dim Amt As Double
        Amt = Val(txtcamt.Text) + Val(txtPayment.Text)
        Dim Gstper As Double
        Gstper = Val(txtTaxper.Text)
        txtCGST.Text = Format(Amt * Gstper / 100 / 2, "0.00")
        txtSGST.Text = Format(Amt * Gstper / 100 / 2, "0.00")
        ' Adds the already rounded tax texts, so the total equals the amount plus the two figures
        ' shown on screen.
        txtTotal.Text = Format(Amt + Val(txtSGST.Text) + Val(txtCGST.Text), "0.00")
    End Sub

    Private Sub txtTaxper_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTaxper.TextChanged
        CalcTotal()
    End Sub
    Private Sub txtcamt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtcamt.TextChanged
        CalcTotal()
    End Sub
    Private Sub txtPayment_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPayment.TextChanged
        CalcTotal()
    End Sub
#End Region

    ''' <summary>
    ''' Enter goes to Pay, or to Delete when Pay is disabled; Escape steps back to the first amount
    ''' box if it is enabled, else to the payment box.
    ''' </summary>
    Private Sub txtTaxper_KeyDown(sender As Object, e As KeyEventArgs) Handles txtTaxper.KeyDown
        If e.KeyCode = Keys.Enter Then
            If btnPay.Enabled = True Then
                btnPay.Focus()
            Else
                btndelete.Focus()
            End If
        ElseIf e.KeyCode = Keys.Escape Then
            If txtcamt.Enabled = True Then
                txtcamt.Focus()
            Else
                txtPayment.Focus()
            End If
        End If

    End Sub

    Public Function insertactivitydetailsWithTrans(ByVal adate As Date, ByVal atime As String, ByVal who As String, ByVal purpose As String, ByVal activity As String, ByVal code As String, ByVal amount As Double, ByVal company As String) As Integer
        insertactivitydetailsWithTrans = 0
        Dim sqlinsertcommand As String
        sqlinsertcommand = "INSERT INTO activity_details(adate,atime, who, purpose,activity,code,amount,company)VALUES(@adate,@atime, @who, @purpose, @activity,@code,@amount,@company)"
        ' Runs on the shared connection con1 inside transaction trans, so the caller must have
        ' opened the connection and begun the transaction; the log row then commits or rolls back
        ' with the rest of that work.
        With New SqlCommand(sqlinsertcommand, con1, trans)
            .Parameters.Add("@adate", SqlDbType.DateTime, 100).Value = adate
            .Parameters.Add("@atime", SqlDbType.VarChar, 200).Value = DateTime.Now
            .Parameters.Add("@who", SqlDbType.VarChar, 1200).Value = who
            .Parameters.Add("@purpose", SqlDbType.VarChar, 1300).Value = purpose
            .Parameters.Add("@activity", SqlDbType.VarChar, 1400).Value = activity
            .Parameters.Add("@code", SqlDbType.VarChar, 500).Value = code
            .Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
            .Parameters.Add("@company", SqlDbType.VarChar, 1500).Value = company
            ' Returns the affected row count, which is 1 when the insert succeeds; a database
            ' error is not caught here and reaches the caller.
            insertactivitydetailsWithTrans = .ExecuteNonQuery
        End With
    End Function
End Class
