Imports System.Data.SqlClient

''' <summary>
''' Carries the sundry debtors or creditors of one company (cboFromdb) into another (cboTodb), as at
''' the start of a new financial year: each ticked party's closing balance (its opening balance with
''' what its sales or purchase accounts leave unpaid) becomes its balance there, added as a new
''' party or replacing the balance of one of the same name and type.
''' </summary>
Public Class sundrydetailstransfer

    Private Sub sundrydetailstransfer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SecAccountPurchase.FillCompanies(cboFromdb, "")
        cboCD.SelectedIndex = 0
    End Sub

    Private Sub cboFromdb_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboFromdb.SelectedIndexChanged
        SecAccountPurchase.FillCompanies(cboTodb, cboFromdb.Text)
        dgv.Rows.Clear()
    End Sub

    Private Sub cboCD_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCD.SelectedIndexChanged
        dgv.Rows.Clear()
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        If cboFromdb.Text = "" Or cboTodb.Text = "" Then
            MsgBox("Please select both companies", MsgBoxStyle.Information)
            Exit Sub
        End If
        ' What a debtor owes is its sales accounts' amount less what was paid in cash and by cheque;
        ' a creditor's is the same over the purchase accounts.
        Dim unpaid As String
        If cboCD.Text = "Creditor" Then
            unpaid = "(SELECT SUM(a.ActualAmt) - SUM(a.PaidAmt) - SUM(a.camt) FROM PURCHASEACCOUNTS AS a WHERE a.Dealer = s.name AND a.status = 0)"
        Else
            unpaid = "(SELECT SUM(a.ActualAmt) - SUM(a.PaidAmt) - SUM(a.camt) FROM SALESACCOUNTS AS a WHERE a.Customer = s.name AND a.status = 0)"
        End If
        Dim da As New SqlDataAdapter("SELECT s.name, ISNULL(s.bal, 0), ISNULL(s.bal, 0) + ISNULL(" & unpaid & ", 0), ISNULL(s.creditlimit, 0) FROM SUNDRY_DETAILS AS s WHERE s.status = 0 AND s.type = @type ORDER BY s.name", New SqlConnection(connection.serverstr(cboFromdb.Text)))
        da.SelectCommand.Parameters.Add("@type", SqlDbType.VarChar, 50).Value = cboCD.Text
        ShowRows(dgv, FillTable(da))
        For Each r As DataGridViewRow In dgv.Rows
            r.Cells("colcheck").Value = True
        Next
        If dgv.Rows.Count = 0 Then MsgBox("No records found", MsgBoxStyle.Information)
    End Sub

    ''' <summary>
    ''' Writes the ticked parties into the other company in one transaction; returns how many.
    ''' </summary>
    Public Function TransferParties() As Integer
        Dim n As Integer = 0
        Dim con2 As New SqlConnection(connection.serverstr(cboTodb.Text))
        con2.Open()
        Dim trans As SqlTransaction = con2.BeginTransaction
        Try
            Dim fyear As String = ""
            Dim fy As New SqlCommand("Select fyear, tyear from Financialyearsettings where status=0 and state=1", con2, trans)
            Dim rd As SqlDataReader = fy.ExecuteReader
            If rd.Read Then fyear = rd(0) & "/" & rd(1)
            rd.Close()
            For Each r As DataGridViewRow In dgv.Rows
                If r.Cells("colcheck").Value = True Then
                    Dim cmd As New SqlCommand("UPDATE SUNDRY_DETAILS SET bal = @bal WHERE status = 0 AND name = @name AND type = @type", con2, trans)
                    cmd.Parameters.Add("@bal", SqlDbType.Money).Value = Val(Convert.ToString(r.Cells("colbalance").Value))
                    cmd.Parameters.Add("@name", SqlDbType.VarChar, 1000).Value = Convert.ToString(r.Cells("colname").Value)
                    cmd.Parameters.Add("@type", SqlDbType.VarChar, 50).Value = cboCD.Text
                    If cmd.ExecuteNonQuery = 0 Then
                        cmd = New SqlCommand("INSERT INTO SUNDRY_DETAILS (id, name, bal, type, creditlimit, entrydate, fina_year, status) VALUES (@id, @name, @bal, @type, @creditlimit, @entrydate, @fina_year, 0)", con2, trans)
                        cmd.Parameters.Add("@id", SqlDbType.VarChar, 50).Value = "0"
                        cmd.Parameters.Add("@name", SqlDbType.VarChar, 1000).Value = Convert.ToString(r.Cells("colname").Value)
                        cmd.Parameters.Add("@bal", SqlDbType.Money).Value = Val(Convert.ToString(r.Cells("colbalance").Value))
                        cmd.Parameters.Add("@type", SqlDbType.VarChar, 50).Value = cboCD.Text
                        cmd.Parameters.Add("@creditlimit", SqlDbType.Money).Value = Val(Convert.ToString(r.Cells("colcreditlimit").Value))
                        cmd.Parameters.Add("@entrydate", SqlDbType.DateTime).Value = Now.Date
                        cmd.Parameters.Add("@fina_year", SqlDbType.VarChar, 500).Value = fyear
                        cmd.ExecuteNonQuery()
                    End If
                    n = n + 1
                End If
            Next
            trans.Commit()
        Catch ex As Exception
            trans.Rollback()
            con2.Close()
            Throw
        End Try
        con2.Close()
        Return n
    End Function

    Private Sub btnTransfer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTransfer.Click
        If cboTodb.Text = "" Then
            MsgBox("Please select the company to move to", MsgBoxStyle.Information)
            Exit Sub
        End If
        dgv.EndEdit()
        If MsgBox("Do you want to transfer?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        Try
            MsgBox(TransferParties() & " parties transferred", MsgBoxStyle.Information)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
