' Records a cash movement as a row in cashtransactionhistory through the form's con1 connection
' and trans transaction, and handles form events. btnLease shows the SelectAupplier dialog
' modally. The cmbadv selection decides whether the E-cess label and text boxes are visible.
Imports System.Data.SqlClient

Partial Public Class PurchaseEntry
    Inherits System.Windows.Forms.Form

   
    ''' <summary>
    ''' Runs inside trans, so the caller must open con1 and begin the transaction first. The row
    ''' then commits or rolls back with that transaction. Returns the rows affected as
    ''' ExecuteNonQuery reports them.
    ''' </summary>
    Public Function addcashtransaction(ByVal cashid As String, ByVal cashdate As Date, ByVal cashinc As Double, ByVal cashexp As Double, ByVal payid As String, ByVal particular As String, ByVal fyear As String) As Integer
        Dim cmd As SqlCommand
        Dim InsCashtran As Integer = 0


        cmd = New SqlCommand("INSERT INTO cashtransactionhistory (cashid, cashdate, cashinc, cashexp,payid,particular,fina_year)VALUES(@cashid, @cashdate, @cashinc, @cashexp,@payid,@particular,@fina_year)", con1, trans)

        cmd.Parameters.Add("@cashid", SqlDbType.VarChar, 50).Value = cashid
        ' DateTime and Money are fixed-size types, so the size arguments here and below have no
        ' effect.
        cmd.Parameters.Add("@cashdate", SqlDbType.DateTime, 50).Value = cashdate
        cmd.Parameters.Add("@payid", SqlDbType.VarChar, 250).Value = payid
        cmd.Parameters.Add("@cashinc", SqlDbType.Money, 250).Value = cashinc
        cmd.Parameters.Add("@cashexp", SqlDbType.Money, 250).Value = cashexp
        cmd.Parameters.Add("@particular", SqlDbType.VarChar, 250).Value = particular
        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 250).Value = fyear

        InsCashtran = cmd.ExecuteNonQuery
        Return InsCashtran

    End Function
   

    Private Sub btnLease_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLease.Click
        SelectAupplier.ShowDialog()
    End Sub

   

    Private Sub cmbadv_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbadv.SelectedIndexChanged
        ' Indexes 0 and 1 hide the E-cess fields. Any other index shows them, including -1 when
        ' nothing is selected.
        If cmbadv.SelectedIndex = 0 Or cmbadv.SelectedIndex = 1 Then
            lblEcess.Visible = False
            txtECessPer.Visible = False
            txtEcess.Visible = False
        Else
            lblEcess.Visible = True
            txtECessPer.Visible = True
            txtEcess.Visible = True
        End If
    End Sub

    Private Sub Label45_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label45.Click

    End Sub
End Class
