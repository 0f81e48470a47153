' Keeps a purchase entry's running totals and balance in step with the item grid and the chosen
' payment option. Removing a grid row subtracts that row's amounts from the totals, may renumber
' barcodes, and then rebuilds the net value, duty and tax sums from the rows that remain. The
' radio-button handlers switch the payment fields between a cash amount (txtPAmt) and an amount
' typed into txtcamt, and recompute the balance. Writing to txtTAmt or txtPAmt fires the
' TextChanged handlers below, which overwrite txtBAmt, so the order of assignments decides which
' balance formula is shown last. The Fetch functions read one column from Itemmaster for active
' rows (status=0).
Imports System.Data
Imports System.Data.SqlClient
Imports System.Drawing.Drawing2D
Imports System
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports iTextSharp.text.html
Partial Public Class PurchaseEntry
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Balance is the total minus the paid amount only, so it overrides the fuller formula in
    ''' txtTAmt_TextChanged whenever txtPAmt changes.
    ''' </summary>
    Private Sub txtPAmt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPAmt.TextChanged

        txtBAmt.Text = Val(txtTAmt.Text) - Val(txtPAmt.Text)
    End Sub

    Private Sub dgv_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv.CellContentClick
        txtfright.Text = 0
        ' Clicks on rows with an empty third cell are ignored, and the totals are not recalculated
        ' for them.
        If dgv.CurrentRow.Cells(2).Value = vbNullString Then

        Else
            If dgv.Columns(e.ColumnIndex).Name = "colitem" Then
                dgv.CurrentRow.Cells("colitem").ToolTipText = "Subcat:" & dgv.CurrentRow.Cells("colSubcategory").Value & " SP:" & dgv.CurrentRow.Cells("colsp").Value & " DisAmt:" & dgv.CurrentRow.Cells("coldisamt").Value & " Landing cost:" & dgv.CurrentRow.Cells("collanding").Value & " Total:" & dgv.CurrentRow.Cells("coltotal").Value & " Grand Tot:" & dgv.CurrentRow.Cells("coltotal1").Value
            End If
            If dgv.Columns(e.ColumnIndex).Name = "colbtnRemove" Then
                If MsgBox("Do u want To remove selected item", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then


                    ' The row's value comes off the net: with net 1000, discount 50, quantity 2
                    ' and unit price 200 the net becomes 1000 + 50 - 400 = 650.
                    txtnetvalue.Text = Math.Round((Val(txtnetvalue.Text.Trim) + Val(dgv.CurrentRow.Cells("coldisamt").Value)) - (dgv.CurrentRow.Cells("colQuantity").Value * dgv.CurrentRow.Cells("colup").Value), 2)
                    txtcgstt.Text = Math.Round(Val(txtcgstt.Text.Trim) - dgv.CurrentRow.Cells("CGSTamt").Value, 2)
                    txtsgstt.Text = Math.Round(Val(txtsgstt.Text.Trim) - dgv.CurrentRow.Cells("SGSTamt").Value, 2)
                    txttax.Text = Math.Round(Val(txttax.Text.Trim) - dgv.CurrentRow.Cells(7).Value, 2)
                    txtcess.Text = Math.Round(Val(txtcess.Text.Trim) - dgv.CurrentRow.Cells("colcess").Value, 2)
                    ' This assignment fires txtTAmt_TextChanged, and the next line then overwrites
                    ' the balance it writes.
                    txtTAmt.Text = Val(txtnetvalue.Text.Trim) + Val(txttax.Text.Trim)
                    txtBAmt.Text = Math.Round(Val(txtTAmt.Text) - ((Val(txtcamt.Text.Trim)) + (Val(txtPAmt.Text.Trim))), 2)
                    txtdis.Text = Val(txtdis.Text.Trim) - Val(dgv.CurrentRow.Cells("coldisamt").Value)
                    Try
                        dgv.Rows.Remove(dgv.CurrentRow)
                        ' Clearing fires txtPAmt_TextChanged, so txtBAmt becomes txtTAmt minus
                        ' zero.
                        txtPAmt.Clear()
                        txtcamt.Clear()
                        txtroundoff.Text = 0
                        Dim dtwcid As New DataTable
                        dtwcid = op.selecttype(com.fetch_company)
                        If dtwcid.Rows(0)(9) = "WOOD" Then
                            If cb1.Checked = False Then

                            Else
                                Dim bcode1 As String = pur.fetch_bcode_dup ''''for cb Id calculation

                                ' With fewer than two grid rows left, the fetched code is used as
                                ' it stands; otherwise its number is advanced by the remaining row
                                ' count minus one.
                                If dgv.Rows.Count - 2 < 0 Then
                                    txtbcode.Text = bcode1

                                Else

                                    ' The digits after "B" must parse as an Integer. For example
                                    ' "B105" with four grid rows gives n2 = 3 and the text "B108".
                                    Dim n1 As Integer = bcode1.Replace("B", "")
                                    Dim n2 As Integer = dgv.Rows.Count - 2 + 1

                                    txtbcode.Text = ""
                                    txtbcode.Text = "B" & n1 + n2
                                End If

                            End If

                        End If
                    Catch ex As InvalidOperationException
                        MsgBox("No records available for deletion!", MsgBoxStyle.Information, "Records Empty")
                    End Try


                End If


            End If

            ' The totals are rebuilt from scratch, so any drift in the subtractions above is
            ' replaced by the sums of the rows that remain.
            txtNetDutyTax.Text = 0
            txtnetvalue.Text = 0
            txttax.Text = 0

            ' The loop stops one row before the end of the grid, so the last grid row adds nothing
            ' to the totals and gets no serial number.
            For i As Integer = 0 To dgv.Rows.Count - 2

                txtNetDutyTax.Text = Format(Val(txtNetDutyTax.Text) + Val(dgv.Rows(i).Cells("colnetdutytax").Value), FormatStr)
                txtnetvalue.Text = Format(Val(txtnetvalue.Text) + Val(dgv.Rows(i).Cells("coltotal").Value), FormatStr)
                txttax.Text = Format(Val(txttax.Text) + Val(dgv.Rows(i).Cells("coltaxamt").Value), FormatStr)

                dgv.Rows(i).Cells("colslno").Value = i + 1
                ' When that settings flag is set, every summed row gets a fresh barcode from its
                ' new 1-based position, so codes stay consecutive after a removal.
                If IsDBNull(dtDec.Rows(0)(28)) = False Then
                    If dtDec.Rows(0)(28) = True Then
                        dgv.Rows(i).Cells("colbcode").Value = AutoGenerateBcode(i + 1)
                    End If
                End If

            Next
            txtECessPer.Text = 0
            txtHcessPer.Text = 0
            changesforRounding()
        End If

    End Sub

    Private Sub txtTAmt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTAmt.TextChanged
        ' Balance = total + old balance - (paid + txtcamt). For example 1000 + 200 - (300 + 100) =
        ' 800.
        txtBAmt.Text = Format(Val(txtTAmt.Text) + Val(txtoldbalance.Text) - ((Val(txtPAmt.Text)) + (Val(txtcamt.Text))), FormatStr)
    End Sub

    ''' <summary>
    ''' Reloads cboitem for the selected company whenever cbocompany changes, from a different item
    ''' source when cb1 is checked.
    ''' </summary>
    Private Sub txtItem_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbocompany.SelectedIndexChanged
        Dim Items As New ArrayList
        If cb1.Checked = False Then
            cboitem.Items.Clear()
            Items = op.loaditem(cbocompany.Text.Trim.ToUpper)
            cboitem.Items.Clear()

            For i As Integer = 0 To Items.Count - 1
                cboitem.Items.Add(Items(i))
            Next
            Try
                ' An empty list makes SelectedIndex = 0 throw, and that exception is swallowed so
                ' the combo simply stays empty.
                cboitem.SelectedIndex = 0
            Catch ex As Exception
            End Try
        Else
            cboitem.Items.Clear()

            Try
                ' On a database error the form closes and the login form is shown with cleared
                ' credentials. Items then stays the empty list, so the loop below adds nothing.
                Items = op.loaditemsduplicate(cbocompany.Text.Trim.ToUpper)
            Catch ec As SqlException
                UniversalMaster.MenuStrip.Enabled = False
                Me.Close()
                login.Show()
                login.Txt_pwd.Text = ""
                login.Txt_user.Text = ""
                login.Focus()
                login.Txt_user.Focus()
            End Try

            For i As Integer = 0 To Items.Count - 1
                cboitem.Items.Add(Items(i))
            Next
            Try
                cboitem.SelectedIndex = 0
            Catch ex As Exception
            End Try

        End If
    End Sub
    ''' <summary>
    ''' Returns Tax for the company and item. If several rows match the last one read wins, and with
    ''' none the result is 0.
    ''' </summary>
    Public Function FetchTax(ByVal company As String, ByVal item As String) As Double
        Dim returnvalue As Double
        Dim cmd As New SqlCommand("Select Tax from Itemmaster where company=@company and item=@item  and status=0", sqlcon)
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 200).Value = company
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 200).Value = item
        Dim rdr As SqlDataReader
        If sqlcon.State = ConnectionState.Closed Then sqlcon.Open()
        rdr = cmd.ExecuteReader
        While rdr.Read
            returnvalue = rdr.Item(0)
        End While
        rdr.Close()
        ' The shared connection is closed after each call, even if it was open before the call.
        sqlcon.Close()

        Return returnvalue
    End Function
    Public Function Fetchup(ByVal company As String, ByVal item As String) As Double
        Dim returnvalue As Double
        Dim cmd As New SqlCommand("Select up from Itemmaster  where company=@company and item=@item  and status=0", sqlcon)
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 200).Value = company
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 200).Value = item
        Dim rdr As SqlDataReader
        If sqlcon.State = ConnectionState.Closed Then sqlcon.Open()
        rdr = cmd.ExecuteReader
        While rdr.Read
            returnvalue = rdr.Item(0)
        End While
        rdr.Close()
        sqlcon.Close()

        Return returnvalue
    End Function
    ''' <summary>
    ''' Same query as Fetchup but on dupcon. On a SqlException it returns the user to login and the
    ''' function ends without a Return, giving 0.
    ''' </summary>
    Public Function Fetchupdulicate(ByVal company As String, ByVal item As String) As Double
        Dim returnvalue As Double
        Try
            Dim cmd As New SqlCommand("Select up from Itemmaster  where company=@company and item=@item  and status=0", dupcon)
            cmd.Parameters.Add("@company", SqlDbType.VarChar, 200).Value = company
            cmd.Parameters.Add("@item", SqlDbType.VarChar, 200).Value = item
            Dim rdr As SqlDataReader
            If dupcon.State = ConnectionState.Closed Then dupcon.Open()
            rdr = cmd.ExecuteReader
            While rdr.Read
                returnvalue = rdr.Item(0)
            End While
            rdr.Close()
            dupcon.Close()
            Return returnvalue

        Catch ex As SqlException
            UniversalMaster.MenuStrip.Enabled = False
            Me.Close()
            login.Show()
            login.Txt_pwd.Text = ""
            login.Txt_user.Text = ""
            login.Focus()
            login.Txt_user.Focus()
        End Try


    End Function
    ''' <summary>
    ''' Returns itemcode from dupcon, or an empty string when no row matches or the query fails.
    ''' </summary>
    Public Function Fetchicodedulicate(ByVal company As String, ByVal item As String) As String
        Dim returnstring As String = ""
        Try
            Dim cmd As New SqlCommand("Select itemcode from Itemmaster  where company=@company and item=@item  and status=0", dupcon)
            cmd.Parameters.Add("@company", SqlDbType.VarChar, 200).Value = company
            cmd.Parameters.Add("@item", SqlDbType.VarChar, 200).Value = item
            Dim rdr As SqlDataReader
            If dupcon.State = ConnectionState.Closed Then dupcon.Open()
            rdr = cmd.ExecuteReader
            While rdr.Read
                returnstring = rdr.Item(0)
            End While
            rdr.Close()
            dupcon.Close()


        Catch ex As SqlException
            UniversalMaster.MenuStrip.Enabled = False
            Me.Close()
            login.Show()
            login.Txt_pwd.Text = ""
            login.Txt_user.Text = ""
            login.Focus()
            login.Txt_user.Focus()
        End Try
        Return returnstring
    End Function
    ''' <summary>
    ''' End terminates the whole application at once, without the usual form closing sequence.
    ''' </summary>
    Private Sub Label9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label9.Click
        End
    End Sub

    ''' <summary>
    ''' Selecting this option makes txtPAmt the editable payment field and disables and blanks the
    ''' txtcamt and bank-related controls.
    ''' </summary>
    Private Sub rb1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb1.CheckedChanged
        If rb1.Checked = True Then
            ' When flag is 0, the paid and freight amounts are reset to 0.
            If flag = 0 Then
                txtPAmt.Text = 0
                txtfright.Text = 0
            End If

            cbobank.Text = ""
            txtcno.Clear()
            txtcamt.Clear()
            txtcno.Text = "nill"

            cbobank.Text = ""
            cbobranch.Text = ""
            cboaccno.Text = ""
            txtcno.Enabled = False
            txtPAmt.ReadOnly = False
            cbobank.Enabled = False
            txtcamt.Text = 0
            txtcamt.Enabled = False
            txtdis.Focus()
            txtfright.Text = 0
            rb5.Checked = False
            rb6.Checked = False
            ExpandablePanel1.Expanded = False
            ExpandablePanel1.Enabled = False
            ' Balance = old balance + net + cess + tax - txtbillamt, computed before the
            ' cash-in-hand check.
            txtBAmt.Text = Format(Val(txtoldbalance.Text) + Val(txtnetvalue.Text) + Val(txtcess.Text) + Val(txttax.Text) - Val(txtbillamt.Text), FormatStr)
            cbobank.Enabled = False
            cbobranch.Enabled = False
            cboaccno.Enabled = False
            dtpcdate.Enabled = False
            txtPAmt.Text = ""
            Dim cashstatusadheck As Integer = cashstatuscheck(com.fetch_company())
            ' With a zero status, payment entry is blocked and Exit Sub skips the round-off reset
            ' and changesforRounding below.
            If cashstatusadheck = 0 Then
                MsgBox("Please enter the cashinhand amount", MsgBoxStyle.Information, "cash in hand entry")
                txtPAmt.Enabled = False
                Exit Sub

            Else
                Dim dt As New DataTable

                dt = getcashinhand(com.fetch_company())

                ' Shows the first column of the first row from getcashinhand, rounded to a whole
                ' number.
                txtcashbal.Text = Math.Round(dt.Rows(0)(0))
                txtPAmt.Enabled = True
            End If
        End If
        txtroundoff.Text = ""
        changesforRounding()
    End Sub

    ''' <summary>
    ''' Selecting this option enables the bank, cheque number and date controls, and makes txtPAmt
    ''' read-only at 0 so payment goes into txtcamt.
    ''' </summary>
    Private Sub rb2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb2.CheckedChanged
        If rb2.Checked = True Then
            cbobank.Enabled = True
            If flag = 0 Then
                txtcno.Text = ""
                cbobank.Text = ""
                cbobranch.Text = ""
                cboaccno.Text = ""

                txtPAmt.Text = 0
                txtfright.Text = 0
            End If

            txtcno.Enabled = True
            txtcamt.Enabled = True
            ' Setting txtPAmt again fires its TextChanged handler, so the balance is written once
            ' more before the full formula below.
            txtPAmt.Text = 0
            txtPAmt.ReadOnly = True
            txtcamt.Clear()
            cbobank.Text = ""
            cbobank.Focus()
            rb5.Checked = False
            rb6.Checked = False
            ExpandablePanel1.Expanded = False
            ExpandablePanel1.Enabled = False
            txtBAmt.Text = Format(Val(txtoldbalance.Text) + Val(txtnetvalue.Text) + Val(txtcess.Text) + Val(txttax.Text) - Val(txtbillamt.Text), FormatStr)
            dtpcdate.Enabled = True
            loadbankname_dupe()
            txtfright.Text = 0
        End If
        txtroundoff.Text = ""
        changesforRounding()
    End Sub

    ''' <summary>
    ''' Blanks the cheque fields and moves focus to txtcamt. Unlike the other two options, it leaves
    ''' txtPAmt's read-only state alone and does not call changesforRounding.
    ''' </summary>
    Private Sub rb3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb3.CheckedChanged
        If rb3.Checked = True Then
            txtcno.Clear()
            cbobank.Text = ""
            txtcamt.Clear()
            txtcno.Text = "nill"

            txtcno.Enabled = False
            txtcamt.Clear()
            txtcamt.Focus()


            txtBAmt.Text = Format(Val(txtoldbalance.Text) + Val(txtnetvalue.Text) + Val(txtcess.Text) + Val(txttax.Text) - Val(txtbillamt.Text), FormatStr)
        End If
    End Sub

    Private Sub txtPAmt_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim dtwcid As New DataTable
            dtwcid = op.selecttype(com.fetch_company)
            ' When that settings column is not "NO", the round-off amount is included. The sum is
            ' then converted to a whole number before the payments are taken off.
            If dtwcid.Rows(0)(22) <> "NO" Then
                ' Converting the formatted text to Integer rounds it: old balance 100, total
                ' 1234.4 and round-off 0.6 give 1335, and paying 335 leaves 1000.
                Dim newinttrounded As Integer = Format(Math.Round(Val(txtoldbalance.Text.Trim) + Val(txtTAmt.Text.Trim) + Val(txtroundoff.Text.Trim), 3), FormatStr)
                txtBAmt.Text = Format(Math.Round(newinttrounded - ((Val(txtcamt.Text.Trim)) + (Val(txtPAmt.Text.Trim))), 3), FormatStr)
            Else
                Dim newinttrounded As Integer = Format(Math.Round(Val(txtoldbalance.Text.Trim) + Val(txtTAmt.Text.Trim), 2), FormatStr)
                ' Here the balance is computed directly from the unrounded sum, to 2 decimal
                ' places. Any exception, including a missing settings row, leaves txtBAmt
                ' unchanged.
                txtBAmt.Text = Format(Math.Round(Val(Val(txtoldbalance.Text.Trim) + Val(txtTAmt.Text.Trim)) - ((Val(txtcamt.Text.Trim)) + (Val(txtPAmt.Text.Trim))), 2), FormatStr)
            End If
        Catch ex As Exception

        End Try
    End Sub
End Class
