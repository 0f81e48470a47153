' Pulls PaymentExpense rows with STATUS 0 from SQL Server into the typed DailyPaymentReport
' dataset when the form loads. GetData borrows only the connection string of the form-level con1
' and opens its own connection for the query.
Imports System.Data.SqlClient
Public Class RdlcMonthlyPrint
    Dim con As New connection
    Dim con1 As SqlConnection = New SqlConnection(con.dupconstr)

    Private Sub RdlcMonthlyPrint_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim report As DailyPaymentReport 'your schema name
        report = GetData() 'populate data from DB
    End Sub

    Private Function GetData() As DailyPaymentReport

        Dim constr As String = con1.ConnectionString
        Using con As New SqlConnection(constr)

            ' Total adds the ten expense columns other than KH_EXPENCE, and GRANTTOTAL adds
            ' KH_EXPENCE on top. With LEASE 500, the other nine at 100 each and KH_EXPENCE 200,
            ' Total is 1400 and GRANTTOTAL 1600. A NULL in any summed column makes that row's
            ' total NULL.
            Using cmd1 As New SqlCommand("SELECT        PENO, EXPDATE,  PARTYADVANCEAMT, LABOURSALARY, LABOURADITIONALCASH, THOTTAMEXPENCE, SHEDEXPENCE, VEHICLE_FUEL, VHICLEEXPENCE, OTHERVEHICLEFUEL, PARTNERS_EXPENCE, LEASE, KH_EXPENCE, PARTYADVANCEAMT+LABOURSALARY + LABOURADITIONALCASH + THOTTAMEXPENCE + SHEDEXPENCE + VEHICLE_FUEL + VHICLEEXPENCE + OTHERVEHICLEFUEL + PARTNERS_EXPENCE + LEASE AS Total,     PARTYADVANCEAMT+LABOURSALARY + LABOURADITIONALCASH + THOTTAMEXPENCE + SHEDEXPENCE + VEHICLE_FUEL + VHICLEEXPENCE + OTHERVEHICLEFUEL+ PARTNERS_EXPENCE + LEASE + KH_EXPENCE AS GRANTTOTAL        FROM PaymentExpense        WHERE  STATUS = 0")

                Using adapter As SqlDataAdapter = New SqlDataAdapter()
                    cmd1.Connection = con

                    adapter.SelectCommand = cmd1

                    Using dataSet As DailyPaymentReport = New DailyPaymentReport()
                        adapter.Fill(dataSet, "PAYMENTEXPENSE")

                        Return dataSet
                    End Using
                End Using
            End Using
        End Using
    End Function

End Class
