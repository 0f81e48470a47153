' Writes purchase-side records through the form's shared connection con1 and transaction trans.
' One method appends an activity-log row and the other edits a party advance. Both bind each value
' as a typed parameter and return the affected-row count from ExecuteNonQuery. Each command is
' enlisted in trans, so con1 must be open and trans begun before either call, and the caller
' decides whether the writes commit or roll back.
Imports System.Data.SqlClient
Partial Public Class PurchaseAccountNew
    Inherits System.Windows.Forms.Form

    Public Function insertactivitydetailsWithTrans(ByVal adate As Date, ByVal atime As String, ByVal who As String, _
                                        ByVal purpose As String, ByVal activity As String, ByVal code As String, _
                                        ByVal amount As Double, ByVal company As String) As Integer


        Dim i As Integer = 0

        Dim iQury As String = "INSERT INTO activity_details(adate,atime, who, purpose,activity,code,amount,company)" & _
                             "VALUES(@adate,@atime, @who, @purpose, @activity,@code,@amount,@company)"

        ' Passing trans puts the log row in the same unit of work as the purchase it records. A
        ' command on con1 without it would fail while a local transaction is pending.
        Dim icmd As New SqlCommand(iQury, con1, trans)

        icmd.Parameters.Add("@adate", SqlDbType.DateTime, 100).Value = adate
        icmd.Parameters.Add("@atime", SqlDbType.VarChar, 200).Value = DateTime.Now
        icmd.Parameters.Add("@who", SqlDbType.VarChar, 1200).Value = who
        icmd.Parameters.Add("@purpose", SqlDbType.VarChar, 1300).Value = purpose
        icmd.Parameters.Add("@activity", SqlDbType.VarChar, 1400).Value = activity
        icmd.Parameters.Add("@code", SqlDbType.VarChar, 500).Value = code
        icmd.Parameters.Add("@amount", SqlDbType.Money, 100).Value = amount
        icmd.Parameters.Add("@company", SqlDbType.VarChar, 1500).Value = company

        ' A successful insert returns 1. A constraint or conversion error throws instead, and
        ' trans stays open for the caller to roll back.
        i = icmd.ExecuteNonQuery()

        Return i

    End Function

    Function modifyPartyAdvance(ByVal PID As String,
                        ByVal PARTYNAME As String,
                        ByVal PARTYADDRESS As String,
                        ByVal REMARKS As String,
                        ByVal MOBILE As String,
                        ByVal ADVANCEAMT As Double, ByVal expdate As Date, ByVal Type As String) As Integer

        Dim i As Integer = 0

        ' The status=0 filter limits the edit to advances in that status. A PID with no such row
        ' changes nothing and returns 0, so callers can test the result.
        Dim q As String = "UPDATE       PARTYADVANCE  SET                PARTYNAME =@PARTYNAME, PARTYADDRESS =@PARTYADDRESS, REMARKS =@REMARKS, MOBILE =@MOBILE, ADVANCEAMT =@ADVANCEAMT,expdate=@expdate,Type=@Type " & _
                          "where  pid=@pid and status=0"

        Dim icmd As New SqlCommand(q, con1, trans)


        icmd.Parameters.Add("@PID", SqlDbType.VarChar, 50).Value = PID
        icmd.Parameters.Add("@PARTYNAME", SqlDbType.VarChar, 50).Value = PARTYNAME
        icmd.Parameters.Add("@PARTYADDRESS", SqlDbType.VarChar, 2350).Value = PARTYADDRESS
        icmd.Parameters.Add("@REMARKS", SqlDbType.VarChar, 3450).Value = REMARKS
        icmd.Parameters.Add("@MOBILE", SqlDbType.VarChar, 50).Value = MOBILE
        icmd.Parameters.Add("@ADVANCEAMT", SqlDbType.Money, 50).Value = ADVANCEAMT

        icmd.Parameters.Add("@expDate", SqlDbType.DateTime).Value = expdate

        icmd.Parameters.Add("@Type", SqlDbType.VarChar, 50).Value = Type

        i = icmd.ExecuteNonQuery()

        Return i

    End Function

End Class
