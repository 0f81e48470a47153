''' <summary>
''' Dialog that turns two check boxes into a package code. Both boxes give "BOTH", only ChkManu
''' gives "MANUFACT", only ChkSer gives "SERVICE", and neither gives "". Submit copies the code to
''' companyregistration.subpackage and closes the dialog. On deactivation, an empty or unset
''' SubPackage clears that field, because VB treats Nothing as equal to "".
''' </summary>
Public Class SubPackagefrm
    Public SubPackage As String


    Private Sub BtnSubmit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSubmit.Click
        If ChkManu.Checked = True And ChkSer.Checked = True Then
            SubPackage = "BOTH"
        ElseIf ChkManu.Checked = True Then
            SubPackage = "MANUFACT"
        ElseIf ChkSer.Checked = True Then
            SubPackage = "SERVICE"
        Else : SubPackage = ""
        End If
        companyregistration.subpackage = SubPackage
        Me.Close()
    End Sub


    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    Private Sub SubPackage_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate
        If SubPackage = "" Then companyregistration.subpackage = ""
    End Sub
End Class
