' Adds one purchase line to the grid when the Add button is clicked on the purchase-entry form.
' The handler runs a chain of field checks that stops at the first failure. It then resolves the
' item through the purchase helper, optionally reloads stored prices, and builds a grid row with
' quantity, rate, discount and tax amounts. After that it updates the running totals, resets the
' entry fields, and recomputes every total from the grid rows. Behaviour is driven by the first
' row of the company settings table from op.selecttype and by form-level flags such as tax_sta,
' AfterTax, upchange and decNo.
Imports System.Data.SqlClient
Imports DevComponents.DotNetBar
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class PurchaseEntryMango
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each branch of the If/ElseIf chain checks one field, shows a message and focuses that field,
    ''' so only the first failing check is reported. Only the final Else adds a row, in this order:
    ''' tax split, duplicate check, item lookup, price reload, row fill, running totals, field
    ''' reset, then a full recount of the totals.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        flag = 0
        txtfright.Text = 0
        Dim bcode, category As String
        ' The row count is taken before a row is added, so it reflects the grid as it stood when
        ' the button was pressed; the duplicate scan further down runs only when this count is
        ' above 1.
        Dim i As Integer = dgv.Rows.Count()
        txtBAmt.Text = ""
        txtPAmt.Text = ""
        Dim dtAddRelax As New DataTable()
        ' Company settings row; the handler reads Rows(0) by column index in several places (9,
        ' 28, 37, 38), so it relies on the table holding at least one row.
        dtAddRelax = op.selecttype(com.fetch_company())
        If cbocompany.Text.Trim() = "" Then
            MsgBox("Please select a Company", MsgBoxStyle.Information, "Company")
            cbocompany.Focus()
        ElseIf txtDistributer.Text.Trim = "" Then
            MsgBox("Please Enter distributer Name", MsgBoxStyle.Information, "Distributer")
            txtDistributer.Focus()
        ElseIf cboitem.Text.Trim() = "" Then
            MsgBox("Please select an item", MsgBoxStyle.Information, "Company")
            cboitem.Focus()
        ElseIf txtbcode.Text.Trim() = "" AndAlso (IsDBNull(dtAddRelax.Rows(0).Item(28)) OrElse dtAddRelax.Rows(0).Item(28) = False) Then
            MsgBox("Please enter the batchcode", MsgBoxStyle.Information, "BatchCode")
            txtbcode.Clear()
            txtbcode.Focus()
        ElseIf txtQty.Text = "" Or Not IsNumeric(txtQty.Text) Or (Val(txtQty.Text.Trim) <= 0) Then
            MsgBox("Please enter item qty!", MsgBoxStyle.Information, "Quantity")
            txtQty.Clear()
            txtQty.Focus()
        ElseIf txttaxvalue.Visible = True And (txttaxvalue.Text.Trim = "" Or Not IsNumeric(txttaxvalue.Text.Trim)) Then
            MsgBox("Please enter the Tax", MsgBoxStyle.Information, "Enter CGST ")
            txttaxvalue.Clear()
            txttaxvalue.Focus()
        ElseIf txttaxvalue.Visible = False And (txtcgst.Text.Trim = "" Or Not IsNumeric(txtcgst.Text.Trim)) Then
            MsgBox("Please enter the CGST", MsgBoxStyle.Information, "Enter CGST ")
            txtcgst.Clear()
            txtcgst.Focus()
        ElseIf txttaxvalue.Visible = False And (txtsgst.Text.Trim = "" Or Not IsNumeric(txtsgst.Text.Trim)) Then
            MsgBox("Please enter the SGST", MsgBoxStyle.Information, "Enter SGST ")
            txtsgst.Clear()
            txtsgst.Focus()
        ElseIf txtup.Text = "" Or Not IsNumeric(txtup.Text) Or (Val(txtup.Text.Trim) <= 0) Then
            MsgBox("Please enter item's Unit Price!", MsgBoxStyle.Information, "Quantity")
            txtup.Clear()
            txtup.Focus()
        ElseIf txtrack.Text = "" Then
            MsgBox("Please enter rack no!", MsgBoxStyle.Information, "Rack")
            txtrack.Focus()
        ElseIf txtfree.Text = "" Or Not IsNumeric(txtfree.Text.Trim()) Then
            MsgBox("Please enter the free quantity!", MsgBoxStyle.Information, "Rack")
            txtfree.Focus()
        ElseIf txtsp.Text = "" Or Not IsNumeric(txtsp.Text.Trim()) Then
            MsgBox("Please enter the selling price!", MsgBoxStyle.Information, "Rack")
            txtsp.Focus()
        ElseIf Not IsNumeric(txtlanding.Text.Trim()) Then
            MsgBox("Landing cost must be numeric", MsgBoxStyle.Information, "Landing Cost")
            txtlanding.Focus()
        ElseIf txtwsp.Text = "" Or Not IsNumeric(txtwsp.Text.Trim()) Then
            MsgBox("Please enter the whole sale selling price!", MsgBoxStyle.Information, "Rack")
            txtwsp.Focus()
        ElseIf txtdisper.Text = "" Or Not IsNumeric(txtdisper.Text.Trim()) Then
            MsgBox("Please enter Discount Percentage!", MsgBoxStyle.Information, "Rack")
            txtdisper.Focus()
        ElseIf txtcprice.Text = "" Or Not IsNumeric(txtcprice.Text.Trim()) Then
            MsgBox("Please enter the cprice!", MsgBoxStyle.Information, "cprice")
            txtcprice.Focus()
        Else
            ' With split fields the combined rate is their sum, e.g. CGST 9 + SGST 9 gives 18.
            ' With a single rate under GST it is halved when state1 matches the chosen state (18
            ' becomes 9 and 9); otherwise CGST is 0 and SGST takes the full 18. Non-GST mode
            ' zeroes both.
            If txttaxvalue.Visible = False Then
                txttaxvalue.Text = Val(txtcgst.Text) + Val(txtsgst.Text)
            Else
                If Not tax_sta = "GST" Then
                    txtcgst.Text = 0
                    txtsgst.Text = 0
                Else
                    Dim taxvalues As Double = Val(txttaxvalue.Text.Trim())
                    If state1.ToUpper() = cmbstate.Text.Trim.ToUpper() Then
                        txtcgst.Text = Val(taxvalues / 2)
                        txtsgst.Text = Val(taxvalues / 2)
                    Else
                        txtcgst.Text = 0
                        txtsgst.Text = taxvalues
                    End If
                End If
            End If

            ' Clears the quantity and total boxes on the PurchaseDialog form before each new line.
            PurchaseDialog.txtQty.Text = ""
            PurchaseDialog.txtTotal.Text = ""
            If i > 1 Then
                For j As Integer = 0 To dgv.Rows.Count() - 1
                    ' A line counts as a duplicate when company, item, batch code and subcategory
                    ' all match an existing row. The grid stores these upper-cased, so the typed
                    ' values are upper-cased before comparing.
                    If cbocompany.Text.ToUpper() = dgv.Rows(j).Cells("colcompany").Value And cboitem.Text.Trim.ToUpper() = dgv.Rows(j).Cells("colitem").Value And txtbcode.Text.Trim.ToUpper() = dgv.Rows(j).Cells("colbcode").Value And cbosubcat.Text.Trim.ToUpper = dgv.Rows(j).Cells("colSubcategory").Value Then
                        MsgBox("Item already entered !", MsgBoxStyle.Information, "Duplicate Entry")
                        txtQty.Clear()
                        ' Settings column 37 decides whether focus goes back to the barcode-style
                        ' combo or to the company box.
                        If dtAddRelax.Rows(0).Item(37) = "YES" Then ComboBoxEx1.Focus() Else cbocompany.Focus()
                        Return
                    End If
                Next
            End If

            Dim itemcode As String
            ' cb1 selects which set of lookups is used: the plain itemcheck/fetchcategory calls,
            ' or their "duplicate" counterparts in the Else branch.
            If cb1.Checked = False Then
                itemcode = pur.itemcheck(cbocompany.Text.Trim().ToUpper, cboitem.Text.Trim().ToUpper, txtitemcode.Text)
                category = pur.fetchcategory(cbocompany.Text.Trim().ToUpper(), cboitem.Text.Trim().ToUpper(), txtitemcode.Text.Trim)
                ' fetchcategory signals a missing category with the string "null". Answering Yes
                ' opens the item master on that item code and abandons the add; answering No lets
                ' the add continue.
                If category = "null" Then
                    If MsgBox("Category not added!To add a new one click yes", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        ItemsMaster.Show()
                        ItemsMaster.TopMost = True
                        ItemsMaster.txtItemCode.Text = pur.fetchitemcode(cbocompany.Text.Trim().ToUpper, cboitem.Text.Trim().ToUpper, cbosubcat.Text.Trim())
                        ItemsMaster.fetchdetailsbyitemcode()
                        Return
                    End If
                End If
                ' itemcheck returns this exact message text when the item is unknown. The handler
                ' then opens the item master inside the main MDI window, pre-filled with the
                ' company, item and subcategory, and stops.
                If itemcode = "The item does not exist!,Please try another one" Then
                    MsgBox("The item does not exist!,Please try another one", MsgBoxStyle.Information, "Purchase Entry")
                    txtQty.Clear()
                    If dtAddRelax.Rows(0).Item(38) = "YES" Then ComboBoxEx1.Focus() Else cbocompany.Focus()
                    ItemsMaster.MdiParent = UniversalMaster
                    ItemsMaster.Show()
                    ItemsMaster.txtcompany.Text = cbocompany.Text.Trim().ToUpper()
                    ItemsMaster.txtitem.Text = cboitem.Text
                    ItemsMaster.cbosubcategory.Text = cbosubcat.Text.Trim().ToUpper
                    ItemsMaster.Location = New Point(0, 0)
                    If dtAddRelax.Rows(0).Item(38) = "YES" Then ComboBoxEx1.Focus() Else cbocompany.Focus()
                    Return
                End If
            Else
                ' Only this lookup path catches SqlException. On a database error it disables the
                ' main menu, closes this form, and shows the login form with both fields cleared.
                Try
                    itemcode = pur.itemcheckduplicate(cbocompany.Text.Trim().ToUpper, cboitem.Text.Trim().ToUpper, txtitemcode.Text)
                    category = pur.fetchcategoryduplicate(cbocompany.Text.Trim().ToUpper(), cboitem.Text.Trim().ToUpper(), txtitemcode.Text.Trim)
                    If category = "null" Then
                        If MsgBox("Category not added!To add a new one click yes", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                            ItemsMaster.Show()
                            ItemsMaster.TopMost = True
                            ItemsMaster.txtItemCode.Text = pur.fetchitemcodeduplicate(cbocompany.Text.Trim().ToUpper, cboitem.Text.Trim().ToUpper, cbosubcat.Text.Trim())
                            ItemsMaster.fetchdetailsbyitemcodeduplicate()
                            Return
                        End If
                    End If
                    If itemcode = "The item does not exist!,Please try another one" Then
                        MsgBox("The item does not exist!,Please try another one", MsgBoxStyle.Information, "Purchase Entry")
                        txtQty.Clear()
                        If dtAddRelax.Rows(0).Item(38) = "YES" Then ComboBoxEx1.Focus() Else cbocompany.Focus()
                        ItemsMaster.MdiParent = UniversalMaster
                        ItemsMaster.Show()
                        ItemsMaster.txtcompany.Text = cbocompany.Text.Trim().ToUpper()
                        ItemsMaster.txtitem.Text = cboitem.Text
                        ItemsMaster.cbosubcategory.Text = cbosubcat.Text.Trim().ToUpper
                        ItemsMaster.Location = New Point(0, 0)
                        If dtAddRelax.Rows(0).Item(38) = "YES" Then ComboBoxEx1.Focus() Else cbocompany.Focus()
                        Return
                    End If
                Catch ex As SqlException
                    UniversalMaster.MenuStrip.Enabled = False
                    Me.Close()
                    login.Show()
                    login.Txt_pwd.Text = ""
                    login.Txt_user.Text = ""
                    login.Focus()
                    login.Txt_user.Focus()
                    Return
                End Try
            End If

            Dim m As Double
            Dim m1 As Double
            Dim dtprice As New DataTable()
            ' Stored prices for this financial year, company, item, subcategory, batch code and
            ' item code.
            dtprice = FetchPriceValues(txtfyear.Text.Trim(), cbocompany.Text.Trim().ToUpper(), cboitem.Text.ToUpper.Trim(), cbosubcat.Text.Trim().ToUpper(), txtbcode.Text.Trim(), txtitemcode.Text.Trim.Trim)
            ' When upchange is "NO" and a stored row exists, unit price, the two percentage fields
            ' and the tax rate are overwritten from columns 0, 6, 5 and 1. This happens after the
            ' CGST/SGST split above, so those two boxes keep the values set from the earlier tax
            ' rate.
            If upchange = "NO" Then
                If dtprice.Rows.Count > 0 Then
                    txtup.Text = dtprice.Rows(0)(0)
                    txtwsper.Text = dtprice.Rows(0)(6)
                    txtRsper.Text = dtprice.Rows(0)(5)
                    txttaxvalue.Text = dtprice.Rows(0)(1)

                End If
            End If

            ' NewRowIndex is read before Rows.Add, so the new row takes that index and the empty
            ' entry row moves below it. Cell 1 gets k + 1 as a provisional serial number, which
            ' the final loop renumbers.
            Dim k As Integer = Me.dgv.NewRowIndex
            Me.dgv.Rows.Add()
            Me.dgv.Rows(k).Cells(1).Value = k + 1
            Me.dgv.Rows(k).Cells("colcompany").Value = cbocompany.Text.Trim().ToUpper()
            Me.dgv.Rows(k).Cells("colitem").Value = cboitem.Text.Trim().ToUpper()
            ' The rate is rounded to decNo decimal places.
            Me.dgv.Rows(k).Cells("colRate").Value = Math.Round(Val(txtup.Text), decNo)
            If chkuom.Checked = False Then
                ' Unless chkuom is checked, the entered quantity is multiplied by the item's
                ' equating unit, e.g. 2 × 12 = "24.0000".
                Me.dgv.Rows(k).Cells("colQuantity").Value = Format(Val(txtQty.Text) * getequatingunit(cboitem.Text.Trim().ToUpper, cbocompany.Text.Trim().ToUpper, cbosubcat.Text.Trim().ToUpper, txtitemcode.Text.Trim()), "0.0000")
            Else
                Me.dgv.Rows(k).Cells("colQuantity").Value = Format(Val(txtQty.Text), "0.0000")
            End If
            If chkuom.Checked = False Then
                ' The per-unit price is txtRate when that is non-zero. Otherwise txtup is divided
                ' by the equating unit, e.g. 120 / 12 = 10; with chkuom checked the divisor is 1.
                Me.dgv.Rows(k).Cells("colup").Value = Format(IIf(Val(txtRate.Text) = 0, txtup.Text.Trim() / getequatingunit(cboitem.Text.Trim().ToUpper, cbocompany.Text.Trim().ToUpper, cbosubcat.Text.Trim().ToUpper, txtitemcode.Text.Trim()), Val(txtRate.Text)), FormatStr)
            Else
                Me.dgv.Rows(k).Cells("colup").Value = Format(IIf(Val(txtRate.Text) = 0, txtup.Text.Trim() / 1, Val(txtRate.Text)), FormatStr)
            End If
            ' Cell 7 holds the combined tax percentage as text, which is later used for the tax
            ' amount in cell 8.
            Me.dgv.Rows(k).Cells(7).Value = txttaxvalue.Text.Trim()
            ' Multiplying by 0 makes cell 9 zero whatever it held, so adding it to txtcess below
            ' leaves the cess total unchanged apart from rounding it to 2 places.
            Me.dgv.Rows(k).Cells(9).Value = (Me.dgv.Rows(k).Cells(9).Value * 0) / 100
            Me.dgv.Rows(k).Cells(11).Value = txtrack.Text.Trim().ToUpper()
            Me.dgv.Rows(k).Cells("colcategory").Value = fetch_category(cboitem.Text.Trim().ToUpper(), cbocompany.Text.Trim().ToUpper(), txtitemcode.Text.Trim())
            Me.dgv.Rows(k).Cells("colSubcategory").Value = cbosubcat.Text.Trim().ToUpper()
            Me.dgv.Rows(k).Cells("colfree").Value = txtfree.Text.Trim()
            txtcess.Text = Math.Round(Val(txtcess.Text.Trim) + Me.dgv.Rows(k).Cells(9).Value, 2)

            Me.dgv.Rows(k).Cells("colsp").Value = txtsp.Text.Trim().ToUpper()
            Me.dgv.Rows(k).Cells("colbcode").Value = txtbcode.Text.Trim().ToUpper()
            Me.dgv.Rows(k).Cells("colventor").Value = txtDistributer.Text.Trim().ToUpper()
            Me.dgv.Rows(k).Cells("colwsp").Value = txtwsp.Text.Trim().ToUpper()
            Me.dgv.Rows(k).Cells("colexpdate").Value = dtexpiry.Text.Trim()
            Me.dgv.Rows(k).Cells("coldutyper").Value = Val(txtDutyTaxPer.Text)
            Me.dgv.Rows(k).Cells("coldutytax").Value = txtdutytax.Text.Trim()
            Me.dgv.Rows(k).Cells("colmrp").Value = Val(txtmrp.Text.Trim)
            Me.dgv.Rows(k).Cells("collanding").Value = Val(txtlanding.Text.Trim)
            Me.dgv.Rows(k).Cells("colcprice").Value = Val(txtcprice.Text.Trim)
            Me.dgv.Rows(k).Cells("colCGST").Value = txtcgst.Text.Trim
            Me.dgv.Rows(k).Cells("colSGST").Value = txtsgst.Text.Trim
            Me.dgv.Rows(k).Cells("colitemcode").Value = txtitemcode.Text.Trim
            Dim mrp1 As Double = 0
            ' The MRP box is reset right after its value has been copied into the row.
            txtmrp.Clear()
            txtmrp.Text = 0
            ' Net duty tax is the per-unit duty tax multiplied by the entered quantity, not the
            ' equated quantity.
            Me.dgv.Rows(k).Cells("colnetdutytax").Value = Val(txtdutytax.Text.Trim) * txtQty.Text.Trim
            Dim dtdisc As New DataTable()
            dtdisc = op.selecttype(com.fetch_company())
            Dim dis As Double
            Dim dispr As Double
            ' With chkdis unchecked, txtdisper is a percentage. For example, rate 50, 10% and
            ' quantity 4 give a discount of 20. With it checked, txtdisper is an amount and the
            ' percentage is derived from it: 20 × 100 / (50 × 4) = 10. txtRate is used as the rate
            ' when positive, otherwise txtup.
            If chkdis.Checked = False Then
                If Val(txtRate.Text) = 0 Then
                    dis = Val(txtup.Text.Trim) * Val(txtdisper.Text.Trim) / 100 * Val(txtQty.Text)
                End If
                If Val(txtRate.Text) > 0 Then
                    dis = Val(txtRate.Text.Trim) * Val(txtdisper.Text.Trim) / 100 * Val(txtQty.Text)
                End If
                dispr = Val(txtdisper.Text)
            Else
                dis = Val(txtdisper.Text)
                If Val(txtRate.Text) = 0 Then
                    dispr = Val(txtdisper.Text) * 100 / (Val(txtup.Text) * Val(txtQty.Text))
                End If
                If Val(txtRate.Text) > 0 Then
                    dispr = Val(txtdisper.Text) * 100 / (Val(txtRate.Text) * Val(txtQty.Text))
                End If
            End If
            ' lbldis is the rate minus the whole-line discount amount.
            If Val(txtRate.Text) = 0 Then
                lbldis.Text = Val(txtup.Text.Trim) - Val(dis)
            End If
            If Val(txtRate.Text) > 0 Then
                lbldis.Text = Val(txtRate.Text.Trim) - Val(dis)
            End If
            txtsp.Text = ""
            Dim dist, txtschemeamt As Double
            dist = Val(lbldis.Text) * Val(txttaxvalue.Text.Trim) / 100
            Me.dgv.Rows(k).Cells("coldisper").Value = dispr
            Me.dgv.Rows(k).Cells("coldisamt").Value = dis
            ' Cell 10 is the gross value, unit price × quantity, e.g. 50 × 4 = 200.
            Me.dgv.Rows(k).Cells(10).Value = Format(Val(Me.dgv.Rows(k).Cells("colup").Value) * Val(Me.dgv.Rows(k).Cells("colQuantity").Value), FormatStr)
            ' With AfterTax the tax is charged on gross minus discount, e.g. (200 − 20) × 18% =
            ' 32.4. Otherwise it is charged on unit price × quantity before discount: 50 × 18% × 4
            ' = 36.
            If AfterTax = True Then
                Me.dgv.Rows(k).Cells(8).Value = Format((Val(Me.dgv.Rows(k).Cells(10).Value) - Val(Me.dgv.Rows(k).Cells("coldisamt").Value)) * Val(txttaxvalue.Text) / 100, FormatStr)
            Else
                Me.dgv.Rows(k).Cells(8).Value = Format(Val(Me.dgv.Rows(k).Cells("colup").Value) * Val(txttaxvalue.Text) / 100 * Val(Me.dgv.Rows(k).Cells("colQuantity").Value), FormatStr)
            End If

            ' CGST and SGST amounts follow the same AfterTax rule, each at its own rate. Cess from
            ' txtcessnew is only computed in the combined-rate GST branch; non-GST mode sets both
            ' amounts to zero.
            If txttaxvalue.Visible = False Then
                If AfterTax = True Then
                    Me.dgv.Rows(k).Cells("CGSTamt").Value = Format((Val(Me.dgv.Rows(k).Cells(10).Value) - Val(Me.dgv.Rows(k).Cells("coldisamt").Value)) * Val(txtcgst.Text) / 100, FormatStr)
                Else
                    Me.dgv.Rows(k).Cells("CGSTamt").Value = Format(Val(Me.dgv.Rows(k).Cells("colup").Value) * Val(txtcgst.Text) / 100 * Val(Me.dgv.Rows(k).Cells("colQuantity").Value), FormatStr)
                End If
                If AfterTax = True Then
                    Me.dgv.Rows(k).Cells("SGSTamt").Value = Format((Val(Me.dgv.Rows(k).Cells(10).Value) - Val(Me.dgv.Rows(k).Cells("coldisamt").Value)) * Val(txtsgst.Text) / 100, FormatStr)
                Else
                    Me.dgv.Rows(k).Cells("SGSTamt").Value = Format(Val(Me.dgv.Rows(k).Cells("colup").Value) * Val(txtsgst.Text) / 100 * Val(Me.dgv.Rows(k).Cells("colQuantity").Value), FormatStr)
                End If
            Else
                If tax_sta = "GST" Then
                    If AfterTax = True Then
                        Me.dgv.Rows(k).Cells("CGSTamt").Value = Format((Val(Me.dgv.Rows(k).Cells(10).Value) - Val(Me.dgv.Rows(k).Cells("coldisamt").Value)) * Val(txtcgst.Text) / 100, FormatStr)
                        Me.dgv.Rows(k).Cells("colcess").Value = Format((Val(Me.dgv.Rows(k).Cells(10).Value) - Val(Me.dgv.Rows(k).Cells("coldisamt").Value)) * Val(txtcessnew.Text) / 100, FormatStr)
                    Else
                        Me.dgv.Rows(k).Cells("CGSTamt").Value = Format(Val(Me.dgv.Rows(k).Cells("colup").Value) * Val(txtcgst.Text) / 100 * Val(Me.dgv.Rows(k).Cells("colQuantity").Value), FormatStr)
                        Me.dgv.Rows(k).Cells("colcess").Value = Format(Val(Me.dgv.Rows(k).Cells("colup").Value) * Val(txtcessnew.Text) / 100 * Val(Me.dgv.Rows(k).Cells("colQuantity").Value), FormatStr)
                    End If
                    If AfterTax = True Then
                        Me.dgv.Rows(k).Cells("SGSTamt").Value = Format((Val(Me.dgv.Rows(k).Cells(10).Value) - Val(Me.dgv.Rows(k).Cells("coldisamt").Value)) * Val(txtsgst.Text) / 100, FormatStr)
                    Else
                        Me.dgv.Rows(k).Cells("SGSTamt").Value = Format(Val(Me.dgv.Rows(k).Cells("colup").Value) * Val(txtsgst.Text) / 100 * Val(Me.dgv.Rows(k).Cells("colQuantity").Value), FormatStr)
                    End If
                Else
                    Me.dgv.Rows(k).Cells("CGSTamt").Value = 0
                    Me.dgv.Rows(k).Cells("SGSTamt").Value = 0
                End If
            End If
            ' Cell 14 copies the tax amount. txtnetvalue, txttax and the other totals below are
            ' updated incrementally, but most of them are zeroed and rebuilt from all rows after
            ' the field reset.
            Me.dgv.Rows(k).Cells(14).Value = Me.dgv.Rows(k).Cells(8).Value
            txtnetvalue.Text = Math.Round(Val(txtnetvalue.Text.Trim()) + Me.dgv.Rows(k).Cells(14).Value, 2)
            If txttaxvalue.Visible = False Then
                txtcgstt.Text = Math.Round(Val(txtcgstt.Text) + Me.dgv.Rows(k).Cells("CGSTamt").Value, 2)
                txtsgstt.Text = Math.Round(Val(txtsgstt.Text) + Me.dgv.Rows(k).Cells("SGSTamt").Value, 2)
            Else
                If tax_sta = "GST" Then
                    txtcgstt.Text = Math.Round(Val(txtcgstt.Text) + Me.dgv.Rows(k).Cells("CGSTamt").Value, 2)
                    txtsgstt.Text = Math.Round(Val(txtsgstt.Text) + Me.dgv.Rows(k).Cells("SGSTamt").Value, 2)
                    txtcess.Text = Math.Round(Val(txtcess.Text) + Me.dgv.Rows(k).Cells("colcess").Value, 2)
                Else
                    txtcgstt.Text = 0
                    txtsgstt.Text = 0
                End If
            End If

            txttax.Text = Math.Round(Val(txttax.Text.Trim()) + Me.dgv.Rows(k).Cells(8).Value, 2)
            m = lblcomm.Text.Trim()
            m1 = lblwcomm.Text.Trim()
            Me.dgv.Rows(k).Cells("colcomm").Value = 0
            Me.dgv.Rows(k).Cells("colwcomm").Value = 0
            Me.dgv.Rows(k).Cells("colbarcode").Value = txtbarcode.Text.Trim
            txtdis.Text = Math.Round(Val(txtdis.Text.Trim()) + Me.dgv.Rows(k).Cells("coldisamt").Value, 2)
            ' Line total is gross minus discount plus the coltaxamt and colcess cells.
            Me.dgv.Rows(k).Cells("coltotal1").Value = Format(Val(Me.dgv.Rows(k).Cells(10).Value) - Val(Me.dgv.Rows(k).Cells("coldisamt").Value) + Val(Me.dgv.Rows(k).Cells("coltaxamt").Value) + Val(Me.dgv.Rows(k).Cells("colcess").Value), FormatStr)
            ' When settings column 9 is "BATTERY", only the batch code is cleared and the quantity
            ' is set to 1, so the same item can be entered again quickly. In other cases most
            ' entry fields are cleared, and the batch code is kept only when dtDec column 25 is
            ' "YES".
            If (dtAddRelax.Rows(0).Item(9) = "BATTERY") Then
                txtbcode.Clear()
                txtQty.Text = 1
            Else
                txtgross.Text = ""
                txtBAmt.Text = ""
                txtPAmt.Text = 0
                txtQty.Clear()
                txtup.Clear()
                If dtDec.Rows(0).Item(25) = "YES" Then
                Else
                    txtbcode.Clear()
                End If
                txtfree.Clear()
                txtlanding.Text = 0
                txtfree.Text = 0
                txtsp.Clear()
                txtwsp.Clear()
                txtwsp.Text = 0
                txtcprice.Text = 0
                txtdutytax.Text = 0
            End If
            Dim dtGST As New DataTable()
            dtGST = op.selecttype(com.fetch_company())

            ' The bill totals are worked out here from the incremental totals above. When settings
            ' column 22 is "NO", ss is a Long, so old balance + net + tax + freight + cess is
            ' converted to a whole number before the cash and paid amounts are subtracted.
            ' Otherwise the sums are rounded to 4 places and formatted with FormatStr.
            If dtGST.Rows(0).Item(22) = "NO" Then
                txtTAmt.Text = Val(txtnetvalue.Text.Trim) + Val(txttax.Text.Trim)
                Dim ss As Long = Val(txtoldbalance.Text.Trim()) + Val(txtnetvalue.Text.Trim) + Val(txttax.Text.Trim()) + Val(txtfright.Text.Trim()) + Val(txtcess.Text.Trim())
                txtBAmt.Text = Format(ss - (Val(txtcamt.Text.Trim()) + Val(txtPAmt.Text.Trim())), FormatStr)
            Else
                txtTAmt.Text = Format(Math.Round(Val(txtnetvalue.Text.Trim) + Val(txttax.Text.Trim()), 4), FormatStr)
                Dim ss As Double = Format(Math.Round(Val(txtoldbalance.Text.Trim()) + Val(txtnetvalue.Text.Trim) + Val(txttax.Text.Trim()) + Val(txtfright.Text.Trim()) + Val(txtcess.Text.Trim()), 4), FormatStr)
                txtBAmt.Text = Format(Math.Round(ss - (Val(txtcamt.Text.Trim()) + Val(txtPAmt.Text.Trim())), 4), FormatStr)
            End If

            If ComboBoxEx1.Visible = True Then ComboBoxEx1.Focus() Else cbocompany.Focus()
            ' For "WOOD" with cb1 checked, the next batch code is built from pur.fetch_bcode_dup.
            ' It is used as-is when the grid holds no data rows; otherwise its number is offset by
            ' the row count. For example, "B10" with two data rows (Count 3) gives "B12".
            If (dtAddRelax.Rows(0).Item(9) = "WOOD") Then
                If cb1.Checked = False Then
                Else
                    bcode = pur.fetch_bcode_dup()
                    If (Me.dgv.Rows.Count() - 2) < 0 Then
                        txtbcode.Text = bcode
                    Else
                        Dim j As Integer = bcode.Replace("B", "")
                        Dim k1 As Integer = Me.dgv.Rows.Count() - 2 + 1
                        txtbcode.Text = ""
                        txtbcode.Text = "B" & (j + k1)
                    End If
                End If

            End If
            ' The totals are zeroed and rebuilt from every row, so they reflect the whole grid
            ' rather than the incremental updates. txtcess is not reset here and keeps its running
            ' value.
            txtNetDutyTax.Text = 0
            txtnetvalue.Text = 0
            txttax.Text = 0
            txtcgstt.Text = 0
            txtsgstt.Text = 0
            txtDutyTaxPer.Text = "12.5"
            txtdis.Text = 0
            Dim SchemeAmt, DutyTaxP, DutyTaxA, netdeduction As Double
            ' The loop stops at Count − 2, leaving out the trailing new-entry row. Each pass also
            ' renumbers colslno from 1.
            For j As Integer = 0 To Me.dgv.Rows.Count() - 2
                txtNetDutyTax.Text = Format(Val(txtNetDutyTax.Text) + Val(Me.dgv.Rows(j).Cells("colnetdutytax").Value), FormatStr)
                txtnetvalue.Text = Format(Val(txtnetvalue.Text) + Val(Me.dgv.Rows(j).Cells("coltotal").Value), FormatStr)
                txtdis.Text = Format(Val(txtdis.Text) + Val(Me.dgv.Rows(j).Cells("coldisamt").Value), FormatStr)
                If txttaxvalue.Visible = False Then
                    txtcgstt.Text = Format(Val(txtcgstt.Text) + Me.dgv.Rows(j).Cells("CGSTamt").Value, FormatStr)
                    txtsgstt.Text = Format(Val(txtsgstt.Text) + Me.dgv.Rows(j).Cells("SGSTamt").Value, FormatStr)
                Else
                    If tax_sta = "GST" Then
                        txtcgstt.Text = Format(Val(txtcgstt.Text) + Me.dgv.Rows(j).Cells("CGSTamt").Value, FormatStr)
                        txtsgstt.Text = Format(Val(txtsgstt.Text) + Me.dgv.Rows(j).Cells("SGSTamt").Value, FormatStr)
                    Else
                        txtcgstt.Text = 0
                        txtsgstt.Text = 0
                    End If

                End If
                txttax.Text = Format(Val(txttax.Text) + Val(Me.dgv.Rows(j).Cells("coltaxamt").Value), FormatStr)
                Me.dgv.Rows(j).Cells("colslno").Value = j + 1
                ' When settings column 28 is True, every row's batch code is regenerated from its
                ' position, replacing any code typed earlier.
                If Not IsDBNull(dtAddRelax.Rows(0).Item(28)) Then
                    If dtAddRelax.Rows(0).Item(28) = True Then
                        Me.dgv.Rows(j).Cells("colbcode").Value = AutoGenerateBcode(j + 1)
                    End If
                End If
            Next
            txtECessPer.Text = 0
            txtHcessPer.Text = 0
            ' changesforRounding runs after the totals have been rebuilt, and the tax and cess
            ' entry boxes are then cleared for the next item.
            changesforRounding()
            txttaxvalue.Text = ""
            txtcessnew.Text = 0
            ' Focus returns to the company box unless ComboBoxEx1 is shown. In that case
            ' fast-barcode mode first opens the barcode entry and then focuses the combo.
            If Not ComboBoxEx1.Visible = True Then
                cbocompany.Focus()
            Else
                If chkFastBarcode.Checked = True Then
                    openBarcodeEntry()
                End If
                ComboBoxEx1.Focus()
            End If
        End If
    End Sub

End Class
