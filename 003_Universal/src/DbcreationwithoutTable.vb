Imports System.Data.SqlClient

''' <summary>
''' Makes a company's database with no tables in it: a catalog named as the company on the
''' server, listed in the company list (dbpath in sdb) as company registration lists a company.
''' Its tables come later, e.g. through Alter Db Tables.
''' </summary>
Public Class DbcreationwithoutTable

    Private Sub DbcreationwithoutTable_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtcompany.Text = ""
        txtpath.Text = Application.StartupPath
        lblStatus.Text = ""
    End Sub

    Private Sub DbcreationwithoutTable_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Creates the empty database and lists it. Returns 0 when the company is listed already.
    ''' </summary>
    Public Function createdatabase(ByVal company As String, ByVal dbpath As String) As Integer
        Dim sc As New selectcom_name
        For Each r As DataRow In sc.fetch_company.Rows
            If r.Item(0).ToString.ToUpper = company.ToUpper Then Return 0
        Next
        Dim cn As New SqlConnection(connection.serverstr("master"))
        cn.Open()
        Dim cmd As New SqlCommand("CREATE DATABASE [" & company.Replace("]", "]]") & "]", cn)
        cmd.ExecuteNonQuery()
        cn.Close()
        Dim reg As New companyregistration
        Dim sdb As SqlConnection = sc.opensdb()
        Dim i As Integer = reg.insertdbpath(dbpath, company, sdb, Nothing)
        sdb.Close()
        Return i
    End Function

    Private Sub btnCreate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCreate.Click
        If txtcompany.Text.Trim = "" Then
            MsgBox("Please enter the company name", MsgBoxStyle.Information)
            txtcompany.Focus()
            Exit Sub
        End If
        Try
            If createdatabase(txtcompany.Text.Trim.ToUpper, txtpath.Text.Trim) > 0 Then
                lblStatus.Text = "Database " & txtcompany.Text.Trim.ToUpper & " created"
                SelectCompany.loadcompany()
                MsgBox(lblStatus.Text, MsgBoxStyle.Information)
            Else
                MsgBox("Company already exist", MsgBoxStyle.Information)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
