''' <summary>
''' The company's own details in its company master (name, address, phone, mobile, email, TIN
''' and CST), through companyregisteration: inserted when the company master has no row yet,
''' else updated.
''' </summary>
Public Class technocompanyregisteration
    Dim com As New companyregisteration

    Private Sub technocompanyregisteration_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dt As DataTable = com.fetchcompanydetails
        If dt.Rows.Count > 0 Then
            txtcompany.Text = "" & dt.Rows(0)("company")
            txtaddress.Text = "" & dt.Rows(0)("address")
            txtphone.Text = "" & dt.Rows(0)("phone")
            txtmobile.Text = "" & dt.Rows(0)("mobile")
            txtemail.Text = "" & dt.Rows(0)("email")
            txttin.Text = "" & dt.Rows(0)("tin")
            txtcst.Text = "" & dt.Rows(0)("cst")
        End If
    End Sub

    Private Sub technocompanyregisteration_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If txtcompany.Text.Trim = "" Then
            MsgBox("Please enter the company name", MsgBoxStyle.Information)
            txtcompany.Focus()
            Exit Sub
        End If
        Dim i As Integer
        If com.checknulldbcompany() = 0 Then
            i = com.insertcompanyregisteration(txtcompany.Text.Trim.ToUpper, txtaddress.Text.Trim, txtphone.Text.Trim, txtmobile.Text.Trim, txtemail.Text.Trim, txttin.Text.Trim, txtcst.Text.Trim)
        Else
            i = com.updatecompanyregisteration(txtcompany.Text.Trim.ToUpper, txtaddress.Text.Trim, txtphone.Text.Trim, txtmobile.Text.Trim, txtemail.Text.Trim, txttin.Text.Trim, txtcst.Text.Trim)
        End If
        If i > 0 Then
            MsgBox("Saved Successfully", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
