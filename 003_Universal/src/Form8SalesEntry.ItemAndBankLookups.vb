' Supplies the sales entry form with item, batch, tax and bank lookups against SQL Server, along
' with the handlers that switch its invoice series and payment modes. Each lookup binds its inputs
' as parameters and opens the chosen shared connection (sqlcon or dupcon) only when it is closed.
' It then reads the rows and closes that connection before returning, so a caller must not expect
' the connection to stay open afterwards. The item lists are "item,subcategory,company" strings
' that differ in whether they come from itemmaster or StockReport and whether they require
' positive stock. Bank selection cascades from bank names to branches to account numbers, and the
' balance box is cleared at each step until getbal fills it.
Imports System.Data.SqlClient

Partial Public Class Form8SalesEntry
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns the ItemCode of the active item that matches both company and item name. The loop
    ''' overwrites the result on each row, so if there are duplicates the last row read wins. With
    ''' no match the function returns Nothing, the default for an unassigned String result. The
    ''' shared connection is closed on exit even if it was already open on entry.
    ''' </summary>
    Public Function fetch_itemcode(ByVal company As String, ByVal item As String) As String
        Dim cmd As New SqlCommand("select ItemCode from itemmaster where company=@company and item=@item and status=0", con.sqlcon)

        cmd.Parameters.Add("@company", SqlDbType.VarChar, 300).Value = company
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 300).Value = item
        Dim scoderdr As SqlDataReader
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        scoderdr = cmd.ExecuteReader()
        While scoderdr.Read()
            fetch_itemcode = scoderdr.Item(0)
        End While
        scoderdr.Close()
        con.sqlcon.Close()
    End Function
    ''' <summary>
    ''' Returns barcode1 of the active item with the given item code, using the dupcon connection.
    ''' As in fetch_itemcode, the last row read wins and no row yields Nothing.
    ''' </summary>
    Public Function fetch_barcode(ByVal company As String, ByVal item As String, ByVal subcat As String, ByVal itemcode As String) As String
        Dim cmd As New SqlCommand("select barcode1 from itemmaster where itemcode=@itemcode and  status=0 ", con.dupcon)
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 300).Value = company
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 300).Value = item
        cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 400).Value = subcat
        cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 100).Value = itemcode

        Dim scoderdr As SqlDataReader
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        scoderdr = cmd.ExecuteReader()
        While scoderdr.Read()
            fetch_barcode = scoderdr.Item(0)
        End While
        scoderdr.Close()
        con.dupcon.Close()
    End Function
    ''' <summary>
    ''' Collects every batch code in StockReport for the item code with status 0, in the order the
    ''' server returns them, including batches whose quantity is zero or negative. An empty list,
    ''' not Nothing, means no batch exists.
    ''' </summary>
    Public Function fetch_Bcode_org(ByVal company As String, ByVal item As String, ByVal itemcode As String) As ArrayList
        Dim arr As New ArrayList
        Dim cmd As New SqlCommand("select batchcode from StockReport where itemcode=@itemcode and status=0", con.sqlcon)

        cmd.Parameters.Add("@company", SqlDbType.VarChar, 300).Value = company
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 300).Value = item
        cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 300).Value = itemcode
        Dim scoderdr As SqlDataReader
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        scoderdr = cmd.ExecuteReader()
        While scoderdr.Read()
            arr.Add(scoderdr.Item(0))
        End While
        scoderdr.Close()
        con.sqlcon.Close()
        Return arr

    End Function
    ''' <summary>
    ''' Builds the list of in-stock items. Each entry is one distinct "item,subcategory,company"
    ''' string from StockReport rows with status 0 and qty above zero; item Soap in subcategory Bath
    ''' under company C gives "Soap,Bath,C". Qty is cast to money, so every row's qty must convert
    ''' or the query fails. If a field itself contains a comma, splitting the entry on commas yields
    ''' more than three parts.
    ''' </summary>
    Public Function fetchTotItem(Optional ByVal item As String = "") As ArrayList
        Dim arr As New ArrayList
        Dim cmd As New SqlCommand("select distinct item+','+subcategory+','+company as item from StockReport where  status=0 and cast(qty as money)>0   ORDER BY Item", con.dupcon)
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 300).Value = " '% item %'"
        Dim scoderdr As SqlDataReader
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        scoderdr = cmd.ExecuteReader()
        While scoderdr.Read()
            arr.Add(scoderdr.Item(0))
        End While
        scoderdr.Close()
        con.dupcon.Close()
        Return arr
    End Function
    ''' <summary>
    ''' Gives the same in-stock list as fetchTotItem, narrowed by a substring match on the item
    ''' column and returned as an AutoCompleteStringCollection for a text box. The input is wrapped
    ''' in percent signs, so "oa" becomes "%oa%" and matches "Soap". The default empty string gives
    ''' "%%", which matches every row. A percent sign or underscore typed by the user acts as a LIKE
    ''' wildcard.
    ''' </summary>
    Public Function fetchTotItemAUTOCOMPLETE(Optional ByVal item As String = "") As AutoCompleteStringCollection
        Dim arr As New AutoCompleteStringCollection
        Dim cmd As New SqlCommand("select distinct item+','+subcategory+','+company as item from StockReport where  status=0 and cast(qty as money)>0 and item like @item  ORDER BY Item", con.dupcon)
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 300).Value = "%" & item & "%"
        Dim scoderdr As SqlDataReader
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        scoderdr = cmd.ExecuteReader()
        While scoderdr.Read()
            arr.Add(scoderdr.Item(0))
        End While
        scoderdr.Close()
        con.dupcon.Close()
        Return arr
    End Function

    ''' <summary>
    ''' Lists every active item from itemmaster in the same comma-joined form with no stock check,
    ''' so it includes items never stocked or already sold out.
    ''' </summary>
    Public Function fetchTotItem_tmr() As ArrayList
        Dim arr As New ArrayList
        Dim cmd As New SqlCommand("select distinct item+','+subcategory+','+company as item from itemmaster where  status=0 ORDER BY Item", con.dupcon)

        Dim scoderdr As SqlDataReader
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        scoderdr = cmd.ExecuteReader()
        While scoderdr.Read()
            arr.Add(scoderdr.Item(0))
        End While
        scoderdr.Close()
        con.dupcon.Close()
        Return arr
    End Function
    ''' <summary>
    ''' Works like fetchTotItem but reads StockReport without the qty filter, so items whose stock
    ''' has run down to zero still appear.
    ''' </summary>
    Public Function fetchTotItem_mod() As ArrayList
        Dim arr As New ArrayList
        Dim cmd As New SqlCommand("select distinct item+','+subcategory+','+company as item from StockReport where  status=0  ORDER BY Item", con.dupcon)

        Dim scoderdr As SqlDataReader
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        scoderdr = cmd.ExecuteReader()
        While scoderdr.Read()
            arr.Add(scoderdr.Item(0))
        End While
        scoderdr.Close()
        con.dupcon.Close()
        Return arr
    End Function
    ''' <summary>
    ''' Returns the batch codes that still hold stock (qty above zero) for the exact company, item
    ''' and subcategory triple. Duplicates are not removed, so a batch recorded on several
    ''' StockReport rows appears once per row.
    ''' </summary>
    Public Function fetch_Bcode_dup(ByVal company As String, ByVal item As String, ByVal subcategory As String, ByVal itemcode As String) As ArrayList
        Dim arr As New ArrayList
        Dim cmd As New SqlCommand("select (batchcode) from StockReport where status=0 and cast(qty as money)>0 and company=@company and item=@item and subcategory=@subcategory", con.dupcon)

        cmd.Parameters.Add("@company", SqlDbType.VarChar, 300).Value = company
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 300).Value = item
        cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 300).Value = subcategory
        cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 100).Value = itemcode

        Dim scoderdr As SqlDataReader
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        scoderdr = cmd.ExecuteReader()
        While scoderdr.Read()
            arr.Add(scoderdr.Item(0))
        End While
        scoderdr.Close()
        con.dupcon.Close()
        Return arr
    End Function
    ''' <summary>
    ''' Returns a table of ItemCode, CGST and SGST for active items matching company, item and
    ''' subcategory. Fill opens and closes the closed dupcon connection itself. The table can be
    ''' empty or hold several rows, so a caller reading Rows(0) needs at least one match.
    ''' </summary>
    Public Function fetch_gst(ByVal company As String, ByVal item As String, ByVal subcategory As String) As DataTable
        Dim da As New SqlDataAdapter("select ItemCode,CGST,SGST from ITEMMASTER where company=@company and item=@item and status=0 and subcategory=@subcategory", con.dupcon)

        da.SelectCommand.Parameters.Add("@company", SqlDbType.VarChar, 300).Value = company
        da.SelectCommand.Parameters.Add("@item", SqlDbType.VarChar, 300).Value = item
        da.SelectCommand.Parameters.Add("@subcategory", SqlDbType.VarChar, 300).Value = subcategory
        Dim dt As New DataTable
        da.Fill(dt)
        Return dt
    End Function
    ''' <summary>
    ''' Performs the same lookup as fetch_Bcode_dup without the qty condition, so exhausted batches
    ''' are returned too.
    ''' </summary>
    Public Function fetch_Bcode_dup1(ByVal company As String, ByVal item As String, ByVal subcategory As String, ByVal itemcode As String) As ArrayList
        Dim arr As New ArrayList
        Dim cmd As New SqlCommand("select (batchcode) from StockReport where  status=0  and company=@company and item=@item and subcategory=@subcategory", con.dupcon)

        cmd.Parameters.Add("@company", SqlDbType.VarChar, 300).Value = company
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 300).Value = item
        cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 300).Value = subcategory
        cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 100).Value = itemcode

        Dim scoderdr As SqlDataReader
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        scoderdr = cmd.ExecuteReader()
        While scoderdr.Read()
            arr.Add(scoderdr.Item(0))
        End While
        scoderdr.Close()
        con.dupcon.Close()
        Return arr
    End Function
    ''' <summary>
    ''' Returns every active batch code across all items and companies, one entry per StockReport
    ''' row.
    ''' </summary>
    Public Function fetch_Bcode_dup1_tmr() As ArrayList
        Dim arr As New ArrayList
        Dim cmd As New SqlCommand("select (batchcode) from StockReport where  status=0", con.dupcon)


        Dim scoderdr As SqlDataReader
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        scoderdr = cmd.ExecuteReader()
        While scoderdr.Read()
            arr.Add(scoderdr.Item(0))
        End While
        scoderdr.Close()
        con.dupcon.Close()
        Return arr
    End Function
    ''' <summary>
    ''' When the first invoice option becomes checked, this resets the form, shows the next invoice
    ''' number pair from fetchinvoice8d and fetchinno8d, and sets up the discount controls. The
    ''' handler also fires when the option is unchecked, and the Checked test skips that case.
    ''' </summary>
    Private Sub rbopt1_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbopt1.CheckedChanged
        If rbopt1.Checked = True Then
            clear()
            txtQty.Enabled = True
            btnAdd.Enabled = True


            txtInvoiceNo.Text = op.fetchinvoice8d
            lblno.Text = op.fetchinno8d

            txtTo.Focus()
            Dim dt As New DataTable
            ' The third column (index 2) of the first row decides the discount mode for this
            ' option. The table must contain at least one row, or Rows(0) throws.
            dt = op.selecttype(com.fetch_company)
            ' Itemwise leaves only the per-item discount editable. Otherwise chkdis chooses a
            ' whole-bill percentage (unchecked) or a fixed amount (checked), and the per-item
            ' discount is reset to 0 and locked.
            If dt.Rows(0).Item(2) = "Itemwise" Then
                txtItemdis.Enabled = True
                txtdis.Enabled = False
                txtDisPer.Enabled = False
                If Not chkdis.Checked Then
                    lblDisc.Text = "Dis%"
                End If
            Else
                If Not chkdis.Checked Then
                    txtDisPer.Enabled = True
                    txtdis.Enabled = False
                    lblDisc.Text = "Dis%"
                Else
                    txtDisPer.Enabled = False
                    txtdis.Enabled = True
                End If

                txtItemdis.Text = 0
                txtItemdis.Enabled = False
            End If
            ' Sets the customer and address to Petty Sales, after which the check below moves
            ' focus on from the customer box to the company box.
            txtTo.Text = "Petty Sales"
            txtaddress.Text = "Petty Sales"
            If UCase(txtTo.Text.Trim) = "PETTY SALES" Then
                cbocompany.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Mirrors rbopt1_CheckedChanged_1 for the second invoice series (fetchinvoice8b and
    ''' fetchinno8b), but reads the discount mode from the fourth column (index 3).
    ''' </summary>
    Private Sub rbopt2_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbopt2.CheckedChanged
        If rbopt2.Checked = True Then
            clear()
            txtQty.Enabled = True
            btnAdd.Enabled = True

            txtInvoiceNo.Text = op.fetchinvoice8b
            lblno.Text = op.fetchinno8b

            txtTo.Focus()
            Dim dt As New DataTable
            dt = op.selecttype(com.fetch_company)
            ' Both discount boxes start disabled, and the branch below re-enables the one that
            ' applies.
            txtItemdis.Enabled = False
            txtdis.Enabled = False
            If dt.Rows(0).Item(3) = "Itemwise" Then
                txtItemdis.Enabled = True
                txtdis.Enabled = False
                txtDisPer.Enabled = False
                If Not chkdis.Checked Then
                    lblDisc.Text = "Dis%"
                End If
            Else
                If Not chkdis.Checked Then
                    txtDisPer.Enabled = True
                    txtdis.Enabled = False
                    lblDisc.Text = "Dis%"
                Else
                    txtDisPer.Enabled = False
                    txtdis.Enabled = True
                End If
                txtItemdis.Text = 0
                txtItemdis.Enabled = False
            End If
            txtTo.Text = "Petty Sales"
            txtaddress.Text = "Petty Sales"
            If UCase(txtTo.Text.Trim) = "PETTY SALES" Then
                cbocompany.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Enter moves to the cheque number when that box is enabled and otherwise goes straight to the
    ''' amount. Escape uses the same test to return to rb2 or rb1.
    ''' </summary>
    Private Sub txtbank_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            If txtcno.Enabled = True Then
                txtcno.Focus()
            Else
                txtcamt.Focus()
            End If
        End If
        If e.KeyCode = Keys.Escape Then
            If txtcno.Enabled = True Then
                rb2.Focus()
            Else
                rb1.Focus()
            End If
        End If
    End Sub

    Private Sub Label18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label18.Click

    End Sub

    ''' <summary>
    ''' Enter on rb3 unlocks the bank list and moves focus into it.
    ''' </summary>
    Private Sub rb3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rb3.KeyDown
        If e.KeyCode = Keys.Enter Then
            cbobank.Enabled = True
            cbobank.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Runs both when rb4 is checked and when it is unchecked. Setting rb5 here raises
    ''' rb5_CheckedChanged if rb5 was not already checked, and that handler enables the bank fields
    ''' and loads bank names. The amounts are then zeroed, and cash received stays disabled while
    ''' rb2 or rb3 is selected.
    ''' </summary>
    Private Sub rb4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb4.CheckedChanged
        CHKUPI.Visible = False
        CHKUPI.Checked = False
        txtPAmt.ReadOnly = False
        ExpandablePanel1.Enabled = True
        ExpandablePanel1.Expanded = True
        rb5.Checked = True
        txtroundoff.Text = 0
        txtPAmt.Text = 0
        txtcamt.Text = 0
        If rb2.Checked Or rb3.Checked Then
            txtCashreceived.Enabled = False
        Else
            txtCashreceived.Enabled = True
        End If


    End Sub

    ''' <summary>
    ''' With rb4 on, checking rb5 opens the bank, cheque number, date and amount fields and loads
    ''' bank names. When rb5 loses its check, the bank and cheque number are disabled but the amount
    ''' stays editable. In every branch the totals are zeroed and cash received follows rb2 and rb3.
    ''' </summary>
    Private Sub rb5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb5.CheckedChanged
        If rb4.Checked = True Then
            If rb5.Checked = True Then
                cbobank.Enabled = True
                txtcno.Enabled = True
                cbobank.Enabled = True
                txtcamt.Enabled = True
                ' Loading bank names rebinds cbobank. That can raise its SelectedIndexChanged and
                ' cascade through branch and account loading before focus moves.
                loadbankname()
                cbobank.Focus()
                dtpcdate.Enabled = True
                txtfright.Text = 0
                txtCashreceived.Text = 0
                txtChange.Text = 0
                txtCashreceived.Enabled = True

            Else
                cbobank.Enabled = False
                txtcno.Enabled = False
                txtcamt.Enabled = True
            End If
        Else

        End If
        txtroundoff.Text = 0
        txtPAmt.Text = 0
        txtcamt.Text = 0
        If rb2.Checked Or rb3.Checked Then
            txtCashreceived.Enabled = False
            txtCashreceived.ReadOnly = True
        Else
            txtCashreceived.Enabled = True
            txtCashreceived.ReadOnly = False
        End If
    End Sub

    ''' <summary>
    ''' Counterpart of rb5_CheckedChanged for rb6. The bank and amount are editable, but the cheque
    ''' number is fixed to "nill" and disabled, and so is the date. When rb6 loses its check, the
    ''' bank, cheque number and amount are all disabled, whereas rb5 keeps the amount open.
    ''' </summary>
    Private Sub rb6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb6.CheckedChanged
        If rb4.Checked = True Then
            If rb6.Checked = True Then
                cbobank.Enabled = True
                cbobank.Enabled = True
                txtcno.Enabled = False
                txtcno.Text = "nill"
                dtpcdate.Enabled = False
                txtfright.Text = 0
                txtcamt.Enabled = True
                loadbankname()
                cbobank.Focus()
                txtCashreceived.Text = 0
                txtChange.Text = 0
                txtCashreceived.Enabled = True
            Else
                cbobank.Enabled = False
                txtcno.Enabled = False
                txtcamt.Enabled = False
            End If
        Else

        End If
        txtroundoff.Text = 0
        txtPAmt.Text = 0
        txtcamt.Text = 0
        If rb2.Checked Or rb3.Checked Then
            txtCashreceived.Enabled = False
            txtCashreceived.ReadOnly = True
        Else
            txtCashreceived.Enabled = True
            txtCashreceived.ReadOnly = False
        End If
    End Sub

    ''' <summary>
    ''' Returns the distinct active bank names as a one-column table whose column, bname, is the one
    ''' loadbankname binds to.
    ''' </summary>
    Public Function getbankname1() As DataTable
        Dim dt As New DataTable
        Dim da As New SqlDataAdapter("select distinct(bname) from bankcreation where status=0", con.sqlcon)
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        ' The connection is already open here, so Fill leaves it open and the explicit Close below
        ' is what releases it.
        da.Fill(dt)
        con.sqlcon.Close()
        Return dt
    End Function
    ''' <summary>
    ''' DisplayMember and ValueMember are set before DataSource so that the combo shows bank names
    ''' from the first binding.
    ''' </summary>
    Public Sub loadbankname()
        Dim dt As New DataTable
        dt = getbankname1()
        cbobank.DisplayMember = "bname"
        cbobank.ValueMember = "bname"
        cbobank.DataSource = dt
    End Sub
    ''' <summary>
    ''' Returns the distinct active branch places for one bank name. An unknown or empty name yields
    ''' an empty table.
    ''' </summary>
    Public Function getbranch(ByVal bname As String) As DataTable
        Dim dt As New DataTable
        Dim da As New SqlDataAdapter("select distinct(place) from bankcreation where bname=@bname and status=0", con.sqlcon)
        da.SelectCommand.Parameters.Add("@bname", SqlDbType.VarChar, 500).Value = bname
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        da.Fill(dt)
        con.sqlcon.Close()
        Return dt
    End Function
    ''' <summary>
    ''' Refills the branch list from the bank currently shown in cbobank. Selecting the first entry
    ''' raises cbobranch_SelectedIndexChanged, which loads the accounts for that branch. With no
    ''' branches, nothing is selected.
    ''' </summary>
    Public Sub loadbranch()
        Dim dt As New DataTable
        dt = getbranch(cbobank.Text)
        cbobranch.Items.Clear()
        For i As Integer = 0 To dt.Rows.Count - 1
            cbobranch.Items.Add(dt.Rows(i)(0))
        Next
        If dt.Rows.Count > 0 Then
            cbobranch.SelectedIndex = 0
        End If
    End Sub
    ''' <summary>
    ''' Returns the distinct active account numbers for one bank and branch pair.
    ''' </summary>
    Public Function getaccno(ByVal bname As String, ByVal place As String) As DataTable
        Dim dt As New DataTable
        Dim da As New SqlDataAdapter("select distinct(accno) from bankcreation where bname=@bname and place=@place and status=0", con.sqlcon)
        da.SelectCommand.Parameters.Add("@bname", SqlDbType.VarChar, 500).Value = bname
        da.SelectCommand.Parameters.Add("@place", SqlDbType.VarChar, 500).Value = place
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        da.Fill(dt)
        con.sqlcon.Close()
        Return dt
    End Function
    ''' <summary>
    ''' Refills the account list for the bank and branch shown and selects the first account. That
    ''' raises cboaccno_SelectedIndexChanged, which clears the balance box.
    ''' </summary>
    Public Sub loadaccno()
        Dim dt As New DataTable
        dt = getaccno(cbobank.Text, cbobranch.Text)
        cboaccno.Items.Clear()
        For i As Integer = 0 To dt.Rows.Count - 1
            cboaccno.Items.Add(dt.Rows(i)(0))
        Next
        If dt.Rows.Count > 0 Then
            cboaccno.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Changing bank clears the balance and branch text before reloading branches, so no value from
    ''' the previous bank stays visible.
    ''' </summary>
    Private Sub cbobank_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbobank.SelectedIndexChanged
        txtcbal.Text = ""
        cbobranch.Enabled = True
        cbobranch.Text = ""
        loadbranch()
    End Sub

    ''' <summary>
    ''' Loads the accounts for the new branch, then calls the account box's Leave handler directly
    ''' so that it runs with the first account already selected.
    ''' </summary>
    Private Sub cbobranch_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbobranch.SelectedIndexChanged
        txtcbal.Text = ""
        cboaccno.Text = ""
        cboaccno.Enabled = True
        loadaccno()
        cboaccno_Leave(sender, e)
    End Sub

    ''' <summary>
    ''' A newly chosen account makes the shown balance stale until getbal runs again.
    ''' </summary>
    Private Sub cboaccno_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboaccno.SelectedIndexChanged
        txtcbal.Text = ""
        txtcbal.Text = ""
    End Sub
    ''' <summary>
    ''' Looks up camt in the balance table for one bank, branch and account. It writes the first
    ''' row's value, rounded to two places, into txtcbal (1234.567 shows as 1234.57) and also
    ''' returns the table. At least one row is required; with none, Rows(0) throws before anything
    ''' is shown.
    ''' </summary>
    Public Function getbal(ByVal bname As String, ByVal place As String, ByVal accno As String) As DataTable
        Dim dt As New DataTable
        Dim da As New SqlDataAdapter("select camt from balance  where bname=@bname and place=@place and accno=@accno  ", con.sqlcon)
        da.SelectCommand.Parameters.Add("@bname", SqlDbType.VarChar, 500).Value = bname
        da.SelectCommand.Parameters.Add("@place", SqlDbType.VarChar, 500).Value = place
        da.SelectCommand.Parameters.Add("@accno", SqlDbType.VarChar, 500).Value = accno

        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If
        da.Fill(dt)
        con.sqlcon.Close()
        txtcbal.Text = Math.Round(dt.Rows(0)(0), 2)
        Return dt

    End Function

    ''' <summary>
    ''' Enter moves on to the paid amount, and Escape goes back to the discount amount box.
    ''' </summary>
    Private Sub txtfright_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtfright.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtPAmt.Focus()
        End If
        If e.KeyCode = Keys.Escape Then
            txtdis.Focus()
        End If
    End Sub

End Class
