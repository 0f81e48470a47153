' Moves keyboard focus from the name field to the balance field on Enter, then onward to the
' credit limit field or an action button, so entry can proceed without the mouse.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports DevComponents.DotNetBar

Partial Public Class VoucherLedgerCreation
    Inherits System.Windows.Forms.Form

    Public WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Public WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Public WithEvents Button1 As System.Windows.Forms.Button

    ''' <summary>
    ''' Enter moves to the balance field, and any other key falls through untouched.
    ''' </summary>
    Private Sub txtname_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtname.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtBalance.Focus()
        End If
    End Sub
    Private Sub txtBalance_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtBalance.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' The credit limit field is chosen only when it is visible; otherwise btnmodify is
            ' chosen if enabled, and bnEnter if not.
            If txtCreditLimit.Visible = True Then
                txtCreditLimit.Focus()
            Else
                If btnmodify.Enabled = True Then
                    btnmodify.Focus()
                Else
                    bnEnter.Focus()
                End If
            End If
        End If
        ' Escape targets txtCreditLimit without the visibility check that Enter applies.
        If e.KeyCode = Keys.Escape Then
            txtCreditLimit.Focus()
        End If
    End Sub

End Class
