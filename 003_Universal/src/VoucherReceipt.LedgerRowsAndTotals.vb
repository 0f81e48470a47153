' Loads one customer's open (status 0) rows from fx_salesACCOUNTS into the grid dgv1 and fills the
' total, paid and balance text boxes. The cb1 checkbox picks the connection: sqlcon when
' unchecked, or dupcon when checked, in which case account number and branch are also read. Once
' rows are read, the reader and its connection are closed before fxtotals runs an aggregate over
' the same rows on that same connection. SqlDataAdapter.Fill opens and closes that connection
' itself. When no rows come back, payment controls are disabled instead.
Imports System.Data.SqlClient
Partial Public Class VoucherReceipt
    Inherits System.Windows.Forms.Form

    Sub loaddetails_txtleave()

        ' Clearing first keeps repeated loads from appending to rows left by an earlier customer.
        dgv1.Rows.Clear()
        Dim c As Integer
        Dim arrlist As ArrayList = New ArrayList

        If cb1.Checked <> True Then

            Dim cmd As SqlCommand = New SqlCommand("SELECT dop,paidamt,camt,BalAmt,sid,sstate,mode,Chno,bankname FROM fx_salesACCOUNTS  WHERE customer =@customer and status=0", con.sqlcon())

            ' The name is trimmed and uppercased here and in fxtotals, so the grid and the totals
            ' are filtered on the same key.
            cmd.Parameters.Add("@customer", SqlDbType.VarChar, 500).Value = cbodistributer.Text.Trim().ToUpper()
            If con.sqlcon.State = ConnectionState.Closed Then
                con.sqlcon.Open()
            End If
            Dim reader As SqlDataReader = cmd.ExecuteReader()

            If reader.HasRows Then

                While reader.Read()

                    ' The index is read before Add, because Add inserts the row at the
                    ' placeholder's position, and the cells below are then written to that row.
                    c = dgv1.NewRowIndex
                    dgv1.Rows.Add()
                    dgv1.Rows(c).Cells("colPaydate1").Value = reader.Item(0)
                    dgv1.Rows(c).Cells("colPayment1").Value = reader.Item(1)
                    dgv1.Rows(c).Cells("colcamt").Value = reader.Item(2)
                    dgv1.Rows(c).Cells("colBalAmt1").Value = reader.Item(3)
                    ' A null sid is shown as 0 on this path.
                    If reader.Item(4) Is DBNull.Value Then
                        dgv1.Rows(c).Cells("colsid").Value = 0
                    Else
                        dgv1.Rows(c).Cells("colsid").Value = reader.Item(4)
                    End If
                    dgv1.Rows(c).Cells("colsstate").Value = reader.Item(5)
                    dgv1.Rows(c).Cells("colmode").Value = reader.Item(6)
                    dgv1.Rows(c).Cells("colchno").Value = reader.Item(7)
                    dgv1.Rows(c).Cells("colbank").Value = reader.Item(8)


                End While
                ' The customer box is locked once rows load, so the grid and totals stay tied to
                ' this name.
                cbodistributer.Enabled = False
                reader.Close()
                ' The connection is closed before fxtotals so Fill can open and close it on its
                ' own.
                con.sqlcon().Close()
                Try
                    arrlist = fxtotals(con.sqlcon())
                    ' Item 0 is the total and item 1 the balance, and paid is derived as total
                    ' minus balance, e.g. 1000 and 250 give paid 750.
                    txttotalamount.Text = Math.Round(arrlist.Item(0), 2)
                    txtBalance.Text = Math.Round(arrlist.Item(1), 2)
                    txttotalbal.Text = Math.Round(arrlist.Item(1), 2)
                    txttotalpaid.Text = Math.Round(Val(txttotalamount.Text) - Val(txttotalbal.Text), 2)
                Catch ex As Exception
                    arrlist = fxtotals(con.sqlcon())
                    Try
                        txttotalamount.Text = Math.Round(arrlist.Item(0), 2)
                    Catch ex1 As Exception
                        txttotalamount.Text = 0
                    End Try
                    txttotalpaid.Text = 0
                    txttotalbal.Text = Math.Round(Val(txttotalamount.Text) - Val(txttotalpaid.Text), 2)
                    txtBalance.Text = txttotalbal.Text.Trim()
                End Try

            Else

                ' With no open rows, every payment-mode option is disabled.
                rb1.Enabled = False
                rb2.Enabled = False
                rb3.Enabled = False
                rb4.Enabled = False
                reader.Close()
                con.sqlcon().Close()

            End If

        Else

            ' The checked path reads the same columns from dupcon plus accno and branch.
            Dim cmd As SqlCommand = New SqlCommand("SELECT dop,paidamt,camt,BalAmt,sid,sstate,mode,Chno,bankname,accno,branch FROM fx_salesACCOUNTS  WHERE customer =@customer and status=0", con.dupcon())

            cmd.Parameters.Add("@customer", SqlDbType.VarChar, 500).Value = cbodistributer.Text.Trim().ToUpper()
            If con.dupcon.State = ConnectionState.Closed Then
                con.dupcon.Open()
            End If
            Dim reader As SqlDataReader = cmd.ExecuteReader()

            If reader.HasRows Then

                While reader.Read()

                    c = dgv1.NewRowIndex
                    dgv1.Rows.Add()
                    dgv1.Rows(c).Cells("colPaydate1").Value = reader.Item(0)
                    dgv1.Rows(c).Cells("colPayment1").Value = reader.Item(1)
                    dgv1.Rows(c).Cells("colcamt").Value = reader.Item(2)
                    dgv1.Rows(c).Cells("colBalAmt1").Value = reader.Item(3)
                    dgv1.Rows(c).Cells("colsid").Value = reader.Item(4)
                    dgv1.Rows(c).Cells("colsstate").Value = reader.Item(5)
                    dgv1.Rows(c).Cells("colmode").Value = reader.Item(6)
                    dgv1.Rows(c).Cells("colchno").Value = reader.Item(7)
                    dgv1.Rows(c).Cells("colbank").Value = reader.Item(8)
                    dgv1.Rows(c).Cells("colaccno").Value = reader.Item(9)
                    dgv1.Rows(c).Cells("colbranch").Value = reader.Item(10)

                End While
                cbodistributer.Enabled = False
                reader.Close()
                con.dupcon().Close()
                Try
                    arrlist = fxtotals(con.dupcon())
                    txttotalamount.Text = Math.Round(arrlist.Item(0), 2)
                    txtBalance.Text = Math.Round(arrlist.Item(1), 2)
                    txttotalbal.Text = Math.Round(arrlist.Item(1), 2)
                    txttotalpaid.Text = Math.Round(Val(txttotalamount.Text) - Val(txttotalbal.Text), 2)
                Catch ex As Exception
                    arrlist = fxtotals(con.dupcon())
                    Try
                        txttotalamount.Text = Math.Round(arrlist.Item(0), 2)
                    Catch ex1 As Exception
                        txttotalamount.Text = 0
                    End Try
                    txttotalpaid.Text = 0
                    txttotalbal.Text = Math.Round(Val(txttotalamount.Text) - Val(txttotalpaid.Text), 2)
                    txtBalance.Text = txttotalbal.Text.Trim()
                End Try

            Else

                ' On this path an empty result also disables payment entry, customer choice and
                ' the pay button.
                rb1.Enabled = False
                rb2.Enabled = False
                rb3.Enabled = False
                rb4.Enabled = False
                txtPayment.Enabled = False
                cbodistributer.Enabled = False
                btnPay.Enabled = False
                reader.Close()
                con.dupcon().Close()

            End If

        End If

    End Sub

    ''' <summary>
    ''' [total, balance] of the ledger in FX_SALESACCOUNTS, the table its rows are listed from.
    ''' </summary>
    Private Function fxtotals(ByVal cn As SqlConnection) As ArrayList
        ' Column 0 is the sum of actualamt. Column 1 is that sum minus paidamt plus camt. Each sum
        ' is wrapped in isnull, so a customer with no open rows yields 0 and 0. E.g. actualamt
        ' 1000, paidamt 600 and camt 150 give a balance of 250.
        Dim da As New SqlDataAdapter("select isnull(sum(actualamt),0),isnull(sum(actualamt),0)-(isnull(sum(paidamt),0)+isnull(sum(camt),0)) from fx_salesaccounts where customer=@customer and status=0", cn)
        da.SelectCommand.Parameters.Add("@customer", SqlDbType.VarChar, 500).Value = cbodistributer.Text.Trim().ToUpper()
        Dim dt As New DataTable
        da.Fill(dt)
        ' An aggregate without GROUP BY returns exactly one row, so Rows(0) exists even when
        ' nothing matches.
        Return New ArrayList(dt.Rows(0).ItemArray)
    End Function

End Class
