Namespace My

    Partial Friend Class MyApplication

        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Global.Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            watchdialogs()
        End Sub

        ''' <summary>
        ''' An exception that escapes an event handler shows Windows Forms' exception dialog, and
        ''' the program goes on unless the user quits there, as on Windows. Without a handler Mono
        ''' writes it to the console and ends the program, since it counts no session as interactive.
        ''' </summary>
        Private Sub MyApplication_UnhandledException(ByVal sender As Object, ByVal e As Global.Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
            e.ExitApplication = New ThreadExceptionDialog(e.Exception).ShowDialog() = DialogResult.Abort
        End Sub

        ''' <summary>
        ''' A dialog that ends by hiding itself (Trial does) leaves the other windows disabled under
        ''' Mono, where .NET enables them again as ShowDialog returns. So each dialog is watched from
        ''' the first idle moment of its loop, and when it hides and no other dialog is showing, the
        ''' open windows are enabled again, before ShowDialog returns.
        ''' </summary>
        Friend Shared Sub watchdialogs()
            RemoveHandler Global.System.Windows.Forms.Application.Idle, AddressOf watchopen
            AddHandler Global.System.Windows.Forms.Application.Idle, AddressOf watchopen
        End Sub

        Private Shared Sub watchopen(ByVal sender As Object, ByVal e As EventArgs)
            For Each f As Form In Global.System.Windows.Forms.Application.OpenForms
                If f.Modal Then
                    RemoveHandler f.VisibleChanged, AddressOf dialoghidden
                    AddHandler f.VisibleChanged, AddressOf dialoghidden
                End If
            Next
        End Sub

        Private Shared Sub dialoghidden(ByVal sender As Object, ByVal e As EventArgs)
            For Each f As Form In Global.System.Windows.Forms.Application.OpenForms
                If f.Modal AndAlso f.Visible Then Exit Sub
            Next
            For Each f As Form In Global.System.Windows.Forms.Application.OpenForms
                f.Enabled = True
            Next
        End Sub
    End Class
End Namespace
