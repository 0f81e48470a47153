Imports System.Data.SqlClient
''' <summary>
''' The company picker. The program starts here; the company picked decides the database that
''' every connection of the program opens (connectionduplicate.txt), and login follows. Exit in the
''' main window brings it back with an empty choice.
''' </summary>
Public Class SelectCompany

    Private Sub SelectCompany_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        loadcompany()
    End Sub

    ''' <summary>
    ''' Fills the list from dbpath. With no company yet, only a new one can be made, so the link
    ''' to company registration shows; once there is one, a further company comes through the
    ''' main window (Company Master, or its Select Company item, which shows the link itself).
    ''' </summary>
    Public Sub loadcompany()
        Dim dt As DataTable = fetch_company()
        cmbcompany.Items.Clear()
        For i As Integer = 0 To dt.Rows.Count - 1
            cmbcompany.Items.Add(dt.Rows(i).Item(0))
        Next
        If cmbcompany.Items.Count = 0 Then
            linkCreateNew.Visible = True
        ElseIf Me.MdiParent Is Nothing Then
            linkCreateNew.Visible = False
        End If
    End Sub

    Private Sub btnok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnok.Click
        If cmbcompany.Text.Trim = "" Then
            MsgBox("Please select the company", MsgBoxStyle.Information)
            cmbcompany.Focus()
            Exit Sub
        End If
        setcompany(cmbcompany.Text.Trim)
        Me.Hide()
        login.lblcompany.Text = cmbcompany.Text.Trim
        login.Show()
        login.Txt_user.Text = ""
        login.Txt_pwd.Text = ""
        login.Txt_user.Focus()
    End Sub

    ''' <summary>
    ''' Points every connection of the program at the company's database: each catalog on the
    ''' server is one company's database, named as the company.
    ''' </summary>
    Public Sub setcompany(ByVal company As String)
        connection.writesetting("connectionduplicate.txt", connection.serverstr(company))
    End Sub

    Private Sub btnclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnclose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closing the picker while no other window shows ends the program; a login form hidden behind
    ''' it would otherwise keep it running unseen.
    ''' </summary>
    Private Sub SelectCompany_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If e.CloseReason = CloseReason.UserClosing Then
            For Each f As Form In Application.OpenForms
                If f IsNot Me AndAlso f.Visible Then Exit Sub
            Next
            Application.Exit()
        End If
    End Sub

    ''' <summary>
    ''' Inside the main window the registration goes into its Panel1, as the main window's menus
    ''' open their forms; Panel1 covers the rest of the window.
    ''' </summary>
    Private Sub linkCreateNew_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkCreateNew.LinkClicked
        If Me.MdiParent IsNot Nothing Then
            companyregistration.MdiParent = Me.MdiParent
            companyregistration.Show()
            UniversalMaster.Panel1.Controls.Add(companyregistration)
            Shortcuts.SendToBack()
            companyregistration.Location = New Point(0, 25)
        End If
        companyregistration.Show()
        companyregistration.BringToFront()
    End Sub

    ''' <summary>
    ''' The licence uid of a company in use; "" when dbpath has none.
    ''' </summary>
    Public Function fetch_uid(ByVal company As String) As String
        Dim s1 As String = ""
        Dim cn As New SqlConnection(cnstr)
        Dim cmd As New SqlCommand("SELECT uid FROM    dbpath  WHERE  (company = @company) and status=0", cn)
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
        If cn.State = ConnectionState.Closed Then
            cn.Open()
        End If
        Dim reader As SqlDataReader
        reader = cmd.ExecuteReader
        While reader.Read
            s1 = reader.Item(0).ToString
        End While
        reader.Close()
        cn.Close()
        Return (s1)
    End Function

    ''' <summary>
    ''' The machine id that a company was registered on; "" when dbpath has none.
    ''' </summary>
    Public Function fetch_macid(ByVal company As String) As String
        Dim s1 As String = ""
        Dim cn As New SqlConnection(cnstr)
        Dim cmd As New SqlCommand("SELECT macid FROM    dbpath  WHERE  (company = @company) and status=0", cn)
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
        If cn.State = ConnectionState.Closed Then
            cn.Open()
        End If
        Dim reader As SqlDataReader
        reader = cmd.ExecuteReader
        While reader.Read
            s1 = reader.Item(0).ToString
        End While
        reader.Close()
        cn.Close()
        Return (s1)
    End Function
End Class
