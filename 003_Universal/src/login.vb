Imports System.Data.SqlClient
''' <summary>
''' Log in to the company picked in SelectCompany, as one of its USERS. The form stays hidden while
''' the main window runs: the other forms read the user from it (user, usertype), and Log out
''' shows it again with both fields blank. It also keeps the trial's limit and end date, which
''' Trial reads and renews.
''' </summary>
Public Class login
    ''' <summary>
    ''' The user logged in, as the activity log records it.
    ''' </summary>
    Public user As String = ""
    ''' <summary>
    ''' "Super Administrator" for the company's first user (userid -1, whom UserRights keeps from
    ''' being changed or removed), "Staff" for the users made in UserRights.
    ''' </summary>
    Public usertype As String = ""

    ''' <summary>
    ''' The USERS row of this name and password: userid and username, or no row.
    ''' </summary>
    Public Function checkuser(ByVal username As String, ByVal password As String) As DataTable
        Dim con As New connection
        Dim dt As New DataTable
        Dim da As New SqlDataAdapter("select userid,username from USERs where username=@username and password=@password", con.dupcon)
        da.SelectCommand.Parameters.Add("@username", SqlDbType.VarChar, 550).Value = username
        da.SelectCommand.Parameters.Add("@password", SqlDbType.VarChar, 550).Value = password
        da.Fill(dt)
        Return dt
    End Function

    Private Sub btnlogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnlogin.Click
        If Txt_user.Text.Trim = "" Then
            MsgBox("Please enter the user name", MsgBoxStyle.Information, "Login")
            Txt_user.Focus()
            Exit Sub
        End If
        Dim dt As DataTable = checkuser(Txt_user.Text.Trim, Txt_pwd.Text.Trim)
        If dt.Rows.Count = 0 Then
            MsgBox("Invalid user name or password", MsgBoxStyle.Critical, "Login")
            Txt_pwd.Text = ""
            Txt_pwd.Focus()
            Exit Sub
        End If
        user = dt.Rows(0).Item(1)
        If dt.Rows(0).Item(0) = -1 Then
            usertype = "Super Administrator"
        Else
            usertype = "Staff"
        End If
        ' The main window takes over. Until the software is activated (Textile_Table status False)
        ' the trial shows over it; a trial that has run out offers no Continue, so unless it was
        ' activated meanwhile the main window closes again and the login comes back, as it does
        ' when Trial hid the main window.
        UniversalMaster.UserName = user
        UniversalMaster.Show()
        Me.Hide()
        Dim op As New operations
        If op.checktextilestatus() = "False" Then
            Dim tr As New Trial
            tr.ShowDialog()
            ' Quit ends the program: its windows are closed by then, but under Mono the program's
            ' own loop does not end with them.
            If Me.IsDisposed Then End
            If Not UniversalMaster.Visible OrElse (Not tr.btnContinue.Enabled AndAlso op.checktextilestatus() = "False") Then
                UniversalMaster.Close()
                Me.Show()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Cancel, or closing the form, goes back to the company picker, as Exit in the main window does.
    ''' </summary>
    Private Sub btncancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btncancel.Click
        Me.Close()
    End Sub

    Private Sub login_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Me.Hide()
            SelectCompany.Show()
        End If
    End Sub

#Region "Trial"
    ''' <summary>
    ''' The record limit of the trial (DEMOLIMIT1.limit); 0 when there is none.
    ''' </summary>
    Public Function maxlimit() As Integer
        Dim con As New connection
        Dim c As New SqlCommand("select limit from demolimit1 where status=0", con.dupcon)
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        maxlimit = Val(c.ExecuteScalar & "")
        con.dupcon.Close()
    End Function

    ''' <summary>
    ''' Sets the end of the trial that Trial reads from BARCODEPRINT2.Datet; gives the rows changed.
    ''' </summary>
    Public Function updatedatet(ByVal datet As Date) As Integer
        Dim con As New connection
        Dim cmd As New SqlCommand("update BARCODEPRINT2 set Datet=@Datet", con.dupcon)
        cmd.Parameters.Add("@Datet", SqlDbType.DateTime).Value = datet
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        updatedatet = cmd.ExecuteNonQuery
        con.dupcon.Close()
    End Function

    ''' <summary>
    ''' Sets the record limit of the trial; gives the rows changed.
    ''' </summary>
    Public Function updatelimit(ByVal limit As Integer) As Integer
        Dim con As New connection
        Dim cmd As New SqlCommand("update demolimit1 set limit=@limit where status=0", con.dupcon)
        cmd.Parameters.Add("@limit", SqlDbType.Int).Value = limit
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        updatelimit = cmd.ExecuteNonQuery
        con.dupcon.Close()
    End Function
#End Region
End Class
