' Database helpers for modifying or deleting cash, bank-balance, cheque and other-expense records.
' Most helpers run on con1 inside the trans transaction, so the caller must open con1 and begin
' trans first, and their changes commit or roll back together. getchequestatus is the exception:
' it opens and closes con.dupcon itself, outside that transaction. Cash and balance totals are
' changed by adding or subtracting amounts, not by overwriting them, so undoing an old entry and
' applying a new one takes two separate calls. Most statements treat status=0 as an active row.
Imports System.Data.SqlClient
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports DevComponents.DotNetBar
Imports OnBarcode.Barcode
Partial Public Class salesaccounts1
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Adds the amount back to cash in hand for the company's active cashstatus row, reversing an
    ''' earlier deduction. It returns the number of rows affected, so 0 means no active row matched
    ''' the company.
    ''' </summary>
    Public Function updatecashstatusfordelete_formodify(ByVal company As String, ByVal cashinhand As Double) As Integer
        Dim cmd As New SqlCommand("update cashstatus set cashinhand=cashinhand+@cashinhand where company=@company and status=0", con1, trans)
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
        cmd.Parameters.Add("@cashinhand", SqlDbType.Money, 500).Value = cashinhand
        Dim status As Integer = cmd.ExecuteNonQuery
        Return status
    End Function
    ''' <summary>
    ''' A soft delete: setting status to 1 hides the row from lookups that filter on status=0, such
    ''' as gettransid.
    ''' </summary>
    Public Function deletetrans(ByVal transid As String) As Integer
        Dim cmd As New SqlCommand("update TranscationHistory set status=1 where transid=@transid", con1, trans)
        cmd.Parameters.Add("@transId", SqlDbType.VarChar, 50).Value = transid
        Dim status As Integer = cmd.ExecuteNonQuery
        Return status

    End Function
    ''' <summary>
    ''' If several active rows share the payid, the value from the last row read is returned, and
    ''' row order is not specified. If no row matches, Nothing is returned. The reader is closed
    ''' before returning so that con1 is free for the next command in the transaction.
    ''' </summary>
    Public Function gettransid(ByVal payid As String) As String
        Dim cmd As New SqlCommand("select transid from TranscationHistory where  status=0 and payid=@payid", con1, trans)
        cmd.Parameters.Add("@payid", SqlDbType.VarChar, 200).Value = payid
        Dim dr As SqlDataReader = cmd.ExecuteReader
        Dim transid As String
        While dr.Read
            transid = dr(0)
        End While
        dr.Close()
        Return transid
    End Function
    ''' <summary>
    ''' Matches on accno alone, unlike updatebalance1, which also needs bname and place to match.
    ''' For example, camt 5000 minus 1200 leaves 3800.
    ''' </summary>
    Public Function modifybalance_formodify(ByVal accno As String, ByVal camt As Double) As Integer
        Dim cmd As New SqlCommand("update balance set camt=camt-@camt where status=0 and accno=@accno", con1, trans)
        cmd.Parameters.Add("@accno", SqlDbType.VarChar, 500).Value = accno
        cmd.Parameters.Add("@camt", SqlDbType.Money, 500).Value = camt
        Dim status As Integer = cmd.ExecuteNonQuery
        Return status
    End Function
    ''' <summary>
    ''' Adds the amount only when bank name, place and account number all match an active balance
    ''' row.
    ''' </summary>
    Public Function updatebalance1(ByVal bname As String, ByVal place As String, ByVal accno As String, ByVal camt As Double) As Integer
        Dim cmd As New SqlCommand("update balance set camt=camt+@camt where bname=@bname and place=@place and accno=@accno and status=0", con1, trans)
        cmd.Parameters.Add("@bname", SqlDbType.VarChar, 500).Value = bname
        cmd.Parameters.Add("@place", SqlDbType.VarChar, 500).Value = place
        cmd.Parameters.Add("@accno", SqlDbType.VarChar, 500).Value = accno
        cmd.Parameters.Add("@camt", SqlDbType.Money, 500).Value = camt
        Dim status As Integer = cmd.ExecuteNonQuery()
        Return status
    End Function
    ''' <summary>
    ''' Deducts the amount and also sets the cashstatus flag to 1. For example, cashinhand 10000
    ''' minus 2500 leaves 7500. The reversing call updatecashstatusfordelete_formodify does not
    ''' reset this flag.
    ''' </summary>
    Public Function updatecashstatus_formodify(ByVal company As String, ByVal cashinhand As Double) As Integer
        Dim cmd As New SqlCommand("update cashstatus set cashinhand=cashinhand-@cashinhand,cashstatus=1 where company=@company and status=0", con1, trans)
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
        cmd.Parameters.Add("@cashinhand", SqlDbType.Money, 500).Value = cashinhand
        Dim status As Integer = cmd.ExecuteNonQuery
        Return status
    End Function
    Public Function deletecashtrans(ByVal payid As String) As Integer
        Dim cmd As New SqlCommand("delete from cashtransactionhistory where payid=@payid ", con1, trans)
        ' The stored payid carries a "TS" prefix, so payid "45" deletes the rows whose payid is
        ' "TS45". Unlike deletetrans, this removes the rows outright.
        cmd.Parameters.Add("@payid", SqlDbType.VarChar, 50).Value = "TS" + payid
        Dim status As Integer = cmd.ExecuteNonQuery
        Return status
    End Function
    Public Function modifyotherexpenseswithidordinary(ByVal pid As String, ByVal paydate As Date, ByVal amount As Double, ByVal purpose As String, ByVal amounttype As String, ByVal type As String, ByVal oeid As String) As Integer
        ' Only the row matching both sid and oeid among active rows is updated.
        Dim str As String = "update other_expenses set pdate=@pdate,amount=@amount,purpose=@purpose,amounttype=@amounttype where status=0 and sid=@sid and oeid=@oeid"
        Dim cmd As New SqlCommand(str, con1, trans)
        cmd.Parameters.Add("@pdate", SqlDbType.DateTime, 100).Value = paydate
        cmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        cmd.Parameters.Add("@purpose", SqlDbType.VarChar, 500).Value = purpose
        cmd.Parameters.Add("@sid", SqlDbType.VarChar, 100).Value = pid
        cmd.Parameters.Add("@amounttype", SqlDbType.VarChar, 500).Value = amounttype
        cmd.Parameters.Add("@type", SqlDbType.VarChar, 500).Value = type
        cmd.Parameters.Add("@oeid", SqlDbType.VarChar, 500).Value = oeid
        Dim status As Integer = cmd.ExecuteNonQuery
        Return status
    End Function
    ''' <summary>
    ''' Runs inside trans on con1, so it sees changes already made in the current transaction. It
    ''' returns Nothing when no row matches or every value is NULL. Otherwise it returns the last
    ''' non-NULL value read.
    ''' </summary>
    Public Function getchequestatus1(ByVal bankname As String, ByVal branch As String, ByVal accno As String, ByVal chno As String) As String
        Dim cmd As New SqlCommand("select chequestatus from bank_details where status=0 and bankname=@bankname and branch=@branch and accno=@accno and chno=@chno", con1, trans)
        cmd.Parameters.Add("@bankname", SqlDbType.VarChar, 500).Value = bankname
        cmd.Parameters.Add("@branch", SqlDbType.VarChar, 500).Value = branch
        cmd.Parameters.Add("@accno", SqlDbType.VarChar, 500).Value = accno
        cmd.Parameters.Add("@chno", SqlDbType.VarChar, 500).Value = chno
        Dim dr As SqlDataReader = cmd.ExecuteReader
        Dim chequestatus As String
        While dr.Read
            If dr(0) Is DBNull.Value Then
            Else
                chequestatus = dr(0)
            End If
        End While
        dr.Close()
        Return chequestatus
    End Function
    Public Function getchequestatus(ByVal bankname As String, ByVal branch As String, ByVal accno As String, ByVal chno As String) As String
        Dim cmd As New SqlCommand("select chequestatus from bank_details where status=0 and bankname=@bankname and branch=@branch and accno=@accno and chno=@chno", con.dupcon)
        cmd.Parameters.Add("@bankname", SqlDbType.VarChar, 500).Value = bankname
        cmd.Parameters.Add("@branch", SqlDbType.VarChar, 500).Value = branch
        cmd.Parameters.Add("@accno", SqlDbType.VarChar, 500).Value = accno
        cmd.Parameters.Add("@chno", SqlDbType.VarChar, 500).Value = chno
        ' Opens the connection only when it is closed. The connection is closed again after
        ' reading either way.
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim dr As SqlDataReader = cmd.ExecuteReader
        Dim chequestatus As String
        While dr.Read
            If dr(0) Is DBNull.Value Then
            Else
                chequestatus = dr(0)
            End If
        End While
        dr.Close()
        con.dupcon.Close()
        Return chequestatus
    End Function
    ''' <summary>
    ''' Deletes every other_expenses row with this sid whatever its status, so rows already marked
    ''' inactive go too.
    ''' </summary>
    Public Function deleteotherexpreport(ByVal sid As Integer) As Integer
        Dim cmd As New SqlCommand("delete from other_expenses where sid=@sid", con1, trans)
        cmd.Parameters.Add("@sid", SqlDbType.VarChar, 500).Value = sid
        Dim status As Integer = cmd.ExecuteNonQuery
        Return status
    End Function
    ''' <summary>
    ''' Sets cancelstate to 0 on the active bank_details row with this id. The return value is the
    ''' number of rows changed.
    ''' </summary>
    Public Function changecancelstate(ByVal id As String) As Integer
        Dim cmd As New SqlCommand("update bank_details set cancelstate=0 where status=0 and id=@id", con1, trans)
        cmd.Parameters.Add("@id", SqlDbType.VarChar, 500).Value = id
        Dim r As Integer = cmd.ExecuteNonQuery
        Return r
    End Function

End Class
