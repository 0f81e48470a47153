Imports System.Data.SqlClient
Imports System.Drawing.Printing

''' <summary>
''' The voucher receipt's entry: an income ledger picked by name (Enter lists its rows), a receipt
''' in cash, by cheque or both saved as a row of FX_SALESACCOUNTS (its cheque also in
''' BANK_DETAILS), a row picked from the list for Modify, and the ledger's rows printed.
''' </summary>
Partial Public Class VoucherReceipt
    Inherits System.Windows.Forms.Form

    Private Sub VoucherReceipt_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Usr.SetUserRights(UniversalMaster.lblUser.Text.Trim)
        cb1.Checked = True
        Dim dtt As DataTable = fc.fetch_fina_year()
        If dtt.Rows.Count > 0 Then
            txtfyear.Text = dtt.Rows(0).Item(0) & "/" & dtt.Rows(0).Item(1)
        End If
        cbodistributer.AutoCompleteCustomSource = ledgernames()
        cbodistributer.AutoCompleteMode = AutoCompleteMode.Suggest
        cbodistributer.AutoCompleteSource = AutoCompleteSource.CustomSource
        Dim bk As New DataTable
        Dim dab As New SqlDataAdapter("select distinct(bname) from bankcreation where status=0", con.dupcon)
        dab.Fill(bk)
        For Each r As DataRow In bk.Rows
            txtbank.Items.Add(r(0))
        Next
        AddHandler printDocument1.PrintPage, AddressOf printDocument1_PrintPage
        clearentry()
    End Sub

    ''' <summary>
    ''' The income ledgers made in Ledger Creation.
    ''' </summary>
    Function ledgernames() As AutoCompleteStringCollection
        Dim names As New AutoCompleteStringCollection
        Dim da As New SqlDataAdapter("select distinct customer from fx_salesaccounts where status=0 and acc_type='1' and sstatus=1", con.dupcon)
        Dim dtn As New DataTable
        da.Fill(dtn)
        For Each r As DataRow In dtn.Rows
            names.Add(r(0) & "")
        Next
        Return names
    End Function

    ''' <summary>
    ''' The number the next row of FX_SALESACCOUNTS gets; receipts are numbered VR1, VR2, ... by it.
    ''' </summary>
    Private Function nextslno() As Integer
        Dim cmd As New SqlCommand("select isnull(max(slno),0)+1 from fx_salesaccounts", con.dupcon)
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        nextslno = cmd.ExecuteScalar
        con.dupcon.Close()
    End Function

    Private Sub clearentry()
        rb1.Checked = True
        txtPayment.Text = "0"
        txtcamt.Text = "0"
        txtcno.Text = ""
        txtaccno.Text = ""
        txtbranch.Text = ""
        dtpPaydate.Value = Date.Today
        dtpcdate.Value = Date.Today
        lblid.Text = "0"
        btnPay.Enabled = True
        btnmodify.Enabled = False
        paymode(Nothing, Nothing)
    End Sub

    Private Sub cbodistributer_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbodistributer.KeyDown
        If e.KeyCode = Keys.Enter AndAlso cbodistributer.Text.Trim <> "" Then
            loaddetails_txtleave()
            txtPayment.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Cash takes the cash box, Cheque the bank boxes, Both all of them.
    ''' </summary>
    Private Sub paymode(ByVal sender As Object, ByVal e As System.EventArgs) Handles rb1.CheckedChanged, rb2.CheckedChanged, rb4.CheckedChanged
        Dim cash As Boolean = Not rb2.Checked
        Dim bank As Boolean = rb2.Checked Or rb4.Checked
        txtPayment.Enabled = cash
        If Not cash Then txtPayment.Text = "0"
        For Each c As Control In New Control() {txtcamt, txtcno, txtbank, txtbranch, txtaccno, dtpcdate}
            c.Enabled = bank
        Next
        If Not bank Then txtcamt.Text = "0"
    End Sub

    Private Function mode() As String
        Return IIf(rb2.Checked, "Cheque", IIf(rb4.Checked, "Both", "Cash"))
    End Function

    Private Sub btnPay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPay.Click
        If Usr.Right_To_Add_Trn = False Then
            MsgBox("You Have No Rights To Add Transactions", MsgBoxStyle.Information)
            Exit Sub
        End If
        If cbodistributer.Text.Trim = "" Or cbodistributer.Enabled Then
            MsgBox("Please enter the account name and press Enter", MsgBoxStyle.Information)
            cbodistributer.Focus()
            Exit Sub
        End If
        If Not IsNumeric(txtPayment.Text) Or Not IsNumeric(txtcamt.Text) Or Val(txtPayment.Text) + Val(txtcamt.Text) <= 0 Then
            MsgBox("Please enter the amount", MsgBoxStyle.Information)
            txtPayment.Focus()
            Exit Sub
        End If
        If Val(txtcamt.Text) > 0 And txtcno.Text.Trim = "" Then
            MsgBox("Please enter the cheque no.", MsgBoxStyle.Information)
            txtcno.Focus()
            Exit Sub
        End If
        Dim sid As String = "VR" & nextslno()
        Dim cmd As New SqlCommand("insert into fx_salesaccounts(customer,dop,paidamt,camt,balamt,mode,chno,bankname,branch,accno,sid,sstate,fina_year,particulers,acc_type,sstatus,status) values(@customer,@dop,@paidamt,@camt,@balamt,@mode,@chno,@bankname,@branch,@accno,@sid,1,@fina_year,@particulers,'1',0,0)", con1)
        cmd.Parameters.Add("@customer", SqlDbType.VarChar, 500).Value = cbodistributer.Text.Trim.ToUpper
        cmd.Parameters.Add("@sid", SqlDbType.VarChar, 500).Value = sid
        cmd.Parameters.Add("@particulers", SqlDbType.VarChar, 500).Value = "Receipt"
        receiptvalues(cmd)
        Dim n As Integer
        Try
            con1.Open()
            trans = con1.BeginTransaction
            cmd.Transaction = trans
            n = cmd.ExecuteNonQuery
            ' A cheque is listed in BANK_DETAILS as a voucher's (acc_type 1), where Voucher Cheques
            ' passes it into the bank.
            If Val(txtcamt.Text) > 0 Then bank.insertdetailsoriginalNew(sid, dtpPaydate.Value.Date, cbodistributer.Text.Trim.ToUpper & "-Voucher Receipt", Val(txtcamt.Text), "Credit", txtbank.Text.Trim, txtcno.Text.Trim, dtpcdate.Value.Date, 1, "False", 0, 1, sid, "0", txtbranch.Text.Trim, txtaccno.Text.Trim, "Voucher Receipt", txtfyear.Text.Trim, con1, trans)
            trans.Commit()
            con1.Close()
        Catch ex As Exception
            If trans IsNot Nothing AndAlso trans.Connection IsNot Nothing Then trans.Rollback()
            con1.Close()
            MsgBox(ex.Message)
            Exit Sub
        End Try
        If n = 1 Then
            act.insertactivitydetails(Now.Date, Now.TimeOfDay.ToString, UniversalMaster.UserName, "Voucher Receipt from " & cbodistributer.Text, "Voucher Receipt", cbodistributer.Text, Val(txtPayment.Text) + Val(txtcamt.Text), " ")
            MsgBox("Receipt saved successfully", MsgBoxStyle.Information)
            loaddetails_txtleave()
            clearentry()
        End If
    End Sub

    ''' <summary>
    ''' The values of the entry that a receipt row holds, for Pay and for Modify.
    ''' </summary>
    Private Sub receiptvalues(ByVal cmd As SqlCommand)
        cmd.Parameters.Add("@dop", SqlDbType.DateTime).Value = dtpPaydate.Value.Date
        cmd.Parameters.Add("@paidamt", SqlDbType.Money).Value = Val(txtPayment.Text)
        cmd.Parameters.Add("@camt", SqlDbType.Money).Value = Val(txtcamt.Text)
        cmd.Parameters.Add("@balamt", SqlDbType.Money).Value = Val(txttotalbal.Text) - Val(txtPayment.Text) - Val(txtcamt.Text)
        cmd.Parameters.Add("@mode", SqlDbType.VarChar, 100).Value = mode()
        cmd.Parameters.Add("@chno", SqlDbType.VarChar, 100).Value = txtcno.Text.Trim
        cmd.Parameters.Add("@bankname", SqlDbType.VarChar, 500).Value = IIf(Val(txtcamt.Text) > 0, txtbank.Text.Trim, "")
        cmd.Parameters.Add("@branch", SqlDbType.VarChar, 500).Value = txtbranch.Text.Trim
        cmd.Parameters.Add("@accno", SqlDbType.VarChar, 500).Value = txtaccno.Text.Trim
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = txtfyear.Text.Trim
    End Sub

    Private Sub dgv1_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv1.CellContentClick
        If e.RowIndex < 0 OrElse dgv1.Rows(e.RowIndex).IsNewRow OrElse dgv1.Columns(e.ColumnIndex).Name <> "btnselect" Then Exit Sub
        Dim r As DataGridViewRow = dgv1.Rows(e.RowIndex)
        If r.Cells("colsid").Value & "" = "" Or r.Cells("colsid").Value & "" = "0" Then
            MsgBox("Cannot modify", MsgBoxStyle.Information)
            Exit Sub
        End If
        lblid.Text = r.Cells("colsid").Value
        dtpPaydate.Value = r.Cells("colPaydate1").Value
        rb1.Checked = (r.Cells("colmode").Value & "" = "Cash")
        rb2.Checked = (r.Cells("colmode").Value & "" = "Cheque")
        rb4.Checked = (r.Cells("colmode").Value & "" = "Both")
        txtPayment.Text = Val(r.Cells("colPayment1").Value & "")
        txtcamt.Text = Val(r.Cells("colcamt").Value & "")
        txtcno.Text = r.Cells("colchno").Value & ""
        txtbank.Text = r.Cells("colbank").Value & ""
        txtbranch.Text = r.Cells("colbranch").Value & ""
        txtaccno.Text = r.Cells("colaccno").Value & ""
        ' The row's own amounts come back into the balance it is checked against.
        txttotalbal.Text = Val(txttotalbal.Text) + Val(txtPayment.Text) + Val(txtcamt.Text)
        btnPay.Enabled = False
        btnmodify.Enabled = True
    End Sub

    Private Sub btnmodify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnmodify.Click
        If Usr.Right_To_Mod_Trn = False Then
            MsgBox("You Have No Rights To Modify Transactions", MsgBoxStyle.Information)
            Exit Sub
        End If
        Dim cmd As New SqlCommand("update fx_salesaccounts set dop=@dop,paidamt=@paidamt,camt=@camt,balamt=@balamt,mode=@mode,chno=@chno,bankname=@bankname,branch=@branch,accno=@accno,fina_year=@fina_year where customer=@customer and sid=@sid and status=0", con.dupcon)
        cmd.Parameters.Add("@customer", SqlDbType.VarChar, 500).Value = cbodistributer.Text.Trim.ToUpper
        cmd.Parameters.Add("@sid", SqlDbType.VarChar, 500).Value = lblid.Text
        receiptvalues(cmd)
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        Dim n As Integer = cmd.ExecuteNonQuery
        con.dupcon.Close()
        If n > 0 Then
            MsgBox("Receipt modified successfully", MsgBoxStyle.Information)
            loaddetails_txtleave()
            clearentry()
        End If
    End Sub

    Private Sub btnrefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnrefresh.Click
        dgv1.Rows.Clear()
        cbodistributer.Enabled = True
        cbodistributer.Text = ""
        txttotalamount.Text = ""
        txttotalpaid.Text = ""
        txttotalbal.Text = ""
        txtBalance.Text = ""
        For Each c As Control In New Control() {rb1, rb2, rb3, rb4, txtPayment, btnPay}
            c.Enabled = True
        Next
        clearentry()
        cbodistributer.Focus()
    End Sub

    Private Sub BtnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrint.Click
        If dgv1.Rows.Count = 0 OrElse dgv1.Rows(0).IsNewRow Then
            MsgBox("There is no record to print", MsgBoxStyle.Information)
            Exit Sub
        End If
        stringToPrint = com.fetch_company() & vbCrLf & "VOUCHER RECEIPT : " & cbodistributer.Text & vbCrLf & vbCrLf
        For Each r As DataGridViewRow In dgv1.Rows
            If Not r.IsNewRow Then
                stringToPrint &= Format(r.Cells("colPaydate1").Value, "dd/MM/yyyy").PadRight(12) & (r.Cells("colmode").Value & "").PadRight(8) & Format(Val(r.Cells("colPayment1").Value & ""), "0.00").PadLeft(12) & Format(Val(r.Cells("colcamt").Value & ""), "0.00").PadLeft(12) & vbCrLf
            End If
        Next
        stringToPrint &= vbCrLf & "Total Amount : " & txttotalamount.Text & vbCrLf & "Total Payment: " & txttotalpaid.Text & vbCrLf & "Balance      : " & txttotalbal.Text
        printDocument1.DocumentName = "Voucher Receipt"
        printDocument1.Print()
    End Sub
    Private Sub printDocument1_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs)
        scalepage(sender, e)
        Dim chars, lines As Integer
        Dim f As New System.Drawing.Font("Courier New", 10)
        e.Graphics.MeasureString(stringToPrint, f, e.MarginBounds.Size, StringFormat.GenericTypographic, chars, lines)
        e.Graphics.DrawString(stringToPrint, f, Brushes.Black, e.MarginBounds, StringFormat.GenericTypographic)
        stringToPrint = stringToPrint.Substring(chars)
        e.HasMorePages = stringToPrint.Length > 0
    End Sub
End Class
