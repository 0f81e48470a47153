Imports System.Data.SqlClient
Imports System.Drawing.Printing

''' <summary>
''' The receipt entry: money received in cash, by cheque or both, saved as a row of PAYMENT; the
''' list of receipts, a row picked for Modify or Delete, and its receipt printed with the amount
''' in words.
''' </summary>
Partial Public Class payment
    Inherits System.Windows.Forms.Form

    Dim receipt As String = ""
    Dim WithEvents pd As New PrintDocument

    Private Sub payment_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Usr.SetUserRights(UniversalMaster.lblUser.Text.Trim)
        username = UniversalMaster.UserName
        Dim dtt As DataTable = fc.fetch_fina_year()
        If dtt.Rows.Count > 0 Then
            txtfyear.Text = dtt.Rows(0).Item(0) & "/" & dtt.Rows(0).Item(1)
        End If
        Dim bk As New DataTable
        Dim dab As New SqlDataAdapter("select distinct(bname) from bankcreation where status=0", con.dupcon)
        dab.Fill(bk)
        txttobank.Items.Clear()
        For Each r As DataRow In bk.Rows
            txttobank.Items.Add(r(0))
        Next
        clearentry()
        loadreceipts()
    End Sub

    ''' <summary>
    ''' The receipts not removed, newest first.
    ''' </summary>
    Sub loadreceipts()
        Dim dt As New DataTable
        Dim da As New SqlDataAdapter("select id,stationname,incharge,pdate,paidamt,camt,slno,bankname,chno,chdate,mode,tobank,place,accno from payment where status=0 order by pdate desc,slno desc", con.dupcon)
        da.Fill(dt)
        dgv1.Rows.Clear()
        Dim cols() As String = {"colid", "colstation", "colincharge", "colPaydate1", "colPayment1", "colcamt", "colsid", "colbank", "colchno", "colchdate", "colmode", "coltobank", "colbranch", "colaccno"}
        For Each r As DataRow In dt.Rows
            Dim n As Integer = dgv1.Rows.Add()
            For c As Integer = 0 To cols.Length - 1
                dgv1.Rows(n).Cells(cols(c)).Value = r(c)
            Next
        Next
    End Sub

    Private Sub clearentry()
        txtid.Text = ""
        cbostation.Text = ""
        txtincharge.Text = ""
        txtPayment.Text = "0"
        txtcamt.Text = "0"
        txtcno.Text = ""
        txtbank.Text = ""
        txtTaxper.Text = "0"
        dtpPaydate.Value = Date.Today
        dtpcdate.Value = Date.Today
        rb1.Checked = True
        btnPay.Enabled = True
        btnmodify.Enabled = False
        btndelete.Enabled = False
        paymode(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Cash takes the cash box, Cheque the bank boxes, Both all of them.
    ''' </summary>
    Private Sub paymode(ByVal sender As Object, ByVal e As System.EventArgs) Handles rb1.CheckedChanged, rb2.CheckedChanged, rb4.CheckedChanged
        Dim bank As Boolean = rb2.Checked Or rb4.Checked
        txtPayment.Enabled = Not rb2.Checked
        If rb2.Checked Then txtPayment.Text = "0"
        For Each c As Control In New Control() {txtcamt, txtcno, txtbank, dtpcdate, txttobank, cbobranch, txtaccno}
            c.Enabled = bank
        Next
        If Not bank Then txtcamt.Text = "0"
    End Sub

    Private Function mode() As String
        Return IIf(rb2.Checked, "Cheque", IIf(rb4.Checked, "Both", "Cash"))
    End Function

    ''' <summary>
    ''' The branches of the bank picked, then the accounts of the branch, as the sales entry lists
    ''' them; the first of each is taken.
    ''' </summary>
    Private Sub txttobank_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txttobank.SelectedIndexChanged
        cbobranch.Items.Clear()
        For Each r As DataRow In getbranch_dupe(txttobank.Text).Rows
            cbobranch.Items.Add(r(0))
        Next
        If cbobranch.Items.Count > 0 Then cbobranch.SelectedIndex = 0
    End Sub
    Private Sub cbobranch_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbobranch.SelectedIndexChanged
        txtaccno.Items.Clear()
        For Each r As DataRow In getaccno_dupe(txttobank.Text, cbobranch.Text).Rows
            txtaccno.Items.Add(r(0))
        Next
        If txtaccno.Items.Count > 0 Then txtaccno.SelectedIndex = 0
    End Sub

    Private Function receiptvalid() As Boolean
        If cbostation.Text.Trim = "" Then
            MsgBox("Please enter the purpose", MsgBoxStyle.Information)
            cbostation.Focus()
        ElseIf txtincharge.Text.Trim = "" Then
            MsgBox("Please enter the name", MsgBoxStyle.Information)
            txtincharge.Focus()
        ElseIf Not IsNumeric(txtPayment.Text) Or Not IsNumeric(txtcamt.Text) Or Val(txtPayment.Text) + Val(txtcamt.Text) <= 0 Then
            MsgBox("Please enter the amount", MsgBoxStyle.Information)
            txtPayment.Focus()
        ElseIf Val(txtcamt.Text) > 0 And txtcno.Text.Trim = "" Then
            MsgBox("Please enter the cheque no.", MsgBoxStyle.Information)
            txtcno.Focus()
        Else
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' The values of the entry that a receipt row holds, for Pay and for Modify.
    ''' </summary>
    Private Sub receiptvalues(ByVal cmd As SqlCommand)
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 500).Value = txtid.Text
        cmd.Parameters.Add("@stationname", SqlDbType.VarChar, 500).Value = cbostation.Text.Trim.ToUpper
        cmd.Parameters.Add("@incharge", SqlDbType.VarChar, 500).Value = txtincharge.Text.Trim.ToUpper
        cmd.Parameters.Add("@mode", SqlDbType.VarChar, 100).Value = mode()
        cmd.Parameters.Add("@bankname", SqlDbType.VarChar, 500).Value = txtbank.Text.Trim
        cmd.Parameters.Add("@chno", SqlDbType.VarChar, 100).Value = txtcno.Text.Trim
        cmd.Parameters.Add("@chdate", SqlDbType.DateTime).Value = dtpcdate.Value.Date
        cmd.Parameters.Add("@pdate", SqlDbType.DateTime).Value = dtpPaydate.Value.Date
        cmd.Parameters.Add("@paidamt", SqlDbType.Money).Value = Val(txtPayment.Text)
        cmd.Parameters.Add("@camt", SqlDbType.Money).Value = Val(txtcamt.Text)
        cmd.Parameters.Add("@checkstate", SqlDbType.Bit).Value = Val(txtcamt.Text) > 0
        cmd.Parameters.Add("@tobank", SqlDbType.VarChar, 500).Value = txttobank.Text.Trim
        cmd.Parameters.Add("@accno", SqlDbType.VarChar, 500).Value = txtaccno.Text.Trim
        cmd.Parameters.Add("@place", SqlDbType.VarChar, 500).Value = cbobranch.Text.Trim
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = txtfyear.Text.Trim
    End Sub

    Private Sub btnPay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPay.Click
        If Usr.Right_To_Add_Trn = False Then
            MsgBox("You Have No Rights To Add Transactions", MsgBoxStyle.Information)
            Exit Sub
        End If
        If Not receiptvalid() Then Exit Sub
        Dim cmd As New SqlCommand("select isnull(max(slno),0)+1 from payment", con.dupcon)
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        txtid.Text = "RC" & cmd.ExecuteScalar
        cmd = New SqlCommand("insert into payment(id,stationname,incharge,mode,bankname,chno,chdate,pdate,paidamt,camt,checkstate,chequestatus,cashstate,tobank,accno,place,bankstate,cancelstate,fina_year,status) values(@id,@stationname,@incharge,@mode,@bankname,@chno,@chdate,@pdate,@paidamt,@camt,@checkstate,0,0,@tobank,@accno,@place,0,0,@fina_year,0)", con.dupcon)
        receiptvalues(cmd)
        Dim n As Integer = cmd.ExecuteNonQuery
        con.dupcon.Close()
        If n = 1 Then
            act.insertactivitydetails(Now.Date, Now.TimeOfDay.ToString, username, "Receipt from " & txtincharge.Text & " for " & cbostation.Text, "Receipt Entry", txtid.Text, Val(txtPayment.Text) + Val(txtcamt.Text), " ")
            MsgBox("Receipt saved successfully", MsgBoxStyle.Information)
            loadreceipts()
            clearentry()
        End If
    End Sub

    Private Sub dgv1_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv1.CellContentClick
        If e.RowIndex < 0 OrElse dgv1.Rows(e.RowIndex).IsNewRow OrElse dgv1.Columns(e.ColumnIndex).Name <> "btnselect" Then Exit Sub
        Dim r As DataGridViewRow = dgv1.Rows(e.RowIndex)
        txtid.Text = r.Cells("colid").Value & ""
        cbostation.Text = r.Cells("colstation").Value & ""
        txtincharge.Text = r.Cells("colincharge").Value & ""
        dtpPaydate.Value = r.Cells("colPaydate1").Value
        rb1.Checked = (r.Cells("colmode").Value & "" = "Cash")
        rb2.Checked = (r.Cells("colmode").Value & "" = "Cheque")
        rb4.Checked = (r.Cells("colmode").Value & "" = "Both")
        txtPayment.Text = Val(r.Cells("colPayment1").Value & "")
        txtcamt.Text = Val(r.Cells("colcamt").Value & "")
        txtbank.Text = r.Cells("colbank").Value & ""
        txtcno.Text = r.Cells("colchno").Value & ""
        txttobank.Text = r.Cells("coltobank").Value & ""
        cbobranch.Text = r.Cells("colbranch").Value & ""
        txtaccno.Text = r.Cells("colaccno").Value & ""
        btnPay.Enabled = False
        btnmodify.Enabled = True
        btndelete.Enabled = True
    End Sub

    Private Sub btnmodify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnmodify.Click
        If Usr.Right_To_Mod_Trn = False Then
            MsgBox("You Have No Rights To Modify Transactions", MsgBoxStyle.Information)
            Exit Sub
        End If
        If Not receiptvalid() Then Exit Sub
        Dim cmd As New SqlCommand("update payment set stationname=@stationname,incharge=@incharge,mode=@mode,bankname=@bankname,chno=@chno,chdate=@chdate,pdate=@pdate,paidamt=@paidamt,camt=@camt,checkstate=@checkstate,tobank=@tobank,accno=@accno,place=@place,fina_year=@fina_year where id=@id and status=0", con.dupcon)
        receiptvalues(cmd)
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        Dim n As Integer = cmd.ExecuteNonQuery
        con.dupcon.Close()
        If n > 0 Then
            MsgBox("Receipt modified successfully", MsgBoxStyle.Information)
            loadreceipts()
            clearentry()
        End If
    End Sub

    ''' <summary>
    ''' A removed receipt keeps its row with status 1, as removed rows are kept everywhere else.
    ''' </summary>
    Private Sub btndelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btndelete.Click
        If Usr.Right_To_Del_Trn = False Then
            MsgBox("You Have No Rights To Delete Transactions", MsgBoxStyle.Information)
            Exit Sub
        End If
        If txtid.Text = "" OrElse MsgBox("Do you want to remove this receipt", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub
        Dim cmd As New SqlCommand("update payment set status=1 where id=@id and status=0", con.dupcon)
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 500).Value = txtid.Text
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        Dim n As Integer = cmd.ExecuteNonQuery
        con.dupcon.Close()
        If n > 0 Then
            MsgBox("Receipt removed", MsgBoxStyle.Information)
            loadreceipts()
            clearentry()
        End If
    End Sub

    Private Sub btnrefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnrefresh.Click
        clearentry()
        loadreceipts()
        cbostation.Focus()
    End Sub

    ''' <summary>
    ''' The receipt of the entry, with the amount in words.
    ''' </summary>
    Private Sub btnprint1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnprint1.Click
        Dim amt As Double = Val(txtPayment.Text) + Val(txtcamt.Text)
        If txtid.Text = "" Or amt <= 0 Then
            MsgBox("Select the receipt to print", MsgBoxStyle.Information)
            Exit Sub
        End If
        receipt = com.fetch_company() & vbCrLf & "RECEIPT" & vbCrLf & vbCrLf & _
            "No.           : " & txtid.Text & vbCrLf & "Date          : " & dtpPaydate.Value.ToShortDateString & vbCrLf & _
            "Received from : " & txtincharge.Text & vbCrLf & "Purpose       : " & cbostation.Text & vbCrLf & _
            "Mode          : " & mode() & IIf(Val(txtcamt.Text) > 0, " " & txtcno.Text & " " & txtbank.Text, "") & vbCrLf & _
            "Amount        : " & Format(amt, "0.00") & vbCrLf & "In words      : " & num.ConvertNumberToWords(amt) & " Only/-"
        pd.DocumentName = "Receipt " & txtid.Text
        pd.Print()
    End Sub
    Private Sub pd_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles pd.PrintPage
        scalepage(sender, e)
        e.Graphics.DrawString(receipt, New System.Drawing.Font("Courier New", 10), Brushes.Black, e.MarginBounds)
    End Sub
End Class
