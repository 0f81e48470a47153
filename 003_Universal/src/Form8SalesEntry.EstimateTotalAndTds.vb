' Holds the sales-entry handlers that do several jobs: price a bill estimate from the item grid,
' show or hide the TCS/TDS field, zero the tax boxes for estimates, pass customer details to the
' service form, pick which discount box is editable from company settings, and start fast bill
' printing. The estimate reads each grid row, fetches its sale price through fetchpprice, adds tax
' and cess, then adds freight and round-off and subtracts the discount boxes. Enter-key handlers
' move focus from cmbadv to txttds when it is shown, and on to ComboBoxEx1.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Imports System.Windows.Forms

Imports OnBarcode.Barcode
Imports System.Data.OleDb
Imports System.Data
Imports Excel = Microsoft.Office.Interop.Excel
Partial Public Class Form8SalesEntry
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Computes a tax-inclusive estimate for the grid and only shows it in a message box; no row or
    ''' total box is written back.
    ''' </summary>
    Private Sub btesttotal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btesttotal.Click
        Dim total As Double = 0
        Dim amount As Double = 0
        Dim sprice As Double = 0
        Dim pprice As Double = 0
        Dim taxp As Double = 0
        Dim tds As Double = 0
        Dim amount1 As Double = 0
        Dim cess As Double = 0
        Dim tctax As Double = 0
        Dim tstax As Double = 0
        Dim sbctax As Double = 0
        Dim tservice As Double = 0
        Dim tenter As Double = 0
        Dim totittax As Double = 0
        Dim ittaxp As Double = 0
        Dim ittax As Double = 0

        Dim dt As DataTable
        Dim tax As Double = 0
        Dim total_tax As Double = 0
        Dim vatp As Double = 0
        Dim tottax As Double = 0
        Dim rtype As String
        dt = New DataTable
        dgviewitem.AllowUserToAddRows = True
        Dim total1 As Double
        Dim total2 As Double
        dt = fc.load_set_retail()
        ' The first row of load_set_retail is read here, so an empty settings table throws before
        ' any row is priced.
        rtype = dt.Rows(0).Item(0)
        ' Stops at Count - 2 because AllowUserToAddRows is True, so the last grid row is the
        ' uncommitted new row.
        For i As Integer = 0 To dgviewitem.Rows.Count - 2
            ' Rows typed "IN" treat the fetched price as already holding tax; any other type has
            ' tax added on top.
            If dgviewitem.Rows(i).Cells("coltax_type").Value.ToString.ToUpper.Trim = "IN" Then
                Dim sp As Double = 0
                ' Turns the tax percent into a divisor, e.g. 18 gives 1.18.
                vatp = (100 + Val(dgviewitem.Rows(i).Cells("colTaxP").Value)) / 100
                total1 = fetchpprice(dgviewitem.Rows(i).Cells("colcompany").Value, dgviewitem.Rows(i).Cells("colItem").Value, dgviewitem.Rows(i).Cells("colbcode").Value, dgviewitem.Rows(i).Cells("colsubcategory").Value, "S_PRICE", dgviewitem.Rows(i).Cells("colitemcode").Value)
                ' Dividing and then multiplying by quantity cancel out, so pprice is the pre-tax
                ' unit price, e.g. 118 / 1.18 = 100.
                pprice = (total1 / vatp) / dgviewitem.Rows(i).Cells("colQuantity").Value * dgviewitem.Rows(i).Cells("colQuantity").Value
                ' The inclusive price goes into the total unchanged, e.g. 118 × 2 = 236.
                total += total1 * Val(dgviewitem.Rows(i).Cells("colQuantity").Value)
                If Val(dgviewitem.Rows(i).Cells("colcess").Value) > 0 Then

                    ' Cess is a flat 1% of the pre-tax value whenever colcess is positive,
                    ' whatever its size, e.g. 100 × 2 × 1 / 100 = 2.
                    cess += pprice * Val(dgviewitem.Rows(i).Cells("colQuantity").Value) * 1 / 100

                End If
            Else
                pprice = fetchpprice(dgviewitem.Rows(i).Cells("colcompany").Value, dgviewitem.Rows(i).Cells("colItem").Value, dgviewitem.Rows(i).Cells("colbcode").Value, dgviewitem.Rows(i).Cells("colsubcategory").Value, "S_PRICE", dgviewitem.Rows(i).Cells("colitemcode").Value)
                ' Tax is added on top, e.g. price 100, quantity 2 at 18% gives 200 + 36 = 236, the
                ' same as the inclusive example.
                total = total + (pprice * Val(dgviewitem.Rows(i).Cells("colQuantity").Value)) + (pprice * Val(dgviewitem.Rows(i).Cells("colQuantity").Value)) * (Val(dgviewitem.Rows(i).Cells("colTaxP").Value) / 100)
                If Val(dgviewitem.Rows(i).Cells("colcess").Value) > 0 Then

                    cess += pprice * Val(dgviewitem.Rows(i).Cells("colQuantity").Value) * 1 / 100

                End If
            End If

        Next

        ' Val reads a blank or non-numeric box as 0, so empty freight, round-off or discount boxes
        ' leave the total unchanged.
        total2 = total + cess + Val(txtfright.Text.Trim) + Val(txtroundoff.Text.Trim) - Val(txtdis.Text.Trim)

        MsgBox("Total Estimate Value:" + CStr(total2), MsgBoxStyle.Information)
    End Sub

    ''' <summary>
    ''' An Enter key skips txttds when it is hidden, so the entry order follows the cmbadv choice.
    ''' </summary>
    Private Sub cmbadv_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbadv.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txttds.Visible = True Then
                txttds.Focus()
            Else
                ComboBoxEx1.Focus()
            End If
        End If
    End Sub

    Private Sub cmbadv_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbadv.SelectedIndexChanged
        If cmbadv.Text = "TCS" Or cmbadv.Text = "TDS" Then
            Label64.Visible = True
            ' txttds is reset to 0 on every switch to TCS or TDS, so an earlier amount does not
            ' carry over.
            txttds.Text = 0
            txttds.Visible = True
            If cmbadv.Text = "TCS" Then
                Label64.Text = "TCS"
            ElseIf cmbadv.Text = "TDS" Then
                Label64.Text = "TDS"
            End If
        Else
            Label64.Visible = False
            txttds.Visible = False
        End If
    End Sub

    Private Sub txttds_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txttds.KeyDown
        If e.KeyCode = Keys.Enter Then
            ComboBoxEx1.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Zeroes the CGST, SGST and tax boxes only while estimate mode is checked; otherwise they are
    ''' left as they are.
    ''' </summary>
    Private Sub cmb_prt_mode_SelectedIndexChanged(sender As Object, e As EventArgs)
        If cbxestmate.Checked = True Then

            txtcgst.Text = 0
            txtsgst.Text = 0
            txtTax.Text = 0

        End If
    End Sub
    Private Sub btnservice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnservice.Click
        ' Only txtTo is upper-cased, so "Petty Sales" in any letter case sends the name alone,
        ' without address or GST.
        If Not txtTo.Text.ToUpper = "PETTY SALES" Then
            Service_direct.txtName.Text = txtTo.Text
            Service_direct.txtAddress.Text = txtaddress.Text
            Service_direct.txtgst.Text = txtgst.Text.ToUpper
        Else
            Service_direct.txtName.Text = txtTo.Text
        End If
        ' Works on the default Service_direct instance, so repeated clicks reuse and overwrite the
        ' same form.
        Service_direct.Show()
        Service_direct.Location = New Point(0, 25)
        Service_direct.WindowState = FormWindowState.Normal

    End Sub
    ''' <summary>
    ''' Unchecking estimate mode does not restore the zeroed tax boxes.
    ''' </summary>
    Private Sub cbxestmate_CheckedChanged(sender As Object, e As EventArgs) Handles cbxestmate.CheckedChanged

        If cbxestmate.Checked = True Then
            txtcgst.Text = 0
            txtsgst.Text = 0
            txtTax.Text = 0
        End If

    End Sub
    Private Sub txtInvoiceNo_TextChanged(sender As Object, e As EventArgs) Handles txtInvoiceNo.TextChanged

    End Sub


    ''' <summary>
    ''' Returns no value; it enables exactly one of the item and bill discount boxes for each
    ''' checked option.
    ''' </summary>
    Public Function moformupdate()

        Dim dta As DataTable
        If rbopt1.Checked Then
            dta = New DataTable
            dta = op.selecttype(com.fetch_company())
            ' Each option reads its own column of the company's first settings row: rbopt1 column
            ' 2, rbopt2 column 3, rbopt3 column 4, rbopt4 column 1.
            If dta.Rows(0)(2) = "Itemwise" Then
                Me.txtItemdis.Enabled = True
                txtdis.Enabled = False
            Else
                ' Clears the item discount before disabling it, so a stale value cannot remain
                ' once the bill-level discount applies.
                txtItemdis.Text = 0
                Me.txtItemdis.Enabled = False
                txtdis.Enabled = True
            End If
        End If
        If rbopt2.Checked Then
            Dim dta1 As New DataTable()
            dta1 = op.selecttype(com.fetch_company())
            If dta1.Rows(0)(3) = "Itemwise" Then
                Me.txtItemdis.Enabled = True
                txtdis.Enabled = False
            Else
                txtItemdis.Text = 0
                Me.txtItemdis.Enabled = False
                txtdis.Enabled = True
            End If
        End If
        If rbopt3.Checked Then
            Dim dta2 As New DataTable()
            dta2 = op.selecttype(com.fetch_company())
            If dta2.Rows(0)(4) = "Itemwise" Then
                Me.txtItemdis.Enabled = True
                txtdis.Enabled = False
            Else
                txtItemdis.Text = 0
                Me.txtItemdis.Enabled = False
                txtdis.Enabled = True
            End If
        End If
        If rbopt4.Checked Then
            Dim dta3 As New DataTable()
            dta3 = op.selecttype(com.fetch_company())
            If dta3.Rows(0)(1) = "Itemwise" Then
                Me.txtItemdis.Enabled = True
                txtdis.Enabled = False
            Else
                txtItemdis.Text = 0
                Me.txtItemdis.Enabled = False
                txtdis.Enabled = True
            End If
        End If

    End Function
    Private Sub txtaddress_TextChanged(sender As Object, e As EventArgs) Handles txtaddress.TextChanged

    End Sub

    Private Sub txtCST_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCST.KeyPress


    End Sub

    Private Sub txtCST_TextChanged(sender As Object, e As EventArgs) Handles txtCST.TextChanged

    End Sub

    Private Sub txtgst_TextChanged(sender As Object, e As EventArgs) Handles txtgst.TextChanged

    End Sub
    Private Sub btnFBill_Click(sender As Object, e As EventArgs) Handles btnFBill.Click
        ' The invoice number is trimmed and upper-cased in the text box before Print_fast_Bill
        ' runs.
        txtInvoiceNo.Text = txtInvoiceNo.Text.Trim.ToUpper
        Print_fast_Bill("")
    End Sub

End Class
