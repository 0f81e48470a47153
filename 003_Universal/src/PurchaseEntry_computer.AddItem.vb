' Handles the Add button on the computer purchase-entry form. It validates the entry fields in a
' fixed order, splits the tax into CGST and SGST, rejects duplicate lines and checks the item
' against the item master. It then adds one grid row per comma-separated serial number, or a
' single row when no serials are given. The bill balance is computed from running totals, and then
' every total is rebuilt from all grid rows. The company settings row in dt, read once at the
' start, controls batch-code rules, focus targets and rounding.
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports MySql.Data.MySqlClient
Imports System.Drawing.Printing
Imports System.Data.OleDb
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports DevComponents.DotNetBar
Imports OnBarcode.Barcode
Imports Excel = Microsoft.Office.Interop.Excel
Imports iTextSharp.text.pdf
Imports iTextSharp.text
Partial Public Class PurchaseEntry_computer
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        ' flag is form-level state shared with other handlers, and each Add starts it at zero.
        flag = 0
        Dim catName As String
        Dim checkVal As String
        Dim discount As Double
        Dim discountPer As Double
        Dim commission As Double
        Dim l As Double
        Dim itemcnt As Integer

        ' Freight is reset before any validation runs, so even a rejected click leaves freight at
        ' 0 when the balance is later computed.
        txtfright.Text = 0

        ' The count is taken before any row is added and includes the grid's trailing new-row
        ' placeholder, so a value above 1 means at least one real line already exists.
        itemcnt = dgv.Rows.Count
        txtBAmt.Text = ""
        txtPAmt.Text = ""
        Dim dt As New DataTable
        ' dt holds the company settings row. Only Rows(0) is read: column 28 is the auto
        ' batch-code flag, column 9 the business type, and columns 37 and 38 choose which combo
        ' gets focus.
        dt = op.selecttype(com.fetch_company)

        ' The checks form one ElseIf chain, so only the first failing field is reported and
        ' focused, and nothing below runs until every check passes.
        If cbocompany.Text.Trim = "" Then
            MsgBox("Please select a Company", MsgBoxStyle.Information, "Company")
            cbocompany.Focus()
        ElseIf txtDistributer.Text.Trim = "" Then
            MsgBox("Please Enter distributer Name", MsgBoxStyle.Information, "Distributer")
            txtDistributer.Focus()
        ElseIf cboitem.Text.Trim = "" Then
            MsgBox("Please select an item", MsgBoxStyle.Information, "Company")
            cboitem.Focus()

        ElseIf txtbcode.Text.Trim = "" AndAlso (IsDBNull(dt.Rows(0).Item(28)) OrElse dt.Rows(0).Item(28) = False) Then
            MsgBox("Please enter the batchcode", MsgBoxStyle.Information, "BatchCode")
            txtbcode.Clear()
            txtbcode.Focus()
        ElseIf txtQty.Text = "" Or Not IsNumeric(txtQty.Text) Or Val(txtQty.Text.Trim) <= 0 Then
            MsgBox("Please enter item qty!", MsgBoxStyle.Information, "Quantity")
            txtQty.Clear()
            txtQty.Focus()
        ElseIf txttaxvalue.Visible And (txttaxvalue.Text.Trim = "" Or Not IsNumeric(txttaxvalue.Text.Trim)) Then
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
        ElseIf txtwsp.Text = "" Or Not IsNumeric(txtwsp.Text.Trim) Then
            MsgBox("Please enter the whole sale selling price!", MsgBoxStyle.Information, "Rack")
            txtwsp.Focus()
        ElseIf txtdisper.Text = "" Or Not IsNumeric(txtdisper.Text.Trim) Then
            MsgBox("Please enter Discount Percentage!", MsgBoxStyle.Information, "Rack")
            txtdisper.Focus()
        Else
            ' With the combined box hidden, the rate is rebuilt from its parts. For example, CGST
            ' 9 and SGST 9 give a tax value of 18.
            If txttaxvalue.Visible = False Then
                txttaxvalue.Text = Val(txtcgst.Text) + Val(txtsgst.Text)
            Else

                ' When the tax status is not GST, the split fields are zeroed and only the
                ' combined rate applies.
                If tax_sta <> "GST" Then
                    txtcgst.Text = 0
                    txtsgst.Text = 0
                Else

                    Dim tvaltax As Double
                    tvaltax = Val(txttaxvalue.Text.Trim)
                    ' Within the same state the rate is halved, so 18 becomes CGST 9 and SGST 9.
                    ' For another state the whole rate goes into the SGST field and CGST is 0.
                    If state1.ToUpper = cmbstate.Text.Trim.ToUpper Then
                        txtcgst.Text = Val(tvaltax / 2)
                        txtsgst.Text = Val(tvaltax / 2)
                    Else
                        txtcgst.Text = 0
                        txtsgst.Text = tvaltax

                    End If

                End If
            End If

            PurchaseDialog.txtQty.Text = ""
            PurchaseDialog.txtTotal.Text = ""
            ' The duplicate test needs company, item, batch code and subcategory to all match an
            ' existing row. Grid values are stored upper-cased, so the entered text is upper-cased
            ' before comparing.
            If itemcnt > 1 Then
                Dim dupRow As Integer = 0
                For dupRow = 0 To dgv.Rows.Count - 1
                    If cbocompany.Text.ToUpper = dgv.Rows(dupRow).Cells("colcompany").Value And cboitem.Text.Trim.ToUpper = dgv.Rows(dupRow).Cells("colitem").Value And txtbcode.Text.Trim.ToUpper = dgv.Rows(dupRow).Cells("colbcode").Value And cbosubcat.Text.Trim.ToUpper = dgv.Rows(dupRow).Cells("colSubcategory").Value Then
                        MsgBox("Item already entered !", MsgBoxStyle.Information, "Duplicate Entry")
                        txtQty.Clear()
                        If dt.Rows(0).Item(37) = "YES" Then ComboBoxEx1.Focus() Else cbocompany.Focus()
                        Exit Sub
                    End If
                Next
            End If
            ' cb1 switches every item-master lookup to the "duplicate" variants of the pur
            ' methods. Only that branch traps SqlException.
            If cb1.Checked = False Then
                checkVal = pur.itemcheck(cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper, txtitemcode.Text.Trim)
                catName = pur.fetchcategory(cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper, txtitemcode.Text.Trim)
                ' The category lookup signals a missing category with the literal string "null".
                ' Answering Yes opens ItemsMaster on that item code and aborts the add. Answering
                ' No lets the add continue.
                If catName = "null" Then
                    If MsgBox("Category not added!To add a new one click yes", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        ItemsMaster.Show()
                        ItemsMaster.TopMost = True
                        ItemsMaster.txtItemCode.Text = pur.fetchitemcode(cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper, txtitemcode.Text.Trim)
                        ItemsMaster.fetchdetailsbyitemcode()
                        Exit Sub
                    End If
                End If

                ' Item existence is detected by exact comparison with the message text itemcheck
                ' returns. The form then opens ItemsMaster prefilled with company, item and
                ' subcategory so the item can be created.
                If checkVal = "The item does not exist!,Please try another one" Then
                    MsgBox("The item does not exist!,Please try another one", MsgBoxStyle.Information, "Purchase Entry")
                    txtQty.Clear()
                    If dt.Rows(0).Item(38) = "YES" Then ComboBoxEx1.Focus() Else cbocompany.Focus()
                    ItemsMaster.MdiParent = UniversalMaster
                    ItemsMaster.Show()
                    ItemsMaster.txtcompany.Text = cbocompany.Text.Trim.ToUpper
                    ItemsMaster.txtitem.Text = cboitem.Text
                    ItemsMaster.cbosubcategory.Text = cbosubcat.Text.Trim.ToUpper
                    ItemsMaster.Location = New Point(0, 0)
                    If dt.Rows(0).Item(38) = "YES" Then ComboBoxEx1.Focus() Else cbocompany.Focus()
                    Exit Sub
                End If
            Else
                Try
                    checkVal = pur.itemcheckduplicate(cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper, txtitemcode.Text.Trim)
                    catName = pur.fetchcategoryduplicate(cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper, txtitemcode.Text.Trim)
                    If catName = "null" Then
                        If MsgBox("Category not added!To add a new one click yes", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                            ItemsMaster.Show()
                            ItemsMaster.TopMost = True
                            ItemsMaster.txtItemCode.Text = pur.fetchitemcodeduplicate(cbocompany.Text.Trim.ToUpper, cboitem.Text.Trim.ToUpper, txtitemcode.Text.Trim)
                            ItemsMaster.fetchdetailsbyitemcodeduplicate()
                            Exit Sub
                        End If
                    End If

                    If checkVal = "The item does not exist!,Please try another one" Then
                        MsgBox("The item does not exist!,Please try another one", MsgBoxStyle.Information, "Purchase Entry")
                        txtQty.Clear()
                        If dt.Rows(0).Item(38) = "YES" Then ComboBoxEx1.Focus() Else cbocompany.Focus()
                        ItemsMaster.MdiParent = UniversalMaster
                        ItemsMaster.Show()
                        ItemsMaster.txtcompany.Text = cbocompany.Text.Trim.ToUpper
                        ItemsMaster.txtitem.Text = cboitem.Text
                        ItemsMaster.cbosubcategory.Text = cbosubcat.Text.Trim.ToUpper
                        ItemsMaster.Location = New Point(0, 0)
                        If dt.Rows(0).Item(38) = "YES" Then ComboBoxEx1.Focus() Else cbocompany.Focus()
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
            Dim DtPrice As New DataTable
            ' When stored prices exist for this year, company, item, subcategory, batch and item
            ' code, they overwrite the entered unit price, selling prices, MRP, margins and tax
            ' rate. All row values below use the stored figures.
            DtPrice = FetchPriceValues(txtfyear.Text.Trim, cbocompany.Text.Trim.ToUpper, cboitem.Text.ToUpper.Trim, cbosubcat.Text.Trim.ToUpper, txtbcode.Text.Trim, txtitemcode.Text.Trim)
            If DtPrice.Rows.Count > 0 Then
                txtup.Text = DtPrice.Rows(0).Item(0)
                txtwsper.Text = DtPrice.Rows(0).Item(6)
                txtRsper.Text = DtPrice.Rows(0).Item(5)
                txtsp.Text = DtPrice.Rows(0).Item(2)
                txtwsp.Text = DtPrice.Rows(0).Item(3)
                txtmrp.Text = DtPrice.Rows(0).Item(4)
                txttaxvalue.Text = DtPrice.Rows(0).Item(1)
            End If

            ' The quantity was already confirmed numeric and positive above, so the implicit
            ' conversion from text succeeds here.
            Dim Qty As Double = txtQty.Text
            Dim BCode As String = txtbcode.Text.Trim.ToUpper
            Dim Slno As String = txtSlNo.Text.Trim
            ' An empty serial field splits into one empty element, so SlNoLen is 1 and the row
            ' loop below still adds exactly one row. "A1,A2,A3" gives three elements.
            Dim ComputerSlNos As String() = Slno.Split(",")
            Dim SlNoLen As Integer = ComputerSlNos.Length
            Dim i As Integer
            If txtSlNo.Text <> "" Then
                For i = 0 To SlNoLen - 1
                    ' The serial-number duplicate check against stored stock runs only when
                    ' SoftType is COMPUTER. The user may accept a duplicate and continue, and
                    ' refusing stops the whole add.
                    If SoftType = "COMPUTER" Then
                        Dim Target As String
                        Target = bc.duplication_checkopslno(cboitem.Text.Trim.ToUpper, cbocompany.Text.Trim.ToUpper, txtbcode.Text.Trim.ToUpper, txtrack.Text.Trim, cbosubcat.Text.Trim, ComputerSlNos(i), txtitemcode.Text.Trim)
                        If Target = "exist" Then
                            If MsgBox("Item with same serial no already exist,do you want to continue?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

                            Else
                                txtSlNo.Focus()
                                Exit Sub
                            End If
                        End If
                    End If
                Next
            End If

            ' The serial count must equal the quantity: three serials need a quantity of 3. The
            ' quantity is then forced to 1 because each serial becomes its own row.
            If txtSlNo.Text <> "" And ComputerSlNos.Length <> Qty Then
                MsgBox("Number of Serial Nos must be equal to quantity", MsgBoxStyle.Information, "Rack")
                txtSlNo.Focus()
                Exit Sub
            End If
            If txtSlNo.Text <> "" Then
                txtQty.Text = 1
            End If

            For i = 0 To SlNoLen - 1
                Dim lastrow As Integer
                ' The new-row placeholder's index becomes the real row's index once Rows.Add runs,
                ' so lastrow + 1 is its one-based line number.
                lastrow = Me.dgv.NewRowIndex

                Me.dgv.Rows.Add()
                Me.dgv.Rows(lastrow).Cells(1).Value = lastrow + 1

                Me.dgv.Rows(lastrow).Cells("colcompany").Value = cbocompany.Text.Trim.ToUpper
                Me.dgv.Rows(lastrow).Cells("colitem").Value = cboitem.Text.Trim.ToUpper
                Me.dgv.Rows(lastrow).Cells("colRate").Value = Math.Round(Val(txtup.Text), decNo)
                ' The entered quantity is multiplied by the item's equating unit. For example, qty
                ' 2 with an equating unit of 12 stores "24.00".
                Me.dgv.Rows(lastrow).Cells("colQuantity").Value = Format((Val(txtQty.Text) * getequatingunit(cboitem.Text.Trim.ToUpper, cbocompany.Text.Trim.ToUpper, cbosubcat.Text.Trim.ToUpper, txtitemcode.Text.Trim)), "0.00")
                ' With no explicit rate, the per-unit price is the unit price divided by the
                ' equating unit, e.g. 120 / 12 = 10. Otherwise txtRate is used as entered.
                Me.dgv.Rows(lastrow).Cells("colup").Value = Format(IIf(Val(txtRate.Text) = 0, (txtup.Text.Trim) / getequatingunit(cboitem.Text.Trim.ToUpper, cbocompany.Text.Trim.ToUpper, cbosubcat.Text.Trim.ToUpper, txtitemcode.Text.Trim), Val(txtRate.Text)), FormatStr)
                Me.dgv.Rows(lastrow).Cells(7).Value = txttaxvalue.Text.Trim
                Me.dgv.Rows(lastrow).Cells(9).Value = (Me.dgv.Rows(lastrow).Cells(9).Value * 0) / 100
                Me.dgv.Rows(lastrow).Cells(11).Value = txtrack.Text.Trim.ToUpper
                Me.dgv.Rows(lastrow).Cells("colcategory").Value = fetch_category(cboitem.Text.Trim.ToUpper, cbocompany.Text.Trim.ToUpper, txtitemcode.Text.Trim)
                Me.dgv.Rows(lastrow).Cells("colSubcategory").Value = cbosubcat.Text.Trim.ToUpper
                Me.dgv.Rows(lastrow).Cells("colfree").Value = txtfree.Text.Trim
                ' The cess total accumulates whatever value cell 9 holds after the assignment
                ' above.
                txtcess.Text = Math.Round(Val(txtcess.Text.Trim) + Me.dgv.Rows(lastrow).Cells(9).Value, 2)
                Me.dgv.Rows(lastrow).Cells("colsp").Value = txtsp.Text.Trim.ToUpper
                ' Each row's batch code is the common batch code followed by that row's serial.
                ' BCode was captured before the loop, so clearing txtbcode inside the loop does
                ' not change later rows.
                Me.dgv.Rows(lastrow).Cells("colbcode").Value = BCode + ComputerSlNos(i)
                Me.dgv.Rows(lastrow).Cells("colventor").Value = txtDistributer.Text.Trim.ToUpper
                Me.dgv.Rows(lastrow).Cells("colwsp").Value = txtwsp.Text.Trim.ToUpper
                Me.dgv.Rows(lastrow).Cells("colexpdate").Value = dtexpiry.Text.Trim
                Me.dgv.Rows(lastrow).Cells("coldutyper").Value = Val(txtDutyTaxPer.Text)
                Me.dgv.Rows(lastrow).Cells("coldutytax").Value = txtdutytax.Text.Trim
                Me.dgv.Rows(lastrow).Cells("colmrp").Value = Val(txtmrp.Text.Trim)
                Me.dgv.Rows(lastrow).Cells("colCGST").Value = txtcgst.Text.Trim
                Me.dgv.Rows(lastrow).Cells("colSGST").Value = txtsgst.Text.Trim
                Me.dgv.Rows(lastrow).Cells("colcomputer_slno").Value = ComputerSlNos(i)
                Me.dgv.Rows(lastrow).Cells("colitemcode").Value = txtitemcode.Text.Trim
                Me.dgv.Rows(lastrow).Cells("collanding").Value = Val(txtlanding.Text)

                Dim dutytax As Double = 0

                ' Net duty tax is the per-unit duty times the entered quantity, which is already 1
                ' when serials are present.
                Me.dgv.Rows(lastrow).Cells("colnetdutytax").Value = Val(txtdutytax.Text.Trim) * txtQty.Text.Trim
                Dim dtTaxType As DataTable = New DataTable
                ' The settings row is fetched again on every iteration.
                dtTaxType = op.selecttype(com.fetch_company)

                ' With chkdis unchecked, txtdisper is a percentage. Unit price 100, 10 percent and
                ' qty 2 give discount 20, based on txtRate instead when it is above zero.
                If chkdis.Checked = False Then
                    If Val(txtRate.Text) = 0 Then
                        discount = Val(txtup.Text.Trim) * (Val(txtdisper.Text.Trim) / 100) * Val(txtQty.Text)
                    End If
                    If Val(txtRate.Text) > 0 Then
                        discount = (Val(txtRate.Text.Trim) * (Val(txtdisper.Text.Trim) / 100)) * Val(txtQty.Text)
                    End If
                    discountPer = Val(txtdisper.Text)
                Else
                    ' With chkdis checked, txtdisper holds a flat amount and the percentage is
                    ' derived from it. An amount of 20 on price 100 and qty 2 gives 2000 / 200 =
                    ' 10 percent.
                    discount = Val(txtdisper.Text)
                    If Val(txtRate.Text) = 0 Then
                        discountPer = (Val(txtdisper.Text) * 100) / (Val(txtup.Text) * Val(txtQty.Text))
                    End If
                    If Val(txtRate.Text) > 0 Then
                        discountPer = (Val(txtdisper.Text) * 100) / (Val(txtRate.Text) * Val(txtQty.Text))
                    End If
                End If
                ' lbldis holds the price minus the whole discount, e.g. 100 - 20 = 80. taxAmount
                ' is computed from it.
                If Val(txtRate.Text) = 0 Then
                    lbldis.Text = (Val(txtup.Text.Trim) - Val(discount))
                End If
                If Val(txtRate.Text) > 0 Then
                    lbldis.Text = (Val(txtRate.Text.Trim) - Val(discount))
                End If
                Dim taxAmount As Double = (Val(lbldis.Text) * Val(txttaxvalue.Text.Trim)) / 100

                Me.dgv.Rows(lastrow).Cells("coldisper").Value = discountPer
                Me.dgv.Rows(lastrow).Cells("coldisamt").Value = discount
                ' Cell 10 is the line gross, per-unit price times converted quantity. The tax,
                ' CGST and SGST amounts below are derived from it.
                Me.dgv.Rows(lastrow).Cells(10).Value = Format(Val(Me.dgv.Rows(lastrow).Cells("colup").Value) * Val(Me.dgv.Rows(lastrow).Cells("colQuantity").Value), FormatStr)
                ' AfterTax applies the rate to gross minus discount: (200 - 20) * 18 / 100 = 32.4.
                ' Otherwise the rate applies to the undiscounted price: 100 * 18 / 100 * 2 = 36.
                If AfterTax = True Then
                    Me.dgv.Rows(lastrow).Cells(8).Value = Format(((Val(Me.dgv.Rows(lastrow).Cells(10).Value) - Val(Me.dgv.Rows(lastrow).Cells("coldisamt").Value)) * Val(txttaxvalue.Text)) / (100), FormatStr)
                Else
                    Me.dgv.Rows(lastrow).Cells(8).Value = Format(((Val(Me.dgv.Rows(lastrow).Cells("colup").Value) * Val(txttaxvalue.Text)) / (100) * Val(Me.dgv.Rows(lastrow).Cells("colQuantity").Value)), FormatStr)
                End If
                ' CGST and SGST amounts use the same AfterTax rule with their own rates. When the
                ' single box is shown and the status is not GST, both are stored as 0.
                If txttaxvalue.Visible = False Then
                    If AfterTax = True Then
                        Me.dgv.Rows(lastrow).Cells("CGSTamt").Value = Format(((Val(Me.dgv.Rows(lastrow).Cells(10).Value) - Val(Me.dgv.Rows(lastrow).Cells("coldisamt").Value)) * Val(txtcgst.Text)) / (100), FormatStr)
                    Else
                        Me.dgv.Rows(lastrow).Cells("CGSTamt").Value = Format((Val(Me.dgv.Rows(lastrow).Cells("colup").Value) * Val(txtcgst.Text)) / (100) * Val(Me.dgv.Rows(lastrow).Cells("colQuantity").Value), FormatStr)
                    End If
                    If AfterTax = True Then
                        Me.dgv.Rows(lastrow).Cells("SGSTamt").Value = Format(((Val(Me.dgv.Rows(lastrow).Cells(10).Value) - Val(Me.dgv.Rows(lastrow).Cells("coldisamt").Value)) * Val(txtsgst.Text)) / (100), FormatStr)
                    Else
                        Me.dgv.Rows(lastrow).Cells("SGSTamt").Value = Format((Val(Me.dgv.Rows(lastrow).Cells("colup").Value) * Val(txtsgst.Text)) / (100) * Val(Me.dgv.Rows(lastrow).Cells("colQuantity").Value), FormatStr)
                    End If
                Else
                    If tax_sta = "GST" Then
                        If AfterTax = True Then
                            Me.dgv.Rows(lastrow).Cells("CGSTamt").Value = Format(((Val(Me.dgv.Rows(lastrow).Cells(10).Value) - Val(Me.dgv.Rows(lastrow).Cells("coldisamt").Value)) * Val(txtcgst.Text)) / (100), FormatStr)
                        Else
                            Me.dgv.Rows(lastrow).Cells("CGSTamt").Value = Format((Val(Me.dgv.Rows(lastrow).Cells("colup").Value) * Val(txtcgst.Text)) / (100) * Val(Me.dgv.Rows(lastrow).Cells("colQuantity").Value), FormatStr)
                        End If
                        If AfterTax = True Then
                            Me.dgv.Rows(lastrow).Cells("SGSTamt").Value = Format(((Val(Me.dgv.Rows(lastrow).Cells(10).Value) - Val(Me.dgv.Rows(lastrow).Cells("coldisamt").Value)) * Val(txtsgst.Text)) / (100), FormatStr)
                        Else
                            Me.dgv.Rows(lastrow).Cells("SGSTamt").Value = Format((Val(Me.dgv.Rows(lastrow).Cells("colup").Value) * Val(txtsgst.Text)) / (100) * Val(Me.dgv.Rows(lastrow).Cells("colQuantity").Value), FormatStr)
                        End If
                    Else
                        Me.dgv.Rows(lastrow).Cells("CGSTamt").Value = 0
                        Me.dgv.Rows(lastrow).Cells("SGSTamt").Value = 0
                    End If
                End If

                ' Cell 14 copies the line tax, and that value is added to the running net value
                ' used for the balance just after this loop.
                Me.dgv.Rows(lastrow).Cells(14).Value = Me.dgv.Rows(lastrow).Cells(8).Value
                txtnetvalue.Text = Math.Round(Val(txtnetvalue.Text.Trim) + Me.dgv.Rows(lastrow).Cells(14).Value, 2)
                If txttaxvalue.Visible = False Then
                    txtcgstt.Text = Math.Round(Val(txtcgstt.Text) + Me.dgv.Rows(lastrow).Cells("CGSTamt").Value, 2)
                    txtsgstt.Text = Math.Round(Val(txtsgstt.Text) + Me.dgv.Rows(lastrow).Cells("SGSTamt").Value, 2)
                Else
                    If tax_sta = "GST" Then
                        txtcgstt.Text = Math.Round(Val(txtcgstt.Text) + Me.dgv.Rows(lastrow).Cells("CGSTamt").Value, 2)
                        txtsgstt.Text = Math.Round(Val(txtsgstt.Text) + Me.dgv.Rows(lastrow).Cells("SGSTamt").Value, 2)
                    Else
                        txtcgstt.Text = 0
                        txtsgstt.Text = 0
                    End If

                End If

                txttax.Text = Math.Round(Val(txttax.Text.Trim) + Me.dgv.Rows(lastrow).Cells(8).Value, 2)
                ' These conversions need numeric text in both commission labels. Both commission
                ' cells are still stored as 0.
                commission = lblcomm.Text.Trim
                Dim wcommission As Double = lblwcomm.Text.Trim
                Me.dgv.Rows(lastrow).Cells("colcomm").Value = 0
                Me.dgv.Rows(lastrow).Cells("colwcomm").Value = 0
                Me.dgv.Rows(lastrow).Cells("colbarcode").Value = txtbarcode.Text.Trim
                txtdis.Text = Math.Round(Val(txtdis.Text.Trim) + Me.dgv.Rows(lastrow).Cells("coldisamt").Value, 2)
                ' coltotal1 is total minus discount plus tax amount, each read back from the row's
                ' own cells.
                Me.dgv.Rows(lastrow).Cells("coltotal1").Value = Format(Val(Me.dgv.Rows(lastrow).Cells("coltotal").Value) - Val(Me.dgv.Rows(lastrow).Cells("coldisamt").Value) + Val(Me.dgv.Rows(lastrow).Cells("coltaxamt").Value), FormatStr)

                ' For BATTERY and COMPUTER businesses the batch code and serial are cleared and
                ' the quantity is reset to 1 after every row. Other businesses clear their inputs
                ' only after the last row.
                If dt.Rows(0).Item(9) = "BATTERY" Or dt.Rows(0).Item(9) = "COMPUTER" Then
                    txtbcode.Clear()
                    txtQty.Text = 1
                    txtSlNo.Text = ""
                ElseIf i = SlNoLen - 1 Then
                    txtSlNo.Text = ""
                    txtBAmt.Text = ""
                    txtPAmt.Text = 0
                    txtQty.Clear()
                    txtup.Clear()
                    ' When settings column 25 is YES, the batch code is deliberately kept for the
                    ' next entry. Otherwise it is cleared with the other fields.
                    If dtDec.Rows(0).Item(25) = "YES" Then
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
            Next

            Dim dttax As New DataTable
            dttax = op.selecttype(com.fetch_company)
            ' These balances use the running net value and tax built in the loop, before the
            ' totals are rebuilt from the grid further down.
            If dttax.Rows(0).Item(22) = "NO" Then
                txtTAmt.Text = Val(txtnetvalue.Text.Trim) + Val(txttax.Text.Trim)

                ' The balance is rounded to a whole number. Math.Round rounds
                ' halves to even, e.g. 1234.5 becomes 1234 and 1235.5 becomes 1236.
                l = Math.Round(Val(txtoldbalance.Text.Trim) + Val(txtnetvalue.Text.Trim) + Val(txttax.Text.Trim) + Val(txtfright.Text.Trim))
                ' The balance due is the rounded gross balance minus the cash amount and the paid
                ' amount, and the paid amount was set to 0 after the last row.
                txtBAmt.Text = Format(l - (Val(txtcamt.Text.Trim) + Val(txtPAmt.Text.Trim)), FormatStr)
            Else

                ' When column 22 is not "NO", amounts are rounded to four places and formatted
                ' with FormatStr instead of rounded to whole numbers.
                txtTAmt.Text = Format(Math.Round(Val(txtnetvalue.Text.Trim) + Val(txttax.Text.Trim), 4), FormatStr)

                l = Format(Math.Round(Val(txtoldbalance.Text.Trim) + Val(txtnetvalue.Text.Trim) + Val(txttax.Text.Trim) + Val(txtfright.Text.Trim), 4), FormatStr)
                txtBAmt.Text = Format(Math.Round(l - (Val(txtcamt.Text.Trim) + Val(txtPAmt.Text.Trim)), 4), FormatStr)
            End If
            If Me.ComboBoxEx1.Visible Then ComboBoxEx1.Focus() Else cbocompany.Focus()


            ' For WOOD businesses in duplicate mode, the next batch code is the latest stored "B"
            ' number plus the count of real grid rows. Latest "B15" with three rows gives "B18".
            If dt.Rows(0).Item(9) = "WOOD" Then
                Dim title As String
                Dim length As Integer
                Dim Increment As Integer
                If cb1.Checked = False Then
                Else
                    '--fetches latest batchcode
                    title = pur.fetch_bcode_dup
                    ' Rows.Count includes the new-row placeholder, so Count - 2 < 0 means the grid
                    ' is empty and the stored code is used unchanged.
                    If Me.dgv.Rows.Count - 2 < 0 Then
                        txtbcode.Text = title
                    Else
                        length = CInt(title.Replace("B", ""))
                        Increment = Me.dgv.Rows.Count - 2 + 1
                        txtbcode.Text = ""
                        txtbcode.Text = "B" + CStr(length + Increment)
                    End If
                End If

            End If
            '------duty tax---
            txtNetDutyTax.Text = 0

            ' All bill totals are cleared here and summed again from every real row, so they
            ' reflect the full grid rather than only the line just added.
            txtnetvalue.Text = 0
            txttax.Text = 0
            txtcgstt.Text = 0
            txtsgstt.Text = 0

            ' The duty tax percentage returns to its default of 12.5 after each add.
            txtDutyTaxPer.Text = "12.5"
            Dim newRowI As Integer
            ' The loop stops at Count - 2 so the new-row placeholder is skipped.
            For newRowI = 0 To dgv.Rows.Count - 2
                txtNetDutyTax.Text = Format(Val(txtNetDutyTax.Text) + Val(Me.dgv.Rows(newRowI).Cells("colnetdutytax").Value), FormatStr)
                txtnetvalue.Text = Format(Val(txtnetvalue.Text) + Val(Me.dgv.Rows(newRowI).Cells("coltotal").Value), FormatStr)
                If txttaxvalue.Visible = False Then
                    txtcgstt.Text = Format(Val(txtcgstt.Text) + Me.dgv.Rows(newRowI).Cells("CGSTamt").Value, FormatStr)
                    txtsgstt.Text = Format(Val(txtsgstt.Text) + Me.dgv.Rows(newRowI).Cells("SGSTamt").Value, FormatStr)
                Else
                    If tax_sta = "GST" Then
                        txtcgstt.Text = Format(Val(txtcgstt.Text) + Me.dgv.Rows(newRowI).Cells("CGSTamt").Value, FormatStr)
                        txtsgstt.Text = Format(Val(txtsgstt.Text) + Me.dgv.Rows(newRowI).Cells("SGSTamt").Value, FormatStr)
                    Else
                        txtcgstt.Text = 0
                        txtsgstt.Text = 0
                    End If

                End If
                txttax.Text = Format(Val(txttax.Text) + Val(Me.dgv.Rows(newRowI).Cells("coltaxamt").Value), FormatStr)
                ' Serial numbers are renumbered from 1 on every add, which keeps them continuous.
                Me.dgv.Rows(newRowI).Cells("colslno").Value = newRowI + 1
                ' When column 28 is set, every row's batch code is regenerated from its line
                ' position, replacing the code assigned in the row loop.
                If Not IsDBNull(dt.Rows(0).Item(28)) Then
                    If dt.Rows(0).Item(28) = True Then
                        Me.dgv.Rows(newRowI).Cells("colbcode").Value = AutoGenerateBcode(newRowI + 1)
                    End If
                End If
            Next
            txtECessPer.Text = 0
            txtHcessPer.Text = 0
            ' Rounding adjustments run after the totals and cess percentages are reset, so they
            ' work on the rebuilt figures.
            changesforRounding()
            ' Focus returns to ComboBoxEx1 when it is visible, otherwise to the company combo,
            ' ready for the next item.
            If Not ComboBoxEx1.Visible Then
                cbocompany.Focus()
            Else
                ComboBoxEx1.Focus()
            End If
        End If
    End Sub

End Class
