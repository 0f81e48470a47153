Imports System.Data.SqlClient

''' <summary>
''' The stock return's load, item pickers, save, removal and refresh. A return (state "S" in
''' STOCKTRANSFERMASTER, its lines in STOCKTRANSFERDETAILS, as btnsearch_Click reads it back) puts
''' the quantities back into STOCKREPORT: onto the batch where it is in stock, as a new batch row
''' where it is not.
''' </summary>
Partial Public Class creditnote
    Inherits System.Windows.Forms.Form

    Private Sub creditnote_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        username = UniversalMaster.UserName
        Usr.SetUserRights(UniversalMaster.lblUser.Text.Trim)
        Dim dt As DataTable = fc.fetch_fina_year()
        If dt.Rows.Count > 0 Then
            txtfyear.Text = dt.Rows(0)(0) & "/" & dt.Rows(0)(1)
        Else
            MsgBox("Please set the financial year", MsgBoxStyle.Information)
        End If
        lblid.Text = st.fetch_idforsr("S")
        dtppDate.Value = Today
        txtcategory1.DataSource = op1.loadcat()
        txtcategory1.SelectedIndex = -1
        btnmodify.Enabled = False
        btnEnter.Enabled = True
        txtpurpose.Focus()
    End Sub

    Sub loadcompanyduplicate()
        txtcompany1.DataSource = op1.loadcompanybcategory(txtcategory1.Text.Trim)
    End Sub

    Sub loadsubcat()
        cbosubcat1.DataSource = op1.loadsubcat(txtcategory1.Text.Trim, txtcompany1.Text.Trim)
    End Sub

    Sub loaditem()
        txtitem1.DataSource = op1.loaditem(txtcategory1.Text.Trim, txtcompany1.Text.Trim, cbosubcat1.Text.Trim)
    End Sub

    Sub loaditemid()
        txtItemCode.Text = op1.loaditemcode(txtcategory1.Text.Trim, txtcompany1.Text.Trim, cbosubcat1.Text.Trim, txtitem1.Text.Trim)
        lblQty.Text = "(" & getsaleUnit(txtItemCode.Text.Trim) & ")"
    End Sub

    Sub clear()
        txtbcode.Clear()
        txtup.Clear()
        txtpprice.Clear()
        txttax.Clear()
        txtwsp.Clear()
        txtsprice.Clear()
        txtmrp.Clear()
        txtrack.Text = "0"
        lblcomm.Text = 0
        lblwcomm.Text = 0
    End Sub

    Private Sub dgv_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgv.CellContentClick
        If e.RowIndex < 0 Or e.RowIndex >= dgv.NewRowIndex Then Exit Sub
        If e.ColumnIndex = dgv.Columns("colbtnSelect").Index And btnEnter.Enabled Then
            dgv.Rows.RemoveAt(e.RowIndex)
        End If
    End Sub

    Private Sub btnEnter_Click(sender As Object, e As EventArgs) Handles btnEnter.Click
        Dim i, result, k As Integer
        If Not Usr.Right_To_Add_Trn Then
            MsgBox("You Have No Rights To Add Transactions", MsgBoxStyle.Information)
            Exit Sub
        End If
        If txtpurpose.Text.Trim = "" Then
            MsgBox("Please enter the purpose", MsgBoxStyle.Information, "Information")
            txtpurpose.Focus()
            Exit Sub
        End If
        If dgv.Rows.Count <= 1 Then
            MsgBox("Please enter any item to stock return", MsgBoxStyle.Information, "Information")
            txtcategory1.Focus()
            Exit Sub
        End If
        lblid.Text = st.fetch_idforsr("S")
        Dim con1 As New SqlConnection(con.dupconstr)
        Dim trans As SqlTransaction = Nothing
        Try
            con1.Open()
            trans = con1.BeginTransaction
            result = st.insertmaster1(lblid.Text.Trim.ToUpper, txtpurpose.Text.Trim.ToUpper, dtppDate.Value.ToShortDateString, txtfyear.Text.Trim, "S", "", "", "", "", 0, 0, 0, 0, 0, con1, trans)
            For i = 0 To dgv.Rows.Count - 2
                If result = 0 Then Exit For
                Dim r As DataGridViewRow = dgv.Rows(i)
                Dim hsn As String = fetchhsn(r.Cells("colItem").Value, r.Cells("colnos").Value, r.Cells("colsubcategory").Value, r.Cells("colbatchcode").Value, r.Cells("COLitemcode").Value)
                k = st.insertdetails1(lblid.Text.Trim.ToUpper, r.Cells("colItem").Value, r.Cells("colnos").Value, r.Cells("colbatchcode").Value, r.Cells("colrack").Value, dtppDate.Value.ToShortDateString, Val(r.Cells("colop").Value), txtfyear.Text.Trim, r.Cells("colsubcategory").Value, Val(r.Cells("coltax").Value), r.Cells("COLitemcode").Value, i + 1, 0, 0, hsn, Val(r.Cells("colup").Value), 0, 0, 0, 0, con1, trans)
                If k = 0 Then Exit For
                ' A batch that is not in stock here comes in as a batch of its own.
                If op1.stockupdate2DUPLICATE(r.Cells("colItem").Value, r.Cells("colnos").Value, Val(r.Cells("colop").Value), r.Cells("colrack").Value, r.Cells("colbatchcode").Value, r.Cells("colsubcategory").Value, r.Cells("COLitemcode").Value, con1, trans) = 0 Then
                    Dim tax As Double = Val(r.Cells("coltax").Value)
                    k = pur.insertstockduplicate(r.Cells("colItem").Value, r.Cells("colnos").Value, Val(r.Cells("colop").Value), r.Cells("colrack").Value, r.Cells("COLitemcode").Value, tax, Val(r.Cells("colrsp").Value), Val(r.Cells("colup").Value), "", r.Cells("colbatchcode").Value, r.Cells("colcat").Value, txtfyear.Text.Trim, Val(r.Cells("colwsp").Value), "", 0, Val(r.Cells("colmrp").Value), Val(r.Cells("colcomm").Value), Val(r.Cells("colwcomm").Value), r.Cells("colsubcategory").Value, dtppDate.Value, Val(r.Cells("colup").Value), tax / 2, tax / 2, fetchcompanystate(), Val(r.Cells("colup").Value), 0, 0, con1, trans)
                End If
            Next
            If result = 0 Or k = 0 Then
                trans.Rollback()
                con1.Close()
                MsgBox("The stock return is not saved", MsgBoxStyle.Information, "Stock Return")
                Exit Sub
            End If
            trans.Commit()
            con1.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
            If trans IsNot Nothing Then trans.Rollback()
            con1.Close()
            Exit Sub
        End Try
        For i = 0 To dgv.Rows.Count - 2
            act.insertactivitydetails(Now.Date, Now.TimeOfDay.ToString(), username, dgv.Rows(i).Cells("colnos").Value & "  " & dgv.Rows(i).Cells("colsubcategory").Value, dgv.Rows(i).Cells("colop").Value & "  Item(s) Returned using Stock Return", dgv.Rows(i).Cells("COLitemcode").Value, 0, "Purpose:" & txtpurpose.Text & " With Return Id:" & lblid.Text)
        Next
        MsgBox("Successfully saved with ID " & lblid.Text, MsgBoxStyle.Information, "Stock Return")
        btnRefresh_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Takes a searched return out again: its quantities leave the stock and its rows are deleted.
    ''' </summary>
    Private Sub btnmodify_Click(sender As Object, e As EventArgs) Handles btnmodify.Click
        If Not Usr.Right_To_Del_Trn Then
            MsgBox("You Have No Rights To Delete Transactions", MsgBoxStyle.Information)
            Exit Sub
        End If
        If MsgBox("Remove the stock return " & lblid.Text & "?", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub
        For i As Integer = 0 To dgv.Rows.Count - 2
            op1.stockupdatestockreturn(dgv.Rows(i).Cells("colItem").Value, dgv.Rows(i).Cells("colnos").Value, Val(dgv.Rows(i).Cells("colop").Value), dgv.Rows(i).Cells("colrack").Value, dgv.Rows(i).Cells("colbatchcode").Value, dgv.Rows(i).Cells("colsubcategory").Value, dgv.Rows(i).Cells("COLitemcode").Value)
        Next
        st.deleteTransferdetails(lblid.Text.Trim.ToUpper)
        st.deleteTransfermaster(lblid.Text.Trim.ToUpper)
        MsgBox("Removed", MsgBoxStyle.Information, "Stock Return")
        btnRefresh_Click(sender, e)
    End Sub

    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        dgv.Rows.Clear()
        clear()
        txtpurpose.Clear()
        txtsearchpno.Clear()
        onlineflag = 0
        creditnote_Load(sender, e)
    End Sub
End Class
