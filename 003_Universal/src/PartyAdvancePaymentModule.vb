Imports System.Data.SqlClient
''' <summary>
''' Advances paid to mango parties (PARTYADVANCE, type 'Lease' or 'Party Advance').
''' </summary>
Public Module PartyAdvancePaymentModule
    ''' <summary>
    ''' Produce a lease or advance party supplied against its advance. Saving it writes the
    ''' supply's value off the party's advance: a PARTYADVANCE row of minus the value, so the
    ''' advance left is the old one less the supply (Bal).
    ''' </summary>
    Public Class PartyProductSupplyValue
        Public pid As String
        Public name As String
        Public address As String
        Public SupplyDate As Date
        Public SupplyValue As Double
        Public Bal As Double
        Public SupplyId As String
        Public LeaseOrNot As Boolean

        ''' <summary>
        ''' mode "Save" writes the supply inside the caller's transaction and returns the rows
        ''' written.
        ''' </summary>
        Public Function MakePartyProductSelling(ByVal mode As String, ByVal con1 As SqlConnection, ByVal trans As SqlTransaction) As Integer
            If mode <> "Save" Then Return 0
            Dim cmd As New SqlCommand("INSERT INTO PARTYADVANCE(PID,PARTYNAME,PARTYADDRESS,REMARKS,MOBILE,ADVANCEAMT,expDate,Type)VALUES(@PID,@PARTYNAME,@PARTYADDRESS,@REMARKS,'',@ADVANCEAMT,@expDate,@Type)", con1, trans)
            cmd.Parameters.Add("@PID", SqlDbType.VarChar, 50).Value = pid
            cmd.Parameters.Add("@PARTYNAME", SqlDbType.VarChar, 50).Value = name
            cmd.Parameters.Add("@PARTYADDRESS", SqlDbType.VarChar, 2350).Value = address
            cmd.Parameters.Add("@REMARKS", SqlDbType.VarChar, 3450).Value = "SUPPLY " & SupplyId & " BAL " & Bal
            cmd.Parameters.Add("@ADVANCEAMT", SqlDbType.Money).Value = -SupplyValue
            cmd.Parameters.Add("@expDate", SqlDbType.DateTime).Value = SupplyDate
            cmd.Parameters.Add("@Type", SqlDbType.VarChar, 50).Value = IIf(LeaseOrNot, "Lease", "Party Advance")
            Return cmd.ExecuteNonQuery()
        End Function
    End Class
End Module
