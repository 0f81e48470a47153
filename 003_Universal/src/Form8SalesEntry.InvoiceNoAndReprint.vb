' Reloads a saved sales invoice into the item grid so it can be viewed and printed again. Re Print
' clears and unlocks the invoice number box. Pressing Enter there, or clicking it when printall1
' is "printall", clears the grid and loads the bill. When cb1 is unchecked it calls reload; when
' checked it calls reloadduplicate, fills the old balance, makes the grid read-only and reruns the
' round-off totals. selectitemdetailsduplicate_forSalesEntry fills the grid from salesDETAILS over
' con.dupcon.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Partial Public Class Form8SalesEntry
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Appends only rows with status 0 for the given invoice; a Nothing pno is sent as an empty
    ''' string. Reader columns 0 to 8 go into grid cells 1 to 9, and cell 0 is not set.
    ''' </summary>
    Public Sub selectitemdetailsduplicate_forSalesEntry(ByVal pno As String)

        Dim loadread As SqlDataReader = Nothing
        Try
            Dim loadcmd As SqlCommand
            Dim i As Integer
            loadcmd = New SqlCommand("SELECT  itemslno,company, item,rack,qty,up,netvalue,taxamt,total FROM salesDETAILS where status=0 and invoiceno=@invoiceno", con.dupcon)
            loadcmd.Parameters.AddWithValue("@invoiceno", If(pno, ""))
            ' The connection is opened only when closed, so a caller that already opened it is not
            ' interrupted.
            If con.dupcon.State = ConnectionState.Closed Then
                con.dupcon.Open()
            End If
            loadread = loadcmd.ExecuteReader
            While loadread.Read
                ' The index is read before Rows.Add so that i names the row Add inserts ahead of
                ' the new-row placeholder.
                i = dgviewitem.NewRowIndex
                dgviewitem.Rows.Add()
                dgviewitem.Rows(i).Cells(1).Value = loadread.Item(0) '' no
                dgviewitem.Rows(i).Cells(2).Value = loadread.Item(1) '' comp
                dgviewitem.Rows(i).Cells(3).Value = loadread.Item(2) '' item
                dgviewitem.Rows(i).Cells(4).Value = loadread.Item(3) '' rack
                dgviewitem.Rows(i).Cells(5).Value = loadread.Item(4) '' qty
                dgviewitem.Rows(i).Cells(6).Value = loadread.Item(5) ''  up
                dgviewitem.Rows(i).Cells(7).Value = loadread.Item(6) '' 'netval
                dgviewitem.Rows(i).Cells(8).Value = loadread.Item(7) ' ' tax
                dgviewitem.Rows(i).Cells(9).Value = loadread.Item(8) ' ' amount
            End While
            loadread.Close()
            con.dupcon.Close()
        Catch ex As SqlException
            UniversalMaster.MenuStrip.Enabled = False
            Me.Close()
            login.Show()
            login.Txt_pwd.Text = ""
            login.Txt_user.Text = ""
            login.Focus()
            login.Txt_user.Focus()
        Finally
            If loadread IsNot Nothing Then
                loadread.Close()
            End If
            con.dupcon.Close()
        End Try
    End Sub
    Public Sub txtInvoiceNo_Click(sender As Object, e As EventArgs) Handles txtInvoiceNo.Click
        ' Clicking does nothing unless printall1 is "printall". Company state and state code are
        ' refreshed before any bill is loaded.
        If printall1 = "printall" Then
            state = fetchcompanystate()
            stcode = fetchcompanystatecode()
            fetchstate()
            dgviewitem.Rows.Clear()
            AddNewMode = False
            dgviewitem.AllowUserToAddRows = True
            INVFLAG = 1
            ' An empty invoice number leaves the grid cleared and loads nothing.
            If txtInvoiceNo.Text = "" Then

            Else
                If cb1.Checked = False Then
                    reload()
                    BtnPrint.Enabled = True
                    btndPrint.Enabled = True
                Else
                    dgviewitem.Rows.Clear()
                    BtnPrint.Enabled = True
                    btndPrint.Enabled = True
                    reloadduplicate()
                    ' The old balance for the customer in txtTo is shown to two decimals, e.g.
                    ' 1234.5 becomes "1234.50".
                    txtoldbalance.Text = Format(fetcholdbalancesalesaccounts(txtTo.Text.Trim), "0.00")
                    dgviewitem.ReadOnly = True
                    total_changeRoundoff()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Re Print lets the invoice number box take a bill's number; Enter in it loads that bill.
    ''' </summary>
    Private Sub btnReprint_Click(sender As Object, e As EventArgs) Handles btnReprint.Click
        btnSave.Enabled = False
        txtInvoiceNo.ReadOnly = False
        txtInvoiceNo.Clear()
        txtInvoiceNo.Focus()
    End Sub

    Public Sub txtInvoiceNo_KeyDown(sender As Object, e As KeyEventArgs) Handles txtInvoiceNo.KeyDown
        ' These two steps run on every key press, not only Enter, so typing in the box empties the
        ' grid until Enter reloads it.
        dgviewitem.Rows.Clear()
        AddNewMode = False

        If e.KeyCode = Keys.Enter Then
            dgviewitem.AllowUserToAddRows = True
            INVFLAG = 1
            If txtInvoiceNo.Text = "" Then

            Else
                If cb1.Checked = False Then
                    reload()
                    BtnPrint.Enabled = True
                    btndPrint.Enabled = True
                Else
                    dgviewitem.Rows.Clear()
                    BtnPrint.Enabled = True
                    btndPrint.Enabled = True
                    reloadduplicate()
                    txtoldbalance.Text = Format(fetcholdbalancesalesaccounts(txtTo.Text.Trim), "0.00")
                    dgviewitem.ReadOnly = True
                    total_changeRoundoff()
                End If
            End If

            ' Each option reads the company's discount type from a different column: rbopt1 uses
            ' 2, rbopt2 uses 3, rbopt3 uses 4 and rbopt4 uses 1. "Itemwise" enables the per-item
            ' discount box. Any other value zeroes and disables it and enables the overall
            ' discount box.
            If rbopt1.Checked Then
                Dim Dt As New DataTable
                Dt = op.selecttype(com.fetch_company)
                If Dt.Rows(0)(2) = "Itemwise" Then
                    txtItemdis.Enabled = True
                    txtdis.Enabled = False
                Else
                    txtItemdis.Text = 0
                    txtItemdis.Enabled = False
                    txtdis.Enabled = True
                End If
            End If

            If rbopt2.Checked Then
                Dim Dt As New DataTable
                Dt = op.selecttype(com.fetch_company)
                If Dt.Rows(0)(3) = "Itemwise" Then
                    txtItemdis.Enabled = True
                    txtdis.Enabled = False
                Else
                    txtItemdis.Text = 0
                    txtItemdis.Enabled = False
                    txtdis.Enabled = True
                End If
            End If

            If rbopt3.Checked Then
                Dim Dt As New DataTable
                Dt = op.selecttype(com.fetch_company)
                If Dt.Rows(0)(4) = "Itemwise" Then
                    txtItemdis.Enabled = True
                    txtdis.Enabled = False
                Else
                    txtItemdis.Text = 0
                    txtItemdis.Enabled = False
                    txtdis.Enabled = True
                End If
            End If

            If rbopt4.Checked Then
                Dim Dt As New DataTable
                Dt = op.selecttype(com.fetch_company)
                If Dt.Rows(0)(1) = "Itemwise" Then
                    txtItemdis.Enabled = True
                    txtdis.Enabled = False
                Else
                    txtItemdis.Text = 0
                    txtItemdis.Enabled = False
                    txtdis.Enabled = True
                End If
            End If
            btnClear.Enabled = True
        End If

        ' When both print buttons are visible, btnPrintNew takes focus last and so ends up
        ' focused.
        If e.KeyCode = Keys.Enter Then
            If BtnPrint1.Visible = True Then
                BtnPrint1.Focus()
            End If
        End If
        If e.KeyCode = Keys.Enter Then
            If btnPrintNew.Visible = True Then
                btnPrintNew.Focus()
            End If
        End If
    End Sub

End Class
