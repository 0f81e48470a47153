' Builds a thermal-print estimate for the current bill and turns a combined item search entry into
' item code, unit and barcode choices. The print handler empties the thermalprint table, writes
' one row per filled grid line with running GST breakdown text, and then prints directly or shows
' the preview form. The search combo splits its text into item, subcategory and company, looks up
' the item code through one of two identical queries, and then fills the barcode combo. Leaving
' the combo runs the selection handler and then the barcode handler, so typed text is processed
' even without a list pick.
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports Microsoft.VisualBasic.PowerPacks.Printing.Compatibility.VB6
Partial Public Class Form8SalesEntry
    Inherits System.Windows.Forms.Form

    ''find company-incompany-itemname-subcat
    '' state form printing 
    ''' <summary>
    ''' Loads the thermalprint table with one row per grid line of the current bill, then prints it
    ''' directly or opens the preview, depending on the company settings.
    ''' </summary>
    Private Sub btnThEstPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnThEstPrint.Click
        ' Turning on the new-row placeholder makes the grid always end with one empty row, which
        ' is why the loop below stops at Count - 2. For example, three bill lines give Count 4 and
        ' k runs 0 to 2.
        dgviewitem.AllowUserToAddRows = True
        Dim formtype As String
        If rbopt1.Checked = True Then
            formtype = "FORM 8D"
        ElseIf rbopt2.Checked = True Then
            formtype = "FORM 8B"
        ElseIf rbopt3.Checked = True Then
            formtype = "FORM 8"
        Else
            formtype = "FORM H"
        End If
        ' The table is emptied on every print, so it only ever holds the rows of the bill being
        ' printed now.
        Dim cmd7 As New SqlCommand("truncate table thermalprint", con.dupcon)
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim i7 As Integer
        Dim i As Integer
        ' For a TRUNCATE, ExecuteNonQuery returns -1 because no row count applies, and the insert
        ' loop runs only on that value.
        i7 = cmd7.ExecuteNonQuery
        con.dupcon.Close()
        Dim dttype As New DataTable
        dttype = op.selecttype(com.fetch_company)
        Dim compname As String
        ' Column 15 of the company settings row decides whether the company name goes on the
        ' printout or a dash is printed instead.
        If dttype.Rows(0)(15) = "WITHCOMPANY" Then
            compname = com.fetch_company
        Else
            compname = "-"
        End If
        Dim taxindc2 As Double = 0
        Dim state1 As String
        Dim cgst1, sgst1 As String
        Dim cgst, cgst6, cgst9, cgst14, sgst, sgst6, sgst9, sgst14 As Double
        If i7 = -1 Then
            ' The bill is intra-state when the selected state, trimmed and upper-cased, equals the
            ' form's state value. Otherwise it is labelled IGST and gets no SGST line.
            If cmbstate.Text.Trim.ToUpper = state Then
                state1 = "Intra State"
            Else
                state1 = "Inter State"
            End If
            If state1 = "Inter State" Then
                cgst1 = "IGST"
            Else
                cgst1 = "CGST"
                sgst1 = "SGST"
            End If

            For k = 0 To dgviewitem.Rows.Count - 2
                Dim cmd As New SqlCommand("insert into thermalprint(billdate,billno,name,item,qty,rate,total,billtotal,taxamt,discount,formtype,mrp,tax,company,subcategory,cgstamt,sgstamt,cgsttot,sgsttot,GSTno,pcs)values(@billdate,@billno,@name,@item,@qty,@rate,@total,@billtotal,@taxamt,@discount,@formtype,@mrp,@tax,@company,@subcategory,@cgstamt,@sgstamt,@cgsttot,@sgsttot,@GSTno,@pcs)", con.dupcon)
                cmd.Parameters.Add("@billdate", SqlDbType.DateTime, 8).Value = dtpdate.Value.ToShortDateString
                ' Remove(0, 1) drops the first character of the invoice number, so an empty
                ' invoice box throws here.
                cmd.Parameters.Add("@billno", SqlDbType.VarChar, 500).Value = txtInvoiceNo.Text.Trim.ToUpper.Remove(0, 1)
                cmd.Parameters.Add("@name", SqlDbType.VarChar, 500).Value = txtTo.Text.Trim.ToUpper
                cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = compname
                cmd.Parameters.Add("@formtype", SqlDbType.VarChar, 500).Value = formtype
                cmd.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(k).Cells("colItem").Value
                cmd.Parameters.Add("@qty", SqlDbType.Float, 8).Value = dgviewitem.Rows(k).Cells("colQuantity").Value
                cmd.Parameters.Add("@tax", SqlDbType.Float, 8).Value = dgviewitem.Rows(k).Cells("colTaxP").Value
                cmd.Parameters.Add("@rate", SqlDbType.Money, 8).Value = dgviewitem.Rows(k).Cells("colUp").Value
                cmd.Parameters.Add("@mrp", SqlDbType.Money, 8).Value = dgviewitem.Rows(k).Cells("colmrp").Value
                cmd.Parameters.Add("@total", SqlDbType.Money, 8).Value = dgviewitem.Rows(k).Cells("colTotal").Value
                cmd.Parameters.Add("@billtotal", SqlDbType.Money, 8).Value = txtGrandTotal.Text.Trim
                ' Stored as "item(subcategory)", for example "SOAP(SMALL)".
                cmd.Parameters.Add("@subcategory", SqlDbType.VarChar, 100).Value = dgviewitem.Rows(k).Cells("colItem").Value & "(" & dgviewitem.Rows(k).Cells("colsubcategory").Value & ")"
                cmd.Parameters.Add("@taxamt", SqlDbType.Money, 8).Value = txtTotaltax.Text.Trim
                cmd.Parameters.Add("@discount", SqlDbType.Money, 8).Value = txtdis.Text.Trim
                cmd.Parameters.Add("@pcs", SqlDbType.Int, 8).Value = dgviewitem.Rows(k).Cells("colPcs").Value
                Dim gstno2, gstall As String
                gstno2 = txtgst.Text.ToUpper
                If gstno2 <> "" Then
                    gstall = "GST no. " + gstno2 + ", "
                Else
                    gstall = ""
                End If
                ' Produces "GST no. ABC, State: X" when a GST number is entered, or just "State:
                ' X" when it is not.
                gstall = gstall + "State: " + cmbstate.Text

                cmd.Parameters.Add("@GSTno", SqlDbType.VarChar, 250).Value = gstall
                Dim iai As Double = dgviewitem.Rows(k).Cells("colTaxP").Value
                ' The rate totals are declared outside the loop and are never reset, so each row's
                ' breakdown text is cumulative. The last inserted row carries the breakdown for
                ' the whole bill. Only rates 5, 12, 18 and 28 are collected, and any other rate
                ' adds nothing.
                If state1 = "Inter State" Then
                    If iai = 5 Then
                        cgst6 = cgst6 + dgviewitem.Rows(k).Cells(9).Value
                    End If
                    If iai = 12 Then
                        cgst9 = cgst9 + dgviewitem.Rows(k).Cells(9).Value
                    End If
                    If iai = 18 Then
                        cgst = cgst + dgviewitem.Rows(k).Cells(9).Value
                    End If
                    If iai = 28 Then
                        cgst14 = cgst14 + dgviewitem.Rows(k).Cells(9).Value
                    End If
                    ' A zero total is left out of the text. Two 18% lines of 10 and 15 give "IGST
                    ' 18% 10" on the first row and "IGST 18% 25" on the second.
                    cmd.Parameters.Add("@cgstamt", SqlDbType.VarChar, 500).Value = cgst1 & IIf(cgst6 = 0 Or cgst6 = 0, "", " 5% " & cgst6) & IIf(cgst9 = 0 Or cgst9 = 0, "", " 12% " & cgst9) & IIf(cgst = 0 Or cgst = 0, "", " 18% " & cgst) & IIf(cgst14 = 0 Or cgst14 = 0, "", " 28% " & cgst14)
                    cmd.Parameters.Add("@cgsttot", SqlDbType.Money, 8).Value = txtTotaltax.Text.Trim
                    cmd.Parameters.Add("@sgstamt", SqlDbType.VarChar, 500).Value = ""
                    cmd.Parameters.Add("@sgsttot", SqlDbType.Money, 8).Value = 0
                Else
                    ' Intra-state tax is split into the grid's CGST and SGST columns. Each label
                    ' shows half the item rate, so 5 becomes 2.5%, 12 becomes 6%, 18 becomes 9%
                    ' and 28 becomes 14%.
                    If iai = 5 Then
                        cgst6 = cgst6 + dgviewitem.Rows(k).Cells("colcgstamt").Value
                        sgst6 = sgst6 + dgviewitem.Rows(k).Cells("colsgstamt").Value
                    End If
                    If iai = 12 Then
                        cgst9 = cgst9 + dgviewitem.Rows(k).Cells("colcgstamt").Value
                        sgst9 = sgst9 + dgviewitem.Rows(k).Cells("colsgstamt").Value
                    End If
                    If iai = 18 Then
                        cgst = cgst + dgviewitem.Rows(k).Cells("colcgstamt").Value
                        sgst = sgst + dgviewitem.Rows(k).Cells("colsgstamt").Value
                    End If
                    If iai = 28 Then
                        cgst14 = cgst14 + dgviewitem.Rows(k).Cells("colcgstamt").Value
                        sgst14 = sgst14 + dgviewitem.Rows(k).Cells("colsgstamt").Value
                    End If
                    cmd.Parameters.Add("@cgstamt", SqlDbType.VarChar, 500).Value = cgst1 & IIf(cgst6 = 0 Or cgst6 = 0, "", " 2.5% " & cgst6) & IIf(cgst9 = 0 Or cgst9 = 0, "", " 6% " & cgst9) & IIf(cgst = 0 Or cgst = 0, "", " 9% " & cgst) & IIf(cgst14 = 0 Or cgst14 = 0, "", " 14% " & cgst14)
                    ' Val turns a blank or non-numeric total box into 0 instead of throwing.
                    cmd.Parameters.Add("@cgsttot", SqlDbType.Money, 8).Value = Val(txtcgstt.Text.Trim)
                    cmd.Parameters.Add("@sgstamt", SqlDbType.VarChar, 500).Value = sgst1 & IIf(sgst6 = 0 Or sgst6 = 0, "", " 2.5% " & sgst6) & IIf(sgst9 = 0 Or sgst9 = 0, "", " 6% " & sgst9) & IIf(sgst = 0 Or sgst = 0, "", " 9% " & sgst) & IIf(sgst14 = 0 Or sgst14 = 0, "", " 14% " & sgst14)
                    cmd.Parameters.Add("@sgsttot", SqlDbType.Money, 8).Value = Val(txtsgstt.Text.Trim)
                End If
                If con.dupcon.State = ConnectionState.Closed Then
                    con.dupcon.Open()
                End If
                i = cmd.ExecuteNonQuery
                con.dupcon.Close()
            Next
        End If


        '' for thermal print format 
        If i > 0 Then
            If dttype.Rows(0)(0) = "Direct" Then
                printthermalforEst()
            Else
                printTprint.Show()
            End If
        End If
        ' Switches the placeholder row off again so it no longer shows during normal entry.
        dgviewitem.AllowUserToAddRows = False
    End Sub

    Private Sub ComboBoxEx1_KeyDown1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboBoxEx1.KeyDown
        ' Enter moves on to the barcode combo, Escape goes to cboinex, and Ctrl+D jumps to the
        ' discount box.
        If e.KeyCode = Keys.Enter Then
            cbobcode.Focus()
        End If
        If e.KeyCode = Keys.Escape Then
            cboinex.Focus()
        End If
        If e.Control AndAlso e.KeyCode = Keys.D Then
            txtdis.Focus()
        End If

    End Sub

    Private Sub ComboBoxEx1_Leave1(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxEx1.Leave
        ' Both handlers are called here because leaving after typing, without picking from the
        ' list, does not raise SelectedIndexChanged.
        ComboBoxEx1_SelectedIndexChanged1(sender, e)
        cbobcode_SelectedIndexChanged(sender, e)
        cbobcode.Focus()
    End Sub

    Private Sub ComboBoxEx1_SelectedIndexChanged1(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxEx1.SelectedIndexChanged
        Dim intext As String
        intext = ComboBoxEx1.Text
        Dim words() As String
        Dim delimeter As Char = ","
        ' The search text is expected as "item,subcategory,company". Fewer than three parts does
        ' nothing, and any parts after the third are ignored.
        words = intext.Split(delimeter)
        If words.Length >= 3 Then
            com33 = words(2)
            itm33 = words(0)
            subcat33 = words(1)

            ' tmr chooses between the two item code lookups. Both run the same query.
            If tmr.ToUpper() = "NO" Then
                txtitemcode.Text = fetchitemcode(com33, itm33, subcat33)
            Else
                txtitemcode.Text = fetchitemcode_tmr(com33, itm33, subcat33)
            End If

            ' Unchecked shows the sales unit and the quantity box, and checked shows the purchase
            ' unit and the box-count field.
            If chkuom.Checked = False Then
                labelqty.Text = fetch_uom(txtitemcode.Text, "sunit")
                txtbox.Visible = False
                txtQty.Visible = True
            Else
                labelqty.Text = fetch_uom(txtitemcode.Text, "punit")
                txtbox.Visible = True
                txtQty.Visible = False
            End If

            cbocompany.Text = com33
            cboitem.Text = itm33
            cbosubcat.Text = subcat33
            Dim dtout As DataTable
            dtout = New DataTable
            dtout = op.selecttype(com.fetch_company)
            Dim dtbarcode As ArrayList
            dtbarcode = New ArrayList
            ' Column 19 of the settings row chooses the barcode source. When it is "NO", tmr also
            ' picks between the filtered list and the one called with no arguments.
            If dtout.Rows(0)(19) = "NO" Then
                If tmr.ToUpper() = "NO" Then
                    dtbarcode = fetch_Bcode_dup(cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper, cbosubcat.Text.Trim.ToUpper, txtitemcode.Text.Trim)
                Else
                    dtbarcode = fetch_Bcode_dup1_tmr()
                End If
            Else
                dtbarcode = fetch_Bcode_dup1(cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper, cbosubcat.Text.Trim.ToUpper, txtitemcode.Text.Trim)
            End If
            cbobcode.DataSource = dtbarcode
            ' An empty barcode list makes index 0 invalid, and the exception is swallowed so that
            ' nothing is selected.
            Try
                cbobcode.SelectedIndex = 0
            Catch ex As ArgumentOutOfRangeException

            End Try
        End If
    End Sub
    ''' <summary>
    ''' Returns the item code from the first active (status 0) itemmaster row that matches company,
    ''' item and subcategory. If there is no match or the code is NULL, execution falls through and
    ''' the function returns Nothing.
    ''' </summary>
    Function fetchitemcode_tmr(ByVal company As String, ByVal item As String, ByVal subcat As String) As String
        Dim dtitemcode As New DataTable
        Dim adpitemcode As New SqlDataAdapter("select itemcode from itemmaster where company=@company and item=@item and subcategory=@subcategory and status=0 ", con.dupcon)
        adpitemcode.SelectCommand.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
        adpitemcode.SelectCommand.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = item
        adpitemcode.SelectCommand.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = subcat
        adpitemcode.Fill(dtitemcode)
        If dtitemcode.Rows.Count > 0 Then
            If Not IsDBNull(dtitemcode.Rows(0)(0)) Then
                Return dtitemcode.Rows(0)(0)
            End If
        End If

    End Function
   
    ''' <summary>
    ''' Uses the same query and the same rules as fetchitemcode_tmr: the first matching active row
    ''' wins, and no match or a NULL code returns Nothing.
    ''' </summary>
    Function fetchitemcode(ByVal company As String, ByVal item As String, ByVal subcat As String) As String
        Dim dtitemcode As New DataTable
        Dim adpitemcode As New SqlDataAdapter("select itemcode from itemmaster where company=@company and item=@item and subcategory=@subcategory and status=0 ", con.dupcon)
        adpitemcode.SelectCommand.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
        adpitemcode.SelectCommand.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = item
        adpitemcode.SelectCommand.Parameters.Add("@subcategory", SqlDbType.VarChar, 500).Value = subcat
        adpitemcode.Fill(dtitemcode)
        If dtitemcode.Rows.Count > 0 Then
            If Not IsDBNull(dtitemcode.Rows(0)(0)) Then
                Return dtitemcode.Rows(0)(0)
            End If
        End If
    End Function
    
End Class
