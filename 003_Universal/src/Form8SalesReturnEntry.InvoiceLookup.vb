' Loads an existing sales invoice into the return-entry form when Enter is pressed in the invoice
' box. Either reload runs, or, when cb1 is checked, the grid is cleared, refilled by
' reloadduplicate and locked read-only, and then a pending-cheque check may disable saving. Then
' the checked option radio button picks which column of the company's settings decides between
' item-wise and overall discount entry. selectitemdetailsduplicate_forSalesEntry copies an
' invoice's active salesDETAILS lines into dgviewitem over the shared con.dupcon connection, which
' it opens on demand and always closes.
Imports System.Data.SqlClient
Partial Public Class Form8SalesReturnEntry
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Appends one grid row per salesDETAILS line with status 0 for invoice pno, mapping the nine
    ''' selected columns to cells 1 to 9 in order and leaving cell 0 untouched. A Nothing pno is
    ''' sent as an empty string.
    ''' </summary>
    Sub selectitemdetailsduplicate_forSalesEntry(ByVal pno As String)
        Dim dr As SqlDataReader = Nothing
        Try
            Dim sql2walk As String = "SELECT  itemslno,company, item,rack,qty,up,netvalue,taxamt,total" &
          " FROM salesDETAILS where status=0 and invoiceno=@invoiceno"
            Dim ad2walk As SqlCommand = New SqlCommand(sql2walk, con.dupcon)
            ad2walk.Parameters.Add("@invoiceno", SqlDbType.VarChar).Value = If(pno, "")

            ' The Finally block closes the connection whether or not this call opened it.
            If con.dupcon.State = ConnectionState.Closed Then
                con.dupcon.Open()
            End If
            dr = ad2walk.ExecuteReader
            While dr.Read

                ' The new-row placeholder's index is read before Rows.Add, because the added row
                ' is inserted at that index. This needs AllowUserToAddRows on; otherwise
                ' NewRowIndex is -1.
                Dim newrowindex As Integer = dgviewitem.NewRowIndex

                dgviewitem.Rows.Add()

                dgviewitem.Rows(newrowindex).Cells(1).Value = dr.Item(0)
                dgviewitem.Rows(newrowindex).Cells(2).Value = dr.Item(1)
                dgviewitem.Rows(newrowindex).Cells(3).Value = dr.Item(2)
                dgviewitem.Rows(newrowindex).Cells(4).Value = dr.Item(3)
                dgviewitem.Rows(newrowindex).Cells(5).Value = dr.Item(4)
                dgviewitem.Rows(newrowindex).Cells(6).Value = dr.Item(5)
                dgviewitem.Rows(newrowindex).Cells(7).Value = dr.Item(6)
                dgviewitem.Rows(newrowindex).Cells(8).Value = dr.Item(7)
                dgviewitem.Rows(newrowindex).Cells(9).Value = dr.Item(8)

            End While
            dr.Close()
            con.dupcon.Close()
        Catch ex As SqlException
            ' Any SQL error ends the session: the main menu is disabled, this form closes, and the
            ' login form is shown with the user and password fields cleared.
            UniversalMaster.MenuStrip.Enabled = False
            Me.Close()
            login.Show()
            login.Txt_pwd.Text = ""
            login.Txt_user.Text = ""
            login.Focus()
            login.Txt_user.Focus()
        Finally
            ' Runs on both paths, so an open reader and the connection are released even after an
            ' exception.
            If dr IsNot Nothing AndAlso Not dr.IsClosed Then
                dr.Close()
            End If
            con.dupcon.Close()
        End Try
    End Sub
    Private Sub txtInvoiceNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtInvoiceNo.KeyDown

        If e.KeyCode = Keys.Enter Then
            btnSave.Enabled = True
            dgviewitem.AllowUserToAddRows = True
            ' The lookup reads txtSearch, not txtInvoiceNo, and is skipped when that text is
            ' empty. The discount and button settings below still apply.
            If txtSearch.Text <> "" Then
                If cb1.Checked = False Then
                    reload()
                Else

                    dgviewitem.Rows.Clear()
                    reloadduplicate()
                    dgviewitem.ReadOnly = True
                    Dim dt As New DataTable
                    ' A payment row counts only if its bank name, branch and account number are
                    ' all present and its cheque number is not 'nill'.
                    Dim da As New SqlDataAdapter("SELECT bankname, branch, accno,chno FROM SALESACCOUNTS WHERE (status = 0) and invoiceno=@invoiceno and bankname is not null and branch is not null and accno is not null and chno<>'nill' ", con.dupcon)
                    da.SelectCommand.Parameters.Add("@invoiceno", SqlDbType.VarChar, 50).Value = txtSearch.Text.Trim
                    da.Fill(dt)
                    If dt.Rows.Count > 0 Then

                        Dim cancelstatus As String
                        ' Only the first matching payment row is checked, and both helpers'
                        ' results are compared as the strings "True"/"False".
                        cancelstatus = getcancelstatus(dt.Rows(0).Item(0), dt.Rows(0).Item(1), dt.Rows(0).Item(2), dt.Rows(0).Item(3))

                        Dim chequestatus As String
                        chequestatus = getchequestatus(dt.Rows(0).Item(0), dt.Rows(0).Item(1), dt.Rows(0).Item(2), dt.Rows(0).Item(3))


                        ' Saving is blocked only when the cheque is neither cancelled nor cleared,
                        ' that is, both helpers return "False". If either returns anything else,
                        ' saving stays enabled.
                        If cancelstatus = "False" And chequestatus = "False" Then
                            MsgBox("This Bill number has a cheque on queue..please pay/cancel the cheque before return this", MsgBoxStyle.SystemModal)
                            btnSave.Enabled = False
                        Else

                            btnSave.Enabled = True
                        End If
                    End If
                End If
            End If
            ' Each option button reads a different settings column: opt1 uses column 2, opt2
            ' column 3, opt3 column 4 and opt4 column 1. "Itemwise" enables the per-item discount.
            ' Any other value zeroes and disables it and enables the overall discount. Row 0 must
            ' exist.
            If rbopt1.Checked = True Then
                Dim dtoption1 As New DataTable
                dtoption1 = op.selecttype(com.fetch_company)
                If dtoption1.Rows(0).Item(2) = "Itemwise" Then
                    txtItemdis.Enabled = True
                    txtdis.Enabled = False
                Else

                    txtItemdis.Text = 0
                    txtItemdis.Enabled = False
                    txtdis.Enabled = True
                End If


            End If

            If rbopt2.Checked = True Then
                Dim dtoption2 As New DataTable
                dtoption2 = op.selecttype(com.fetch_company)
                If dtoption2.Rows(0).Item(3) = "Itemwise" Then
                    txtItemdis.Enabled = True
                    txtdis.Enabled = False
                Else

                    txtItemdis.Text = 0
                    txtItemdis.Enabled = False
                    txtdis.Enabled = True
                End If


            End If
            If rbopt3.Checked = True Then
                Dim dtoption3 As New DataTable
                dtoption3 = op.selecttype(com.fetch_company)
                If dtoption3.Rows(0).Item(4) = "Itemwise" Then
                    txtItemdis.Enabled = True
                    txtdis.Enabled = False
                Else

                    txtItemdis.Text = 0
                    txtItemdis.Enabled = False
                    txtdis.Enabled = True
                End If


            End If
            If rbopt4.Checked = True Then
                Dim dtoption4 As New DataTable
                dtoption4 = op.selecttype(com.fetch_company)
                If dtoption4.Rows(0).Item(1) = "Itemwise" Then
                    txtItemdis.Enabled = True
                    txtdis.Enabled = False
                Else

                    txtItemdis.Text = 0
                    txtItemdis.Enabled = False
                    txtdis.Enabled = True
                End If


            End If


            ' After a lookup, only Clear is enabled among these buttons. Modify and all print
            ' buttons stay off, and focus moves to the company box.
            btnClear.Enabled = True

            ' The button states below run only when Enter is pressed.
            BtnModify.Enabled = False
            btn8ePrint.Enabled = False
            btndprint.Enabled = False
            btneprint.Enabled = False
            cbocompany.Focus()

            BtnPrint.Enabled = False
            btnPrintNew.Enabled = False
        End If
    End Sub

End Class
