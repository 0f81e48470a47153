' Looks up a branded item's MRP and recalculates the bill totals shown on the form. GetMRP opens
' the shared connection if it is closed and closes it afterwards in every case. It returns the
' MRP, or zero when no active branded row matches. total_change builds the grand total from the
' amount boxes and then derives the balance from that total.
Imports System.Data.SqlClient

Partial Public Class modification
    Inherits System.Windows.Forms.Form

#Region " Function to get MRP of Branded Item "

    Public Function GetMRP(ByVal item As String) As Double
        Dim mrp As Double
        Dim cmd As SqlCommand
        cmd = New SqlCommand("select MRP from itemmaster where status=0 and item=@item and itemType='Branded'", con.sqlcon)
        cmd.Parameters.Add("@Item", SqlDbType.VarChar, 100).Value = item

        With cmd
            Dim dr As SqlDataReader = Nothing

            Try
                If con.sqlcon.State = ConnectionState.Closed Then con.sqlcon.Open()
                dr = cmd.ExecuteReader()

                ' If several rows match, the MRP from the last row read is returned.
                While dr.Read()
                    mrp = CType(dr.Item(0), Double)
                End While
            Finally
                If dr IsNot Nothing Then dr.Close()
                con.sqlcon.Close()
            End Try
            Return mrp
        End With
    End Function

#End Region


    Sub total_change()
        Try

            ' Any exception below is reported to the user, and a failed step may leave these at zero.
            txtChange.Text = 0
            txtGrandTotal.Text = 0
            txtBAmt.Text = 0

            ' With DecNo 2, a subtotal of 100, tax of 18, freight of 5 and a discount of 3 give
            ' 120.00.
            txtGrandTotal.Text = Format(Val(txtSubTotal.Text) + Val(txtTotaltax.Text) + Val(txtfright.Text) + Val(txtCess.Text) + Val(txtroundoff.Text) + Val(txtTotExDuty.Text) - Val(txtdis.Text), IIf(DecNo = 2, "0.00", "0.000"))
            ' A grand total of 120, a paid amount of 50, a txtcamt of 0 and an old balance of 10
            ' give 80.00.
            txtBAmt.Text = Format(Val(txtGrandTotal.Text) - Val(txtPAmt.Text) - Val(txtcamt.Text) + Val(txtoldbalance.Text), IIf(DecNo = 2, "0.00", "0.000"))

            Dim dss As New DataTable
            dss = op.selecttype(com.fetch_company)
            If dss.Rows(0).Item(16) = "Percentage" Then

            Else
                If Not txtDisPer.Enabled Then
                    ' Cess and round-off are left out of the base, so a discount of 12 on a base
                    ' of 120 gives 10.00.
                    txtDisPer.Text = Format(Val(txtdis.Text) / (Val(txtSubTotal.Text) + Val(txtfright.Text) + Val(txtTotaltax.Text) + Val(txtTotExDuty.Text)) * 100, IIf(DecNo = 2, "0.00", "0.0000"))
                End If
            End If

            ' The match ignores case and surrounding spaces.
            If txtTo.Text.Trim.ToUpper = "PETTY SALES" Then
                txtPAmt.Text = txtGrandTotal.Text
            End If
        Catch ex As StackOverflowException
        Catch ex As ArithmeticException
            MsgBox(ex.Message)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
