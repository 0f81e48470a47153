' Handles the Add button of the purchase entry form and turns the current item inputs into one new
' grid row. The company settings row from op.selecttype(com.fetch_company) steers many branches.
' Input checks run in a fixed order and stop at the first failure. After that the code works out
' the CGST/SGST split and rejects a line already in the grid. It then confirms through pur that
' the item and its category exist, opening ItemsMaster and stopping if they don't. Only then does
' it append the row, update running totals and the balance, reset the inputs, and rebuild all
' totals from every grid row before changesforRounding runs.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports MySql.Data.MySqlClient
Imports System.Math
Partial Public Class PurchaseEntry
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each validation branch shows a message, focuses the offending control and adds nothing; all
    ''' real work happens in the final Else branch. The form-level values tax_sta, state1, AfterTax,
    ''' upchange, decNo and FormatStr must already be set before this runs.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        ' These two resets happen on every click, even when validation then rejects the input.
        flag = 0
        txtfright.Text = 0
        Dim Count As Integer
        ' Count is read before any row is added and only gates the duplicate scan, which runs when
        ' Count is above 1.
        Count = dgv.Rows.Count
        Dim dtDec As DataTable
        txtBAmt.Text = ""
        txtPAmt.Text = ""
        dtDec = New DataTable
        ' The settings query must return at least one row, because row 0 is indexed directly.
        ' Columns 9, 25, 28, 37 and 38 of that row choose branches further down.
        dtDec = op.selecttype(com.fetch_company)
        If cbocompany.Text.Trim = "" Then
            MsgBox("Please select a Company", MsgBoxStyle.Information, "Company")
            cbocompany.Focus()
        ElseIf txtDistributer.Text.Trim = "" Then
            MsgBox("Please Enter distributer Name", MsgBoxStyle.Information, "Distributer")
            txtDistributer.Focus()
        ElseIf cboitem.Text.Trim = "" Then
            MsgBox("Please select an item", MsgBoxStyle.Information, "Company")
            cboitem.Focus()
        ElseIf txtbcode.Text.Trim = "" AndAlso (IsDBNull(dtDec.Rows(0)(28)) OrElse dtDec.Rows(0)(28) = False) Then
            MsgBox("Please enter the batchcode", MsgBoxStyle.Information, "BatchCode")
            txtbcode.Clear()
            txtbcode.Focus()
        ElseIf txtQty.Text = "" Or Not IsNumeric(txtQty.Text) Or Val(txtQty.Text.Trim) <= 0 Then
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

        ElseIf txtup.Text = "" Or Not IsNumeric(txtup.Text) Or Val(txtup.Text.Trim) <= 0 Then
            MsgBox("Please enter item's Unit Price!", MsgBoxStyle.Information, "Quantity")
            txtup.Clear()
            txtup.Focus()
        ElseIf txtrack.Text = "" Then
            MsgBox("Please enter rack no!", MsgBoxStyle.Information, "Rack")
            txtrack.Focus()
        ElseIf txtfree.Text = "" Or Not IsNumeric(txtfree.Text.Trim) Then
            MsgBox("Please enter the free quantity!", MsgBoxStyle.Information, "Rack")
            txtfree.Focus()

        ElseIf txtsp.Text = "" Or Not IsNumeric(txtsp.Text.Trim) Then
            MsgBox("Please enter the selling price!", MsgBoxStyle.Information, "Rack")
            txtsp.Focus()
        ElseIf Not IsNumeric(txtlanding.Text.Trim) Then
            MsgBox("Landing cost must be numeric", MsgBoxStyle.Information, "Landing Cost")
            txtlanding.Focus()
        ElseIf txtwsp.Text = "" Or Not IsNumeric(txtwsp.Text.Trim) Then
            MsgBox("Please enter the whole sale selling price!", MsgBoxStyle.Information, "Rack")
            txtwsp.Focus()
        ElseIf txtdisper.Text = "" Or Not IsNumeric(txtdisper.Text.Trim) Then
            MsgBox("Please enter Discount Percentage!", MsgBoxStyle.Information, "Rack")
            txtdisper.Focus()
        ElseIf txtcprice.Text = "" Or Not IsNumeric(txtcprice.Text.Trim) Then
            MsgBox("Please enter the cprice!", MsgBoxStyle.Information, "cprice")
            txtcprice.Focus()
        Else

            ' In split mode the combined rate is the sum of the two, so 9 and 9 give 18. In
            ' combined mode outside GST both parts are zeroed. Under GST the rate is halved when
            ' state1 matches cmbstate ignoring case (18 becomes 9 and 9); otherwise all of it goes
            ' to SGST and CGST is 0.
            If txttaxvalue.Visible = False Then
                txttaxvalue.Text = Val(txtcgst.Text) + Val(txtsgst.Text)
            Else
                If Not tax_sta = "GST" Then
                    txtcgst.Text = 0
                    txtsgst.Text = 0
                Else

                    Dim net_tax As Double
                    net_tax = Val(txttaxvalue.Text.Trim)
                    If state1.ToUpper = cmbstate.Text.Trim.ToUpper Then
                        txtcgst.Text = Val(net_tax / 2)
                        txtsgst.Text = Val(net_tax / 2)
                    Else
                        txtcgst.Text = 0
                        txtsgst.Text = net_tax
                    End If

                End If
            End If

            PurchaseDialog.txtQty.Text = ""
            PurchaseDialog.txtTotal.Text = ""
            Dim N As Integer
            Dim str As String
            Dim categ As String
            ' Only rows already in the grid are compared, on company, item, batch code and
            ' subcategory. Stored cells are upper-cased by this method, so the upper-cased inputs
            ' match them regardless of the case typed.
            If Count > 1 Then
                For N = 0 To dgv.Rows.Count - 1
                    If cbocompany.Text.ToUpper = dgv.Rows(N).Cells("colcompany").Value And cboitem.Text.Trim.ToUpper = dgv.Rows(N).Cells("colitem").Value And txtbcode.Text.Trim.ToUpper = dgv.Rows(N).Cells("colbcode").Value And cbosubcat.Text.Trim.ToUpper = dgv.Rows(N).Cells("colSubcategory").Value Then
                        MsgBox("Item already entered !", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Duplicate Entry")
                        txtQty.Clear()
                        ' The focus target on a duplicate is chosen by settings column 37, while
                        ' the missing-item paths below use column 38.
                        If dtDec.Rows(0)(37) = "YES" Then
                            ComboBoxEx1.Focus()
                        Else
                            cbocompany.Focus()
                        End If
                        Exit Sub
                    End If
                Next
            End If
            ' cb1 selects the "duplicate" lookup methods on pur instead of the normal ones; apart
            ' from the SqlException handler, both branches behave the same. itemcheck reports a
            ' missing item through an exact message string, and fetchcategory reports a missing
            ' category as the text "null".
            If cb1.Checked = False Then
                str = pur.itemcheck(cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper, txtitemcode.Text)
                categ = pur.fetchcategory(cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper, txtitemcode.Text.Trim)
                If categ = "null" Then
                    ' Answering Yes opens ItemsMaster on the item's code and abandons the add.
                    ' Answering No lets the line continue without a category.
                    Dim dia As Integer = MsgBox("Category not added!To add a new one click yes", MsgBoxStyle.YesNo)
                    If (dia = vbYes) Then


                        ItemsMaster.Show()
                        ItemsMaster.TopMost = True
                        ItemsMaster.txtItemCode.Text = pur.fetchitemcode(cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper, cbosubcat.Text.Trim)
                        ItemsMaster.fetchdetailsbyitemcode()
                        Exit Sub
                    End If
                End If
                ' When the item is missing, ItemsMaster opens as an MDI child prefilled with
                ' company, item and subcategory, and the add is abandoned so the user can create
                ' the item first.
                If str = "The item does not exist!,Please try another one" Then
                    MsgBox(str, MsgBoxStyle.Information, "Purchase Entry")
                    txtQty.Clear()
                    If dtDec.Rows(0)(38) = "YES" Then
                        ComboBoxEx1.Focus()
                    Else
                        cbocompany.Focus()
                    End If
                    ItemsMaster.MdiParent = UniversalMaster
                    ItemsMaster.Show()
                    ItemsMaster.txtcompany.Text = cbocompany.Text.Trim.ToUpper
                    ItemsMaster.txtitem.Text = cboitem.Text
                    ItemsMaster.cbosubcategory.Text = cbosubcat.Text.Trim.ToUpper
                    ItemsMaster.Location = New System.Drawing.Point(0, 0)
                    If dtDec.Rows(0)(38) = "YES" Then ComboBoxEx1.Focus() Else cbocompany.Focus()
                    Exit Sub
                End If
            Else
                ' Only this branch catches SqlException. On that error the menu is disabled, this
                ' form closes, and the login form is shown with empty credentials.
                Try
                    str = pur.itemcheckduplicate(cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper, txtitemcode.Text)
                    categ = pur.fetchcategoryduplicate(cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper, txtitemcode.Text.Trim)
                    If categ = "null" Then

                        Dim dia As Integer = MsgBox("Category not added!To add a new one click yes", MsgBoxStyle.YesNo)

                        If (dia = vbYes) Then
                            ItemsMaster.Show()
                            ItemsMaster.TopMost = True
                            ItemsMaster.txtItemCode.Text = pur.fetchitemcodeduplicate(cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper, cbosubcat.Text.Trim)
                            ItemsMaster.fetchdetailsbyitemcodeduplicate()
                            Exit Sub
                        End If

                    End If
                    If str = "The item does not exist!,Please try another one" Then
                        MsgBox(str, MsgBoxStyle.Information, "Purchase Entry")
                        txtQty.Clear()
                        If dtDec.Rows(0)(38) = "YES" Then
                            ComboBoxEx1.Focus()
                        Else
                            cbocompany.Focus()
                        End If
                        ItemsMaster.MdiParent = UniversalMaster
                        ItemsMaster.Show()
                        ItemsMaster.txtcompany.Text = cbocompany.Text.Trim.ToUpper
                        ItemsMaster.txtitem.Text = cboitem.Text
                        ItemsMaster.cbosubcategory.Text = cbosubcat.Text.Trim.ToUpper
                        ItemsMaster.Location = New System.Drawing.Point(0, 0)
                        If dtDec.Rows(0)(38) = "YES" Then ComboBoxEx1.Focus() Else cbocompany.Focus()
                        Exit Sub
                    End If

                Catch ex As System.Data.SqlClient.SqlException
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
            ' When upchange is "NO" and stored prices exist, column 0 (unit price), column 1 (tax
            ' rate), column 5 and column 6 overwrite what the user typed before the row is built.
            Dim DT As New DataTable
            DT = FetchPriceValues(txtfyear.Text.Trim, cbocompany.Text.Trim.ToUpper, cboitem.Text.ToUpper.Trim, cbosubcat.Text.Trim.ToUpper, txtbcode.Text.Trim, txtitemcode.Text.Trim.Trim)
            If upchange = "NO" Then
                If DT.Rows.Count > 0 Then
                    txtup.Text = DT.Rows(0)(0)
                    txtwsper.Text = DT.Rows(0)(6)
                    txtRsper.Text = DT.Rows(0)(5)
                    txttaxvalue.Text = DT.Rows(0)(1)
                End If
            End If

            ' The index is captured before Rows.Add, because the added row takes the position that
            ' NewRowIndex reported. The serial number is then that index plus 1.
            Dim n1 As Integer
            n1 = dgv.NewRowIndex
            dgv.Rows.Add()
            dgv.Rows(n1).Cells(1).Value = n1 + 1        'slno
            dgv.Rows(n1).Cells("colcompany").Value = cbocompany.Text.Trim.ToUpper
            dgv.Rows(n1).Cells("colitem").Value = cboitem.Text.Trim.ToUpper
            dgv.Rows(n1).Cells("colRate").Value = Math.Round(Val(txtup.Text), decNo)
            ' With chkuom unchecked, the quantity is scaled by the item's equating unit and the
            ' unit price is divided by it, unless txtRate is nonzero. For example, qty 2 with a
            ' factor of 12 gives 24.0000, and a price of 120 gives 10 per unit, so the line total
            ' stays 240.
            If chkuom.Checked = False Then
                dgv.Rows(n1).Cells("colQuantity").Value = Format(Val(txtQty.Text) * getequatingunit(cboitem.Text.Trim.ToUpper, cbocompany.Text.Trim.ToUpper, cbosubcat.Text.Trim.ToUpper, txtitemcode.Text.Trim), "0.0000") 'qty
            Else
                dgv.Rows(n1).Cells("colQuantity").Value = Format(Val(txtQty.Text), "0.0000") 'qty
            End If
            If chkuom.Checked = False Then
                dgv.Rows(n1).Cells("colup").Value = Format(IIf(Val(txtRate.Text) = 0, CDbl(txtup.Text.Trim) / getequatingunit(cboitem.Text.Trim.ToUpper, cbocompany.Text.Trim.ToUpper, cbosubcat.Text.Trim.ToUpper, txtitemcode.Text.Trim), Val(txtRate.Text)), FormatStr)      'unit price
            Else
                dgv.Rows(n1).Cells("colup").Value = Format(IIf(Val(txtRate.Text) = 0, CDbl(txtup.Text.Trim) / 1, Val(txtRate.Text)), FormatStr)      'unit price
            End If

            ' Cells 7 through 14 are addressed by position. Reordering grid columns would silently
            ' move these values into other columns.
            dgv.Rows(n1).Cells(7).Value = txttaxvalue.Text.Trim 'tax per
            dgv.Rows(n1).Cells(9).Value = (dgv.Rows(n1).Cells(9).Value * 0) / 100
            dgv.Rows(n1).Cells(11).Value = txtrack.Text.Trim.ToUpper
            dgv.Rows(n1).Cells("colcategory").Value = fetch_category(cboitem.Text.Trim.ToUpper, cbocompany.Text.Trim.ToUpper, txtitemcode.Text.Trim)
            dgv.Rows(n1).Cells("colSubcategory").Value = cbosubcat.Text.Trim.ToUpper
            dgv.Rows(n1).Cells("colfree").Value = txtfree.Text.Trim
            txtcess.Text = Math.Round(Val(txtcess.Text.Trim) + dgv.Rows(n1).Cells(9).Value, 2)
            dgv.Rows(n1).Cells("colsp").Value = txtsp.Text.Trim.ToUpper
            dgv.Rows(n1).Cells("colbcode").Value = txtbcode.Text.Trim.ToUpper
            dgv.Rows(n1).Cells("colventor").Value = txtDistributer.Text.Trim.ToUpper
            dgv.Rows(n1).Cells("colwsp").Value = txtwsp.Text.Trim.ToUpper
            dgv.Rows(n1).Cells("colexpdate").Value = dtexpiry.Text.Trim
            dgv.Rows(n1).Cells("coldutyper").Value = Val(txtDutyTaxPer.Text)
            dgv.Rows(n1).Cells("coldutytax").Value = txtdutytax.Text.Trim
            dgv.Rows(n1).Cells("colmrp").Value = Val(txtmrp.Text.Trim)
            dgv.Rows(n1).Cells("collanding").Value = Val(txtlanding.Text.Trim)
            dgv.Rows(n1).Cells("colcprice").Value = Val(txtcprice.Text.Trim)
            dgv.Rows(n1).Cells("colCGST").Value = txtcgst.Text.Trim
            dgv.Rows(n1).Cells("colSGST").Value = txtsgst.Text.Trim
            dgv.Rows(n1).Cells("colitemcode").Value = txtitemcode.Text.Trim
            Dim dis, disamt As Double
            dis = 0
            txtmrp.Clear()
            txtmrp.Text = 0
            ' The net duty tax is duty per unit times the entered quantity. It relies on implicit
            ' conversion of the quantity text, which has already passed IsNumeric.
            dgv.Rows(n1).Cells("colnetdutytax").Value = Val(txtdutytax.Text.Trim) * txtQty.Text.Trim
            Dim dtDec1 As DataTable
            dtDec1 = New DataTable
            dtDec1 = op.selecttype(com.fetch_company)
            ' With chkdis unchecked, txtdisper is a percentage, and the amount is base price ×
            ' percent / 100 × quantity, where the base is txtRate when positive and txtup
            ' otherwise. For example, 100 × 5 / 100 × 3 = 15. With it checked, txtdisper is the
            ' amount and the percentage is derived back: 15 × 100 / (100 × 3) = 5.
            If chkdis.Checked = False Then
                If Val(txtRate.Text) = 0 Then
                    disamt = Val(txtup.Text.Trim) * Val(txtdisper.Text.Trim) / 100 * Val(txtQty.Text)
                End If
                If Val(txtRate.Text) > 0 Then
                    disamt = Val(txtRate.Text.Trim) * Val(txtdisper.Text.Trim) / 100 * Val(txtQty.Text)
                End If
                dis = Val(txtdisper.Text)
            Else
                disamt = Val(txtdisper.Text)
                If Val(txtRate.Text) = 0 Then
                    dis = Val(txtdisper.Text) * 100 / (Val(txtup.Text) * Val(txtQty.Text))
                End If
                If Val(txtRate.Text) > 0 Then
                    dis = Val(txtdisper.Text) * 100 / (Val(txtRate.Text) * Val(txtQty.Text))
                End If
            End If
            If Val(txtRate.Text) = 0 Then
                ' Subtracts the per-unit share of the line discount from the unit price.
                lbldis.Text = Val(txtup.Text.Trim) - Val(disamt) / Val(txtQty.Text)
            End If
            ' A positive rate replaces txtup as the base. For example, a rate of 100 with a
            ' discount of 15 over 3 units leaves 95 per unit in lbldis.
            If Val(txtRate.Text) > 0 Then
                lbldis.Text = Val(txtRate.Text.Trim) - Val(disamt) / Val(txtQty.Text)
            End If
            txtsp.Text = ""

            Dim net_tax1 As Double
            net_tax1 = Val(lbldis.Text) * Val(txttaxvalue.Text.Trim) / 100

            dgv.Rows(n1).Cells("coldisper").Value = dis
            dgv.Rows(n1).Cells("coldisamt").Value = disamt
            dgv.Rows(n1).Cells("colrsper").Value = "0"
            dgv.Rows(n1).Cells("colwsper").Value = "0"
            ' The line total multiplies the converted unit price by the converted quantity, so it
            ' equals the entered price times the entered quantity whenever no rate overrides the
            ' price.
            dgv.Rows(n1).Cells(10).Value = Format(Val(dgv.Rows(n1).Cells("colup").Value) * Val(dgv.Rows(n1).Cells("colQuantity").Value), FormatStr)   'total
            ' With AfterTax set, tax applies to the line total minus the discount; otherwise it
            ' applies to the undiscounted price times quantity. For example, a total of 300, a
            ' discount of 15 and 18% give 51.30 against 54.00.
            If AfterTax = True Then
                dgv.Rows(n1).Cells(8).Value = Format(((Val(dgv.Rows(n1).Cells(10).Value) - Val(dgv.Rows(n1).Cells("coldisamt").Value)) * Val(txttaxvalue.Text)) / 100, FormatStr)      'taxamt
            Else
                dgv.Rows(n1).Cells(8).Value = Format(((Val(dgv.Rows(n1).Cells("colup").Value) * Val(txttaxvalue.Text)) / 100 * Val(dgv.Rows(n1).Cells("colQuantity").Value)), FormatStr)      'taxamt
            End If
            ' CGST and SGST amounts follow the same base rule as the combined tax. Cess from
            ' txtcessnew is computed only in combined-rate GST mode, and in non-GST combined mode
            ' both amounts are 0.
            If txttaxvalue.Visible = False Then
                If AfterTax = True Then
                    dgv.Rows(n1).Cells("CGSTamt").Value = Format(((Val(dgv.Rows(n1).Cells(10).Value) - Val(dgv.Rows(n1).Cells("coldisamt").Value)) * Val(txtcgst.Text)) / 100, FormatStr)
                Else
                    dgv.Rows(n1).Cells("CGSTamt").Value = Format(((Val(dgv.Rows(n1).Cells("colup").Value) * Val(txtcgst.Text)) / 100 * Val(dgv.Rows(n1).Cells("colQuantity").Value)), FormatStr)
                End If
                If AfterTax = True Then
                    dgv.Rows(n1).Cells("SGSTamt").Value = Format(((Val(dgv.Rows(n1).Cells(10).Value) - Val(dgv.Rows(n1).Cells("coldisamt").Value)) * Val(txtsgst.Text)) / 100, FormatStr)
                Else
                    dgv.Rows(n1).Cells("SGSTamt").Value = Format(((Val(dgv.Rows(n1).Cells("colup").Value) * Val(txtsgst.Text)) / 100 * Val(dgv.Rows(n1).Cells("colQuantity").Value)), FormatStr)
                End If
            Else
                If tax_sta = "GST" Then
                    If AfterTax = True Then
                        dgv.Rows(n1).Cells("CGSTamt").Value = Format(((Val(dgv.Rows(n1).Cells(10).Value) - Val(dgv.Rows(n1).Cells("coldisamt").Value)) * Val(txtcgst.Text)) / 100, FormatStr)
                        dgv.Rows(n1).Cells("colcess").Value = Format(((Val(dgv.Rows(n1).Cells(10).Value) - Val(dgv.Rows(n1).Cells("coldisamt").Value)) * Val(txtcessnew.Text)) / 100, FormatStr)
                    Else
                        dgv.Rows(n1).Cells("CGSTamt").Value = Format(((Val(dgv.Rows(n1).Cells("colup").Value) * Val(txtcgst.Text)) / 100 * Val(dgv.Rows(n1).Cells("colQuantity").Value)), FormatStr)
                        dgv.Rows(n1).Cells("colcess").Value = Format(((Val(dgv.Rows(n1).Cells("colup").Value) * Val(txtcessnew.Text)) / 100 * Val(dgv.Rows(n1).Cells("colQuantity").Value)), FormatStr)
                    End If
                    If AfterTax = True Then
                        dgv.Rows(n1).Cells("SGSTamt").Value = Format(((Val(dgv.Rows(n1).Cells(10).Value) - Val(dgv.Rows(n1).Cells("coldisamt").Value)) * Val(txtsgst.Text)) / 100, FormatStr)
                    Else
                        dgv.Rows(n1).Cells("SGSTamt").Value = Format(((Val(dgv.Rows(n1).Cells("colup").Value) * Val(txtsgst.Text)) / 100 * Val(dgv.Rows(n1).Cells("colQuantity").Value)), FormatStr)
                    End If
                Else
                    dgv.Rows(n1).Cells("CGSTamt").Value = 0
                    dgv.Rows(n1).Cells("SGSTamt").Value = 0
                End If
            End If

            ' The running totals below are increased by this line's amounts before the balance is
            ' computed. The loop near the end then rebuilds net value, tax, CGST, SGST and
            ' discount from the whole grid, but txtcess is not rebuilt.
            dgv.Rows(n1).Cells(14).Value = dgv.Rows(n1).Cells(8).Value
            txtnetvalue.Text = Math.Round(Val(txtnetvalue.Text.Trim) + dgv.Rows(n1).Cells(14).Value, 2)
            If txttaxvalue.Visible = False Then
                txtcgstt.Text = Math.Round(Val(txtcgstt.Text) + dgv.Rows(n1).Cells("CGSTamt").Value, 2)
                txtsgstt.Text = Math.Round(Val(txtsgstt.Text) + dgv.Rows(n1).Cells("SGSTamt").Value, 2)
            Else
                If tax_sta = "GST" Then
                    txtcgstt.Text = Math.Round(Val(txtcgstt.Text) + dgv.Rows(n1).Cells("CGSTamt").Value, 2)
                    txtsgstt.Text = Math.Round(Val(txtsgstt.Text) + dgv.Rows(n1).Cells("SGSTamt").Value, 2)
                    txtcess.Text = Math.Round(Val(txtcess.Text) + dgv.Rows(n1).Cells("colcess").Value, 2)

                Else
                    txtcgstt.Text = 0
                    txtsgstt.Text = 0
                End If
            End If
            txttax.Text = Math.Round(Val(txttax.Text.Trim) + dgv.Rows(n1).Cells(8).Value, 2)
            Dim Cpar, cprw As Double
            Cpar = lblcomm.Text.Trim
            cprw = lblwcomm.Text.Trim
            dgv.Rows(n1).Cells("colcomm").Value = 0
            dgv.Rows(n1).Cells("colwcomm").Value = 0
            dgv.Rows(n1).Cells("colbarcode").Value = txtbarcode.Text.Trim
            txtdis.Text = Math.Round(Val(txtdis.Text.Trim) + dgv.Rows(n1).Cells("coldisamt").Value, 2)
            ' The final line amount is total − discount + the coltaxamt cell + cess, and it is
            ' read back through named columns.
            dgv.Rows(n1).Cells("coltotal1").Value = Format(Val(dgv.Rows(n1).Cells(10).Value) - Val(dgv.Rows(n1).Cells("coldisamt").Value) + Val(dgv.Rows(n1).Cells("coltaxamt").Value) + Val(dgv.Rows(n1).Cells("colcess").Value), FormatStr)
            ' The cess rate, rather than an amount, is stored here, with 0 when the box is blank.
            dgv.Rows(n1).Cells("colBcess").Value = IIf(Trim(txtcessnew.Text) = "", 0, txtcessnew.Text.Trim)
            ' For settings column 9 "BATTERY", only the batch code is cleared and the quantity is
            ' set to 1, so the other inputs carry over to the next line. Otherwise most inputs are
            ' reset, and the batch code is kept when column 25 is "YES".
            If dtDec.Rows(0)(9) = "BATTERY" Then
                txtbcode.Clear()
                txtQty.Text = 1
            Else
                txtgross.Text = ""
                txtBAmt.Text = ""
                txtPAmt.Text = 0
                txtQty.Clear()
                txtup.Clear()
                If dtDec.Rows(0)(25) = "YES" Then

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

            Dim dtfetch As New DataTable
            dtfetch = op.selecttype(com.fetch_company)
            ' With column 22 "NO", abss is a Long, so old balance + net + tax + freight + cess is cut
            ' to whole units; only the cash and paid amounts keep decimals. For example, 1234.56
            ' rounds to 1235, and with cash 100 the balance is 1135.
            If dtfetch.Rows(0)(22) = "NO" Then
                txtTAmt.Text = (Val(txtnetvalue.Text.Trim) + Val(txttax.Text.Trim))
                Dim abss As Long
                abss = Math.Round(Val(txtoldbalance.Text.Trim) + Val(txtnetvalue.Text.Trim) + Val(txttax.Text.Trim) + Val(txtfright.Text.Trim) + Val(txtcess.Text.Trim))
                txtBAmt.Text = Format(abss - (Val(txtcamt.Text.Trim) + (Val(txtPAmt.Text.Trim))), FormatStr)
            Else
                ' With decimals allowed, the total and balance are rounded to 4 places before
                ' formatting, so fractional cash and old balances carry through.
                txtTAmt.Text = Format(Math.Round(Val(txtnetvalue.Text.Trim) + Val(txttax.Text.Trim), 4), FormatStr)
                Dim abss As Double
                abss = Format(Math.Round(Val(txtoldbalance.Text.Trim) + Val(txtnetvalue.Text.Trim) + Val(txttax.Text.Trim) + Val(txtfright.Text.Trim) + Val(txtcess.Text.Trim), 4), FormatStr)
                txtBAmt.Text = Format(Math.Round(abss - (Val(txtcamt.Text.Trim) + (Val(txtPAmt.Text.Trim))), 4), FormatStr)
            End If
            ' Focus returns here, but the fast-barcode branch at the end may move it again.
            If ComboBoxEx1.Visible = True Then ComboBoxEx1.Focus() Else cbocompany.Focus()

            ' Under "WOOD" with cb1 checked, the next batch code is prepared. The prefix "B" is
            ' stripped from the fetched code and the count of data rows is added. For example,
            ' "B40" with 3 data rows (Rows.Count 4) gives "B43". CInt throws if anything other
            ' than digits remains.
            If dtDec.Rows(0)(9) = "WOOD" Then
                If cb1.Checked = False Then

                Else
                    Dim gen As String
                    Dim num As Integer
                    Dim sno As Integer

                    gen = pur.fetch_bcode_dup()
                    If dgv.Rows.Count - 2 < 0 Then
                        txtbcode.Text = gen
                    Else
                        num = CInt(gen.Replace("B", ""))

                        sno = dgv.Rows.Count - 2 + 1
                        txtbcode.Text = ""
                        txtbcode.Text = "B" & CStr(num + sno)
                    End If
                End If
            End If
            ' The totals are rebuilt from scratch over rows 0 to Rows.Count − 2, which skips the
            ' trailing new-entry row. The duty percentage goes back to 12.5.
            txtNetDutyTax.Text = 0
            txtnetvalue.Text = 0
            txttax.Text = 0
            txtcgstt.Text = 0
            txtsgstt.Text = 0
            txtDutyTaxPer.Text = "12.5"
            txtdis.Text = 0
            Dim k As Integer
            For k = 0 To dgv.Rows.Count - 2
                txtNetDutyTax.Text = Format(Val(txtNetDutyTax.Text) + Val(dgv.Rows(k).Cells("colnetdutytax").Value), FormatStr)
                txtnetvalue.Text = Format(Val(txtnetvalue.Text) + Val(dgv.Rows(k).Cells("coltotal").Value), FormatStr)
                txtdis.Text = Format(Val(txtdis.Text) + Val(dgv.Rows(k).Cells("coldisamt").Value), FormatStr)
                If txttaxvalue.Visible = False Then
                    txtcgstt.Text = Format(Val(txtcgstt.Text) + dgv.Rows(k).Cells("CGSTamt").Value, FormatStr)
                    txtsgstt.Text = Format(Val(txtsgstt.Text) + dgv.Rows(k).Cells("SGSTamt").Value, FormatStr)
                Else
                    If tax_sta = "GST" Then
                        txtcgstt.Text = Format(Val(txtcgstt.Text) + dgv.Rows(k).Cells("CGSTamt").Value, FormatStr)
                        txtsgstt.Text = Format(Val(txtsgstt.Text) + dgv.Rows(k).Cells("SGSTamt").Value, FormatStr)
                    Else
                        txtcgstt.Text = 0
                        txtsgstt.Text = 0
                    End If

                End If
                txttax.Text = Format(Val(txttax.Text) + Val(dgv.Rows(k).Cells("coltaxamt").Value), FormatStr)
                ' Serial numbers are rewritten for every row. When settings column 28 is True,
                ' every batch code is regenerated from its row position, so a batch code typed
                ' earlier is replaced.
                dgv.Rows(k).Cells("colslno").Value = k + 1
                If Not IsDBNull(dtDec.Rows(0)(28)) Then
                    If dtDec.Rows(0)(28) = True Then
                        dgv.Rows(k).Cells("colbcode").Value = AutoGenerateBcode(k + 1)
                    End If
                End If

            Next
            ' The cess percentages are zeroed before changesforRounding. The rate boxes are then
            ' cleared so the next line starts without inherited tax.
            txtECessPer.Text = 0
            txtHcessPer.Text = 0
            changesforRounding()

            txttaxvalue.Text = ""
            txtcessnew.Text = 0
            ' Without the barcode combo, focus goes to the company box. With it visible and fast
            ' barcode entry checked, openBarcodeEntry runs before focus returns to the combo.
            If ComboBoxEx1.Visible = False Then

                cbocompany.Focus()
            Else
                If chkFastBarcode.Checked = True Then
                    Call openBarcodeEntry()
                Else
                End If

                ComboBoxEx1.Focus()
            End If
        End If
    End Sub
End Class
