' Loads the line rows of the highest-numbered bill into typed datasets, one function per bill
' table, both using the con.dupcon connection. GetData reads All_Bill_Master and GetDataEst reads
' duplicatebillmaster.
Imports System.Data.SqlClient


Public Class Form8PrintWin
    Public TrnType As String
    Dim con As New connection


    Private Function GetData() As report8dataset

        ' The subquery takes the largest Bill_No, so only that bill's rows come back, in SL_NO
        ' order. If the table is empty, max returns NULL, IN matches nothing, and the dataset has
        ' no rows.
        Using command As New SqlCommand(("select * from All_Bill_Master where Bill_No in (select max(Bill_No) from All_Bill_Master) ORDER BY SL_NO"))
            Using adapter As New SqlDataAdapter
                command.Connection = con.dupcon
                adapter.SelectCommand = command

                Using taxdataset As New report8dataset()
                    adapter.Fill(taxdataset, "All_Bill_Master")
                    Return taxdataset
                End Using
            End Using
        End Using
    End Function

    Private Sub Form8PrintWin_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
    End Sub

    Private Function GetDataEst() As duplicatedataset

        ' Same pattern as GetData, but uses duplicatebillmaster's BillNo and slno columns.
        Using command As New SqlCommand(("select * from duplicatebillmaster where BillNo in (select max(BillNo) from duplicatebillmaster) order by slno "))
            Using adapter As New SqlDataAdapter
                command.Connection = con.dupcon
                adapter.SelectCommand = command

                Using taxdataset As New duplicatedataset()
                    adapter.Fill(taxdataset, "duplicatebillmaster")
                    Return taxdataset
                End Using
            End Using
        End Using
    End Function

End Class
