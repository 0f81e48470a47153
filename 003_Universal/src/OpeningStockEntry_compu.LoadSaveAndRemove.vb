''' <summary>
''' The computer shop's opening stock entry: on Load the financial year, the company, the batch
''' rule and the items without stock, as the ordinary opening stock entry (openingstockINv) lists
''' them.
''' </summary>
Partial Public Class OpeningStockEntry_compu

    Private Sub OpeningStockEntry_compu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Usr.SetUserRights(UniversalMaster.lblUser.Text.Trim)
        cb1.Checked = True
        cb1.Enabled = False
        ' With need-batch "YES" the user types the batch code; otherwise the item code is the batch.
        chkneedbatch.Checked = op.load_needbatch <> "YES"
        chkneedbatch.Visible = chkneedbatch.Checked
        txtbcode.Enabled = Not chkneedbatch.Checked
        Dim dt As DataTable = fc.fetch_fina_year()
        If dt.Rows.Count > 0 Then
            txtfyear.Text = dt.Rows(0).Item(0) & "/" & dt.Rows(0).Item(1)
        Else
            MsgBox("Please set the financial year", MsgBoxStyle.Information)
        End If
        dts = op1.selecttype(com.fetch_company())
        SoftType = dts.Rows(0).Item(9) & ""
        txtCompanyName.Text = com.fetch_company()
        dgv.Rows.Clear()
        For Each r As DataRow In op.loadreportduplicate().Rows
            If Val(r(4) & "") = 0 Then dgv.Rows.Add("Select", r(0), r(2), r(1), r(3), r(5), "", r("wsper"), r("rsper"))
        Next
    End Sub
End Class

''' <summary>
''' Select takes an item of the grid into the entry boxes, Add enters its opening stock batch (with
''' the computer's serial number) and Remove clears an opening stock batch, as the ordinary opening
''' stock entry (openingstockINv) does with the same data classes.
''' </summary>
Partial Public Class OpeningStockEntry_compu
    Dim act As New activityclass

    Private Sub dgv_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv.CellContentClick
        If e.RowIndex < 0 OrElse dgv.Columns(e.ColumnIndex).Name <> "colbtnSelect" Then Exit Sub
        Dim r As DataGridViewRow = dgv.Rows(e.RowIndex)
        txtItemCode.Text = r.Cells(1).Value & ""
        txtcompany.Text = r.Cells(2).Value & ""
        txtitem.Text = r.Cells(3).Value & ""
        txtcategory.Text = r.Cells("colcat").Value & ""
        cbosubcat.Text = r.Cells("colsubcategory").Value & ""
        lblQty.Text = openingstockINv.getsaleUnit(txtItemCode.Text.Trim.ToUpper) & ""
        sp_mode = PurchaseEntry.fetch_sp_mode(txtItemCode.Text.Trim)
        txtwsper.Text = IIf(sp_mode = "amt", 0, Val(r.Cells("colwsper").Value & ""))
        txtRsper.Text = IIf(sp_mode = "amt", 0, Val(r.Cells("colrsper").Value & ""))
        ' Without need-batch the item code is the batch code.
        txtbcode.Text = IIf(chkneedbatch.Checked, txtItemCode.Text, "")
        txtbcode.Enabled = Not chkneedbatch.Checked
        txttax.Clear()
        txtsprice.Clear()
        txtpprice.Text = 0
        txtcgst.Text = 0
        txtsgst.Text = 0
        txtup.Clear()
        txtwsp.Clear()
        txtmrp.Clear()
        txtSlNo.Text = ""
        If txtbcode.Enabled Then txtbcode.Focus() Else txtup.Focus()
    End Sub

    Private Sub btnEnter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnter.Click
        If Usr.Right_To_Add_Mst = False Then
            MsgBox("You Have No Rights To Add Masters", MsgBoxStyle.Information)
            Exit Sub
        End If
        If txtItemCode.Text.Trim = "" Then
            MsgBox("Please choose an item", MsgBoxStyle.Information, "Choose item")
        ElseIf txtup.Text.Trim = "" Or Not IsNumeric(txtup.Text.Trim) Then
            MsgBox("Please enter a valid stock value", MsgBoxStyle.Information, "Invalid")
            txtup.Focus()
        ElseIf txtrack.Text.Trim = "" Then
            MsgBox("Please enter rack details", MsgBoxStyle.Information, "Enter Rack Details")
            txtrack.Focus()
        ElseIf Val(txtpprice.Text) = 0 Then
            MsgBox("Please enter the unit price", MsgBoxStyle.Information, "Enter unit Price")
            txtpprice.Focus()
        ElseIf Val(txtsprice.Text) = 0 Then
            MsgBox("Please enter the selling price", MsgBoxStyle.Information, "Enter Selling Price")
            txtsprice.Focus()
        ElseIf txtwsp.Text.Trim = "" Or Not IsNumeric(txtwsp.Text.Trim) Then
            MsgBox("Please enter the whole sale selling price", MsgBoxStyle.Information, "Enter Selling Price")
            txtwsp.Focus()
        ElseIf Not IsNumeric(txtcgst.Text.Trim) Or Not IsNumeric(txtsgst.Text.Trim) Then
            MsgBox("Please enter the CGST", MsgBoxStyle.Information, "Enter CGST ")
            txtcgst.Focus()
        ElseIf txtbcode.Text.Trim = "" Then
            MsgBox("Please enter the batchcode", MsgBoxStyle.Information, "Enter batchcode")
            txtbcode.Focus()
        ElseIf txtmrp.Text.Trim = "" Or Not IsNumeric(txtmrp.Text.Trim) Then
            MsgBox("Please enter the MRP", MsgBoxStyle.Information, "Enter Selling Price")
            txtmrp.Focus()
        Else
            ' Opening stock batches carry "OP" after the batch code typed, as in openingstockINv.
            Dim bcode As String = txtbcode.Text.Trim.ToUpper + "OP"
            Dim i As Integer
            If bc.duplication_checkop(txtitem.Text.Trim.ToUpper, txtcompany.Text.Trim.ToUpper, bcode, txtrack.Text.Trim, cbosubcat.Text.Trim, txtItemCode.Text.Trim) = "exist" Then
                i = item.Updatestock(txtcompany.Text.Trim.ToUpper, txtitem.Text.Trim.ToUpper, txtup.Text.Trim, txtrack.Text.Trim, bcode, txtfyear.Text.Trim, txtwsp.Text.Trim, cbosubcat.Text.Trim, dtexpiry.Value.ToShortDateString, Val(txtExDuty.Text), txtItemCode.Text.Trim.ToUpper, 0)
            Else
                Dim box As String = openingstockINv.fetch_barcode(txtcompany.Text.Trim.ToUpper, txtitem.Text.Trim.ToUpper, txtItemCode.Text.Trim.ToUpper, txtcategory.Text.Trim.ToUpper)
                i = item.insertstockduplicatebarcode(txtItemCode.Text.Trim, txtcompany.Text.Trim.ToUpper, txtitem.Text.Trim.ToUpper, Val(txtup.Text), txtrack.Text.Trim, Val(txtpprice.Text), Val(txtsprice.Text), Val(txtcgst.Text), txtcategory.Text.Trim.ToUpper, bcode, txtfyear.Text.Trim, txtwsp.Text.Trim, box, Val(lblcomm.Text), Val(lblwcomm.Text), Val(txtmrp.Text), 0, cbosubcat.Text.Trim, txtCompanyName.Text.Trim.ToUpper, txtUid.Text.Trim, txtMacid.Text.Trim, dtexpiry.Value.ToShortDateString, Val(txtExDuty.Text), Val(txtsgst.Text), Val(txtcgst.Text) + Val(txtsgst.Text), 0)
                If i > 0 Then op.updatestockstatus(txtItemCode.Text.Trim)
            End If
            If i = 1 Then
                ' The computer's serial number goes with its batch, as the computer purchase keeps it.
                If txtSlNo.Text.Trim <> "" Then
                    Using cn As New SqlClient.SqlConnection(con.dupconstr)
                        cn.Open()
                        Dim cmd As New SqlClient.SqlCommand("update stockreport set computer_slno=@slno where itemcode=@itemcode and batchcode=@batchcode and status=0", cn)
                        cmd.Parameters.Add("@slno", SqlDbType.VarChar, 150).Value = txtSlNo.Text.Trim
                        cmd.Parameters.Add("@itemcode", SqlDbType.VarChar, 500).Value = txtItemCode.Text.Trim
                        cmd.Parameters.Add("@batchcode", SqlDbType.VarChar, 500).Value = bcode
                        cmd.ExecuteNonQuery()
                    End Using
                End If
                MsgBox("Inserted successfully", MsgBoxStyle.Information, "Opening Stock")
                act.insertactivitydetails(Now.Date, Now.TimeOfDay.ToString, UniversalMaster.UserName, txtitem.Text.Trim + " " + txtcategory.Text + "- " + txtcompany.Text, "Opening Stock-Entry", txtItemCode.Text.Trim, 0.0, " ")
                clear()
                OpeningStockEntry_compu_Load(sender, e)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Clears the stock of the opening batch typed for the selected item, once asked; a batch not
    ''' in stock, or one already sold from, is refused.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If Usr.Right_To_Del_Mst = False Then
            MsgBox("You Have No Rights To Delete Masters", MsgBoxStyle.Information)
            Exit Sub
        End If
        If txtItemCode.Text = "" Then
            MsgBox("Please choose an item", MsgBoxStyle.Information, "Choose item")
            Exit Sub
        ElseIf txtbcode.Text = "" Then
            MsgBox("Please enter batchcode", MsgBoxStyle.Information, "Batch Details")
            txtbcode.Focus()
            Exit Sub
        End If
        Dim bcode As String = txtbcode.Text.Trim + "OP"
        If item.Checkbcode1(txtcompany.Text.Trim, txtitem.Text.Trim, bcode, txtItemCode.Text) = 0 Then
            MsgBox("Batchcode Not Present")
        ElseIf item.Checksalesstatus(txtcompany.Text.Trim, txtitem.Text.Trim, bcode, txtItemCode.Text) = 1 Then
            MsgBox("This Record Cannot be Removed")
        ElseIf MsgBox("Stock of this item will be cleared and you have to Re-enter the opening stock", MsgBoxStyle.YesNo, "Opening Stock") = MsgBoxResult.Yes Then
            If op.updatestockostock(txtItemCode.Text.Trim, bcode) > 0 Then
                op.updatenamestatus1(txtItemCode.Text.Trim)
                MsgBox("Removed successfully", MsgBoxStyle.Information, "Opening Stock")
                act.insertactivitydetails(Now.Date, Now.TimeOfDay.ToString, UniversalMaster.UserName, txtitem.Text.Trim + " " + txtcategory.Text + "- " + txtcompany.Text, "Opening Stock- Item Removed", txtItemCode.Text.Trim, 0.0, " ")
            End If
        Else
            Exit Sub
        End If
        clear()
        OpeningStockEntry_compu_Load(sender, e)
    End Sub

    ''' <summary>
    ''' Empties the entry boxes for the next item.
    ''' </summary>
    Sub clear()
        For Each t As Control In {txtItemCode, txtcompany, txtitem, txtcategory, cbosubcat, txttax, txtsprice, txtbcode, txtup, txtwsp, txtmrp, txtSlNo}
            t.Text = ""
        Next
        txtpprice.Text = 0
        txtwsper.Text = 0
        txtRsper.Text = 0
        txtExDuty.Text = 0
        txtcgst.Text = 0
        txtsgst.Text = 0
        dtexpiry.Value = Date.Today
    End Sub
End Class
