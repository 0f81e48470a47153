Imports System.Reflection
Imports System.Windows.Forms
Imports Universal

''' <summary>
''' Drives the program's forms as a user does: finds their controls by name, reaches the default
''' instances the forms open each other through, and signs a user in as the main window does.
''' </summary>
Friend Module FormDriver
    Function Find(Of T As Control)(ByVal f As Control, ByVal name As String) As T
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>The form's default instance (My.Forms), which the program's forms use.</summary>
    Function DefaultForm(ByVal name As String) As Form
        Dim forms = GetType(connection).Assembly.GetType("Universal.My.MyProject").GetProperty("Forms", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing)
        Return CType(forms.GetType.GetProperty(name).GetValue(forms), Form)
    End Function

    ''' <summary>
    ''' A click on a button, whether a Windows Forms or a DotNetBar one; raised as the control's own
    ''' click, since a form inside the main window that the tests do not show counts as hidden.
    ''' </summary>
    Sub Click(ByVal f As Control, ByVal name As String)
        Dim b As Control = f.Controls.Find(name, True)(0)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(b, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Enter pressed in the box, as a user confirms what is typed there.
    ''' </summary>
    Sub Enter(ByVal box As Control)
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(box, {New KeyEventArgs(Keys.Enter)})
    End Sub

    ''' <summary>
    ''' The folder the build puts the program and its shipped files in (its assembly may run from a
    ''' shadow copy, so the folder is the one it was copied from).
    ''' </summary>
    Function ProgramFolder() As String
        Return IO.Path.GetDirectoryName(New Uri(GetType(connection).Assembly.CodeBase).LocalPath)
    End Function

    ''' <summary>The user the main window shows once logged in (UniversalMaster's UserName, lblUser).</summary>
    Sub SignIn(ByVal user As String)
        Dim um As Form = DefaultForm("UniversalMaster")
        um.GetType.GetField("UserName").SetValue(um, user)
        um.Controls.Find("lblUser", True)(0).Text = user
    End Sub
End Module

''' <summary>
''' Answers every message box a form shows while it lives (OK, or Yes to a question) and keeps
''' their texts, as a user reading them would; an input box (InputBox) gets Answer, when set.
''' </summary>
Friend Class MessageBoxes
    Implements IDisposable
    Public ReadOnly Texts As New List(Of String)
    Public Answer As String
    Private WithEvents timer As New Timer With {.Interval = 100}

    Sub New()
        timer.Start()
    End Sub

    Private Sub timer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles timer.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
            If f.GetType.Name = "MessageBoxForm" Then
                Dim text As FieldInfo = f.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                Texts.Add(If(text Is Nothing, f.Text, CStr(text.GetValue(f))))
                f.DialogResult = DialogResult.Yes
                f.Close()
            ElseIf Answer IsNot Nothing AndAlso f.GetType Is GetType(Form) AndAlso f.Modal Then
                f.Controls.OfType(Of TextBox).First.Text = Answer
                f.DialogResult = DialogResult.OK
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        timer.Dispose()
    End Sub
End Class
