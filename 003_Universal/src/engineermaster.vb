''' <summary>
''' The service engineers (SERVICE_ENGINEER_DETAILS), kept through demooperation: a code is
''' picked from the list to show, modify or delete an engineer; Clear gives the next free code
''' for a new one.
''' </summary>
Public Class engineermaster
    Dim demo As New demooperation

    Private Sub engineermaster_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ClearForm()
    End Sub

    Private Sub engineermaster_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub ClearForm()
        cboCode.Items.Clear()
        For Each code As Object In demo.loadcombo
            cboCode.Items.Add(("" & code).Trim)
        Next
        cboCode.Text = demo.getcode
        dtpDoj.Value = Date.Today
        txtName.Text = ""
        txtAddress.Text = ""
        txtPhone.Text = ""
        txtMobile.Text = ""
        txtDesignation.Text = ""
        txtSalary.Text = ""
        txtDesignation.AutoCompleteCustomSource = demo.autocomplete
        btnSave.Enabled = True
        btnModify.Enabled = False
        btnDelete.Enabled = False
        txtName.Focus()
    End Sub

    Private Sub cboCode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCode.SelectedIndexChanged
        If cboCode.SelectedIndex < 0 Then Exit Sub
        Dim arr As ArrayList = demo.sqlselect(cboCode.Text.Trim)
        If arr.Count = 0 Then Exit Sub
        dtpDoj.Value = arr(1)
        txtName.Text = ("" & arr(2)).Trim
        txtAddress.Text = ("" & arr(3)).Trim
        txtPhone.Text = ("" & arr(4)).Trim
        txtMobile.Text = ("" & arr(5)).Trim
        txtDesignation.Text = ("" & arr(6)).Trim
        txtSalary.Text = "" & arr(7)
        btnSave.Enabled = False
        btnModify.Enabled = True
        btnDelete.Enabled = True
    End Sub

    Private Function Valid() As Boolean
        If cboCode.Text.Trim = "" Then
            MsgBox("Please enter the code", MsgBoxStyle.Information)
            cboCode.Focus()
            Return False
        End If
        If txtName.Text.Trim = "" Then
            MsgBox("Please enter the name", MsgBoxStyle.Information)
            txtName.Focus()
            Return False
        End If
        Return True
    End Function

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If Not Valid() Then Exit Sub
        If cboCode.Items.Contains(cboCode.Text.Trim) Then
            MsgBox("Code already exist", MsgBoxStyle.Information)
            Exit Sub
        End If
        If demo.sqlinsert(cboCode.Text.Trim, dtpDoj.Value.Date, txtName.Text.Trim.ToUpper, txtAddress.Text.Trim.ToUpper, txtPhone.Text.Trim, txtMobile.Text.Trim, txtDesignation.Text.Trim.ToUpper, Val(txtSalary.Text)) > 0 Then
            MsgBox("Saved Successfully", MsgBoxStyle.Information)
            ClearForm()
        Else
            MsgBox("Not Saved", MsgBoxStyle.Critical)
        End If
    End Sub

    Private Sub btnModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModify.Click
        If Not Valid() Then Exit Sub
        If demo.sqlmodify(cboCode.Text.Trim, dtpDoj.Value.Date, txtName.Text.Trim.ToUpper, txtAddress.Text.Trim.ToUpper, txtPhone.Text.Trim, txtMobile.Text.Trim, txtDesignation.Text.Trim.ToUpper, Val(txtSalary.Text)) > 0 Then
            MsgBox("Modified Successfully", MsgBoxStyle.Information)
            ClearForm()
        End If
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        If MsgBox("Do you want to delete " & txtName.Text & " ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            If demo.sqldelete(cboCode.Text.Trim) > 0 Then
                MsgBox("Deleted Successfully", MsgBoxStyle.Information)
                ClearForm()
            End If
        End If
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ClearForm()
    End Sub

    Private Sub txtSalary_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSalary.KeyPress
        If Not (Char.IsDigit(e.KeyChar) Or e.KeyChar = "." Or Char.IsControl(e.KeyChar)) Then e.Handled = True
    End Sub
End Class
