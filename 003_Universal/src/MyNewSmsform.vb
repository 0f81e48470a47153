' SMS gateway stand-in: an SMS gateway is an outside service that can't be had here, so the
' smsgateway class at the end of this file stands in for it. It sends nothing: the message the
' form hands it is written, with the gateway settings' sender and the mobile number, as one
' line of smsoutbox.txt next to the exe.
Imports System.IO

''' <summary>
''' The SMS settings: the gateway's address, user, password and sender ID, kept in
''' smssettings.txt next to the exe as the program keeps its other settings; a test message can
''' be handed to the gateway with them.
''' </summary>
Public Class MyNewSmsform
    Dim sms As New smsgateway

    Private Sub MyNewSmsform_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim s() As String = ReadSettings()
        txtUrl.Text = s(0)
        txtUser.Text = s(1)
        txtPassword.Text = s(2)
        txtSender.Text = s(3)
        lblStatus.Text = ""
    End Sub

    Private Sub MyNewSmsform_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Url, user, password and sender ID, one a line; empty ones until they are saved.
    ''' </summary>
    Public Function ReadSettings() As String()
        Dim s() As String = {"", "", "", ""}
        If File.Exists(Application.StartupPath & "\smssettings.txt") Then
            Dim lines() As String = connection.readsetting("smssettings.txt").Split(vbLf)
            For i As Integer = 0 To Math.Min(3, lines.Length - 1)
                s(i) = lines(i).Trim
            Next
        End If
        Return s
    End Function

    Public Sub SaveSettings(ByVal url As String, ByVal user As String, ByVal password As String, ByVal senderid As String)
        connection.writesetting("smssettings.txt", url & vbLf & user & vbLf & password & vbLf & senderid)
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If txtUrl.Text.Trim = "" Then
            MsgBox("Please enter the gateway url", MsgBoxStyle.Information)
            txtUrl.Focus()
            Exit Sub
        End If
        SaveSettings(txtUrl.Text.Trim, txtUser.Text.Trim, txtPassword.Text.Trim, txtSender.Text.Trim)
        MsgBox("Saved Successfully", MsgBoxStyle.Information)
    End Sub

    Private Sub btnSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSend.Click
        Dim s() As String = ReadSettings()
        If s(0) = "" Then
            MsgBox("Please save the gateway settings first", MsgBoxStyle.Information)
            txtUrl.Focus()
            Exit Sub
        End If
        If txtMobile.Text.Trim.Length < 10 Or Not IsNumeric(txtMobile.Text.Trim.Replace("+", "")) Then
            MsgBox("Please enter a valid mobile number", MsgBoxStyle.Information)
            txtMobile.Focus()
            Exit Sub
        End If
        If txtMessage.Text.Trim = "" Then
            MsgBox("Please enter the message", MsgBoxStyle.Information)
            txtMessage.Focus()
            Exit Sub
        End If
        lblStatus.Text = sms.send(s(0), s(1), s(2), s(3), txtMobile.Text.Trim, txtMessage.Text.Trim)
    End Sub
End Class

''' <summary>
''' Stand-in for the SMS gateway (see the top of this file): records the message in
''' smsoutbox.txt instead of sending it.
''' </summary>
Public Class smsgateway
    Public Function send(ByVal url As String, ByVal user As String, ByVal password As String, ByVal senderid As String, ByVal mobile As String, ByVal message As String) As String
        Dim sw As New StreamWriter(Application.StartupPath & "\smsoutbox.txt", True)
        sw.WriteLine(Now.ToString("yyyy-MM-dd HH:mm:ss") & vbTab & senderid & vbTab & mobile & vbTab & message.Replace(vbCr, " ").Replace(vbLf, " "))
        sw.Close()
        Return "Message to " & mobile & " handed to the gateway"
    End Function
End Class
