' Lets a user enter or remove an item's opening stock. Load sets up the form from settings and
' from the company-type row, fills the item grid, and runs again after a successful save or
' removal and on refresh to reset the form. The grid's select button copies an item into the entry
' fields. Leaving the batch-code box pulls any saved prices for that batch, and the price, tax and
' percentage boxes recompute one another through their TextChanged and Leave handlers. btnEnter
' checks each field in turn, then updates or inserts stock under the batch code plus an "OP"
' suffix; Button1 clears that batch's stock after checks and a confirmation. Shared state is dts,
' which Load fills and clear reads, and sp_mode, which item selection sets and txtpprice_Leave
' reads.
Imports System.Data.SqlClient
Public Class openingstockINv

    Dim con As New connection
    Dim bc As New batchcodeclass
    Dim op As New openingstockclass
    Dim item As New itemmasterclass
    Dim pur As New purchaseentryclass
    Dim fc As New Finantialclass
    Dim op1 As New operations
    Dim com As New companyregisteration
    Dim Usr As New clsUserRights
    ''' <summary>
    ''' Holds the company-type row from op1.selecttype. Load fills it, and Load and clear read
    ''' columns of its first row by position, so clear must not run before Load has filled it.
    ''' </summary>
    Dim dts As New DataTable
    ''' <summary>
    ''' Set from PurchaseEntry.fetch_sp_mode when an item is selected. When it is "amt",
    ''' txtpprice_Leave turns the item's stored wholesale and retail values into percentages over
    ''' the unit price.
    ''' </summary>
    Dim sp_mode As String
    Dim act As New activityclass
    ''' <summary>
    ''' Load runs when the form opens and is called again by btnEnter, Button1 and btnRefresh after
    ''' clear. Each step below therefore has to tolerate being repeated on a form that is already
    ''' filled.
    ''' </summary>
    Private Sub openingstock_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cb1.Checked = True
        cb1.Enabled = False
        ' When the batch setting is "YES", the batch code is typed by hand and the checkbox is
        ' hidden. Otherwise the checkbox stays visible and checked, and the batch code follows the
        ' selected item's code.
        If op.load_needbatch = "YES" Then
            chkneedbatch.Checked = False
            chkneedbatch.Visible = False
            txtbcode.Enabled = True
        Else
            chkneedbatch.Visible = True
            chkneedbatch.Checked = True
            txtbcode.Enabled = False
        End If

        Dim gststatus As String
        ' An empty GST status gives a single "Tax %" box and hides and disables the CGST and SGST
        ' boxes. Any other status shows txttax and leaves the CGST and SGST boxes as the designer
        ' set them.
        gststatus = fc.load_GST_Status()
        If gststatus <> "" Then ''gst &vat
            txttax.Visible = True
        Else
            Label21.Visible = False
            Label12.Text = "Tax %"
            txtcgst.Visible = False
            txtsgst.Visible = False
            txttax.Visible = True
            txtcgst.Enabled = False
            txtsgst.Enabled = False

        End If

        ' cb1 was forced checked and disabled just above, so the duplicate-style grid load is the
        ' branch that runs here. A SqlException in it is handled as a lost session: the menu is
        ' disabled, the form closes and the login form opens with blank credentials.
        If cb1.Checked = True Then
            Try
                txtcgst.Text = 0
                txtsgst.Text = 0
                ' The unit price is set before the wholesale and selling prices because
                ' txtpprice_TextChanged blanks those two boxes. Setting them afterwards leaves
                ' them at 0.
                txtpprice.Text = 0
                txtwsp.Text = 0
                txtsprice.Text = 0
                txtmrp.Text = 0
                loadreportduplicate()
            Catch ex As SqlException
                UniversalMaster.MenuStrip.Enabled = False
                Me.Close()
                login.Show()
                login.Txt_pwd.Text = ""
                login.Txt_user.Text = ""
                login.Focus()
                login.Txt_user.Focus()
            End Try
        Else
            loadreport()
        End If

        txtbcode.Clear()
        If cb1.Checked = False Then
            ' The origin batch code is fetched only when cb1 is unchecked. With cb1 checked the
            ' box stays empty until the company-type flags below fill it.
            txtbcode.Text = pur.fetch_bcode_origin()
        Else
        End If
        If cb1.Checked = True Then
            If cb1.Checked = True Then
                Dim dt As New DataTable
                dt = New DataTable
                ' The first row's two columns are joined as "start/end", the shape btnEnter later
                ' splits in half. An empty table raises IndexOutOfRangeException, which only
                ' prompts the user and leaves txtfyear holding its earlier text.
                dt = fc.fetch_fina_year()
                Try
                    txtfyear.Text = dt.Rows(0).Item(0) & "/" & dt.Rows(0).Item(1)

                Catch ex As IndexOutOfRangeException
                    MsgBox("Please set the financial year", MsgBoxStyle.Information)

                End Try
            End If
        Else

        End If
        ' Reading the first row needs at least one row for the company. Column 9 equal to "WOOD"
        ' takes the batch code from pur.fetch_bcode_dup, and column 18 equal to "YES" shows the
        ' expiry picker.
        dts = op1.selecttype(com.fetch_company())
        If dts.Rows(0).Item(9) = "WOOD" Then
            txtbcode.Text = pur.fetch_bcode_dup()
        End If
        If dts.Rows(0).Item(18) = "YES" Then
            dtexpiry.Visible = True
            lblexp.Visible = True
        Else
            dtexpiry.Visible = False
            lblexp.Visible = False
        End If
        txtCompanyName.Text = com.fetch_company()
        txtDbname.Text = com.fetch_dbname()
        Dim dtids As New DataTable
        ' The MAC id and uid come from the company's row in dbpath and are passed to the insert
        ' call in btnEnter. With no row, both boxes keep their earlier text.
        dtids = fetch_mac_uid(txtCompanyName.Text.Trim.ToUpper)
        If dtids.Rows.Count > 0 Then
            txtMacid.Text = dtids.Rows(0).Item(0)
            txtUid.Text = dtids.Rows(0).Item(1)
        End If
        txtwsper.Text = 0
        txtRsper.Text = 0
        ' Column 27 may be DBNull. Only a non-null True shows the excise-duty box; otherwise it
        ' stays hidden, so btnEnter skips its check and Val gives 0 at save time.
        If IsDBNull(dts.Rows(0).Item(27)) = False Then
            If dts.Rows(0).Item(27) = True Then
                lblExDuty.Visible = True
                txtExDuty.Visible = True
            Else
                lblExDuty.Visible = False
                txtExDuty.Visible = False
            End If
        Else
            lblExDuty.Visible = False
            txtExDuty.Visible = False
        End If
        ' Checking this box, when it was not already checked, fires cmbautosell_CheckedChanged,
        ' which locks cboType to index 1 and the percentage boxes.
        chkautosell.Checked = True
        ' Loads the current user's rights; btnEnter and Button1 test them before doing anything.
        Usr.SetUserRights(UniversalMaster.lblUser.Text.Trim)
        ' This runs last in Load, so when column 28 is True the generated code replaces any batch
        ' code set earlier in Load.
        If dts.Rows(0).Item(28) = True Then
            txtbcode.Text = AutoGenerateBcode(1)
        End If

    End Sub
    ''' <summary>
    ''' Refills the grid from op.loadreport: column 0 goes to the item code, column 2 to the item,
    ''' column 1 to colnos, and the named wsper and rsper columns to the percentage cells. Any
    ''' exception is swallowed, which can leave the grid partly filled.
    ''' </summary>
    Sub loadreport()


        Try
            Dim dt As New DataTable
            Dim i As Integer
            dt.Rows.Clear()
            dgv.Rows.Clear()
            dt = op.loadreport()
            For i = 0 To dt.Rows.Count - 1

                ' The index read before Rows.Add is the position the added row takes, which holds
                ' while the grid keeps its new-row placeholder at the bottom.
                Dim n As Integer = dgv.NewRowIndex
                dgv.Rows.Add()

                dgv.Rows(n).Cells("COLitemcode").Value = dt.Rows(i).Item(0)
                dgv.Rows(n).Cells("colItem").Value = dt.Rows(i).Item(2)
                dgv.Rows(n).Cells("colnos").Value = dt.Rows(i).Item(1)
                dgv.Rows(n).Cells("colwsper").Value = dt.Rows(i).Item("wsper")
                dgv.Rows(n).Cells("colrsper").Value = dt.Rows(i).Item("rsper")

            Next



        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Unlike loadreport it has no handler, so a SqlException reaches the catch in Load. It also
    ''' fills the category and subcategory cells from columns 3 and 5.
    ''' </summary>
    Sub loadreportduplicate()
        Dim dt As New DataTable
        Dim i As Integer
        dt.Rows.Clear()
        dgv.Rows.Clear()
        dt = op.loadreportduplicate()
        For i = 0 To dt.Rows.Count - 1
            ' Only rows whose column 4 is 0 or False are listed. A row with True in column 4 is
            ' skipped and never reaches the grid.
            If dt.Rows(i).Item(4) = 0 Or dt.Rows(i).Item(4) = False Then
                Dim n As Integer = dgv.NewRowIndex
                dgv.Rows.Add()
                dgv.Rows(n).Cells("COLitemcode").Value = dt.Rows(i).Item(0)
                dgv.Rows(n).Cells("colItem").Value = dt.Rows(i).Item(2)
                dgv.Rows(n).Cells("colnos").Value = dt.Rows(i).Item(1)
                dgv.Rows(n).Cells("colcat").Value = dt.Rows(i).Item(3)
                dgv.Rows(n).Cells("colsubcategory").Value = dt.Rows(i).Item(5)
                dgv.Rows(n).Cells("colwsper").Value = dt.Rows(i).Item("wsper")
                dgv.Rows(n).Cells("colrsper").Value = dt.Rows(i).Item("rsper")
            Else

            End If

        Next
    End Sub


    ''' <summary>
    ''' Only clicks on the select-button column act. Cells 1 to 3 are read by index as code, company
    ''' and item, while category and subcategory are read by name. lblQty gets the item's sale unit.
    ''' </summary>
    Private Sub dgv_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv.CellContentClick
        If dgv.Columns(e.ColumnIndex).Name = "colbtnSelect" Then
            txtItemCode.Text = dgv.CurrentRow.Cells(1).Value
            txtcompany.Text = dgv.CurrentRow.Cells(2).Value
            txtitem.Text = dgv.CurrentRow.Cells(3).Value
            txtcategory.Text = dgv.CurrentRow.Cells("colcat").Value
            cbosubcat.Text = dgv.CurrentRow.Cells("colsubcategory").Value
            lblQty.Text = getsaleUnit(txtItemCode.Text.Trim.ToUpper)

            sp_mode = PurchaseEntry.fetch_sp_mode(txtItemCode.Text.Trim)
            ' In "amt" mode the percentages start at 0 and are derived when the unit price box is
            ' left. Otherwise the grid's stored percentages are copied, with DBNull read as 0.
            If sp_mode = "amt" Then
                txtwsper.Text = 0
                txtRsper.Text = 0
            Else
                txtwsper.Text = IIf(IsDBNull(dgv.CurrentRow.Cells("colwsper").Value), 0, dgv.CurrentRow.Cells("colwsper").Value)
                txtRsper.Text = IIf(IsDBNull(dgv.CurrentRow.Cells("colrsper").Value), 0, dgv.CurrentRow.Cells("colrsper").Value)
            End If
            ' With the batch setting "YES" the user types a batch code. Otherwise the batch code
            ' is the grid's cell 1, which is the same cell used for the item code above, and the
            ' box is locked.
            If op.load_needbatch = "YES" Then
                chkneedbatch.Checked = False
                txtbcode.Focus()
                txtbcode.Text = ""

                txtbcode.Enabled = True
            Else
                chkneedbatch.Checked = True
                txtbcode.Text = dgv.CurrentRow.Cells(1).Value
                txtbcode.Enabled = False
                txtup.Focus()
            End If

            ' Price fields are reset so they come from txtbcode_Leave or from the user. Quantity
            ' becomes 1 when its box is read-only and is left blank otherwise.
            txttax.Clear()
            txtsprice.Clear()
            txtpprice.Text = 0
            If txtup.ReadOnly = True Then
                txtup.Text = 1
            Else
                txtup.Clear()
            End If

            txtwsp.Clear()
            txtmrp.Clear()

        End If

    End Sub
    ''' <summary>
    ''' Saves one opening-stock entry. The ElseIf chain stops at the first failing field, shows a
    ''' message and focuses that field, and nothing is written unless every check passes.
    ''' </summary>
    Private Sub btnEnter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnter.Click
        ' Users without the add-master right are stopped before any check or write.
        If Usr.Right_To_Add_Mst = False Then
            MsgBox("You Have No Rights To Add Masters", MsgBoxStyle.Information)
            Exit Sub
        End If
        Dim dt As New DataTable
        dt = op1.selecttype(com.fetch_company())
        If txtItemCode.Text.Trim = "" Then
            MsgBox("Please choose an item", MsgBoxStyle.Information, "Choose item")
            txtItemCode.Focus()
        ElseIf txtup.Text.Trim.Trim = "" Or Not IsNumeric(txtup.Text.Trim) Then
            MsgBox("Please enter a valid stock value", MsgBoxStyle.Information, "Invalid")
            txtup.Clear()
            txtup.Focus()
        ElseIf (txtrack.Text.Trim = "") Then
            MsgBox("Please enter rack details", MsgBoxStyle.Information, "Enter Rack Details")
            txtrack.Focus()
        ElseIf (Not IsNumeric(txtpprice.Text.Trim) Or txtpprice.Text = 0) Then
            MsgBox("Please enter the unit price", MsgBoxStyle.Information, "Enter unit Price")
            txtpprice.Text = 0
            txtpprice.Focus()
        ElseIf (Not IsNumeric(txtsprice.Text) Or Val(txtsprice.Text) = 0) Then
            MsgBox("Please enter the selling price", MsgBoxStyle.Information, "Enter Selling Price")
            txtsprice.Clear()
            txtsprice.Focus()
        ElseIf ((txtwsp.Text.Trim = "") Or Not IsNumeric(txtwsp.Text.Trim)) Then
            MsgBox("Please enter the whole sale selling price", MsgBoxStyle.Information, "Enter Selling Price")
            txtwsp.Clear()
            txtwsp.Focus()
        ElseIf (txttax.Visible = True And (txttax.Text.Trim = "" Or Not IsNumeric(txttax.Text.Trim))) Then
            MsgBox("Please enter the Tax", MsgBoxStyle.Information, "Enter CGST ")
            txttax.Clear()
            txttax.Focus()
        ElseIf (txttax.Visible = False And (txtcgst.Text.Trim = "" Or Not IsNumeric(txtcgst.Text.Trim))) Then
            MsgBox("Please enter the CGST", MsgBoxStyle.Information, "Enter CGST ")
            txtcgst.Clear()
            txtcgst.Focus()
        ElseIf (txttax.Visible = False And (txtsgst.Text.Trim = "" Or Not IsNumeric(txtsgst.Text.Trim))) Then
            MsgBox("Please enter the SGST", MsgBoxStyle.Information, "Enter SGST ")
            txtsgst.Clear()
            txtsgst.Focus()
        ElseIf (txtbcode.Text.Trim = "") Then
            MsgBox("Please enter the batchcode", MsgBoxStyle.Information, "Enter batchcode")
            txtbcode.Clear()
            txtbcode.Focus()
        ElseIf txtmrp.Text.Trim = "" Or Not IsNumeric(txtmrp.Text.Trim) Then
            MsgBox("Please enter the MRP", MsgBoxStyle.Information, "Enter Selling Price")
            txtmrp.Clear()
            txtmrp.Focus()
        ElseIf dtexpiry.Text.Trim = "" Then
            MsgBox("Please set an expiry date")
            dtexpiry.Focus()
        ElseIf txtExDuty.Visible = True And Not IsNumeric(txtExDuty.Text) Then
            MsgBox("Please Enter the valid Ex.Duty %")
            txtExDuty.Clear()
            txtExDuty.Focus()
        Else
            Dim s As String
            Dim i As Integer
            Dim dt1, dt2 As Date
            Dim box As String
            Dim cgst As Double
            ' txtfyear must hold "start/end" as filled by Load: two dates of one format, so the
            ' halves are the two dates whatever separator the date format uses. An empty value
            ' makes the date conversion fail.
            s = txtfyear.Text.Trim
            ' For example, a 21-character value splits into Substring(0, 10) and Substring(11),
            ' skipping the separator at index 10.
            dt1 = s.Substring(0, s.Length \ 2)
            dt2 = s.Substring(s.Length \ 2 + 1)
            ' Starts as the combined tax. The branches below may recompute it; with txttax hidden,
            ' the CGST and SGST TextChanged handlers keep txttax equal to their sum.
            cgst = txttax.Text.Trim

            ' Every write keys on the batch code with "OP" appended. If duplication_checkop
            ' returns "exist", the existing row's stock is updated; otherwise a new stock row is
            ' inserted.
            If cb1.Checked = True Then
                box = fetch_barcode(txtcompany.Text.Trim.ToUpper, txtitem.Text.Trim.ToUpper, txtItemCode.Text.Trim.ToUpper, txtcategory.Text.Trim.ToUpper)
                Dim result As String
                result = bc.duplication_checkop(txtitem.Text.Trim.ToUpper, txtcompany.Text.Trim.ToUpper, txtbcode.Text.Trim.ToUpper + "OP", txtrack.Text.Trim, cbosubcat.Text.Trim, txtItemCode.Text.Trim)
                If result = "exist" Then
                    ' The update path passes quantity, rack, wholesale price, subcategory, expiry,
                    ' duty and cost price, but no unit price, selling price or tax.
                    i = item.Updatestock(txtcompany.Text.Trim.ToUpper, txtitem.Text.Trim.ToUpper, txtup.Text.Trim, txtrack.Text.Trim, txtbcode.Text.Trim.ToUpper + "OP", txtfyear.Text.Trim, txtwsp.Text.Trim, cbosubcat.Text.Trim, dtexpiry.Text.Trim, Val(txtExDuty.Text), txtItemCode.Text.Trim.ToUpper, Val(txtcprice.Text))
                Else
                    ' A visible single tax is split evenly, so 18 gives CGST 9 and SGST 9 while
                    ' cgst keeps the total of 18. With separate boxes, the total is their sum.
                    If txttax.Visible = True Then
                        cgst = txttax.Text.Trim
                        txtcgst.Text = cgst / 2
                        txtsgst.Text = cgst / 2
                    Else
                        cgst = Val(txtcgst.Text.Trim) + Val(txtsgst.Text.Trim)

                    End If
                    i = item.insertstockduplicatebarcode(txtItemCode.Text.Trim, txtcompany.Text.Trim.ToUpper, txtitem.Text.Trim.ToUpper, Val(txtup.Text.Trim), 0, Val(txtpprice.Text.Trim), Val(txtsprice.Text.Trim), Val(txtcgst.Text.Trim), txtcategory.Text.Trim.ToUpper, txtbcode.Text.Trim.ToUpper + "OP", txtfyear.Text.Trim, txtwsp.Text.Trim, box, Val(lblcomm.Text.Trim), Val(lblwcomm.Text.Trim), Val(txtmrp.Text.Trim), 0, cbosubcat.Text.Trim, txtCompanyName.Text.Trim.ToUpper, txtUid.Text.Trim, txtMacid.Text.Trim, dtexpiry.Text.Trim, Val(txtExDuty.Text), Val(txtsgst.Text.Trim), cgst, Val(txtcprice.Text))
                    ' op.updatestockstatus is called for the item only after the insert reports at
                    ' least one row.
                    If i > 0 Then
                        Dim n As Integer = op.updatestockstatus(txtItemCode.Text.Trim)
                    End If
                End If
            Else
                ' In this path a visible single tax zeroes both split boxes and passes only the
                ' total in cgst.
                If txttax.Visible = True Then
                    cgst = txttax.Text.Trim
                    txtcgst.Text = 0
                    txtsgst.Text = 0
                Else
                    cgst = Val(txtcgst.Text.Trim) + Val(txtsgst.Text.Trim)

                End If

                i = item.insertstock(txtItemCode.Text.Trim, txtcompany.Text.Trim.ToUpper, txtitem.Text.Trim.ToUpper, Val(txtup.Text.Trim), txtrack.Text.Trim, Val(txtpprice.Text.Trim), Val(txtsprice.Text.Trim), Val(txtcgst.Text.Trim), txtcategory.Text.Trim.ToUpper, dtexpiry.Text.Trim, Val(txtsgst.Text.Trim), cgst, Val(txtcprice.Text))

            End If
            ' Only a result of exactly 1 counts as success. The activity entry's reference is the
            ' first two characters of the company text followed by item.newitem, so the company
            ' text needs at least two characters. The form is then cleared and reloaded.
            If i = 1 Then
                MsgBox("Inserted successfully", MsgBoxStyle.Information, "Opening Stock")
                act.insertactivitydetails(Now.Date, Now.TimeOfDay.ToString, UniversalMaster.UserName, txtitem.Text.Trim + " " + txtcategory.Text + "- " + txtcompany.Text, "Opening Stock-Entry", txtcompany.Text.Substring(0, 2) + "" + CStr(item.newitem), 0.0, " ")

                clear()
                openingstock_Load(sender, e)
                dgv.Focus()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Resets the entry fields. Rack, cost price and the commission labels keep their text. Reading
    ''' dts column 28 requires Load to have run first.
    ''' </summary>
    Sub clear()
        txtpprice.Enabled = True
        txtItemCode.Clear()
        txtcompany.Clear()
        txtitem.Clear()
        txtsearchcategory.Clear()
        txtsearchcompany.Clear()
        txtItemGroup.Clear()
        txttax.Clear()
        txtsprice.Clear()
        txtpprice.Text = 0
        txtbcode.Clear()
        txtcategory.Clear()
        txtup.Clear()
        txtwsp.Clear()

        txtmrp.Clear()
        cbosubcat.Clear()
        txtwsper.Text = 0
        txtRsper.Text = 0

        dtexpiry.Value = Date.Today
        txtExDuty.Text = 0
        txtcgst.Text = 0
        txtsgst.Text = 0
        txtsgst.Enabled = False
        txtcgst.Enabled = False
        If dts.Rows(0).Item(28) = True Then
            txtbcode.Text = AutoGenerateBcode(1)
        End If
    End Sub

    ''' <summary>
    ''' Returns barcode1 of the last row read for the active (status 0) item with this code, or
    ''' "nil" when no row matches. The query filters on the item code only.
    ''' </summary>
    Function fetch_barcode(ByVal company As String, ByVal item As String, ByVal icode As String, ByVal category As String) As String
        Dim sql As String = "Select barcode1 from itemmaster where  ItemCode=@ItemCode and status=0 "
        Dim cmd As New SqlCommand(sql, con.dupcon)
        Dim reader As SqlDataReader
        fetch_barcode = "nil"
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = item

        cmd.Parameters.Add("@ItemCode", SqlDbType.VarChar, 500).Value = icode
        cmd.Parameters.Add("@category", SqlDbType.VarChar, 500).Value = category
        ' The shared connection is opened only when it is closed and is closed again after
        ' reading.
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        reader = cmd.ExecuteReader
        While reader.Read
            fetch_barcode = reader(0)
        End While
        reader.Close()
        con.dupcon.Close()
    End Function


    ''' <summary>
    ''' Throughout the form, Enter moves focus forward and Escape moves it back. Here Enter skips to
    ''' the rack box when the unit price box is disabled.
    ''' </summary>
    Private Sub txtup_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtup.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtpprice.Enabled = True Then
                txtpprice.Focus()
            Else
                txtrack.Focus()
            End If
        End If
        If e.KeyCode = Keys.Escape Then
            txtbcode.Focus()
        End If

    End Sub
    Private Sub txtrack_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtrack.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter goes to MRP when that box is enabled; txtbcode_Leave disables it for a batch
            ' that already has prices.
            If txtmrp.Enabled = True Then
                txtmrp.Focus()
            Else
                btnEnter.Focus()
            End If
        End If
        If e.KeyCode = Keys.Escape Then
            txtsprice.Focus()
        End If


    End Sub
    ''' <summary>
    ''' Clears the fields, re-enables btnEnter and reruns Load to rebuild the grid and the batch
    ''' code.
    ''' </summary>
    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        Call clear()
        btnEnter.Enabled = True
        openingstock_Load(sender, e)
    End Sub
    ''' <summary>
    ''' Removes one batch's opening stock. The item code and batch code must be set. In the cb1 path
    ''' the batch must exist and must not be flagged by Checksalesstatus, and the user must confirm.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If Usr.Right_To_Del_Mst = False Then
            MsgBox("You Have No Rights To Delete Masters", MsgBoxStyle.Information)
            Exit Sub
        End If
        If txtItemCode.Text = "" Then
            MsgBox("Please choose an item", MsgBoxStyle.Information, "Choose item")
            txtItemCode.Focus()
        ElseIf txtbcode.Text = "" Then
            MsgBox("Please enter batchcode", MsgBoxStyle.Information, "Batch Details")
            txtrack.Focus()
        Else

            Dim n As Integer
            If cb1.Checked = True Then
                ' The "OP" suffix matches the batch code that btnEnter stored. A count of 0 aborts
                ' and resets the form.
                Dim bcodeCount As Integer = item.Checkbcode1(txtcompany.Text.Trim, txtitem.Text.Trim, txtbcode.Text.Trim + "OP", txtItemCode.Text)
                If bcodeCount = 0 Then
                    MsgBox("Batchcode Not Present")
                    Call clear()
                    openingstock_Load(sender, e)
                    Exit Sub
                End If
                Dim m = item.Checksalesstatus(txtcompany.Text.Trim, txtitem.Text.Trim, txtbcode.Text.Trim + "OP", txtItemCode.Text)
                ' A result of 1 blocks removal and resets the form.
                If m = 1 Then
                    MsgBox("This Record Cannot be Removed")
                    Call clear()
                    openingstock_Load(sender, e)
                    Exit Sub
                End If
                If MsgBox("Stock of this item will be cleared and you have to Re-enter the opening stock", MsgBoxStyle.YesNo, "Opening Stock") = MsgBoxResult.Yes Then
                    n = op.updatestockostock(txtItemCode.Text.Trim, txtbcode.Text.Trim + "OP")
                    op.updatenamestatus1(txtItemCode.Text.Trim)
                End If
            End If
            ' n stays 0 when the user answers No or cb1 is unchecked, so no success message, log
            ' entry or reset happens then.
            If n > 0 Then
                MsgBox("Removed successfully", MsgBoxStyle.Information, "Opening Stock")
                act.insertactivitydetails(Now.Date, Now.TimeOfDay.ToString, UniversalMaster.UserName, txtitem.Text.Trim + " " + txtcategory.Text + "- " + txtcompany.Text, "Opening Stock- Item Removed", txtcompany.Text.Substring(0, 2) + "" + CStr(item.newitem), 0.0, " ")
                clear()
                openingstock_Load(sender, e)
            End If
        End If

    End Sub
    Private Sub btnEnter_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles btnEnter.KeyDown
        If e.KeyCode = Keys.Escape Then

            If txtmrp.Enabled = True Then
                txtmrp.Focus()
            Else

                txtrack.Focus()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Each keystroke reloads the grid filtered by company. A SqlException on the duplicate path is
    ''' handled as a lost session and returns to login.
    ''' </summary>
    Private Sub txtsearchcompany_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtsearchcompany.TextChanged
        If cb1.Checked = False Then
            LoadGridbycompany()
        Else
            Try

                LoadGridbycompanyduplicate()
            Catch ex As SqlException
                UniversalMaster.MenuStrip.Enabled = False
                Me.Close()
                login.Show()
                login.Txt_pwd.Text = ""
                login.Txt_user.Text = ""
                login.Focus()
                login.Txt_user.Focus()
            End Try
        End If
    End Sub
    Sub LoadGridbycompany()
        Try
            Dim dt As New DataTable
            Dim i As Integer
            dgv.Rows.Clear()
            ' The text is wrapped as a LIKE pattern, so typing "ab" searches "%ab%". Substring(0)
            ' returns the whole text.
            dt = item.loaddgvbycompany_less("%" & txtsearchcompany.Text.Substring(0) & "%")
            For i = 0 To dt.Rows.Count - 1

                Dim n As Integer = dgv.NewRowIndex
                dgv.Rows.Add()
                dgv.Rows(n).Cells("COLitemcode").Value = dt.Rows(i).Item(0)
                dgv.Rows(n).Cells("colItem").Value = dt.Rows(i).Item(1)
                dgv.Rows(n).Cells("colnos").Value = dt.Rows(i).Item(2)
                dgv.Rows(n).Cells("colcat").Value = dt.Rows(i).Item(3)
                dgv.Rows(n).Cells("colwsper").Value = dt.Rows(i).Item("wsper")
                dgv.Rows(n).Cells("colrsper").Value = dt.Rows(i).Item("rsper")
            Next
        Catch ex As NullReferenceException
            ''do nothing

        End Try
    End Sub
    ''' <summary>
    ''' Column order differs from the other loaders: 3 goes to colnos, 2 to the item and 1 to the
    ''' category. The percentage cells come from columns named "wsp" and "rsp".
    ''' </summary>
    Sub LoadGridbycompanyduplicate()
        Try
            Dim dt As New DataTable
            Dim i As Integer
            dgv.Rows.Clear()
            dt = item.loaddgvbycompanyduplicate("%" & txtsearchcompany.Text.Substring(0) & "%")
            For i = 0 To dt.Rows.Count - 1
                Dim n As Integer = dgv.NewRowIndex
                dgv.Rows.Add()
                dgv.Rows(n).Cells("COLitemcode").Value = dt.Rows(i).Item(0)
                dgv.Rows(n).Cells("colnos").Value = dt.Rows(i).Item(3)
                dgv.Rows(n).Cells("colItem").Value = dt.Rows(i).Item(2)
                dgv.Rows(n).Cells("colcat").Value = dt.Rows(i).Item(1)
                dgv.Rows(n).Cells("colsubcategory").Value = dt.Rows(i).Item("Subcategory")
                dgv.Rows(n).Cells("colwsper").Value = dt.Rows(i).Item("wsp")
                dgv.Rows(n).Cells("colrsper").Value = dt.Rows(i).Item("rsp")
            Next
        Catch ex As SqlException
            UniversalMaster.MenuStrip.Enabled = False
            Me.Close()
            login.Show()
            login.Txt_pwd.Text = ""
            login.Txt_user.Text = ""
            login.Focus()
            login.Txt_user.Focus()
        Catch ex As NullReferenceException
            ''do nothing
        End Try
    End Sub
    ''' <summary>
    ''' Reloads the grid filtered by item group on each change, with the same lost-session handling.
    ''' </summary>
    Private Sub txtItemGroup_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtItemGroup.TextChanged
        If cb1.Checked = False Then
            LoadGridbygroup()
        Else
            Try
                LoadGridbygroupduplicate()
            Catch ex As SqlException
                UniversalMaster.MenuStrip.Enabled = False
                Me.Close()
                login.Show()
                login.Txt_pwd.Text = ""
                login.Txt_user.Text = ""
                login.Focus()
                login.Txt_user.Focus()
            End Try
        End If
    End Sub
    Sub LoadGridbygroup()
        Try
            Dim dt As New DataTable
            Dim i As Integer
            dgv.Rows.Clear()
            dt = item.loaddgvbygroup_less("%" & txtItemGroup.Text.Substring(0) & "%")
            For i = 0 To dt.Rows.Count - 1
                Dim n As Integer = dgv.NewRowIndex
                dgv.Rows.Add()
                dgv.Rows(n).Cells("COLitemcode").Value = dt.Rows(i).Item(0)
                dgv.Rows(n).Cells("colItem").Value = dt.Rows(i).Item(1)
                dgv.Rows(n).Cells("colnos").Value = dt.Rows(i).Item(2)
                dgv.Rows(n).Cells("colcat").Value = dt.Rows(i).Item(3)
                dgv.Rows(n).Cells("colwsper").Value = dt.Rows(i).Item("wsper")
                dgv.Rows(n).Cells("colrsper").Value = dt.Rows(i).Item("rsper")
            Next
        Catch ex As NullReferenceException
            ''do nothing

        End Try
    End Sub
    ''' <summary>
    ''' A SqlException is handled here and again by the caller's catch, so either way the form
    ''' closes and login opens.
    ''' </summary>
    Sub LoadGridbygroupduplicate()
        Try
            Dim dt As New DataTable
            Dim i As Integer
            dgv.Rows.Clear()
            dt = item.loaddgvbygroupduplicate_less("%" & txtItemGroup.Text.Substring(0) & "%")
            For i = 0 To dt.Rows.Count - 1
                Dim n As Integer = dgv.NewRowIndex
                dgv.Rows.Add()
                dgv.Rows(n).Cells("COLitemcode").Value = dt.Rows(i).Item(0)
                dgv.Rows(n).Cells("colItem").Value = dt.Rows(i).Item(1)
                dgv.Rows(n).Cells("colnos").Value = dt.Rows(i).Item(2)
                dgv.Rows(n).Cells("colcat").Value = dt.Rows(i).Item(3)
                dgv.Rows(n).Cells("colsubcategory").Value = dt.Rows(i).Item(4)
                dgv.Rows(n).Cells("colwsper").Value = dt.Rows(i).Item("wsper")
                dgv.Rows(n).Cells("colrsper").Value = dt.Rows(i).Item("rsper")
            Next
        Catch ex As SqlException
            UniversalMaster.MenuStrip.Enabled = False
            Me.Close()
            login.Show()
            login.Txt_pwd.Text = ""
            login.Txt_user.Text = ""
            login.Focus()
            login.Txt_user.Focus()
        Catch ex As NullReferenceException
            ''do nothing
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the grid filtered by category on each change.
    ''' </summary>
    Private Sub txtsearchcategory_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtsearchcategory.TextChanged
        If cb1.Checked = False Then
            LoadGridbycategory()
        Else
            Try
                LoadGridbycategoryduplicate()
            Catch ex As SqlException
                UniversalMaster.MenuStrip.Enabled = False
                Me.Close()
                login.Show()
                login.Txt_pwd.Text = ""
                login.Txt_user.Text = ""
                login.Focus()
                login.Txt_user.Focus()
            End Try
        End If
    End Sub
    Sub LoadGridbycategory()
        Try
            Dim dt As New DataTable
            Dim i As Integer
            dgv.Rows.Clear()
            dt = item.loaddgvbycategory_less("%" & txtsearchcategory.Text.Substring(0) & "%")
            For i = 0 To dt.Rows.Count - 1
                Dim n As Integer = dgv.NewRowIndex
                dgv.Rows.Add()
                dgv.Rows(n).Cells("COLitemcode").Value = dt.Rows(i).Item(0)
                dgv.Rows(n).Cells("colItem").Value = dt.Rows(i).Item(1)
                dgv.Rows(n).Cells("colnos").Value = dt.Rows(i).Item(2)
                dgv.Rows(n).Cells("colcat").Value = dt.Rows(i).Item(3)
                dgv.Rows(n).Cells("colwsper").Value = dt.Rows(i).Item("wsper")
                dgv.Rows(n).Cells("colrsper").Value = dt.Rows(i).Item("rsper")
            Next
        Catch ex As NullReferenceException
            ''do nothing

        End Try
    End Sub
    ''' <summary>
    ''' This loader catches only NullReferenceException, so a SqlException reaches the lost-session
    ''' handler in txtsearchcategory_TextChanged.
    ''' </summary>
    Sub LoadGridbycategoryduplicate()
        Try
            Dim dt As New DataTable
            Dim i As Integer
            dgv.Rows.Clear()
            dt = item.loaddgvbycategoryduplicate_less("%" & txtsearchcategory.Text.Substring(0) & "%")
            For i = 0 To dt.Rows.Count - 1
                Dim n As Integer = dgv.NewRowIndex
                dgv.Rows.Add()
                dgv.Rows(n).Cells("COLitemcode").Value = dt.Rows(i).Item(0)
                dgv.Rows(n).Cells("colItem").Value = dt.Rows(i).Item(1)
                dgv.Rows(n).Cells("colnos").Value = dt.Rows(i).Item(2)
                dgv.Rows(n).Cells("colcat").Value = dt.Rows(i).Item(3)
                dgv.Rows(n).Cells("colsubcategory").Value = dt.Rows(i).Item(4)
                dgv.Rows(n).Cells("colwsper").Value = dt.Rows(i).Item("wsper")
                dgv.Rows(n).Cells("colrsper").Value = dt.Rows(i).Item("rsper")
            Next
        Catch ex As NullReferenceException
            ''do nothing

        End Try
    End Sub

    Private Sub txtbcode_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtbcode.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtup.Focus()
        End If
    End Sub
    Private Sub txtpprice_Invalidated(ByVal sender As Object, ByVal e As System.Windows.Forms.InvalidateEventArgs) Handles txtpprice.Invalidated
    End Sub
    Private Sub txtpprice_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtpprice.KeyDown
        If e.KeyCode = Keys.Enter Then
            txttax.Focus()
        End If
        If e.KeyCode = Keys.Escape Then
            txtup.Focus()
        End If
    End Sub
    Private Sub txtsprice_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtsprice.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtrack.Focus()
        End If
        If e.KeyCode = Keys.Escape Then
            txtwsp.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Enter goes to MRP while auto-sell is checked. Otherwise it goes to the wholesale percentage
    ''' when cboType is at index 1, and to the wholesale price when it is not.
    ''' </summary>
    Private Sub txttax_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txttax.KeyDown
        If e.KeyCode = Keys.Enter Then
            If chkautosell.Checked = True Then
                txtmrp.Focus()
            Else
                If cboType.SelectedIndex = 1 Then
                    txtwsper.Focus()
                Else
                    txtwsp.Focus()
                End If
            End If

        End If
        If e.KeyCode = Keys.Escape Then
            txtpprice.Focus()
        End If
    End Sub

    ''' <summary>
    ''' In "amt" mode the item's stored wsper and rsper are turned into markup percentages over the
    ''' unit price as 100 × (stored / price − 1), so a price of 80 with stored 100 gives 25. This
    ''' happens only when the quantity box is filled, a row is found and its first column is not
    ''' null.
    ''' </summary>
    Private Sub txtpprice_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtpprice.Leave
        If sp_mode = "amt" Then
            Dim sda1 As SqlDataAdapter
            Dim dt1 As DataTable
            dt1 = New DataTable
            sda1 = New SqlDataAdapter("select wsper,rsper,sp_mode from ITEMMASTER where itemcode=@itemcode and status=0", con.dupcon)
            sda1.SelectCommand.Parameters.Add("@itemcode", SqlDbType.VarChar, 500).Value = txtItemCode.Text.Trim
            ' SqlDataAdapter.Fill opens the shared connection if it is closed and closes it
            ' afterwards.
            sda1.Fill(dt1)
            If txtup.Text <> "" Then
                If dt1.Rows.Count > 0 Then
                    If IsDBNull(dt1.Rows(0).Item(0)) = False Then
                        txtwsper.Text = 100 * ((dt1.Rows(0).Item(0) / txtpprice.Text) - 1)
                        txtRsper.Text = 100 * ((dt1.Rows(0).Item(1) / txtpprice.Text) - 1)
                    End If
                End If
            End If
        End If
        ' The wholesale and selling prices are recomputed from the current percentages in every
        ' mode.
        txtwsper_TextChanged(sender, e)
        txtRsper_TextChanged(sender, e)

    End Sub
    ''' <summary>
    ''' A blank or non-numeric price becomes 0, which raises this event once more with "0". Both
    ''' sale prices and the commission labels are blanked, and they are rebuilt from the percentages
    ''' only when cboType is at index 1 and an item is chosen.
    ''' </summary>
    Private Sub txtpprice_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtpprice.TextChanged
        If txtpprice.Text = "" Or Not IsNumeric(txtpprice.Text) Then
            txtpprice.Text = 0
        End If
        txtwsp.Text = ""
        txtsprice.Text = ""
        lblcomm.Text = 0
        lblwcomm.Text = 0

        If cboType.SelectedIndex = 1 And Not txtItemCode.Text.Trim = "" Then
            txtwsper_TextChanged(sender, e)
            txtRsper_TextChanged(sender, e)
        End If
    End Sub
    ''' <summary>
    ''' Returns the Commission of the active item with this code, from the last row read, or 0 when
    ''' none matches.
    ''' </summary>
    Function getCommission(ByVal itemcode As String) As Double
        Dim sql As String
        sql = "select Commission from itemmaster where  status=0 and itemcode=@itemcode"
        Dim cmd As New SqlCommand(sql, con.dupcon)
        cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 200).Value = itemcode
        Dim reader As SqlDataReader
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        reader = cmd.ExecuteReader
        While reader.Read
            getCommission = reader(0)
        End While
        reader.Close()
        con.dupcon.Close()
    End Function
    ''' <summary>
    ''' Same as getCommission but reads wCommission.
    ''' </summary>
    Function wgetCommission(ByVal itemcode As String) As Double
        Dim sql As String
        sql = "select wCommission from itemmaster where  status=0 and itemcode=@itemcode"
        Dim cmd As New SqlCommand(sql, con.dupcon)
        cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 200).Value = itemcode
        Dim reader As SqlDataReader
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        reader = cmd.ExecuteReader
        While reader.Read
            wgetCommission = reader(0)
        End While
        reader.Close()
        con.dupcon.Close()
    End Function
    Private Sub txttax_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txttax.TextChanged

    End Sub

    ''' <summary>
    ''' Loads any saved prices for the entered batch, matched as typed and with "OP" appended. The
    ''' last row returned wins. The unit price is set first in each pass because its TextChanged
    ''' blanks the selling and wholesale prices, which are then set after it.
    ''' </summary>
    Private Sub txtbcode_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbcode.Leave
        Dim dt As New DataTable
        dt.Rows.Clear()
        dt = item.getdetails(txtbcode.Text.Trim, txtbcode.Text.Trim + "OP", txtItemCode.Text.Trim)
        txtpprice.Text = 0
        txtsprice.Clear()
        txttax.Clear()
        txtExDuty.Clear()


        For i = 0 To dt.Rows.Count - 1
            txtpprice.Text = dt.Rows(i).Item(0)
            txtsprice.Text = dt.Rows(i).Item(1)
            txttax.Text = dt.Rows(i).Item(2)
            txtmrp.Text = dt.Rows(i).Item(3)
            txtwsp.Text = dt.Rows(i).Item(4)
            ' A null expiry falls back to today, and a null duty to "0".
            dtexpiry.Value = IIf(IsDBNull(dt.Rows(i).Item(5)) = False, dt.Rows(i).Item(5).ToString, Date.Today.ToString)
            txtExDuty.Text = IIf(IsDBNull(dt.Rows(i).Item(6)) = False, dt.Rows(i).Item(6), "0")
        Next
        ' A blank price has already become 0 through txtpprice_TextChanged, so a batch with no
        ' rows reaches this branch and unlocks the price fields. Any saved price locks them so the
        ' batch's existing prices are reused.
        If txtpprice.Text.Trim = 0 Or txtpprice.Text.Trim = "" Then
            txtpprice.Enabled = True
            txtsprice.Enabled = True
            txttax.Enabled = True
            txtwsp.Enabled = True
            txtmrp.Enabled = True
            txtExDuty.Enabled = True

        ElseIf txtpprice.Text.Trim <> 0 Or txtpprice.Text.Trim <> "" Then
            txtpprice.Enabled = False
            txtsprice.Enabled = False
            txttax.Enabled = False
            txtsgst.Enabled = False
            txtwsp.Enabled = False
            txtmrp.Enabled = False
            txtExDuty.Enabled = False

        End If

    End Sub
    Private Sub txtwsp_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtwsp.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtsprice.Focus()
        End If
        If e.KeyCode = Keys.Escape Then
            If txtExDuty.Visible = True Then
                txtExDuty.Focus()
            Else
                txttax.Focus()
            End If

        End If
    End Sub
    ''' <summary>
    ''' Wholesale commission percentage is (wsp − (price + price × tax / 100)) / price × 100, with
    ''' negatives set to 0. For price 100, tax 18 and wsp 130: 18, then 12, so 12%. A zero price
    ''' prompts for it and leaves the label blank.
    ''' </summary>
    Private Sub txtwsp_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtwsp.Leave
        Dim tax_disc As Double
        Dim disamt As Double
        Dim wcomm As Double
        tax_disc = Val(txtpprice.Text.Trim) * Val(txttax.Text.Trim) / 100
        disamt = Val(txtwsp.Text.Trim) - (Val(txtpprice.Text.Trim) + tax_disc)
        lblwcomm.Text = ""
        If Val(txtpprice.Text.Trim) = 0 Or txtpprice.Text.Trim = "" Then
            MsgBox("Please enter unit price")
            txtpprice.Focus()
        Else
            wcomm = disamt / Val(txtpprice.Text.Trim) * 100
            If wcomm < 0.0 Then
                lblwcomm.Text = 0

            Else
                lblwcomm.Text = wcomm

            End If
        End If
    End Sub
    Private Sub txtmrp_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtmrp.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtcprice.Focus()
        End If
        If e.KeyCode = Keys.Escape Then
            txtrack.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Same as txtwsp_Leave for the retail price: price 100, tax 5 and selling 99 give −6, so the
    ''' label shows 0.
    ''' </summary>
    Private Sub txtsprice_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtsprice.Leave
        Dim tax_disc As Double
        Dim disamt As Double
        Dim comm As Double
        tax_disc = Val(txtpprice.Text.Trim) * Val(txttax.Text.Trim) / 100
        disamt = Val(txtsprice.Text.Trim) - (Val(txtpprice.Text.Trim) + tax_disc)
        lblcomm.Text = ""
        If Val(txtpprice.Text.Trim) = 0 Or txtpprice.Text.Trim = "" Then
            MsgBox("Please enter unit price")
            txtpprice.Focus()
        Else
            comm = disamt / Val(txtpprice.Text.Trim) * 100
            If comm < 0.0 Then
                lblcomm.Text = 0

            Else
                lblcomm.Text = comm

            End If
        End If
    End Sub
    ''' <summary>
    ''' Returns the sale unit of the active item, or Nothing when no row matches, which leaves
    ''' lblQty empty.
    ''' </summary>
    Function getsaleUnit(ByVal itemcode As String) As String
        Dim sql As String
        sql = "select sunit from itemmaster where  status=0 and itemcode=@itemcode"
        Dim cmd As New SqlCommand(sql, con.dupcon)
        cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 200).Value = itemcode
        Dim reader As SqlDataReader
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        reader = cmd.ExecuteReader
        While reader.Read
            getsaleUnit = reader(0)
        End While
        reader.Close()
        con.dupcon.Close()
    End Function
    ''' <summary>
    ''' Builds "B" followed by one more than the highest slno in StockReport, so a maximum of 41
    ''' gives "B42". An empty table returns NULL and gives "B1". Because &amp; binds looser than +,
    ''' the addition happens before the join.
    ''' </summary>
    Function fetch_bcode_dup() As String
        Dim sql As String
        sql = "select max(slno) from StockReport"
        Dim cmd As New SqlCommand(sql, con.dupcon)

        Dim d1
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        d1 = cmd.ExecuteScalar

        If d1 Is System.DBNull.Value Then
            fetch_bcode_dup = "B" & 1
        Else
            fetch_bcode_dup = "B" & d1 + 1
        End If
        con.dupcon.Close()
    End Function

    ''' <summary>
    ''' Uses its own connection built from selectcom_name's connection string instead of the shared
    ''' one. It returns the active dbpath rows for the company, which may be an empty table.
    ''' </summary>
    Function fetch_mac_uid(ByVal company As String) As DataTable
        Dim dt As New DataTable
        Dim selCon As New selectcom_name
        Dim sqlcon As New SqlConnection(selCon.cnstr)
        Dim sda1 As New SqlDataAdapter("SELECT   macid, uid, company FROM    dbpath  WHERE  (company = @company) and status=0", sqlcon)
        sda1.SelectCommand.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
        If sqlcon.State = ConnectionState.Closed Then
            sqlcon.Open()
        End If
        sda1.Fill(dt)
        sqlcon.Close()
        Return dt
    End Function

    Private Sub cboType_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboType.KeyDown
        If e.KeyCode = Keys.Enter Then
            If cboType.SelectedIndex = 1 Then
                txtwsper.Focus()
            Else
                txtwsp.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Index 0 hides the percentage boxes and any other index shows them. Both branches reset the
    ''' percentages to 0, and through their TextChanged handlers that sets both sale prices to the
    ''' unit price.
    ''' </summary>
    Private Sub cboType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboType.SelectedIndexChanged
        If cboType.SelectedIndex = 0 Then
            lblWsper.Visible = False
            lblRsper.Visible = False
            txtwsper.Visible = False
            txtRsper.Visible = False
            txtwsper.Text = 0
            txtRsper.Text = 0
        Else
            lblWsper.Visible = True
            lblRsper.Visible = True
            txtwsper.Visible = True
            txtRsper.Visible = True
            txtwsper.Text = 0
            txtRsper.Text = 0
        End If
    End Sub

    ''' <summary>
    ''' Wholesale price is (price + price × tax / 100) × (1 + percent / 100). Price 100, tax 18 and
    ''' 10% give 118, then 129.8. A zero price or zero percentage copies the unit price instead.
    ''' </summary>
    Private Sub txtwsper_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtwsper.TextChanged
        If (Val(txtpprice.Text.Trim) <> 0) And (Val(txtwsper.Text.Trim) <> 0) Then
            Dim temp As Double = 0
            Dim gst As Double = 0
            txtwsp.Text = 0
            gst = Val(txtpprice.Text) * Val(txttax.Text) / 100
            temp = Val(txtpprice.Text) + gst
            txtwsp.Text = temp + (temp * Val(txtwsper.Text) / 100)
        Else
            txtwsp.Text = txtpprice.Text
        End If
    End Sub

    ''' <summary>
    ''' Selling price uses the same formula with the retail percentage. Price 50, tax 5 and 20% give
    ''' 52.5, then 63.
    ''' </summary>
    Private Sub txtRsper_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRsper.TextChanged
        If (Val(txtpprice.Text.Trim) <> 0) And (Val(txtRsper.Text.Trim) <> 0) Then
            Dim gst As Double = 0
            Dim temp As Double = 0
            txtsprice.Text = 0
            gst = Val(txtpprice.Text) * Val(txttax.Text) / 100
            temp = Val(txtpprice.Text) + gst
            txtsprice.Text = temp + (temp * Val(txtRsper.Text) / 100)
        Else
            txtsprice.Text = txtpprice.Text
        End If
    End Sub

    Private Sub Label18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label18.Click

    End Sub

    Private Sub txtwsper_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtwsper.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtRsper.Focus()
        End If
        If e.KeyCode = Keys.Escape Then
            txttax.Focus()
        End If
    End Sub

    Private Sub txtRsper_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtRsper.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtrack.Focus()
        End If
        If e.KeyCode = Keys.Escape Then
            txtwsper.Focus()
        End If
    End Sub

    Private Sub dtexpiry_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtexpiry.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtbcode.Focus()
        End If
    End Sub

    Private Sub txtwsp_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtwsp.TextChanged

    End Sub

    Private Sub txtExDuty_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtExDuty.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtwsp.Focus()
        ElseIf e.KeyCode = Keys.Escape Then
            txttax.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Enter goes on to excise duty when that box is shown, and to the wholesale price otherwise.
    ''' </summary>
    Private Sub txtsgst_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtsgst.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtExDuty.Visible = True Then
                txtExDuty.Focus()
            Else
                txtwsp.Focus()
            End If

        End If
        If e.KeyCode = Keys.Escape Then
            txtcgst.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Keeps txttax equal to CGST plus SGST, so 9 and 9 give 18. The save path reads this total
    ''' when txttax is hidden.
    ''' </summary>
    Private Sub txtsgst_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtsgst.TextChanged
        txttax.Text = Val(txtcgst.Text.Trim) + Val(txtsgst.Text.Trim)
    End Sub

    Private Sub txtcgst_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtcgst.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtsgst.Focus()
        End If
        If e.KeyCode = Keys.Escape Then
            txtpprice.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Same sum as txtsgst_TextChanged, so a change to either box updates the total.
    ''' </summary>
    Private Sub txtcgst_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtcgst.TextChanged
        txttax.Text = Val(txtcgst.Text.Trim) + Val(txtsgst.Text.Trim)
    End Sub

    Private Sub txtItemCode_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtItemCode.TextChanged

    End Sub

    Private Sub txtbcode_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbcode.TextChanged

    End Sub

    Private Sub Label23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label23.Click

    End Sub

    ''' <summary>
    ''' Checking locks cboType to index 1 and copies the percentages from the grid's current row.
    ''' Setting SelectedIndex first fires cboType_SelectedIndexChanged, which zeroes them, so the
    ''' copy must come after it. Unchecking returns to index 0 and unlocks the boxes.
    ''' </summary>
    Private Sub cmbautosell_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkautosell.CheckedChanged

        If chkautosell.Checked = True Then
            cboType.SelectedIndex = 1
            cboType.Enabled = False
            txtwsper.Enabled = False
            txtRsper.Enabled = False
            If Not (txtItemCode.Text.Trim = "") Then
                txtwsper.Text = IIf(IsDBNull(dgv.CurrentRow.Cells("colwsper").Value), 0, dgv.CurrentRow.Cells("colwsper").Value)
                txtRsper.Text = IIf(IsDBNull(dgv.CurrentRow.Cells("colrsper").Value), 0, dgv.CurrentRow.Cells("colrsper").Value)
            End If
        Else
            cboType.SelectedIndex = 0
            cboType.Enabled = True
            txtwsper.Enabled = True
            txtRsper.Enabled = True
        End If
        ' With a non-zero unit price, the sale prices are recomputed through txtpprice_Leave.
        If Not (Val(txtpprice.Text) = 0) Then
            txtpprice_Leave(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Unchecked means the user types a batch code. Checked makes the batch code equal to the
    ''' chosen item's code and locks the box.
    ''' </summary>
    Private Sub chkneedbatch_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkneedbatch.CheckedChanged
        If chkneedbatch.Checked = False Then

            txtbcode.Text = ""
            txtbcode.Enabled = True
            txtbcode.Focus()
        Else
            If Not (txtItemCode.Text = "") Then
                txtbcode.Text = txtItemCode.Text
                txtup.Focus()
            End If
            txtbcode.Enabled = False
        End If
    End Sub

    Private Sub txtcprice_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtcprice.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnEnter.Focus()
        End If
        If e.KeyCode = Keys.Escape Then
            txtmrp.Focus()
        End If

    End Sub
End Class
