' Imports customer orders or quotations into the sales entry form and switches the GST layout
' between intra-state and inter-state billing. A company setting picks the source: online orders
' come from SALESMASTER1/SALESDETAILS1 over the web connection, and quotations come from
' qt_header/QT_DETAILS over the other connection. Fetchcmbbatch lists order numbers in cmbordno.
' Choosing one fetches the customer header, then fills the entry fields line by line and presses
' the add handler for each line. Choosing a state shows either split CGST/SGST or a single IGST,
' in both the fields and the grid.
Imports System.Data.SqlClient
Imports System.Runtime.CompilerServices
Imports System.Math
Imports System.Windows.Forms.ComboBox
Imports SolneRel
Partial Public Class Form8SalesEntry
    Inherits System.Windows.Forms.Form

    Private Sub txtphone_TextChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Fetchcmbbatch()
    End Sub

    Private Sub Fetchcmbbatch()
        Dim dtb As New DataTable
        Dim selectdt As New DataTable
        ' Only the first settings row is read, and its onlineorder value decides which source is
        ' listed here and which is read when an order is selected.
        selectdt = op.selecttype(com.fetch_company)
        If selectdt.Rows(0).Item("onlineorder") = "Online" Then
            Dim adp As New SqlDataAdapter("select Order_No from SALESMASTER1 ", con.sqlconweb)
            adp.Fill(dtb)
        Else
            Dim cmd As New SqlDataAdapter("select entry_no from qt_header ", con.dupcon)
            cmd.Fill(dtb)
        End If

        ' The list is cleared before refilling, so pressing the button again does not duplicate
        ' order numbers.
        Me.cmbordno.Items.Clear()
        For i = 0 To dtb.Rows.Count - 1
            cmbordno.Items.Add(dtb.Rows(i).Item(0))
        Next
    End Sub

    Function getname(CustomerID As String) As DataTable
        Try
            Dim dt As New DataTable
            Dim adp As New SqlDataAdapter("Select address,cu_gst,cu_state,custname,Phone from customerrecords where CustomerID=@CustomerID", con.sqlconweb)
            adp.SelectCommand.Parameters.Add("@CustomerID", SqlDbType.VarChar, 400).Value = CustomerID
            adp.Fill(dt)
            Return dt
        Catch ex As Exception

        End Try
    End Function

    Function getname_qt(ByVal name As String) As DataTable
        Try
            Dim dt As New DataTable
            ' Quotation headers hold no GST or state, so empty strings fill those columns. This
            ' keeps the same column order as getname, and the selection handler reads both tables
            ' by position.
            Dim adp As New SqlDataAdapter("Select address,'' as cu_gst,'' as cu_state, c_name,Phone from qt_header where c_name=@name", con.dupcon)
            adp.SelectCommand.Parameters.Add("@name", SqlDbType.VarChar, 1000).Value = name
            adp.Fill(dt)
            Return dt
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' When no order matches the combo text, the function value is never assigned and Nothing is
    ''' returned.
    ''' </summary>
    Function getid() As String
        Dim dt As New DataTable
        Dim adp As New SqlDataAdapter("select CustCode  from SALESMASTER1 where Order_No=@Order_No", con.sqlconweb)
        adp.SelectCommand.Parameters.Add("@Order_No", SqlDbType.VarChar, 100).Value = cmbordno.Text
        adp.Fill(dt)
        If dt.Rows.Count > 0 Then
            getid = dt.Rows(0).Item(0)
        End If
        Return getid
    End Function

    ''' <summary>
    ''' This returns the quotation's customer name, which the overload below then uses to find the
    ''' header details by name rather than by entry number.
    ''' </summary>
    Function getname_qt() As String
        Dim dt As New DataTable
        Dim adp As New SqlDataAdapter("select c_name  from qt_header where entry_no=@Order_No", con.dupcon)
        adp.SelectCommand.Parameters.Add("@Order_No", SqlDbType.VarChar, 100).Value = cmbordno.Text
        adp.Fill(dt)
        If dt.Rows.Count > 0 Then
            getname_qt = dt.Rows(0).Item(0)
        End If
        Return getname_qt
    End Function

    Private Sub cmbordno_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbordno.SelectedIndexChanged
        Dim selectdt As New DataTable
        Dim dt As New DataTable
        Dim firstdt As New DataTable
        selectdt = op.selecttype(com.fetch_company)
        If selectdt.Rows(0).Item("onlineorder") = "Online" Then
            txtrf.Text = "from order"
            Dim id As String = getid()
            dt = getname(id)
            ' Only lines still marked 'Partial' or 'Not Sold yet' are imported, so lines already
            ' fully invoiced are not added again.
            Dim adp As New SqlDataAdapter("select ItemCode,company,Item,Qty as qt,UP,Discount,subcategory,tax_type,FreeQty,taxPercent,bcode,Qty,nos from SALESDETAILS1 where  Order_No=@Order_No and (invoicetype='Partial' or invoicetype='Not Sold yet')", con.sqlconweb)
            adp.SelectCommand.Parameters.Add("@Order_No", SqlDbType.VarChar, 100).Value = cmbordno.Text
            adp.Fill(firstdt)

        Else
            Dim name As String = getname_qt()
            dt = getname_qt(name)
            ' Quotation lines get fixed values: no discount, inclusive tax type, no free or nos
            ' quantity, and the tax rate taken from STOCKREPORT. The inner join drops any
            ' quotation item without a stock record. Column order matches the online query, so
            ' index 10 is the batch in both cases.
            Dim adp As New SqlDataAdapter("SELECT        Q.ITEMCODE, Q.COMPANY, Q.ITEM, Q.QTY AS qt, Q.PRICE AS up, 0 AS discount, Q.SUBCATEGORY, 'In' AS tax_type, 0 AS FreeQty, S.tax AS taxPercent, Q.BATCH, Q.QTY, 0 AS nos FROM  QT_DETAILS AS Q INNER JOIN STOCKREPORT AS S ON Q.ITEMCODE = S.ItemCode  WHERE  (Q.ENTRY_NO = @Order_No)AND Q.ITEMCODE = S.ItemCode ", con.dupcon)
            adp.SelectCommand.Parameters.Add("@Order_No", SqlDbType.VarChar, 100).Value = cmbordno.Text
            adp.Fill(firstdt)
        End If

        ' The grid is cleared first, so selecting another order replaces the lines instead of
        ' appending to them.
        dgviewitem.Rows.Clear()
        For i = 0 To firstdt.Rows.Count - 1
            ' Val turns a non-numeric value into 0. The same quantity goes into both quantity
            ' boxes.
            txtQty.Text = Val(firstdt.Rows(i).Item("Qty"))
            txtqty1.Text = Val(firstdt.Rows(i).Item("Qty"))
            ComboBoxEx1.Text = firstdt.Rows(i).Item("Item") & "," & firstdt.Rows(i).Item("subcategory") & "," & firstdt.Rows(i).Item("company")
            txtUP.Text = Val(firstdt.Rows(i).Item("UP"))
            cboinex.Text = firstdt.Rows(i).Item("tax_type")
            cboFreeQty.Text = firstdt.Rows(i).Item("FreeQty")
            txtItemdis.Text = Val(firstdt.Rows(i).Item("Discount"))
            txtTax.Text = Val(firstdt.Rows(i).Item("taxPercent"))
            ' The rate is split evenly between CGST and SGST, so 18 becomes 9 and 9.
            txtcgst.Text = Val(firstdt.Rows(i).Item("taxPercent")) / 2
            txtsgst.Text = Val(firstdt.Rows(i).Item("taxPercent")) / 2
            cbobcode.Text = firstdt.Rows(i).Item(10)

            ' Customer fields are read by position: 3 is the name, 0 the address, 1 the GST
            ' number, 2 the state and 4 the phone. They are set again on every line because the
            ' add handler reads them from the form.
            txtTo.Text = dt.Rows(0).Item(3)
            txtaddress.Text = dt.Rows(0).Item(0)
            ' A null GST number or state is shown as "-".
            txtTin.Text = IIf(dt.Rows(0).Item(1) Is DBNull.Value, "-", dt.Rows(0).Item(1))
            txtCST.Text = IIf(dt.Rows(0).Item(2) Is DBNull.Value, "-", dt.Rows(0).Item(2))
            txtphone.Text = dt.Rows(0).Item(4)
            txtBatterySlNo.Text = "0"
            ' Each imported line goes through the same add routine as a manual entry, so every
            ' field above must be filled before this call.
            btnAdd_Click(sender, e)
        Next

    End Sub


    Function update_web_satus() As Integer
        ' Hands the grid and the selected order number to SalesFunctions to update the web order
        ' status.
        Return SalesFunctions.update_web_satus(dgviewitem, cmbordno.Text)
    End Function

    Private Sub btnEstdupPrint_Click(sender As Object, e As EventArgs) Handles btnEstdupPrint.Click
        PrintPDF("EST")
    End Sub

    Private Sub txtphone_KeyDown1(sender As Object, e As KeyEventArgs) Handles txtphone.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtTin.Focus()
        End If
    End Sub

    Private Sub txtphone_TextChanged_1(sender As Object, e As EventArgs) Handles txtphone.TextChanged

    End Sub

    Private Sub txtsgst_KeyDown(sender As Object, e As KeyEventArgs) Handles txtsgst.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                btnAdd.Focus()
            Case Keys.Escape
                txtcgst.Focus()
        End Select
    End Sub

    Private Sub txtsgst_TextChanged(sender As Object, e As EventArgs) Handles txtsgst.TextChanged

    End Sub

    ''' <summary>
    ''' Enter moves forward along the tax fields and Escape moves back to the unit price.
    ''' </summary>
    Private Sub txtcgst_KeyDown(sender As Object, e As KeyEventArgs) Handles txtcgst.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                txtsgst.Focus()
            Case Keys.Escape
                txtUP.Focus()
        End Select
    End Sub

    Private Sub cmbstate_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbstate.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtphone.Focus()
        End If
    End Sub


    Private Sub cmbstate_MouseClick(sender As Object, e As MouseEventArgs) Handles cmbstate.MouseClick

    End Sub

    Private Sub cmbstate_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbstate.SelectedIndexChanged
        Try
            Dim companystate As String
            companystate = ""
            companystate = fetchcompanystate()
            ' When the chosen state matches the company's state (ignoring case and surrounding
            ' spaces), the sale is intra-state and both CGST and SGST are used.
            If companystate.ToUpper = cmbstate.Text.Trim.ToUpper Then
                txtcgst.Enabled = True
                Label10.Text = "SGST%"
                Label46.Text = "CGST/SGST"
                txtcgstt.Visible = True
                txtsgstt.Visible = True
            Else
                ' For another state, CGST is zeroed and locked, and the SGST box is relabelled
                ' IGST to carry the full rate. Its total box stays visible to show the IGST total.
                txtcgst.Enabled = False
                txtcgst.Text = 0
                txtsgst.Text = 0
                Label10.Text = "IGST%"
                Label46.Text = "Tot IGST"
                txtcgstt.Visible = False
                txtsgstt.Visible = True

            End If
            ' The grid headers follow the same intra/inter-state choice. This test trims only the
            ' combo text and compares case-sensitively.
            If cmbstate.Text.Trim = companystate Then

                dgviewitem.Columns("colSGST").HeaderText = "SGST"
                dgviewitem.Columns("colsgstamt").HeaderText = "SGST Amt"
                dgviewitem.Columns("colCGST").Visible = True
                dgviewitem.Columns("colcgstamt").Visible = True
            Else
                dgviewitem.Columns("colCGST").Visible = False
                dgviewitem.Columns("colcgstamt").Visible = False
                dgviewitem.Columns("colSGST").HeaderText = "IGST"
                dgviewitem.Columns("colsgstamt").HeaderText = "IGST Amt"
            End If

            ' The code is cleared first, so a state missing from StateMaster, or one with a null
            ' code, leaves it blank.
            txtst_code.Text = ""
            Dim dt As New DataTable
            dt = fetchdata(cmbstate.Text.Trim)
            If dt.Rows.Count > 0 Then
                If Not IsDBNull(dt.Rows(0).Item(0)) Then
                    txtst_code.Text = dt.Rows(0).Item(0)
                End If
            End If
            ' The cbobcode selection handler runs again once the tax layout has switched.
            cbobcode_SelectedIndexChanged(sender, e)
        Catch ex As Exception
            ' Any failure while switching the layout or looking up the code leaves the state code
            ' blank.
            txtst_code.Text = ""

        End Try
    End Sub
    Function fetchdata(ByVal state As String) As DataTable
        Dim cmd As New SqlDataAdapter("select state_code from StateMaster where state=@state", con.dupcon)
        cmd.SelectCommand.Parameters.Add("@state", SqlDbType.VarChar, 200).Value = state

        Dim dt As New DataTable
        cmd.Fill(dt)
        Return dt
    End Function

    Private Sub txtTin_TextChanged(sender As Object, e As EventArgs) Handles txtTin.TextChanged

    End Sub

    ''' <summary>
    ''' Enter or Tab moves on to the CST box, and Escape returns to the address.
    ''' </summary>
    Private Sub txtgst_KeyDown(sender As Object, e As KeyEventArgs) Handles txtgst.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter, Keys.Tab
                txtCST.Focus()
            Case Keys.Escape
                txtaddress.Focus()
        End Select
    End Sub

    Public Sub BtnPrint_Click_2(sender As Object, e As EventArgs) Handles BtnPrint.Click
        ' The invoice number is trimmed and upper-cased before printing, so the stored and printed
        ' forms match.
        txtInvoiceNo.Text = txtInvoiceNo.Text.Trim.ToUpper
        ' The EnablePDFPrint setting chooses the printer: "NO" uses the direct print routine, and
        ' any other value produces a PDF.
        If EnablePDFPrint = "NO" Then
            Print("")
            Exit Sub
        Else
            PrintPDF("")
        End If
    End Sub
    Private Sub btnwholepri_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnwholepri.Click
        txtInvoiceNo.Text = txtInvoiceNo.Text.Trim.ToUpper
        Printret("")
    End Sub
End Class
