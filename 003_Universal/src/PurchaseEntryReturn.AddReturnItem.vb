' Adds one purchase-return line to the grid when the Add button is clicked, then recalculates the
' bill's totals and balance. The handler first checks the entry fields in order, shows a message
' for the first one that fails, and focuses that field. An accepted item is checked against the
' purchase bill, against rows already in the grid, against the rack, against current stock and
' against the purchased quantity. Only then is a row written with its rate, discount, tax,
' CGST/SGST and cess amounts. After that the entry fields are cleared according to company
' settings. Every path, including a failed validation that has no Exit Sub, ends by re-summing all
' grid rows and calling changesforRounding.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.SqlClient
Imports MySql.Data.MySqlClient
Imports Microsoft.Office.Interop
Imports System.Object

Partial Public Class PurchaseEntryReturn
    Inherits Form


    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click

        ' The company's own state is compared further down with cmbstate to decide whether the
        ' company cess table applies.
        Dim state As String = ""
        state = fetchcompanystate()

        flag = 0

        ' Freight is reset to zero on every add, so the balance computed below always adds a
        ' freight of 0.
        txtfright.Text = 0

        Dim olds As Integer
        Dim currentdt As Double
        Dim disamt As Double
        Dim disper As Double
        Dim cescb As Double
        Dim editbcode As String
        Dim outputbcode As Integer
        Dim outputbcodesum As Integer

        Dim gcurrentrow As Integer

        ' Row count before adding; with the grid's new-entry row counted, a value above 1 means at
        ' least one item row already exists.
        olds = dgv.Rows.Count
        txtBAmt.Text = ""
        txtPAmt.Text = ""
        Dim dtDec As DataTable = New DataTable
        ' Company settings row. Columns are read by position below, so the table must return at
        ' least one row or the indexing throws.
        dtDec = op.selecttype(com.fetch_company())

        If cbocompany.Text.Trim = "" Then
            MsgBox("Please select a Company", MsgBoxStyle.Information, "Company")
            cbocompany.Focus()
        ElseIf txtDistributer.Text.Trim = "" Then
            MsgBox("Please Enter distributer Name", MsgBoxStyle.Information, "Distributer")
            txtDistributer.Focus()
        ElseIf cboitem.Text.Trim = "" Then
            MsgBox("Please select an item", MsgBoxStyle.Information, "Company")
            cboitem.Focus()
        ElseIf txtbcode.Text.Trim = "" AndAlso (IsDBNull(dtDec.Rows(0).Item(28)) OrElse dtDec.Rows(0).Item(28) = False) Then
            MsgBox("Please enter the batchcode", MsgBoxStyle.Information, "BatchCode")
            txtbcode.Clear()
            txtbcode.Focus()
        ElseIf txtQty.Text = "" Or IsNumeric(txtQty.Text) = False Or Val(txtQty.Text.Trim) <= 0 Then
            MsgBox("Please enter item qty!", MsgBoxStyle.Information, "Quantity")
            txtQty.Clear()

            txtQty.Focus()
        ElseIf txtcgst.Text = "" Or IsNumeric(txtcgst.Text) = False Or Val(txtcgst.Text.Trim) < 0 Then
            MsgBox("Please enter item's CGST!", MsgBoxStyle.Information, "CGST")
            txtcgst.Clear()

            txtcgst.Focus()
        ElseIf txtsgst.Text = "" Or IsNumeric(txtsgst.Text) = False Or Val(txtsgst.Text.Trim) < 0 Then
            MsgBox("Please enter item's SGST!", MsgBoxStyle.Information, "SGST")
            txtsgst.Clear()

            txtsgst.Focus()
        ElseIf txtup.Text = "" Or IsNumeric(txtup.Text) = False Or Val(txtup.Text.Trim) <= 0 Then
            MsgBox("Please enter item's Unit Price!", MsgBoxStyle.Information, "Quantity")
            txtup.Clear()


            txtup.Focus()
        ElseIf txtdisper.Text = "" Or IsNumeric(txtdisper.Text.Trim) = False Then
            MsgBox("Please enter Discount Percentage!", MsgBoxStyle.Information, "Rack")
            txtdisper.Focus()
        ElseIf ItemExistInPurchase(pur.fetchcategory(Me.cbocompany.Text.Trim.ToUpper, Me.cboitem.Text.Trim.ToUpper, txtitemcode.Text.Trim), (Trim(cbocompany.Text.ToUpper)), (Trim(cboitem.Text.ToUpper)), (Trim(cbosubcat.Text.ToUpper)), (Trim(txtbcode.Text.ToUpper)), txtitemcode.Text.Trim) = False Then
            MsgBox("(" & Trim(pur.fetchcategory(Me.cbocompany.Text.Trim.ToUpper, Me.cboitem.Text.Trim.ToUpper, txtitemcode.Text.Trim)) & " - " & (Trim(cbocompany.Text.ToUpper)) & "-" & (Trim(cboitem.Text.ToUpper)) & "-" & (Trim(cbosubcat.Text.ToUpper)) & "-" & (txtbcode.Text.ToUpper).Trim & ") Does Not Exist in Purachse bill", MsgBoxStyle.Information)
            Exit Sub
        Else

            ' With the single tax box hidden, the total rate is the sum of the split rates (CGST 9
            ' + SGST 9 gives 18). With it shown, the split fields are zeroed and the single rate
            ' is used.
            If txttaxvalue.Visible = False Then
                txttaxvalue.Text = Val(txtcgst.Text) + Val(txtsgst.Text)
            Else
                txtcgst.Text = 0
                txtsgst.Text = 0
            End If


            ' A duplicate is a row with the same company, item, batch code and subcategory, so the
            ' same item may be added again only under a different batch or subcategory.
            If olds > 1 Then
                For i As Integer = 0 To dgv.Rows.Count - 1
                    If cbocompany.Text.ToUpper = dgv.Rows(i).Cells("colcompany").Value And cboitem.Text.Trim.ToUpper = dgv.Rows(i).Cells("colitem").Value And txtbcode.Text.Trim.ToUpper = dgv.Rows(i).Cells("colbcode").Value And cbosubcat.Text.Trim.ToUpper = dgv.Rows(i).Cells("colSubcategory").Value Then
                        MsgBox("Item already entered !", MsgBoxStyle.Information, "Duplicate Entry")
                        txtQty.Clear()
                        If dtDec.Rows(0).Item(37) = "YES" Then ComboBoxEx1.Focus() Else cbocompany.Focus()
                        Exit Sub
                    End If
                Next
            End If

            Dim therack As String

            therack = pe.rackexistsnew(txtrack.Text.Trim, cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper, txtbcode.Text.Trim, cbosubcat.Text.Trim.ToUpper, txtitemcode.Text.Trim)

            ' rackexistsnew returns 0 when the item with this batch and item code is not in the
            ' given rack.
            If therack = 0 Then
                MsgBox("There is no such item in this rack", MsgBoxStyle.Information, "Invalid Rack")
                txtrack.Focus()
                Exit Sub
            End If

            'stock checking through qty

            Dim maxqty As Object = op.getmaximumqty(cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper, txtrack.Text.Trim, txtbcode.Text.Trim, cbosubcat.Text.Trim.ToUpper, Me.txtitemcode.Text.Trim)
            ' Allowed quantity is current stock plus the quantity already recorded for this bill
            ' number in the purchase-modify data. With stock 8 and 2 on this bill, a quantity of
            ' 10 passes and 11 is refused. A DBNull stock refuses any quantity.
            Dim maxqtyfrompurchasemodify = op.getmaximumqtyFromPurchaseModify(cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper, txtrack.Text.Trim, txtbcode.Text.Trim, cbosubcat.Text.Trim.ToUpper, lblPNo.Text.Trim, txtitemcode.Text.Trim)
            If Not maxqty Is DBNull.Value Then
                If Val(txtQty.Text) > maxqty + maxqtyfrompurchasemodify Then
                    MsgBox("Quantity is more than stock", MsgBoxStyle.Information, "Stock")
                    Exit Sub
                End If

            Else
                MsgBox("Quantity is more than stock", MsgBoxStyle.Information, "Stock")
                Exit Sub
            End If

            'stock checking through qty
            Dim maxqtyPurchase As Object = getmaximumqtyFromPurchase(cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper, txtrack.Text.Trim, txtbcode.Text.Trim, cbosubcat.Text.Trim.ToUpper, Me.txtitemcode.Text.Trim)
            If Not maxqtyPurchase Is DBNull.Value Then
                If Val(txtQty.Text) > maxqtyPurchase + maxqtyfrompurchasemodify Then
                    MsgBox("Quantity is more than purchased quantity", MsgBoxStyle.Information, "Stock")
                    Exit Sub
                End If

            Else
                MsgBox("Quantity is more than purchased quantity", MsgBoxStyle.Information, "Stock")
                Exit Sub
            End If


            Dim msg As String
            Dim catg As String

            ' cb1 chooses which item lookups are used: the regular ones when unchecked, the
            ' duplicate variants when checked. Both branches follow the same steps.
            If cb1.Checked = False Then
                msg = pur.itemcheck(cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper, txtitemcode.Text.Trim)


                catg = pur.fetchcategory(cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper, txtitemcode.Text.Trim)
                ' When the category is missing, answering Yes opens the item master on this item
                ' code and stops. Answering No lets the add continue.
                If catg = "null" Then
                    If MsgBox("Category not added!To add a new one click yes", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        ItemsMaster.Show()
                        ItemsMaster.TopMost = True
                        ItemsMaster.txtItemCode.Text = pur.fetchitemcode(cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper, txtitemcode.Text.Trim)
                        ItemsMaster.fetchdetailsbyitemcode()
                        Exit Sub
                    End If
                End If
                ' An unknown item opens the item master prefilled with company, item and
                ' subcategory so it can be created, and the add stops.
                If msg = "The item does not exist!,Please try another one" Then
                    MsgBox("The item does not exist!,Please try another one", MsgBoxStyle.Information, "Purchase Entry")
                    txtQty.Clear()

                    cbocompany.Focus()
                    ItemsMaster.MdiParent = UniversalMaster
                    ItemsMaster.Show()
                    ItemsMaster.txtcompany.Text = cbocompany.Text.Trim.ToUpper
                    ItemsMaster.txtitem.Text = cboitem.Text
                    ItemsMaster.cbosubcategory.Text = cbosubcat.Text.Trim.ToUpper
                    ItemsMaster.Location = New Point(0, 0)
                    cbocompany.Focus()
                    Exit Sub
                End If
            Else


                Try

                    msg = pur.itemcheckduplicate(cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper, txtitemcode.Text.Trim)

                    catg = pur.fetchcategoryduplicate(cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper, txtitemcode.Text.Trim)
                    If catg = "null" Then
                        If MsgBox("Category not added!To add a new one click yes", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                            ItemsMaster.Show()
                            ItemsMaster.TopMost = True
                            ItemsMaster.txtItemCode.Text = pur.fetchitemcodeduplicate(cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper, txtitemcode.Text.Trim)
                            ItemsMaster.fetchdetailsbyitemcodeduplicate()
                            Exit Sub
                        End If
                    End If
                    If msg = "The item does not exist!,Please try another one" Then
                        MsgBox("The item does not exist!,Please try another one", MsgBoxStyle.Information, "Purchase Entry")
                        txtQty.Clear()

                        If dtDec.Rows(0).Item(38) = "YES" Then ComboBoxEx1.Focus() Else cbocompany.Focus()
                        ItemsMaster.MdiParent = UniversalMaster
                        ItemsMaster.Show()
                        ItemsMaster.txtcompany.Text = cbocompany.Text.Trim.ToUpper
                        ItemsMaster.txtitem.Text = cboitem.Text
                        ItemsMaster.cbosubcategory.Text = cbosubcat.Text.Trim.ToUpper

                        ItemsMaster.Location = New Point(0, 0)
                        If dtDec.Rows(0).Item(38) = "YES" Then ComboBoxEx1.Focus() Else cbocompany.Focus()
                        Exit Sub
                    End If
                Catch ex As SqlException
                    UniversalMaster.MenuStrip.Enabled = False
                    Me.Close()
                    login.Show()
                    login.Txt_pwd.Text = ""
                    login.Txt_user.Text = ""
                    login.Focus()
                    login.Txt_user.Focus()
                    Exit Sub
                End Try

            End If
            cescb = 0

            If state.ToUpper = cmbstate.Text.Trim.ToUpper And Val(dgv.Rows(gcurrentrow).Cells("colup").Value) >= 100 Then
                cescb = 0

                If txttaxvalue.Text = 0 Then
                    cescb = dtDec.Rows(0).Item("cess0")
                ElseIf txttaxvalue.Text = 5 Then
                    cescb = dtDec.Rows(0).Item("cess5")
                ElseIf txttaxvalue.Text = 12 Then
                    cescb = dtDec.Rows(0).Item("cess12")
                ElseIf txttaxvalue.Text = 18 Then
                    cescb = dtDec.Rows(0).Item("cess18")
                ElseIf txttaxvalue.Text = 28 Then
                    cescb = dtDec.Rows(0).Item("cess28")
                Else
                    cescb = 0
                End If
            End If

            ' The cess rate used for this row's cess amounts comes from Txtcessnew, replacing
            ' whatever the settings lookup above produced.
            cescb = Txtcessnew.Text.Trim

            ' The new row goes at the grid's new-entry row index, which becomes a real row once
            ' Rows.Add runs.
            gcurrentrow = dgv.NewRowIndex
            dgv.Rows.Add()
            dgv.Rows(gcurrentrow).Cells(1).Value = gcurrentrow + 1
            dgv.Rows(gcurrentrow).Cells("colcompany").Value = cbocompany.Text.Trim.ToUpper
            dgv.Rows(gcurrentrow).Cells("colitem").Value = cboitem.Text.Trim.ToUpper

            dgv.Rows(gcurrentrow).Cells("colRate").Value = Math.Round(Val(txtup.Text), decNo)
            dgv.Rows(gcurrentrow).Cells("colQuantity").Value = txtQty.Text
            ' Per-unit rate: txtRate when it is non-zero, otherwise the unit price divided by the
            ' item's equating unit. For example, 120 with an equating unit of 12 gives 10.
            dgv.Rows(gcurrentrow).Cells("colup").Value = Format(IIf(Val(txtRate.Text) = 0, txtup.Text.Trim / getequatingunit(cboitem.Text.Trim.ToUpper, cbocompany.Text.Trim.ToUpper, cbosubcat.Text.Trim.ToUpper, Me.txtitemcode.Text.Trim), Val(txtRate.Text)), FormatStr)
            dgv.Rows(gcurrentrow).Cells(7).Value = txttaxvalue.Text.Trim
            ' First tax amount is rate × tax% × quantity (10 × 18% × 5 = 9). It is copied into
            ' column 14 and added to the running totals before being recalculated further down.
            dgv.Rows(gcurrentrow).Cells(8).Value = Format(Val(dgv.Rows(gcurrentrow).Cells("colup").Value) * Val(txttaxvalue.Text) / 100 * Val(txtQty.Text), FormatStr)
            dgv.Rows(gcurrentrow).Cells(9).Value = (dgv.Rows(gcurrentrow).Cells(9).Value * 0) / 100
            dgv.Rows(gcurrentrow).Cells(11).Value = txtrack.Text.Trim.ToUpper
            ' Gross line value is rate × quantity. It is computed again after the discount so the
            ' discount and tax formulas read the same figure.
            dgv.Rows(gcurrentrow).Cells(10).Value = Format(Val(dgv.Rows(gcurrentrow).Cells("colup").Value) * Val(dgv.Rows(gcurrentrow).Cells("colQuantity").Value), FormatStr)
            dgv.Rows(gcurrentrow).Cells("colcategory").Value = fetch_category(cboitem.Text.Trim.ToUpper, cbocompany.Text.Trim.ToUpper, txtitemcode.Text.Trim)
            dgv.Rows(gcurrentrow).Cells("colSubcategory").Value = cbosubcat.Text.Trim.ToUpper
            dgv.Rows(gcurrentrow).Cells(14).Value = dgv.Rows(gcurrentrow).Cells(8).Value
            dgv.Rows(gcurrentrow).Cells("colfree").Value = 0

            txtnetvalue.Text = Math.Round(Val(txtnetvalue.Text.Trim) + dgv.Rows(gcurrentrow).Cells(14).Value, 2)
            txttax.Text = Math.Round(Val(txttax.Text.Trim) + dgv.Rows(gcurrentrow).Cells(8).Value, 2)
            txtcess.Text = Math.Round(Val(txtcess.Text.Trim) + dgv.Rows(gcurrentrow).Cells(9).Value, 2)


            dgv.Rows(gcurrentrow).Cells("colsp").Value = txtsp.Text.Trim.ToUpper
            dgv.Rows(gcurrentrow).Cells("colbcode").Value = txtbcode.Text.Trim.ToUpper
            dgv.Rows(gcurrentrow).Cells("colventor").Value = txtDistributer.Text.Trim.ToUpper
            dgv.Rows(gcurrentrow).Cells("colwsp").Value = txtwsp.Text.Trim.ToUpper
            dgv.Rows(gcurrentrow).Cells("colexpdate").Value = dtexpiry.Text.Trim
            dgv.Rows(gcurrentrow).Cells("coldutyper").Value = Val(txtDutyTaxPer.Text)
            dgv.Rows(gcurrentrow).Cells("coldutytax").Value = txtdutytax.Text.Trim
            dgv.Rows(gcurrentrow).Cells("colmrp").Value = Val(txtmrp.Text.Trim)
            dgv.Rows(gcurrentrow).Cells("colCGST").Value = txtcgst.Text.Trim

            dgv.Rows(gcurrentrow).Cells("colSGST").Value = txtsgst.Text.Trim
            Dim tempcomm As Double = 0

            txtmrp.Clear()
            txtmrp.Text = 0
            dgv.Rows(gcurrentrow).Cells("colitemcode").Value = txtitemcode.Text.Trim
            ' Net duty tax is the per-unit duty tax times the quantity.
            dgv.Rows(gcurrentrow).Cells("colnetdutytax").Value = Val(txtdutytax.Text.Trim) * txtQty.Text.Trim
            Dim dtDec2 As DataTable = New DataTable
            dtDec2 = op.selecttype(com.fetch_company())

            ' Settings column 6 decides what the discount box holds. For "Percentage" it holds a
            ' percent: a rate of 50, 10% and 4 units give an amount of 20. Otherwise it holds an
            ' amount, and the percent is derived from it: 20 × 100 / (50 × 4) = 10%.
            If dtDec2.Rows(0).Item(6) = "Percentage" Then

                If Val(txtRate.Text) = 0 Then
                    disamt = Val(txtup.Text.Trim) * Val(txtdisper.Text.Trim) / 100 * Val(txtQty.Text)
                End If
                If Val(txtRate.Text) > 0 Then
                    disamt = Val(txtRate.Text.Trim) * Val(txtdisper.Text.Trim) / 100 * Val(txtQty.Text)
                End If
                disper = Val(txtdisper.Text)
            Else
                disamt = Val(txtdisper.Text)
                If Val(txtRate.Text) = 0 Then
                    disper = Val(txtdisper.Text) * 100 / (Val(txtup.Text) * Val(txtQty.Text))
                End If
                If Val(txtRate.Text) > 0 Then
                    disper = Val(txtdisper.Text) * 100 / (Val(txtRate.Text) * Val(txtQty.Text))
                End If
            End If
            ' lbldis is the rate in use (txtRate if positive, else the unit price) minus the
            ' discount amount.
            If Val(txtRate.Text) = 0 Then
                lbldis.Text = Val(txtup.Text.Trim) - Val(disamt)
            End If

            If Val(txtRate.Text) > 0 Then
                lbldis.Text = Val(txtRate.Text.Trim) - Val(disamt)
            End If

            txtsp.Text = ""

            Dim dise As Double = Val(lbldis.Text) * Val(txttaxvalue.Text.Trim) / 100

            dgv.Rows(gcurrentrow).Cells("coldisper").Value = disper

            dgv.Rows(gcurrentrow).Cells("coldisamt").Value = disamt

            dgv.Rows(gcurrentrow).Cells(10).Value = Format(Val(dgv.Rows(gcurrentrow).Cells("colup").Value) * Val(dgv.Rows(gcurrentrow).Cells("colQuantity").Value), FormatStr)

            ' With AfterTax set, tax is charged on the gross less the discount: (200 − 20) × 18% =
            ' 32.4. Without it, tax is charged on the undiscounted rate × quantity: 36.
            If AfterTax = True Then
                dgv.Rows(gcurrentrow).Cells(8).Value = Format((Val(dgv.Rows(gcurrentrow).Cells(10).Value) - Val(dgv.Rows(gcurrentrow).Cells("coldisamt").Value)) * Val(txttaxvalue.Text) / 100, FormatStr)

            Else
                dgv.Rows(gcurrentrow).Cells(8).Value = Format((Val(dgv.Rows(gcurrentrow).Cells("colup").Value) * Val(txttaxvalue.Text) / 100) * Val(txtQty.Text), FormatStr)

            End If


            ' CGST, SGST and cess amounts use the same base as the tax above. They are computed
            ' only when the split rates are in use; with the single rate visible, CGST and SGST
            ' amounts are set to 0 and the cess cell is not written.
            If txttaxvalue.Visible = False Then

                If AfterTax = True Then
                    dgv.Rows(gcurrentrow).Cells("colcgstamt").Value = Format((Val(dgv.Rows(gcurrentrow).Cells(10).Value) - Val(dgv.Rows(gcurrentrow).Cells("coldisamt").Value)) * Val(txtcgst.Text) / 100, FormatStr)
                    dgv.Rows(gcurrentrow).Cells("colcess").Value = Format((Val(dgv.Rows(gcurrentrow).Cells(10).Value) - Val(dgv.Rows(gcurrentrow).Cells("coldisamt").Value)) * Val(cescb) / 100, FormatStr)

                Else
                    dgv.Rows(gcurrentrow).Cells("colcgstamt").Value = Format((Val(dgv.Rows(gcurrentrow).Cells("colup").Value) * Val(txtcgst.Text) / 100) * Val(txtQty.Text), FormatStr)
                    dgv.Rows(gcurrentrow).Cells("colcess").Value = Format((Val(dgv.Rows(gcurrentrow).Cells("colup").Value) * Val(cescb) / 100) * Val(txtQty.Text), FormatStr)
                End If

                If AfterTax = True Then
                    dgv.Rows(gcurrentrow).Cells("colsgstamt").Value = Format((Val(dgv.Rows(gcurrentrow).Cells(10).Value) - Val(dgv.Rows(gcurrentrow).Cells("coldisamt").Value)) * Val(txtsgst.Text) / 100, FormatStr)

                Else
                    dgv.Rows(gcurrentrow).Cells("colsgstamt").Value = Format((Val(dgv.Rows(gcurrentrow).Cells("colup").Value) * Val(txtsgst.Text) / 100) * Val(txtQty.Text), FormatStr)

                End If
            Else
                dgv.Rows(gcurrentrow).Cells("colcgstamt").Value = 0
                dgv.Rows(gcurrentrow).Cells("colsgstamt").Value = 0
            End If


            ' Both commission labels are converted to Double here, so non-numeric text in them
            ' throws. The row's commission cells themselves are always set to 0.
            Dim tempco As Double = lblcomm.Text.Trim
            Dim tempwco As Double = lblwcomm.Text.Trim

            dgv.Rows(gcurrentrow).Cells("colcomm").Value = 0
            dgv.Rows(gcurrentrow).Cells("colwcomm").Value = 0


            dgv.Rows(gcurrentrow).Cells("colbarcode").Value = txtbarcode.Text.Trim
            ' The running discount total includes this row's discount amount.
            txtdis.Text = Math.Round(Val(txtdis.Text.Trim) + dgv.Rows(gcurrentrow).Cells("coldisamt").Value, 2)


            ' For settings column 9 "BATTERY", only the batch code is cleared and the quantity is
            ' set to 1. Other types clear all entry fields, and keep the batch code when column 25
            ' of Me.dtDec is "YES". Me.dtDec is the form-level table, not the local one declared
            ' above.
            If dtDec.Rows(0).Item(9) = "BATTERY" Then
                txtbcode.Clear()
                txtQty.Text = 1

            Else
                txtBAmt.Text = ""
                txtPAmt.Text = 0
                txtQty.Clear()
                txtup.Clear()

                If Me.dtDec.Rows(0).Item(25) = "YES" Then

                Else

                    txtbcode.Clear()

                End If
                txtfree.Clear()
                txtfree.Text = 0


                txtsp.Clear()
                txtwsp.Clear()
                txtwsp.Text = 0
                txtdutytax.Text = 0
            End If

            Dim dtDec1 As DataTable = New DataTable
            dtDec1 = op.selecttype(com.fetch_company())
            ' Balance = old balance + net + tax + freight − (cash amount + paid amount). For
            ' example, 100 + 500 + 90 + 0 − (200 + 0) = 490. Settings column 22 "NO" leaves the
            ' figures unrounded; otherwise they are rounded to 4 places and formatted.
            If dtDec1.Rows(0).Item(22) = "NO" Then
                txtTAmt.Text = Val(txtnetvalue.Text.Trim) + Val(txttax.Text.Trim)
                currentdt = Val(txtoldbalance.Text.Trim) + Val(txtnetvalue.Text.Trim) + Val(txttax.Text.Trim) + Val(txtfright.Text.Trim)

                txtBAmt.Text = Format((currentdt - (Val(txtcamt.Text.Trim) + Val(txtPAmt.Text.Trim))), FormatStr)
            Else
                txtTAmt.Text = Format(Math.Round(Val(txtnetvalue.Text.Trim) + Val(txttax.Text.Trim), 4), FormatStr)
                currentdt = Format(Math.Round(Val(txtoldbalance.Text.Trim) + Val(txtnetvalue.Text.Trim) + Val(txttax.Text.Trim) + Val(txtfright.Text.Trim), 4), FormatStr)
                txtBAmt.Text = Format(Math.Round(currentdt - (Val(txtcamt.Text.Trim) + Val(txtPAmt.Text.Trim)), 4), FormatStr)
            End If


            If ComboBoxEx1.Visible = True Then ComboBoxEx1.Focus() Else cbocompany.Focus()

        End If

        ' For WOOD with cb1 checked, the next batch code is proposed by adding the count of item
        ' rows to the number in the fetched "B" code. Fetched "B105" with 3 item rows (4 grid
        ' rows) gives "B108". With no item rows, the fetched code is used as is.
        If dtDec.Rows(0).Item(9) = "WOOD" Then
            If cb1.Checked = False Then
            Else
                editbcode = pur.fetch_bcode_dup()
                If (dgv.Rows.Count - 2) < 0 Then
                    txtbcode.Text = editbcode
                Else
                    outputbcode = editbcode.Replace("B", "")
                    outputbcodesum = (dgv.Rows.Count - 2) + 1
                    txtbcode.Text = ""
                    txtbcode.Text = "B" & outputbcode + outputbcodesum
                End If
            End If

        End If

        ' All totals are rebuilt from every item row, so they always match the grid whatever the
        ' incremental additions above produced. The loop stops before the last row, the new-entry
        ' row, and also renumbers the serial column.
        txtNetDutyTax.Text = 0
        txtnetvalue.Text = 0
        txttax.Text = 0
        txtcess.Text = 0
        txtDutyTaxPer.Text = "12.5"
        For i As Integer = 0 To dgv.Rows.Count - 2

            txtNetDutyTax.Text = Format(Val(txtNetDutyTax.Text) + Val(dgv.Rows(i).Cells("colnetdutytax").Value), FormatStr)
            txtnetvalue.Text = Format(Val(txtnetvalue.Text) + Val(dgv.Rows(i).Cells("coltotal").Value), FormatStr)
            txttax.Text = Format(Val(txttax.Text) + Val(dgv.Rows(i).Cells("coltaxamt").Value), FormatStr)
            txtcess.Text = Format(Val(txtcess.Text) + Val(dgv.Rows(i).Cells("colcess").Value), FormatStr)
            dgv.Rows(i).Cells("colslno").Value = i + 1
        Next

        ' Cess entry fields are reset before changesforRounding applies rounding to the freshly
        ' summed totals.
        txtECessPer.Text = 0
        txtHcessPer.Text = 0
        Txtcessnew.Text = 0

        changesforRounding()

        If ComboBoxEx1.Visible = False Then
            cbocompany.Focus()
        Else
            ComboBoxEx1.Focus()
        End If
    End Sub

End Class
