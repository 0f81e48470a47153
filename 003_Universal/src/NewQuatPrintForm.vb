' When the form loads, it stays on top of other windows, loads the QuatPrint rows in id order into
' a typed dataset through the connection object's dupcon, and builds portrait page settings.
Imports System.Data.SqlClient
Public Class NewQuatPrintForm
Public TrnType As String
    Dim con As New connection

    Private Sub NewQuatPrintForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.TopMost = True

        Dim DocDSet As QuatPrintDSET
        DocDSet = GetDataEst()



        Dim dpageSettings As System.Drawing.Printing.PageSettings = New System.Drawing.Printing.PageSettings()


        dpageSettings.Landscape = False
    End Sub

    Private Function GetDataEst() As QuatPrintDSET

        Using cmd As New SqlCommand("select * from QuatPrint order by id ")
            Using da As New SqlDataAdapter()
                cmd.Connection = con.dupcon
                da.SelectCommand = cmd
                Using cmdDataSet As New QuatPrintDSET()
                    ' Fill puts the rows into the table named QUATPRINT, and opens and closes the
                    ' connection itself if it is closed.
                    da.Fill(cmdDataSet, "QUATPRINT")

                    Return cmdDataSet
                End Using
            End Using
        End Using
    End Function


End Class
