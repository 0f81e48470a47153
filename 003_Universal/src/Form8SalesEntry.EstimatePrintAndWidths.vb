' Builds an estimate print from the item grid. It empties the duplicatebillmaster table, then
' inserts one row per grid item, carrying that item's rate and total plus bill-level totals and
' balances. It then picks a print route from a paper-size setting and a print-mode setting. The
' file also handles keyboard navigation from the cboinex combo. Its helpers read paper widths and
' a top margin from companymaster rows whose status is 0, using the shared con.dupcon connection.
Imports MySql.Data.MySqlClient
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.OleDb
Imports System.Net.Mail
Imports OnBarcode.Barcode
Partial Public Class Form8SalesEntry

    ''' <summary>
    ''' The new-row placeholder is switched on so the grid always ends with that empty row. Both
    ''' loops stop at Count - 2 to skip it, and the last line of the handler switches it off again.
    ''' </summary>
    Private Sub btneprint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btneprint.Click
        dgviewitem.AllowUserToAddRows = True
        ' When the grid has no items, row 0 is the placeholder. Its company cell is Nothing, which
        ' VB compares equal to an empty string, so the message appears instead of a print.
        If dgviewitem.Rows(0).Cells("colcompany").Value = "" Then
            MsgBox("There is no record to print", MsgBoxStyle.Information)
        Else
            Dim textile As Double
            Dim company As String
            Dim dt4 As New DataTable
            ' The first row of this table holds per-company settings. Columns 9, 14, 17 and 2 are
            ' read below.
            dt4 = op.selecttype(com.fetch_company)
            If dt4.Rows(0).Item(9) = "TEXTILE" Or dt4.Rows(0).Item(9) = "TEXTILE_BARCODE" Then
                textile = 1
            Else
                textile = 0
            End If
            ' With WITHOUTCOMPANY, every inserted row gets "-" as its company instead of the
            ' company name.
            If dt4.Rows(0)(14) = "WITHOUTCOMPANY" Then
                company = "-"
            Else
                company = com.fetch_company()
            End If

            Dim mrpamt As Double

            Dim subtot = 0.0
            Dim oldbalance As Double = op.fetcholdbalance(txtTo.Text.Trim)

            Dim topbillsumnet2est As Double
            Dim da1est As Double
            Dim topbillsum2 As Double

            ' The loop sums column 7 and, separately, MRP times quantity over all real rows.
            ' Example: MRP 50 x 2 plus MRP 30 x 1 gives mrpamt 130, which later feeds @actualamt.
            For i = 0 To dgviewitem.Rows.Count - 2
                subtot = subtot + dgviewitem.Rows(i).Cells(7).Value

                mrpamt += Val(dgviewitem.Rows(i).Cells("colmrp").Value) * Val(dgviewitem.Rows(i).Cells("colQuantity").Value)
            Next
            topbillsumnet2est = oldbalance + subtot - Val(txtdis.Text)
            da1est = topbillsumnet2est - Val(txtPAmt.Text.Trim) - Val(txtdis.Text)
            topbillsum2 = Val(txtSubTotal.Text) + Val(txtTotaltax.Text) - Val(txtdis.Text) - Val(txtPAmt.Text)

            ' The table is emptied first so it holds only the rows inserted below for this bill.
            ' The shared connection is opened only when closed and closed after each statement.
            Dim cmdbilldeletedup As New SqlClient.SqlCommand("truncate table duplicatebillmaster", con.dupcon)
            If con.dupcon.State = ConnectionState.Closed Then
                con.dupcon.Open()
            End If
            cmdbilldeletedup.ExecuteNonQuery()
            con.dupcon.Close()
            Dim cmdbillcustomer As SqlClient.SqlCommand
            Dim num2words As String = ""
            Dim num2words1 As String
            Dim customername As String
            ' The comparison is trimmed and case-insensitive. When the address equals the name,
            ' only the upper-cased name is stored. Otherwise the name and address are joined by a
            ' CR/LF pair so they print on two lines.
            If txtaddress.Text.Trim.ToUpper = txtTo.Text.ToUpper.Trim Then
                customername = txtTo.Text.Trim.ToUpper
            Else
                customername = txtTo.Text.ToUpper.Trim + Chr(13) + Chr(10) + txtaddress.Text.Trim
            End If
            ' Each grid item becomes one row. Bill-level values such as subtotal, tax, grand
            ' total, discount, paid amount and balances are repeated on every row.
            For i = 0 To dgviewitem.Rows.Count - 2
                cmdbillcustomer = New SqlClient.SqlCommand("INSERT INTO duplicatebillmaster(billno,name,company,item,qty,rate,total,subtotal,taxamt,granttotal,dis,oldbalance,netbalance,paidamt,totalbalance,mrp,actualamt,phone,nos,pcs,subcategory,textile,invoiceno,roundoff,decno,billdate,slno,num2words)values(@billno,@name,@company,@item,@qty,@rate,@total,@subtotal,@taxamt,@granttotal,@dis,@oldbalance,@netbalance,@paidamt,@totalbalance,@mrp,@actualamt,@phone,@nos,@pcs,@subcategory,@textile,@invoiceno,@roundoff,@decno,@billdate,@slno,@num2words)", con.dupcon)
                ' Column 17 of the settings chooses the bill number source: lblestinno when it is
                ' AT_ONCE, otherwise lblest.
                If dt4.Rows(0)(17) = "AT_ONCE" Then
                    cmdbillcustomer.Parameters.Add("@billno", SqlDbType.VarChar, 100).Value = lblestinno.Text.Trim
                Else
                    cmdbillcustomer.Parameters.Add("@billno", SqlDbType.VarChar, 100).Value = lblest.Text.Trim
                End If
                cmdbillcustomer.Parameters.Add("@invoiceno", SqlDbType.VarChar, 100).Value = txtInvoiceNo.Text.Trim.ToUpper
                cmdbillcustomer.Parameters.Add("@company", SqlDbType.VarChar, 100).Value = company
                cmdbillcustomer.Parameters.Add("@phone", SqlDbType.VarChar, 100).Value = com.fetch_phone(com.fetch_company())
                cmdbillcustomer.Parameters.Add("@item", SqlDbType.VarChar, 100).Value = dgviewitem.Rows(i).Cells(3).Value
                ' Unless tmr is NO, the subcategory text gets a bracketed quantity-plus-unit
                ' suffix. Example: quantity 3 and a fetchunit result of KG give "(3KG)".
                If tmr.ToUpper = "NO" Then
                    num2words = ""
                Else
                    num2words = "(" & Val(dgviewitem.Rows(i).Cells("colQuantity").Value) & fetchunit(dgviewitem.Rows(i).Cells("colcompany").Value, dgviewitem.Rows(i).Cells("colItem").Value, dgviewitem.Rows(i).Cells("colsubcategory").Value, dgviewitem.Rows(i).Cells("colitemcode").Value) & ")"
                End If
                cmdbillcustomer.Parameters.Add("@subcategory", SqlDbType.VarChar, 100).Value = dgviewitem.Rows(i).Cells(3).Value & " " & dgviewitem.Rows(i).Cells("colsubcategory").Value & num2words

                cmdbillcustomer.Parameters.Add("@name", SqlDbType.VarChar, 100).Value = customername

                cmdbillcustomer.Parameters.Add("@qty", SqlDbType.Float, 100).Value = Val(dgviewitem.Rows(i).Cells(4).Value)
                ' When the colQty cell is DBNull, @nos falls back to the quantity in column 4.
                If IsDBNull(dgviewitem.Rows(i).Cells("colQty").Value) Then
                    cmdbillcustomer.Parameters.Add("@nos", SqlDbType.Float, 100).Value = Val(dgviewitem.Rows(i).Cells(4).Value)
                Else
                    cmdbillcustomer.Parameters.Add("@nos", SqlDbType.Float, 100).Value = Val(dgviewitem.Rows(i).Cells("colQty").Value)
                End If
                cmdbillcustomer.Parameters.Add("@pcs", SqlDbType.Float, 100).Value = Val(dgviewitem.Rows(i).Cells("colPcs").Value)
                cmdbillcustomer.Parameters.Add("@textile", SqlDbType.Float, 100).Value = Val(dgviewitem.Rows(i).Cells("colNetVal").Value)
                ' The first cell of this settings table, compared with YES, decides the price
                ' source for wholesale (TrnType W) bills only.
                dt6 = fc.load_set_retail
                Dim value As String = dt6.Rows(0).Item(0)
                Dim taxamt, taxamt1, tots, gtots, taxp, BILLAMOUNT, totalamt As Double
                tots = 0
                gtots = 0
                taxamt = 0
                BILLAMOUNT = 0
                ' There are three pricing paths. Wholesale with YES looks up S_PRICE and derives
                ' the line total from it. Wholesale without YES and every other type take the rate
                ' from grid columns 6 and 9 and the total from column 10.
                If TrnType = "W" Then
                    If value = "YES" Then
                        BILLAMOUNT = fetchpprice(dgviewitem.Rows(i).Cells("colcompany").Value, dgviewitem.Rows(i).Cells("colItem").Value, dgviewitem.Rows(i).Cells("colbcode").Value, dgviewitem.Rows(i).Cells("colsubcategory").Value, "S_PRICE", dgviewitem.Rows(i).Cells("colitemcode").Value)
                        ' For inclusive tax, taxp is 1 plus the tax rate as a fraction. Example:
                        ' price 118 at 18% gives taxp 1.18, quantity 2 gives taxamt1 =
                        ' 118*2/1.18*18/100 = 36, and totalamt = 236.
                        If dgviewitem.Rows(i).Cells("coltax_type").Value.ToString.ToUpper.Trim = "IN" Then
                            taxp = (100 + Val(dgviewitem.Rows(i).Cells("colTaxP").Value)) / 100
                            taxamt = (BILLAMOUNT / taxp / dgviewitem.Rows(i).Cells("colQuantity").Value) * dgviewitem.Rows(i).Cells("colQuantity").Value
                            taxamt1 = Math.Round(Val(BILLAMOUNT) * dgviewitem.Rows(i).Cells("colQuantity").Value / taxp * Val(dgviewitem.Rows(i).Cells("colTaxP").Value) / 100, 3)
                            totalamt = BILLAMOUNT * dgviewitem.Rows(i).Cells("colQuantity").Value
                        End If


                        cmdbillcustomer.Parameters.Add("@rate", SqlDbType.Money, 100).Value = BILLAMOUNT

                        cmdbillcustomer.Parameters.Add("@taxamt", SqlDbType.Money, 100).Value = totalamt

                        ' Here the line total is quantity times the looked-up S_PRICE, not a value
                        ' from the grid. Example: 2 x 118 = 236.
                        cmdbillcustomer.Parameters.Add("@total", SqlDbType.Money, 100).Value = Val(dgviewitem.Rows(i).Cells("colQuantity").Value) * Val(BILLAMOUNT)

                        cmdbillcustomer.Parameters.Add("@subtotal", SqlDbType.Money, 100).Value = Val(txtSubTotal.Text.Trim)

                        cmdbillcustomer.Parameters.Add("@granttotal", SqlDbType.Money, 100).Value = Val(txtGrandTotal.Text.Trim)
                    ElseIf value <> "YES" Then
                        BILLAMOUNT = fetchpprice(dgviewitem.Rows(i).Cells("colcompany").Value, dgviewitem.Rows(i).Cells("colItem").Value, dgviewitem.Rows(i).Cells("colbcode").Value, dgviewitem.Rows(i).Cells("colsubcategory").Value, "W_S_PRICE", dgviewitem.Rows(i).Cells("colitemcode").Value)

                        ' The wholesale rate is columns 6 and 9 added and rounded to a whole
                        ' number. Example: 99.456 + 5.2 becomes 105.
                        cmdbillcustomer.Parameters.Add("@rate", SqlDbType.Money, 100).Value = Math.Round(Val(dgviewitem.Rows(i).Cells(6).Value) + Val(dgviewitem.Rows(i).Cells(9).Value), 0)

                        cmdbillcustomer.Parameters.Add("@total", SqlDbType.Money, 100).Value = Val(dgviewitem.Rows(i).Cells(10).Value)

                        cmdbillcustomer.Parameters.Add("@subtotal", SqlDbType.Money, 100).Value = Val(txtSubTotal.Text.Trim)

                        cmdbillcustomer.Parameters.Add("@taxamt", SqlDbType.Money, 100).Value = Val(txtTotaltax.Text.Trim)

                        cmdbillcustomer.Parameters.Add("@granttotal", SqlDbType.Money, 100).Value = Val(txtGrandTotal.Text.Trim)
                    End If

                Else
                    BILLAMOUNT = fetchpprice(dgviewitem.Rows(i).Cells("colcompany").Value, dgviewitem.Rows(i).Cells("colItem").Value, dgviewitem.Rows(i).Cells("colbcode").Value, dgviewitem.Rows(i).Cells("colsubcategory").Value, "S_PRICE", dgviewitem.Rows(i).Cells("colitemcode").Value)

                    ' Outside wholesale the same sum is rounded to 2 decimals. Example: 99.456 +
                    ' 5.2 becomes 104.66.
                    cmdbillcustomer.Parameters.Add("@rate", SqlDbType.Money, 100).Value = Math.Round(Val(dgviewitem.Rows(i).Cells(6).Value) + Val(dgviewitem.Rows(i).Cells(9).Value), 2)

                    cmdbillcustomer.Parameters.Add("@total", SqlDbType.Money, 100).Value = Val(dgviewitem.Rows(i).Cells(10).Value)

                    cmdbillcustomer.Parameters.Add("@subtotal", SqlDbType.Money, 100).Value = Val(txtSubTotal.Text.Trim)

                    cmdbillcustomer.Parameters.Add("@taxamt", SqlDbType.Money, 100).Value = Val(txtTotaltax.Text.Trim)

                    cmdbillcustomer.Parameters.Add("@granttotal", SqlDbType.Money, 100).Value = Val(txtGrandTotal.Text.Trim)
                End If

                cmdbillcustomer.Parameters.Add("@mrp", SqlDbType.Money, 100).Value = Val(dgviewitem.Rows(i).Cells("colmrp").Value)
                ' This is the bill-wide MRP total minus the grand total, so it is the same on
                ' every row. Example: 130 - 120 = 10.
                cmdbillcustomer.Parameters.Add("@actualamt", SqlDbType.Money, 100).Value = mrpamt - Val(txtGrandTotal.Text.Trim)
                cmdbillcustomer.Parameters.Add("@oldbalance", SqlDbType.Money, 100).Value = Val(txtoldbalance.Text.Trim)
                ' The net balance is the grand total plus the old balance from the text box, not
                ' the oldbalance value fetched earlier.
                cmdbillcustomer.Parameters.Add("@netbalance", SqlDbType.Money, 100).Value = Val(txtGrandTotal.Text.Trim) + Val(txtoldbalance.Text.Trim)
                cmdbillcustomer.Parameters.Add("@paidamt", SqlDbType.Money, 100).Value = Val(txtPAmt.Text)

                cmdbillcustomer.Parameters.Add("@roundoff", SqlDbType.Money, 100).Value = Val(txtroundoff.Text)
                ' Only the date part of the picker value is passed.
                cmdbillcustomer.Parameters.Add("@billdate", SqlDbType.DateTime).Value = dtpdate.Value.ToShortDateString
                cmdbillcustomer.Parameters.Add("@decno", SqlDbType.Int).Value = DecNo
                ' The serial number comes from the grid column named coolslno.
                cmdbillcustomer.Parameters.Add("@slno", SqlDbType.Int).Value = dgviewitem.Rows(i).Cells("coolslno").Value
                ' This mirrors the subcategory suffix. When tmr is YES, num2words is empty;
                ' otherwise it holds the unit alone. When tmr is neither YES nor NO, both the
                ' suffix and num2words are filled.
                If tmr.ToUpper = "YES" Then
                    cmdbillcustomer.Parameters.Add("@num2words", SqlDbType.VarChar, 500).Value = ""
                Else
                    cmdbillcustomer.Parameters.Add("@num2words", SqlDbType.VarChar, 500).Value = fetchunit(dgviewitem.Rows(i).Cells("colcompany").Value, dgviewitem.Rows(i).Cells("colItem").Value, dgviewitem.Rows(i).Cells("colsubcategory").Value, dgviewitem.Rows(i).Cells("colitemcode").Value)
                End If
                ' The total balance is subtotal + tax - discount - paid + round-off. Example: 1000
                ' + 180 - 50 - 500 + 0.4 = 630.4.
                If dt4.Rows(0)(2) = "Itemwise" Then
                    cmdbillcustomer.Parameters.Add("@totalbalance", SqlDbType.Money, 100).Value = Val(txtSubTotal.Text.Trim) + Val(txtTotaltax.Text.Trim) - Val(txtdis.Text) - Val(txtPAmt.Text) + Val(txtroundoff.Text)
                Else
                    cmdbillcustomer.Parameters.Add("@totalbalance", SqlDbType.Money, 100).Value = Val(txtSubTotal.Text.Trim) + Val(txtTotaltax.Text.Trim) - Val(txtdis.Text.Trim) - Val(txtPAmt.Text) + Val(txtroundoff.Text)

                End If
                cmdbillcustomer.Parameters.Add("@dis", SqlDbType.Money, 100).Value = Val(txtdis.Text.Trim)
                ' The connection is opened and closed around every row insert, so a failure on one
                ' row leaves the earlier rows already in the table.
                If con.dupcon.State = ConnectionState.Closed Then
                    con.dupcon.Open()
                End If
                Dim i1 As Integer = cmdbillcustomer.ExecuteNonQuery
                con.dupcon.Close()
            Next
            ' dt1 column 0 decides the route. Direct calls the matching print routine at once; any
            ' other value shows the printEstimate form. A size other than 6 or 8 prints nothing.
            dt4 = co.fetchcompanydetails
            dt1 = op.selecttype(com.fetch_company())
            Dim selectedsize = fetchwidthest()
            If selectedsize = 6 Then
                If dt1.Rows(0)(0) = "Direct" Then
                    duplicateprint()
                Else

                    ' Only the size-6 form route passes tmr to printEstimate before showing it.
                    printEstimate.tmr = tmr

                    printEstimate.Show()
                End If

            ElseIf selectedsize = 8 Then
                If dt1.Rows(0)(0) = "Direct" Then
                    duplicateprint_withsize8()
                Else
                    printEstimate.Show()

                End If
            End If

        End If

        ' Removes the placeholder row again, whether or not anything was printed.
        dgviewitem.AllowUserToAddRows = False

    End Sub
    ''' <summary>
    ''' Enter moves forward to ComboBoxEx1 when it is visible, otherwise to cbocompany. Escape moves
    ''' back to txtcode when it is visible, otherwise to txtphone.
    ''' </summary>
    Private Sub cboinex_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboinex.KeyDown
        If e.KeyCode = Keys.Enter Then
            If ComboBoxEx1.Visible = True Then
                ComboBoxEx1.Focus()
            Else
                cbocompany.Focus()
            End If
        ElseIf e.KeyCode = Keys.Escape Then
            If txtcode.Visible = True Then
                txtcode.Focus()
            Else
                txtphone.Focus()
            End If
        End If
    End Sub
    Private Sub txtPAmt_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPAmt.Leave
        If txtTo.Text = "Petty Sales" And rb1.Checked = True Then
        End If
    End Sub
    ''' <summary>
    ''' Reads Print_size8 from every companymaster row with status 0, and the last non-null value
    ''' wins. The first null shows a message and exits, which returns 0. No matching rows also
    ''' returns 0.
    ''' </summary>
    Function fetchwidth8() As Double
        Dim cmd As New SqlClient.SqlCommand("select Print_size8 from companymaster where status=0", con.dupcon)
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim dr As SqlClient.SqlDataReader = cmd.ExecuteReader
        Dim width As Double
        While dr.Read
            If dr.Item(0) Is DBNull.Value Then
                MsgBox("Please set the paper width to print", MsgBoxStyle.Information)
                dr.Close()
                con.dupcon.Close()
                Exit Function
            Else
                width = dr.Item(0)
            End If
        End While
        dr.Close()
        con.dupcon.Close()
        Return (width)
    End Function
    ''' <summary>
    ''' This follows the same pattern as fetchwidth8 but reads the Print_size8b column, with the
    ''' same message and 0 result on a null.
    ''' </summary>
    Function fetchwidth8b() As Double
        Dim cmd As New SqlClient.SqlCommand("select Print_size8b from companymaster where status=0", con.dupcon)
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim dr As SqlClient.SqlDataReader = cmd.ExecuteReader
        Dim width As Double
        While dr.Read
            If dr.Item(0) Is DBNull.Value Then
                MsgBox("Please set the paper width to print", MsgBoxStyle.Information)
                dr.Close()
                con.dupcon.Close()
                Exit Function
            Else
                width = dr.Item(0)
            End If
        End While
        dr.Close()
        con.dupcon.Close()
        Return (width)
    End Function
    ''' <summary>
    ''' Unlike the width readers, null top margins are skipped silently. The last non-null value is
    ''' returned, or 0 when none is found.
    ''' </summary>
    Function fetchtopmargin8b() As Double
        Dim cmd As New SqlClient.SqlCommand("select topmargin8b from companymaster where status=0", con.dupcon)
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim dr As SqlClient.SqlDataReader = cmd.ExecuteReader
        Dim topmargin As Double
        While dr.Read
            If dr.Item(0) Is DBNull.Value Then
            Else
                topmargin = dr.Item(0)
            End If
        End While
        dr.Close()
        con.dupcon.Close()
        Return (topmargin)
    End Function

End Class
