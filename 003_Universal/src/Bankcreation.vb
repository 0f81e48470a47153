Imports System.Data.SqlClient
''' <summary>
''' Master of the company's bank accounts. Each account is a BANKCREATION row with its opening
''' balance, and a BALANCE row that holds the running balance (camt) which the sales, purchase
''' and deposit entries raise and lower.
''' </summary>
Public Class Bankcreation
    Dim bc As New bankcreationclass
    Dim fc As New Finantialclass

    Private Sub Bankcreation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dt As DataTable = fc.fetch_fina_year()
        Try
            txtfyear.Text = dt.Rows(0).Item(0) & "/" & dt.Rows(0).Item(1)
        Catch ex As IndexOutOfRangeException
        End Try
        cbotype.SelectedIndex = 0
        loadgrid()
    End Sub

    Sub loadgrid()
        Dim dt As DataTable = bc.loaddetails()
        dgv.Rows.Clear()
        ' loaddetails returns bid,bname,accno,accdate,pdate,iamt,type,place,acHolder.
        For i As Integer = 0 To dt.Rows.Count - 1
            dgv.Rows.Add(dt.Rows(i)("bid"), dt.Rows(i)("bname"), dt.Rows(i)("place"), dt.Rows(i)("accno"), dt.Rows(i)("acHolder"), dt.Rows(i)("type"), Convert.ToDateTime(dt.Rows(i)("accdate")).ToShortDateString, dt.Rows(i)("iamt"))
        Next
    End Sub

    ''' <summary>
    ''' Returns "" when the fields are fit to save, else the message to show.
    ''' </summary>
    Function checkfields() As String
        If txtbank.Text.Trim = "" Then Return "Please enter the bank name"
        If txtbranch.Text.Trim = "" Then Return "Please enter the branch"
        If txtaccno.Text.Trim = "" Then Return "Please enter the account number"
        If Not IsNumeric(IIf(txtamount.Text.Trim = "", "0", txtamount.Text.Trim)) Then Return "Please enter a valid opening balance"
        ' Another live account with the same bank, branch and number is a duplicate.
        For Each r As DataGridViewRow In dgv.Rows
            If r.Cells("colbid").Value <> lblbid.Text And r.Cells("colbank").Value.ToString.ToUpper = txtbank.Text.Trim.ToUpper And r.Cells("colbranch").Value.ToString.ToUpper = txtbranch.Text.Trim.ToUpper And r.Cells("colaccno").Value.ToString = txtaccno.Text.Trim Then
                Return "This account already exists"
            End If
        Next
        Return ""
    End Function

    ''' <summary>
    ''' Writes the account and its balance row in one transaction; returns the new bid, or "" when
    ''' nothing was saved.
    ''' </summary>
    Function savebank() As String
        Dim bid As String = ""
        Dim amt As Double = Val(txtamount.Text.Trim)
        bc.con1.Open()
        bc.trans = bc.con1.BeginTransaction
        Try
            bid = bc.generateid()
            bc.insertbank(bid, txtbank.Text.Trim.ToUpper, txtaccno.Text.Trim, dtpaccdate.Value.ToShortDateString, Date.Now.ToShortDateString, amt, cbotype.Text, txtbranch.Text.Trim.ToUpper, txtholder.Text.Trim.ToUpper, txtfyear.Text.Trim, IIf(chkshow.Checked, "YES", "NO"))
            bc.insertintobalance(bid, txtbank.Text.Trim.ToUpper, txtaccno.Text.Trim, txtbranch.Text.Trim.ToUpper, cbotype.Text, amt, 0, "0", txtholder.Text.Trim.ToUpper, txtfyear.Text.Trim)
            bc.trans.Commit()
        Catch ex As Exception
            bc.trans.Rollback()
            bid = ""
        End Try
        bc.con1.Close()
        Return bid
    End Function

    ''' <summary>
    ''' Rewrites the account. The running balance moves by the change of the opening balance, so the
    ''' entries already booked against the account stay in it.
    ''' </summary>
    Function modifybank() As Integer
        Dim i As Integer = 0
        Dim amt As Double = Val(txtamount.Text.Trim)
        Dim oldamt As Double = 0
        Dim camt As Double = 0
        bc.con1.Open()
        bc.trans = bc.con1.BeginTransaction
        Try
            Dim cmd As New SqlCommand("select b.iamt,coalesce((select sum(camt) from balance where bid=@bid),0) from bankcreation b where b.bid=@bid and b.status=0", bc.con1, bc.trans)
            cmd.Parameters.Add("@bid", SqlDbType.VarChar, 500).Value = lblbid.Text
            Dim dr As SqlDataReader = cmd.ExecuteReader
            While dr.Read
                oldamt = dr(0)
                camt = dr(1)
            End While
            dr.Close()
            i = bc.modifybank(lblbid.Text, txtbank.Text.Trim.ToUpper, txtaccno.Text.Trim, dtpaccdate.Value.ToShortDateString, Date.Now.ToShortDateString, amt, cbotype.Text, txtbranch.Text.Trim.ToUpper, txtholder.Text.Trim.ToUpper, txtfyear.Text.Trim, IIf(chkshow.Checked, "YES", "NO"))
            bc.deletebalance(lblbid.Text)
            bc.insertintobalance(lblbid.Text, txtbank.Text.Trim.ToUpper, txtaccno.Text.Trim, txtbranch.Text.Trim.ToUpper, cbotype.Text, camt - oldamt + amt, 0, "0", txtholder.Text.Trim.ToUpper, txtfyear.Text.Trim)
            bc.trans.Commit()
        Catch ex As Exception
            bc.trans.Rollback()
            i = 0
        End Try
        bc.con1.Close()
        Return i
    End Function

    Function deletebank() As Integer
        Dim i As Integer = 0
        bc.con1.Open()
        bc.trans = bc.con1.BeginTransaction
        Try
            i = bc.deletebank(lblbid.Text)
            bc.deletebalance(lblbid.Text)
            bc.trans.Commit()
        Catch ex As Exception
            bc.trans.Rollback()
            i = 0
        End Try
        bc.con1.Close()
        Return i
    End Function

    Private Sub btnsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsave.Click
        lblbid.Text = ""
        Dim msg As String = checkfields()
        If msg <> "" Then
            MsgBox(msg, MsgBoxStyle.Information)
            Exit Sub
        End If
        If savebank() <> "" Then
            MsgBox("Bank account saved", MsgBoxStyle.Information)
            clear()
        Else
            MsgBox("The bank account was not saved", MsgBoxStyle.Critical)
        End If
    End Sub

    Private Sub btnmodify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnmodify.Click
        If lblbid.Text = "" Then
            MsgBox("Please select an account from the list", MsgBoxStyle.Information)
            Exit Sub
        End If
        Dim msg As String = checkfields()
        If msg <> "" Then
            MsgBox(msg, MsgBoxStyle.Information)
            Exit Sub
        End If
        If modifybank() > 0 Then
            MsgBox("Bank account modified", MsgBoxStyle.Information)
            clear()
        End If
    End Sub

    Private Sub btndelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btndelete.Click
        If lblbid.Text = "" Then
            MsgBox("Please select an account from the list", MsgBoxStyle.Information)
            Exit Sub
        End If
        If MsgBox("Delete this bank account?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.Yes Then
            If deletebank() > 0 Then
                MsgBox("Bank account deleted", MsgBoxStyle.Information)
                clear()
            End If
        End If
    End Sub

    Private Sub btnclear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnclear.Click
        clear()
    End Sub

    Sub clear()
        txtbank.Text = ""
        txtbranch.Text = ""
        txtaccno.Text = ""
        txtholder.Text = ""
        txtamount.Text = ""
        chkshow.Checked = False
        cbotype.SelectedIndex = 0
        dtpaccdate.Value = Date.Now
        lblbid.Text = ""
        loadgrid()
        txtbank.Focus()
    End Sub

    Private Sub dgv_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv.CellClick
        If e.RowIndex < 0 Then Exit Sub
        Dim r As DataGridViewRow = dgv.Rows(e.RowIndex)
        lblbid.Text = r.Cells("colbid").Value
        txtbank.Text = r.Cells("colbank").Value
        txtbranch.Text = r.Cells("colbranch").Value
        txtaccno.Text = r.Cells("colaccno").Value
        txtholder.Text = r.Cells("colholder").Value.ToString
        cbotype.Text = r.Cells("coltype").Value.ToString
        dtpaccdate.Value = CDate(r.Cells("colaccdate").Value)
        txtamount.Text = r.Cells("colamount").Value
    End Sub
End Class
