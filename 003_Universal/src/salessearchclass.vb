' Writes edited sales invoice figures back to the database by updating the salesmaster header and
' the salesaccounts ledger row for an invoice. Each update exists twice, once on the connection
' helper's sqlcon and once on its dupcon, with the same where-clause limited to rows whose status
' is 0. Every method builds a parameterized command, opens the shared connection only if it is
' closed, runs the command, closes the connection and returns the affected row count. The methods
' do not call each other, so keeping both tables and both connections in step is left to the
' caller.
Imports System.Data.SqlClient

Public Class salessearchclass
    ''' <summary>
    ''' One connection helper per instance, shared by all four methods; each method closes the
    ''' connection it used before returning.
    ''' </summary>
    Dim con As New connection
    ''' <summary>
    ''' Only updatsalesmasterduplicate stores its SQL here.
    ''' </summary>
    Dim qry As String

    ''' <summary>
    ''' Returns the number of rows changed, which is 0 when no salesmaster row has this invoiceno
    ''' with status 0, so a nonzero status blocks the edit. The cheque date is written to column
    ''' cdate.
    ''' </summary>
    Public Function updatsalesmaster(ByVal invoiceno As String, ByVal dop As DateTime, ByVal dealer As String, ByVal actualamt As Double, ByVal discount As Double, ByVal paidamt As Double, ByVal balamt As Double, ByVal address As String, ByVal mode As String, ByVal cno As String, ByVal camt As Double, ByVal chdate As DateTime) As Integer
        Dim cmd As New SqlCommand("update salesmaster set billdate=@dop,custname=@dealer,granttotal=@actualamt,discount=@discount,paidamt=@paidamt,balamt=@balamt,address=@address,mode=@mode,cno=@cno,camt=@camt,cdate=@chdate where invoiceno=@invoiceno and status=0", con.sqlcon)

        Dim par1 As SqlParameter = cmd.Parameters.Add("@invoiceno", SqlDbType.VarChar, 50)
        par1.Value = invoiceno

        Dim par2 As SqlParameter = cmd.Parameters.Add("@dealer", SqlDbType.VarChar, 300)
        par2.Value = dealer

        Dim par3 As SqlParameter = cmd.Parameters.Add("@cno", SqlDbType.VarChar, 300)
        par3.Value = cno

        Dim par4 As SqlParameter = cmd.Parameters.Add("@mode", SqlDbType.VarChar, 300)
        par4.Value = mode

        Dim par5 As SqlParameter = cmd.Parameters.Add("@address", SqlDbType.VarChar, 300)
        par5.Value = address

        ' The size argument only matters for variable-length types; DateTime and Money ignore the
        ' 300.
        Dim par11 As SqlParameter = cmd.Parameters.Add("@dop", SqlDbType.DateTime, 300)
        par11.Value = dop

        Dim par12 As SqlParameter = cmd.Parameters.Add("@chdate", SqlDbType.DateTime, 300)
        par12.Value = chdate

        ' Money keeps four decimal places, so a Double of 1234.5 is stored as 1234.5000.
        Dim par6 As SqlParameter = cmd.Parameters.Add("@actualamt", SqlDbType.Money, 300)
        par6.Value = actualamt

        Dim par7 As SqlParameter = cmd.Parameters.Add("@discount", SqlDbType.Money, 300)
        par7.Value = discount

        Dim par8 As SqlParameter = cmd.Parameters.Add("@paidamt", SqlDbType.Money, 300)
        par8.Value = paidamt

        Dim par9 As SqlParameter = cmd.Parameters.Add("@balamt", SqlDbType.Money, 300)
        par9.Value = balamt

        Dim par10 As SqlParameter = cmd.Parameters.Add("@camt", SqlDbType.Money, 300)
        par10.Value = camt

        ' An already open connection is reused rather than opened a second time, because Open on
        ' an open SqlConnection throws.
        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If

        ' If this throws, the exception reaches the caller before Close runs and the connection is
        ' left open.
        Dim z As Int32 = cmd.ExecuteNonQuery

        con.sqlcon.Close()

        Return z
    End Function

    ''' <summary>
    ''' Same header update against dupcon, but the cheque date goes to column chdate and the
    ''' parameters are added in a different order. SqlClient binds parameters by name, so their
    ''' order in the collection does not matter.
    ''' </summary>
    Public Function updatsalesmasterduplicate(ByVal invoiceno As String, ByVal billdate As DateTime, ByVal custname As String, ByVal address As String, ByVal granttotal As Double, ByVal discount As Double, ByVal paidamt As Double, ByVal balamt As Double, ByVal mode As String, ByVal cno As String, ByVal camt As Double, ByVal chdate As DateTime) As Integer
        Dim x As Int32
        qry = "update salesmaster set billdate=@billdate,custname=@custname,address=@address,granttotal=@granttotal,discount=@discount,paidamt=@paidamt,balamt=@balamt,mode=@mode,cno=@cno,camt=@camt,chdate=@chdate where invoiceno=@invoiceno and status=0"
        Dim command As New SqlCommand(qry, con.dupcon)
        command.Parameters.Add("@billdate", SqlDbType.DateTime, 100).Value = billdate
        command.Parameters.Add("@custname", SqlDbType.VarChar, 100).Value = custname
        command.Parameters.Add("@address", SqlDbType.VarChar, 100).Value = address
        command.Parameters.Add("@granttotal", SqlDbType.Money, 100).Value = granttotal
        command.Parameters.Add("@discount", SqlDbType.Money, 100).Value = discount
        command.Parameters.Add("@paidamt", SqlDbType.Money, 100).Value = paidamt
        command.Parameters.Add("@balamt", SqlDbType.Money, 100).Value = balamt
        command.Parameters.Add("@mode", SqlDbType.VarChar, 100).Value = mode
        command.Parameters.Add("@cno", SqlDbType.VarChar, 100).Value = cno
        command.Parameters.Add("@camt", SqlDbType.Money, 100).Value = camt
        command.Parameters.Add("@chdate", SqlDbType.DateTime, 100).Value = chdate
        command.Parameters.Add("@invoiceno", SqlDbType.VarChar, 50).Value = invoiceno
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        x = command.ExecuteNonQuery
        con.dupcon.Close()
        Return x
    End Function

    ''' <summary>
    ''' pno is matched against invoiceno, and customer must also equal dealer. For example, with two
    ''' status-0 rows for invoice A1 belonging to two different customers, only the given dealer's
    ''' row changes and the result is 1.
    ''' </summary>
    Public Function updatesalesaccounts(ByVal pno As String, ByVal dealer As String, ByVal dop As DateTime, ByVal actualamt As Double, ByVal paidamt As Double, ByVal balamt As Double) As Integer
        Dim cmd As New SqlCommand("update salesaccounts set actualamt=@actualamt,dop=@dop,paidamt=@paidamt,balamt=@balamt where customer=@dealer and invoiceno=@pno and status=0", con.sqlcon)

        Dim par1 As SqlParameter = cmd.Parameters.Add("@pno", SqlDbType.VarChar, 300)
        par1.Value = pno

        Dim par2 As SqlParameter = cmd.Parameters.Add("@dealer", SqlDbType.VarChar, 300)
        par2.Value = dealer

        Dim par3 As SqlParameter = cmd.Parameters.Add("@dop", SqlDbType.DateTime, 300)
        par3.Value = dop

        Dim par4 As SqlParameter = cmd.Parameters.Add("@actualamt", SqlDbType.Money, 300)
        par4.Value = actualamt

        Dim par5 As SqlParameter = cmd.Parameters.Add("@paidamt", SqlDbType.Money, 300)
        par5.Value = paidamt

        Dim par6 As SqlParameter = cmd.Parameters.Add("@balamt", SqlDbType.Money, 300)
        par6.Value = balamt

        If con.sqlcon.State = ConnectionState.Closed Then
            con.sqlcon.Open()
        End If

        Dim z As Int32 = cmd.ExecuteNonQuery

        con.sqlcon.Close()

        Return z
    End Function

    ''' <summary>
    ''' Identical statement to updatesalesaccounts but run on dupcon. The two calls are independent,
    ''' so one can change a row while the other returns 0.
    ''' </summary>
    Public Function updatesalesaccountsduplicate(ByVal pno As String, ByVal dealer As String, ByVal dop As DateTime, ByVal actualamt As Double, ByVal paidamt As Double, ByVal balamt As Double) As Integer
        Dim cmd As New SqlCommand("update salesaccounts set actualamt=@actualamt,dop=@dop,paidamt=@paidamt,balamt=@balamt where customer=@dealer and invoiceno=@pno and status=0", con.dupcon)

        Dim par1 As SqlParameter = cmd.Parameters.Add("@pno", SqlDbType.VarChar, 300)
        par1.Value = pno

        Dim par2 As SqlParameter = cmd.Parameters.Add("@dealer", SqlDbType.VarChar, 300)
        par2.Value = dealer

        Dim par3 As SqlParameter = cmd.Parameters.Add("@dop", SqlDbType.DateTime, 300)
        par3.Value = dop

        Dim par4 As SqlParameter = cmd.Parameters.Add("@actualamt", SqlDbType.Money, 300)
        par4.Value = actualamt

        Dim par5 As SqlParameter = cmd.Parameters.Add("@paidamt", SqlDbType.Money, 300)
        par5.Value = paidamt

        Dim par6 As SqlParameter = cmd.Parameters.Add("@balamt", SqlDbType.Money, 300)
        par6.Value = balamt

        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If

        Dim z As Int32 = cmd.ExecuteNonQuery

        ' Closed even when ExecuteNonQuery reports 0 rows.
        con.dupcon.Close()

        Return z
    End Function
End Class
