' Turns the sales form's current item grid into rows of the thermalprint table, then either prints
' them directly or opens a preview form. The table is emptied first. One row is then inserted per
' grid item, and each row also repeats the bill-level fields (invoice number, customer, totals,
' discount, cess) beside the item fields. Settings choose the path: the retail setting decides
' whether inclusive-price bills are recalculated from stored selling prices, the GST status picks
' a plain insert or a GST insert with tax summaries, and the company settings row picks direct
' printing or the preview form. When PDF printing is not set to "NO", all of this is skipped in
' favour of PrintPDF.
Imports System.Data
Imports System.Data.SqlClient
Imports DevComponents.DotNetBar
Imports System.Math
Imports OnBarcode.Barcode.BarcodeScanner
Imports OnBarcode.Barcode
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports System.Drawing.Printing
Partial Public Class Form8SalesEntry
    Inherits System.Windows.Forms.Form

    Private Sub btndPrint_Click(sender As System.Object, e As System.EventArgs) Handles btndPrint.Click
        ' Only the exact value "NO" builds the thermalprint rows; every other value of
        ' EnablePDFPrint goes straight to PrintPDF at the end.
        If EnablePDFPrint = "NO" Then
            Dim rate As Double
            Dim result As Integer
            With dgviewitem
                ' Turning on user rows makes the grid show its blank new-row placeholder as the
                ' last row. That is why every row loop below stops at Rows.Count - 2 and why itcnt
                ' is Rows.Count - 1. The setting is turned off again once the rows are written.
                .AllowUserToAddRows = True
                Dim Net As Double = 0.0
                Dim catcom As String
                Dim pc As DataTable = New DataTable
                pc = fc.load_set_retail()
                ' Only the value "YES" in the first cell of the retail settings row makes the GST
                ' path rebuild rates and totals from fetched selling prices; any other value
                ' stores the grid and text box figures as they are.
                Dim incltax As String = pc.Rows(0)(0)
                Dim No_Sku_in_Bill As String
                ' The checked option button picks the form-type label stored in every inserted
                ' row; when none of the first three is checked, the label falls back to "FORM H".
                If rbopt1.Checked = True Then
                    No_Sku_in_Bill = "FORM 8D"
                ElseIf rbopt2.Checked = True Then
                    No_Sku_in_Bill = "FORM 8B"
                ElseIf rbopt3.Checked = True Then
                    No_Sku_in_Bill = "FORM 8"
                Else
                    No_Sku_in_Bill = "FORM H"
                End If
                ' The table is cleared on every print, so it holds only the items of the bill
                ' being printed.
                Dim bill As New SqlCommand("truncate table thermalprint", con.dupcon())
                If con.dupcon().State = ConnectionState.Closed Then
                    con.dupcon().Open()
                End If
                ' SqlCommand.ExecuteNonQuery returns -1 for statements other than INSERT, UPDATE
                ' and DELETE, so a completed truncate leaves count at -1. Both insert paths test
                ' for that value before writing any rows.
                Dim count As Integer = bill.ExecuteNonQuery
                con.dupcon().Close()

                Dim dd As DataTable = New DataTable
                dd = op.selecttype(com.fetch_company())
                ' Column 15 of the company settings row decides whether the company name is stored
                ' in every row; otherwise a "-" is stored in its place.
                If dd.Rows(0)(15) = "WITHCOMPANY" Then
                    catcom = com.fetch_company()
                Else
                    catcom = "-"
                End If
                Dim GSTstatus As String = fc.load_GST_Status()
                ' An empty GST status selects the plain insert, which copies grid values only; any
                ' other status selects the GST insert with state-wise tax summaries.
                If GSTstatus = "" Then
                    If count = -1 Then
                        ' One insert runs per real grid row. If the grid holds only the
                        ' placeholder row, the loop does nothing, result stays 0 and nothing is
                        ' printed.
                        For i As Integer = 0 To .Rows.Count - 2
                            Dim billdetails As New SqlCommand("insert into thermalprint(billdate,billno,name,item,qty,rate,total,billtotal,taxamt,discount,formtype,mrp,tax,company,subcategory,CESS_NEW)values(@billdate,@billno,@name,@item,@qty,@rate,@total,@billtotal,@taxamt,@discount,@formtype,@mrp,@tax,@company,@subcategory,@CESS_NEW)", con.dupcon())
                            billdetails.Parameters.Add("@billdate", SqlDbType.DateTime, 8).Value = dtpdate.Value.ToShortDateString
                            ' Remove(0, 1) drops the first character of the trimmed, upper-cased
                            ' invoice number, so "S123" is stored as "123". An empty invoice box
                            ' makes Remove throw here.
                            billdetails.Parameters.Add("@billno", SqlDbType.VarChar, 500).Value = txtInvoiceNo.Text.Trim.ToUpper.Remove(0, 1)
                            billdetails.Parameters.Add("@name", SqlDbType.VarChar, 500).Value = txtTo.Text.Trim.ToUpper
                            billdetails.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = catcom
                            billdetails.Parameters.Add("@formtype", SqlDbType.VarChar, 500).Value = No_Sku_in_Bill
                            billdetails.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells("colItem").Value
                            billdetails.Parameters.Add("@qty", SqlDbType.Float, 8).Value = dgviewitem.Rows(i).Cells("colQuantity").Value
                            billdetails.Parameters.Add("@tax", SqlDbType.Float, 8).Value = dgviewitem.Rows(i).Cells("colTaxP").Value
                            billdetails.Parameters.Add("@rate", SqlDbType.Money, 8).Value = dgviewitem.Rows(i).Cells("colUp").Value
                            billdetails.Parameters.Add("@mrp", SqlDbType.Money, 8).Value = dgviewitem.Rows(i).Cells("colmrp").Value
                            billdetails.Parameters.Add("@total", SqlDbType.Money, 8).Value = dgviewitem.Rows(i).Cells("colTotal").Value
                            ' The bill-level totals from the form's text boxes are repeated in
                            ' every item row, so the print layout can read them from any row.
                            billdetails.Parameters.Add("@billtotal", SqlDbType.Money, 8).Value = txtGrandTotal.Text.Trim()
                            ' The subcategory column holds the item followed by its subcategory in
                            ' parentheses, for example "Pen(Blue)"; the GST path joins the two
                            ' with a hyphen instead.
                            billdetails.Parameters.Add("@subcategory", SqlDbType.VarChar, 100).Value = dgviewitem.Rows(i).Cells("colItem").Value & "(" & dgviewitem.Rows(i).Cells("colsubcategory").Value & ")"
                            billdetails.Parameters.Add("@taxamt", SqlDbType.Money, 8).Value = txtTotaltax.Text.Trim
                            ' These boxes are read with Val, so an empty box is read as zero
                            ' here.
                            billdetails.Parameters.Add("@discount", SqlDbType.Money, 8).Value = Val(txtdis.Text.Trim)
                            billdetails.Parameters.Add("@CESS_NEW", SqlDbType.Money, 8).Value = Val(txtCess.Text.Trim)
                            If con.dupcon().State = ConnectionState.Closed Then
                                con.dupcon().Open()
                            End If
                            result = billdetails.ExecuteNonQuery
                            con.dupcon().Close()
                        Next
                    End If

                    ' result holds only the affected-row count of the last insert, so printing
                    ' depends on the final row having been written. "Direct" in the first settings
                    ' column prints at once; any other value opens the preview form.
                    If result > 0 Then
                        If dd.Rows(0)(0) = "Direct" Then
                            printthermal()
                        Else
                            printTprint.Show()
                        End If
                    End If
                Else
                    Dim sttname As String
                    If count = -1 Then

                        ' The customer's state, trimmed and upper-cased, is compared with state. A
                        ' match is treated as intra-state and taxed as CGST plus SGST; any other
                        ' state is treated as inter-state and taxed as IGST.
                        If cmbstate.Text.Trim.ToUpper = state Then
                            sttname = "Intra State"
                        Else
                            sttname = "Inter State"
                        End If
                        Dim staxname, staxnamei, staxnames As String
                        If sttname = "Inter State" Then
                            staxname = "IGST"
                        Else
                            staxname = "CGST"
                            staxnames = "SGST"
                        End If
                        ' These per-rate accumulators are declared outside the row loop, so they
                        ' keep running totals across rows. Each row's tax summary string therefore
                        ' covers every row up to and including it, and the last row carries the
                        ' summary for the whole bill.
                        Dim sstax, cstax, gst18, gst28, sstaxi, cstaxi, gst18i, gst28i As Double
                        Dim rate1, rate2, sprice As Double
                        rate = 0
                        rate1 = 0
                        rate2 = 0
                        sprice = 0

                        For i As Integer = 0 To .Rows.Count - 2

                            Dim billdetails As New SqlCommand("insert into thermalprint(billdate,billno,name,item,qty,rate,total,billtotal,taxamt,discount,formtype,mrp,tax,company,subcategory,cgstamt,sgstamt,cgsttot,sgsttot,GSTno,pcs,TotDiscount,no_of_items,CESS_NEW)values(@billdate,@billno,@name,@item,@qty,@rate,@total,@billtotal,@taxamt,@discount,@formtype,@mrp,@tax,@company,@subcategory,@cgstamt,@sgstamt,@cgsttot,@sgsttot,@GSTno,@pcs,@TotDiscount,@no_of_items,@CESS_NEW)", con.dupcon())
                            billdetails.Parameters.Add("@billdate", SqlDbType.DateTime, 8).Value = dtpdate.Value.ToShortDateString

                            ' When column 31 of the company settings row is true, the invoice
                            ' number is kept exactly as typed. Otherwise its first character is
                            ' dropped, as in the plain path but without upper-casing.
                            If dd.Rows(0)(31) = True Then
                                billdetails.Parameters.Add("@billno", SqlDbType.VarChar, 100).Value = txtInvoiceNo.Text.Trim

                            Else
                                billdetails.Parameters.Add("@billno", SqlDbType.VarChar, 100).Value = txtInvoiceNo.Text.Trim.Remove(0, 1)
                            End If

                            billdetails.Parameters.Add("@name", SqlDbType.VarChar, 500).Value = txtTo.Text.Trim.ToUpper
                            billdetails.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = catcom
                            billdetails.Parameters.Add("@formtype", SqlDbType.VarChar, 500).Value = No_Sku_in_Bill
                            billdetails.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = dgviewitem.Rows(i).Cells("colItem").Value
                            billdetails.Parameters.Add("@qty", SqlDbType.Float, 8).Value = dgviewitem.Rows(i).Cells("colQuantity").Value
                            billdetails.Parameters.Add("@mrp", SqlDbType.Money, 8).Value = dgviewitem.Rows(i).Cells("colmrp").Value
                            billdetails.Parameters.Add("@TotDiscount", SqlDbType.Money).Value = Val(txtdis.Text)
                            billdetails.Parameters.Add("@CESS_NEW", SqlDbType.Money).Value = Val(txtCess.Text)


                            ' itcnt is the number of real item rows (the grid count minus the
                            ' placeholder row) and is stored as @no_of_items in every row.
                            Dim itcnt As Integer = dgviewitem.Rows.Count - 1
                            For k As Integer = 0 To dgviewitem.Rows.Count - 2
                                For c As Integer = 0 To dgviewitem.Rows.Count - 2
                                    If k <> c Then
                                        If dgviewitem.Rows(k).Cells("colitemcode").Value = dgviewitem.Rows(c).Cells("colitemcode").Value Then

                                        End If
                                    End If

                                Next

                            Next
                            billdetails.Parameters.Add("@no_of_items", SqlDbType.Int).Value = Val(itcnt)
                            Dim ss1, cc1 As Double
                            ' The rates are recalculated only when prices include tax and TrnType
                            ' is "W". In that case the rate, the line total and the bill totals
                            ' are rebuilt from the S_PRICE returned by fetchpprice. In every other
                            ' case the grid cells and text boxes are stored unchanged.
                            If incltax = "YES" Then
                                Dim rate1i, rate3, rate3i, wrate, btotal As Double
                                wrate = 0
                                btotal = 0
                                rate = 0
                                rate1 = 0
                                ss1 = 0
                                cc1 = 0

                                If TrnType = "W" Then
                                    rate1 = fetchpprice(dgviewitem.Rows(i).Cells("colcompany").Value, dgviewitem.Rows(i).Cells("colItem").Value, dgviewitem.Rows(i).Cells("colbcode").Value, dgviewitem.Rows(i).Cells("colsubcategory").Value, "S_PRICE", dgviewitem.Rows(i).Cells("colitemcode").Value)


                                    ' For the "IN" tax type the fetched price already includes
                                    ' tax. For example, a price of 118 at 18% tax (CGST 9, SGST 9)
                                    ' and quantity 2 gives rate3i = 1.18 and rate = 100, because
                                    ' the division and multiplication by quantity cancel. It also
                                    ' gives rate1i = 236 / 1.18 * 18 / 100 = 36, ss1 and cc1 = 18
                                    ' each, and rate3 = 236.
                                    If dgviewitem.Rows(i).Cells("coltax_type").Value.ToString.ToUpper.Trim = "IN" Then
                                        rate3i = (100 + Val(dgviewitem.Rows(i).Cells("colTaxP").Value)) / 100.0
                                        rate = rate1 / rate3i / (dgviewitem.Rows(i).Cells("colQuantity").Value) * (dgviewitem.Rows(i).Cells("colQuantity").Value)
                                        rate1i = Math.Round(((Val(rate1) * (dgviewitem.Rows(i).Cells("colQuantity").Value)) / rate3i * Val(dgviewitem.Rows(i).Cells("colTaxP").Value)) / 100, 3)
                                        ss1 = Math.Round(((Val(rate1) * (dgviewitem.Rows(i).Cells("colQuantity").Value)) / rate3i * Val(dgviewitem.Rows(i).Cells("colCGST").Value)) / 100, 3)
                                        cc1 = Math.Round(((Val(rate1) * (dgviewitem.Rows(i).Cells("colQuantity").Value)) / rate3i * Val(dgviewitem.Rows(i).Cells("colSGST").Value)) / 100, 3)
                                        rate3 = rate1 * (dgviewitem.Rows(i).Cells("colQuantity").Value)
                                    Else

                                        ' Otherwise the fetched price excludes tax and tax is
                                        ' added on top. A price of 100 at quantity 2 and 18% tax
                                        ' gives rate3 = 200 + 36 = 236, with ss1 taken from the
                                        ' SGST percent and cc1 from the CGST percent, 18 each at
                                        ' 9%.
                                        rate = fetchpprice(dgviewitem.Rows(i).Cells("colcompany").Value, dgviewitem.Rows(i).Cells("colItem").Value, dgviewitem.Rows(i).Cells("colbcode").Value, dgviewitem.Rows(i).Cells("colsubcategory").Value, "S_PRICE", dgviewitem.Rows(i).Cells("colitemcode").Value)
                                        ss1 = rate * (dgviewitem.Rows(i).Cells("colQuantity").Value) * ((dgviewitem.Rows(i).Cells("colsgst").Value) / 100)
                                        cc1 = rate * (dgviewitem.Rows(i).Cells("colQuantity").Value) * ((dgviewitem.Rows(i).Cells("colcgst").Value) / 100)
                                        rate3 = rate * Val(dgviewitem.Rows(i).Cells("colQuantity").Value) + (rate * Val(dgviewitem.Rows(i).Cells("colQuantity").Value)) * (Val(dgviewitem.Rows(i).Cells("colTaxP").Value) / 100)
                                    End If
                                    billdetails.Parameters.Add("@rate", SqlDbType.Money, 8).Value = rate
                                    billdetails.Parameters.Add("@total", SqlDbType.Money, 8).Value = rate3

                                    Dim us As Integer
                                    Dim itax, icgst, isgst, cgst, sgst, taxf As Double
                                    itax = 0
                                    wrate = 0
                                    icgst = 0
                                    isgst = 0
                                    cgst = 0
                                    sgst = 0
                                    ' This inner loop walks every grid row again to rebuild the
                                    ' bill totals. wrate sums the tax-inclusive line amounts,
                                    ' while cgst and sgst sum the tax components. Because the loop
                                    ' sits inside the outer row loop, it runs once per item and
                                    ' fetches every price again each time, so every row gets the
                                    ' same totals.
                                    For us = 0 To dgviewitem.Rows.Count - 2
                                        icgst = 0
                                        isgst = 0
                                        itax = 0
                                        If dgviewitem.Rows(us).Cells("coltax_type").Value.ToString.ToUpper.Trim = "IN" Then

                                            ' For inclusive rows the price times quantity is added
                                            ' to wrate as it is, and each tax share is worked out
                                            ' by dividing by taxf first. For example, 118 at
                                            ' quantity 1 and 18% adds 118 to wrate and 9 each to
                                            ' cgst and sgst.
                                            taxf = (100 + Val(dgviewitem.Rows(us).Cells("colTaxP").Value)) / 100.0
                                            sprice = fetchpprice(dgviewitem.Rows(us).Cells("colcompany").Value, dgviewitem.Rows(us).Cells("colItem").Value, dgviewitem.Rows(us).Cells("colbcode").Value, dgviewitem.Rows(us).Cells("colsubcategory").Value, "S_PRICE", dgviewitem.Rows(us).Cells("colitemcode").Value)
                                            rate2 = sprice / taxf / (dgviewitem.Rows(us).Cells("colQuantity").Value) * (dgviewitem.Rows(us).Cells("colQuantity").Value)
                                            itax = (Val(sprice) * (dgviewitem.Rows(us).Cells("colQuantity").Value)) / taxf * (Val(dgviewitem.Rows(us).Cells("colTaxP").Value)) / 100
                                            icgst = (Val(sprice) * (dgviewitem.Rows(us).Cells("colQuantity").Value)) / taxf * (Val(dgviewitem.Rows(us).Cells("colCGST").Value)) / 100
                                            isgst = (Val(sprice) * (dgviewitem.Rows(us).Cells("colQuantity").Value)) / taxf * (Val(dgviewitem.Rows(us).Cells("colSGST").Value)) / 100

                                            wrate = wrate + sprice * Val(dgviewitem.Rows(us).Cells("colQuantity").Value)
                                            cgst = cgst + icgst
                                            sgst = sgst + isgst

                                        Else
                                            rate2 = fetchpprice(dgviewitem.Rows(us).Cells("colcompany").Value, dgviewitem.Rows(us).Cells("colItem").Value, dgviewitem.Rows(us).Cells("colbcode").Value, dgviewitem.Rows(us).Cells("colsubcategory").Value, "S_PRICE", dgviewitem.Rows(us).Cells("colitemcode").Value)

                                            ' For exclusive rows, tax is added on top of price
                                            ' times quantity before it joins wrate, and CGST and
                                            ' SGST are each worked out on the pre-tax amount.
                                            wrate = wrate + rate2 * Val(dgviewitem.Rows(us).Cells("colQuantity").Value) + (rate2 * Val(dgviewitem.Rows(us).Cells("colQuantity").Value)) * (Val(dgviewitem.Rows(us).Cells("colTaxP").Value) / 100)

                                            cgst = cgst + rate2 * Val(dgviewitem.Rows(us).Cells("colQuantity").Value) * (Val(dgviewitem.Rows(us).Cells("colcgst").Value) / 100.0)
                                            sgst = sgst + rate2 * Val(dgviewitem.Rows(us).Cells("colQuantity").Value) * (Val(dgviewitem.Rows(us).Cells("colsgst").Value) / 100.0)
                                        End If


                                    Next

                                    ' Freight and round-off are added and the discount is
                                    ' subtracted, each read with Val, so an empty box counts as
                                    ' zero. For example, wrate 236, freight 10, round-off 0.5 and
                                    ' discount 20 give a bill total of 226.5.
                                    btotal = wrate + Val(txtfright.Text.Trim) + Val(txtroundoff.Text.Trim) - Val(txtdis.Text.Trim)


                                    billdetails.Parameters.Add("@billtotal", SqlDbType.Money, 8).Value = btotal
                                    billdetails.Parameters.Add("@sgsttot", SqlDbType.Money, 8).Value = Val(sgst)
                                    billdetails.Parameters.Add("@cgsttot", SqlDbType.Money, 8).Value = Val(cgst)
                                    billdetails.Parameters.Add("@taxamt", SqlDbType.Money, 8).Value = Val(sgst) + Val(cgst)


                                Else
                                    ' Without the recalculation, the per-row CGST and SGST amounts
                                    ' come straight from the grid, and the tax and bill totals
                                    ' come from the form's text boxes.
                                    ss1 = dgviewitem.Rows(i).Cells("colsgstamt").Value
                                    cc1 = dgviewitem.Rows(i).Cells("colcgstamt").Value
                                    billdetails.Parameters.Add("@sgsttot", SqlDbType.Money, 8).Value = Val(txtsgstt.Text.Trim)
                                    billdetails.Parameters.Add("@cgsttot", SqlDbType.Money, 8).Value = Val(txtcgstt.Text.Trim)
                                    billdetails.Parameters.Add("@taxamt", SqlDbType.Money, 8).Value = txtTotaltax.Text.Trim
                                    billdetails.Parameters.Add("@rate", SqlDbType.Money, 8).Value = dgviewitem.Rows(i).Cells("colUp").Value
                                    billdetails.Parameters.Add("@total", SqlDbType.Money, 8).Value = dgviewitem.Rows(i).Cells("colTotal").Value
                                    billdetails.Parameters.Add("@billtotal", SqlDbType.Money, 8).Value = txtGrandTotal.Text.Trim
                                End If
                            Else

                                ss1 = dgviewitem.Rows(i).Cells("colsgstamt").Value
                                cc1 = dgviewitem.Rows(i).Cells("colcgstamt").Value
                                billdetails.Parameters.Add("@sgsttot", SqlDbType.Money, 8).Value = Val(txtsgstt.Text.Trim)
                                billdetails.Parameters.Add("@cgsttot", SqlDbType.Money, 8).Value = Val(txtcgstt.Text.Trim)
                                billdetails.Parameters.Add("@taxamt", SqlDbType.Money, 8).Value = txtTotaltax.Text.Trim
                                billdetails.Parameters.Add("@rate", SqlDbType.Money, 8).Value = dgviewitem.Rows(i).Cells("colUp").Value
                                billdetails.Parameters.Add("@total", SqlDbType.Money, 8).Value = dgviewitem.Rows(i).Cells("colTotal").Value
                                billdetails.Parameters.Add("@billtotal", SqlDbType.Money, 8).Value = txtGrandTotal.Text.Trim


                            End If
                            billdetails.Parameters.Add("@tax", SqlDbType.Float, 8).Value = dgviewitem.Rows(i).Cells("colTaxP").Value
                            billdetails.Parameters.Add("@subcategory", SqlDbType.VarChar, 100).Value = dgviewitem.Rows(i).Cells("colItem").Value & "-" & dgviewitem.Rows(i).Cells("colsubcategory").Value
                            ' The IIf gives Val of the discount cell in either case, so a blank or
                            ' non-numeric cell is stored as 0.
                            billdetails.Parameters.Add("@discount", SqlDbType.Money, 8).Value = IIf(Val(dgviewitem.Rows(i).Cells("coldis").Value) = 0, 0, Val(dgviewitem.Rows(i).Cells("coldis").Value))
                            billdetails.Parameters.Add("@pcs", SqlDbType.Int, 8).Value = dgviewitem.Rows(i).Cells("colPcs").Value
                            Dim gstval As String = txtgst.Text.ToUpper()
                            Dim gstno As String
                            ' The buyer text combines the upper-cased GST number with the state.
                            ' For example, "ab1" with state Goa gives "GST no. AB1, State: Goa",
                            ' and an empty GST box gives just "State: Goa".
                            If gstval <> "" Then
                                gstno = "GST no. " & gstval & ", "
                            Else
                                gstno = ""
                            End If
                            gstno = gstno & "State: " & cmbstate.Text
                            billdetails.Parameters.Add("@GSTno", SqlDbType.VarChar, 250).Value = gstno

                            Dim tx As Double = Val(dgviewitem.Rows(i).Cells("colTaxP").Value)
                            If tx = 18 Then

                            End If
                            ' Inter-state rows add the value in grid column index 9 to a per-rate
                            ' total, but only for rates of 5, 12, 18 and 28; rows at any other
                            ' rate are left out of the summary.
                            If sttname = "Inter State" Then
                                If tx = 5 Then
                                    sstax = sstax + dgviewitem.Rows(i).Cells(9).Value
                                End If
                                If tx = 12 Then
                                    cstax = cstax + dgviewitem.Rows(i).Cells(9).Value
                                End If
                                If tx = 18 Then
                                    gst18 = gst18 + dgviewitem.Rows(i).Cells(9).Value
                                End If
                                If tx = 28 Then
                                    gst28 = gst28 + dgviewitem.Rows(i).Cells(9).Value
                                End If

                                ' Only non-zero rate totals are appended, giving for example "IGST
                                ' 18% 36". The whole tax total then replaces @cgsttot and the SGST
                                ' fields are emptied, so all tax prints under the IGST heading.
                                ' Setting the value by name works because every branch above has
                                ' already added @cgsttot and @sgsttot.
                                billdetails.Parameters.Add("@cgstamt", SqlDbType.VarChar, 500).Value = staxname & IIf(sstax = 0 Or sstax = 0, "", " 5% " & sstax) & IIf(cstax = 0 Or cstax = 0, "", " 12% " & cstax) & IIf(gst18 = 0 Or gst18 = 0, "", " 18% " & gst18) & IIf(gst28 = 0 Or gst28 = 0, "", " 28% " & gst28)
                                billdetails.Parameters("@cgsttot").Value = txtTotaltax.Text.Trim
                                billdetails.Parameters.Add("@sgstamt", SqlDbType.VarChar, 500).Value = ""
                                billdetails.Parameters("@sgsttot").Value = 0

                            Else

                                ' Intra-state rows split each full rate into two equal halves,
                                ' labelled 2.5, 6, 9 and 14 percent. cc1 feeds the CGST string and
                                ' ss1 feeds the SGST string. For example, two 18% rows with cc1 of
                                ' 18 and 9 produce "9%:27" in the CGST string, rounded to two
                                ' decimals.
                                If tx = 5 Then
                                    sstax = sstax + cc1
                                    sstaxi = sstaxi + ss1
                                End If
                                If tx = 12 Then
                                    cstax = cstax + cc1
                                    cstaxi = cstaxi + ss1
                                End If
                                If tx = 18 Then
                                    gst18 = gst18 + cc1
                                    gst18i = gst18i + ss1
                                End If
                                If tx = 28 Then
                                    gst28 = gst28 + cc1
                                    gst28i = gst28i + ss1
                                End If
                                billdetails.Parameters.Add("@cgstamt", SqlDbType.VarChar, 500).Value = staxname & IIf(sstax = 0 Or sstax = 0, "", " 2.5%:" & Math.Round(sstax, 2)) & " " & IIf(cstax = 0 Or cstax = 0, "", " 6%:" & Math.Round(cstax, 2)) & " " & IIf(gst18 = 0 Or gst18 = 0, "", " 9%:" & Math.Round(gst18, 2)) & " " & IIf(gst28 = 0 Or gst28 = 0, "", " 14%:" & Math.Round(gst28, 2))
                                billdetails.Parameters.Add("@sgstamt", SqlDbType.VarChar, 500).Value = staxnames & IIf(sstaxi = 0 Or sstaxi = 0, "", " 2.5%:" & Math.Round(sstaxi, 2)) & " " & IIf(cstaxi = 0 Or cstaxi = 0, "", " 6%:" & Math.Round(cstaxi, 2)) & " " & IIf(gst18i = 0 Or gst18i = 0, "", " 9%:" & Math.Round(gst18i, 2)) & " " & IIf(gst28i = 0 Or gst28i = 0, "", " 14%:" & Math.Round(gst28i, 2))
                            End If
                            ' Each insert opens the connection if it is closed and closes it again
                            ' afterwards, the same pattern used for the truncate.
                            If con.dupcon().State = ConnectionState.Closed Then
                                con.dupcon().Open()
                            End If
                            result = billdetails.ExecuteNonQuery
                            con.dupcon().Close()

                        Next
                    End If

                    ' This follows the plain path's print choice, with one addition: when the
                    ' company setting termal_In_estimate is "YES", direct printing uses the
                    ' estimate layout instead of the GST layout.
                    If result > 0 Then
                        If dd.Rows(0)(0) = "Direct" Then
                            If dd.Rows(0)("termal_In_estimate") = "YES" Then
                                printthermalgst_estimate()
                            Else
                                printthermalgst()
                            End If

                        Else
                            printTprint.Show()
                        End If

                    End If
                End If

                ' Turning user rows off again removes the placeholder row, which was needed only
                ' so the row loops above could stop at Rows.Count - 2.
                .AllowUserToAddRows = False
            End With
        Else
            ' With PDF printing enabled, the thermalprint table is left untouched and PrintPDF is
            ' called with "TPRINT".
            PrintPDF("TPRINT")
        End If
    End Sub
End Class
