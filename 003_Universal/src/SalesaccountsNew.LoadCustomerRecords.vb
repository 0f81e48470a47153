' Fills grid dgv1 with the open sales account rows (status 0) for the customer named in
' cbodistributer, then fills the total, paid and balance boxes from a list returned by op.
' Checkbox cb1 picks the source: unchecked reads through con.sqlcon with
' op.loadtotalssalesaccounts, checked reads through con.dupcon with
' op.loadtotalssalesaccountsduplicate and more columns. Each path opens its connection only when
' it is closed and closes it after reading. Once rows are read, the customer box is locked.
Imports System.Data.SqlClient
Partial Public Class salesaccountsnew
    Inherits System.Windows.Forms.Form

    Public Sub loaddetails()
        '================LOACL VARIABLES=============================================
        dgv1.Rows.Clear()
        Dim list1 As New ArrayList
        If cb1.Checked = False Then
            Try
                Dim loc As Integer
                ' The cell mapping below reads by position, so the column order in this SELECT
                ' must stay in step with the Item indexes 0 to 10.
                Dim cmd As SqlClient.SqlCommand = New SqlCommand("SELECT dop,billno,actualamt,paidamt,camt,BalAmt,sid,sstate,mode,Chno,bankname FROM salesACCOUNTS  WHERE customer = @customer and status=0", con.sqlcon)
                ' The customer text goes in untrimmed and in its typed case, while the cb1 path
                ' trims and uppercases it.
                cmd.Parameters.Add("@customer", SqlDbType.VarChar, 500).Value = cbodistributer.Text
                If con.sqlcon.State = ConnectionState.Closed Then
                    con.sqlcon.Open()
                End If
                Dim dtr As SqlClient.SqlDataReader
                dtr = cmd.ExecuteReader
                Do While dtr.Read()
                    ' loc is read before Rows.Add, so it points at the row that Add creates, and
                    ' that row is then filled cell by cell.
                    loc = dgv1.NewRowIndex
                    dgv1.Rows.Add()
                    dgv1.Rows(loc).Cells("colPaydate1").Value = dtr.Item(0)
                    dgv1.Rows(loc).Cells("colbillno").Value = dtr.Item(1)
                    dgv1.Rows(loc).Cells("colbillamt").Value = dtr.Item(2)
                    dgv1.Rows(loc).Cells("colPayment1").Value = dtr.Item(3)
                    dgv1.Rows(loc).Cells("colcamt").Value = dtr.Item(4)
                    dgv1.Rows(loc).Cells("colBalAmt1").Value = dtr.Item(5)
                    dgv1.Rows(loc).Cells("colsid").Value = dtr.Item(6)
                    dgv1.Rows(loc).Cells("colsstate").Value = dtr.Item(7)
                    dgv1.Rows(loc).Cells("colmode").Value = dtr.Item(8)
                    dgv1.Rows(loc).Cells("colchno").Value = dtr.Item(9)
                    dgv1.Rows(loc).Cells("colbank").Value = dtr.Item(10)

                Loop
                cbodistributer.Enabled = False

                dtr.Close()
                con.sqlcon.Close()

            Catch ex As Exception
                ' Any failure in the full query, including one part way through the loop, ends up
                ' here. The half-filled grid is cleared and the connection closed, then a
                ' four-column query is tried with no bill number or amount columns.
                dgv1.Rows.Clear()
                con.sqlcon.Close()
                Dim cmd As SqlClient.SqlCommand = New SqlCommand("SELECT dop,paidamt,camt,BalAmt FROM salesACCOUNTS  WHERE customer = @customer and status=0", con.sqlcon)
                cmd.Parameters.Add("@customer", SqlDbType.VarChar, 500).Value = cbodistributer.Text
                If con.sqlcon.State = ConnectionState.Closed Then
                    con.sqlcon.Open()
                End If
                Dim dtr As SqlClient.SqlDataReader
                dtr = cmd.ExecuteReader
                Dim loc As Integer
                Do While dtr.Read()
                    loc = dgv1.NewRowIndex
                    dgv1.Rows.Add()
                    dgv1.Rows(loc).Cells("colPaydate1").Value = dtr.Item(0)
                    dgv1.Rows(loc).Cells("colPayment1").Value = dtr.Item(1)
                    dgv1.Rows(loc).Cells("colcamt").Value = dtr.Item(2)
                    dgv1.Rows(loc).Cells("colBalAmt1").Value = dtr.Item(3)
                Loop
                cbodistributer.Enabled = False

                dtr.Close()
                con.sqlcon.Close()
            End Try

            '=======================================================================
            '=================Load list from server=================================
            '=======above based on bill wise data not maintain totals of customer======================================================================
            '=================tocalculate total received amount=================================

            Try


                ' list1(0) is the total billed and list1(1) the balance, and paid is their
                ' difference. For example, 1000.456 and 250.1 give a total of 1000.46, a balance
                ' of 250.1 and paid 750.36.
                list1 = op.loadtotalssalesaccounts(cbodistributer.Text.Trim.ToUpper, "", "")
                txttotalamount.Text = Math.Round(list1(0), 2)
                txttotalbal.Text = Math.Round(list1(1), 2)
                txttotalpaid.Text = Math.Round((Val(txttotalamount.Text) - Val(txttotalbal.Text)), 2)
                txtBalance.Text = txttotalbal.Text.Trim

            Catch ex2 As Exception
                ' The totals are fetched again. If index 0 still cannot be read, the user is told
                ' there is no record, the customer box is cleared and the payment controls are
                ' disabled.
                list1 = op.loadtotalssalesaccounts(cbodistributer.Text.Trim.ToUpper, "", "")
                Try

                    txttotalamount.Text = Math.Round(list1(0), 2)
                Catch ex As Exception
                    MsgBox("No such record", MsgBoxStyle.Information)
                    cbodistributer.Clear()
                    cbodistributer.Focus()
                    ' Assigning the number 0 to Text relies on implicit conversion, so the box
                    ' shows "0".
                    txttotalamount.Text = 0
                    rb1.Enabled = False
                    rb2.Enabled = False
                    rb3.Enabled = False
                    rb4.Enabled = False
                    txtPayment.Enabled = False
                End Try

                ' In this fallback, paid is forced to 0, so the balance equals the total. A total
                ' of 500 gives a balance of 500.
                txttotalpaid.Text = 0
                txttotalbal.Text = Math.Round(((Val(txttotalamount.Text)) - Val(txttotalpaid.Text)), 2)
                txtBalance.Text = txttotalbal.Text.Trim

            End Try
        Else
            Dim loc As Integer
            ' This path reads 13 columns, adding account number, branch and cheque date but
            ' leaving out the actual amount. The Item indexes below follow this order.
            Dim cmd As SqlClient.SqlCommand = New SqlCommand("SELECT dop,paidamt,camt,BalAmt,sid,sstate,mode,Chno,bankname,accno,branch,billno,chdate FROM salesACCOUNTS  WHERE customer =@customer and status=0", con.dupcon)
            cmd.Parameters.Add("@customer", SqlDbType.VarChar, 500).Value = cbodistributer.Text.Trim.ToUpper
            If con.dupcon.State = ConnectionState.Closed Then
                con.dupcon.Open()
            End If
            Dim dtr As SqlClient.SqlDataReader
            dtr = cmd.ExecuteReader
            ' HasRows chooses between loading the grid and the no-record branch. The reader is
            ' closed in both branches.
            If dtr.HasRows = True Then
                '=================Load list from server=================================
                Do While dtr.Read()
                    loc = dgv1.NewRowIndex
                    dgv1.Rows.Add()
                    dgv1.Rows(loc).Cells("colPaydate1").Value = dtr.Item(0)
                    dgv1.Rows(loc).Cells("colPayment1").Value = dtr.Item(1)
                    dgv1.Rows(loc).Cells("colcamt").Value = dtr.Item(2)
                    dgv1.Rows(loc).Cells("colBalAmt1").Value = dtr.Item(3)
                    dgv1.Rows(loc).Cells("colsid").Value = dtr.Item(4)
                    dgv1.Rows(loc).Cells("colsstate").Value = dtr.Item(5)
                    dgv1.Rows(loc).Cells("colmode").Value = dtr.Item(6)
                    dgv1.Rows(loc).Cells("colchno").Value = dtr.Item(7)
                    dgv1.Rows(loc).Cells("colbank").Value = dtr.Item(8)
                    dgv1.Rows(loc).Cells("colaccno").Value = dtr.Item(9)
                    dgv1.Rows(loc).Cells("colbranch").Value = dtr.Item(10)
                    dgv1.Rows(loc).Cells("colbillno").Value = dtr.Item(11)
                    dgv1.Rows(loc).Cells("colchdate").Value = dtr.Item(12)
                Loop
                cbodistributer.Enabled = False
                dtr.Close()
                con.dupcon.Close()
                '=======================================================================
                '=================tocalculate total received amount=================================

                Try
                    ' The derivation matches the unchecked path, except that txtBalance is set
                    ' straight from list1(1).
                    list1 = op.loadtotalssalesaccountsduplicate(cbodistributer.Text.Trim.ToUpper)
                    txttotalamount.Text = Math.Round(list1(0), 2)
                    txtBalance.Text = Math.Round(list1(1), 2)
                    txttotalbal.Text = Math.Round(list1(1), 2)
                    txttotalpaid.Text = Math.Round((Val(txttotalamount.Text) - Val(txttotalbal.Text)), 2)

                Catch ex2 As Exception
                    list1 = op.loadtotalssalesaccountsduplicate(cbodistributer.Text.Trim.ToUpper)
                    Try
                        txttotalamount.Text = Math.Round(list1(0), 2)
                    Catch ex As Exception
                        ' Unlike the unchecked path, a total that cannot be read here becomes 0
                        ' with no message and no controls disabled.
                        txttotalamount.Text = 0
                    End Try

                    txttotalpaid.Text = 0
                    txttotalbal.Text = Math.Round(((Val(txttotalamount.Text)) - Val(txttotalpaid.Text)), 2)
                    txtBalance.Text = txttotalbal.Text.Trim

                End Try
            Else
                ' When there are no rows, the payment inputs and the pay button are disabled. The
                ' customer box is locked as well, so this method cannot pick a new customer
                ' afterwards.
                MsgBox("No such record", MsgBoxStyle.Information, "No Record")
                rb1.Enabled = False
                rb2.Enabled = False
                rb3.Enabled = False
                rb4.Enabled = False
                txtPayment.Enabled = False
                cbodistributer.Enabled = False
                btnPay.Enabled = False
                dtr.Close()
                con.dupcon.Close()
            End If
        End If
    End Sub

End Class
