' Reads the dbpath rows with status 0 when the form loads and builds two connections only when
' exactly two rows come back. Otherwise it reports that no secondary account exists and closes the
' form. The three radio-button handlers share one rule: exp1 is enabled and expanded only while
' rbSale is checked. The search button only collapses exp1.
Imports System.Data.SqlClient
Public Class SecondaryAcc
    Dim dt As New DataTable
    Dim con1, con2 As SqlConnection
    Dim slc As New selectcom_name
    Dim cn As New SqlConnection(slc.cnstr)
    Dim trans As SqlTransaction
    Private Sub SecondaryAcc_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dt = fetch_dbpath()
        If dt.Rows.Count = 2 Then
            ' Column 1 is company, not dbpath. Row order decides which database con1 and con2
            ' point to.
            con1 = New SqlConnection(connection.serverstr(dt.Rows(0)(1)))
            con2 = New SqlConnection(connection.serverstr(dt.Rows(1)(1)))
        Else
            MsgBox("Sorry, Secondary Account does not exist", MsgBoxStyle.Information)
            Me.Close()
        End If
    End Sub
    Public Function fetch_dbpath() As DataTable
        Dim da As New SqlDataAdapter("Select dbpath,company from dbpath where status=0 ", cn)
        ' The Finally block closes cn even if Fill throws, so cn is closed again after every call.
        If cn.State = ConnectionState.Closed Then cn.Open()
        Dim dtb2 As New DataTable

        Try
            da.Fill(dtb2)
        Finally
            cn.Close()
        End Try
        Return dtb2
    End Function

    Private Sub rbStock_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbStock.CheckedChanged
        ' All three handlers test rbSale, so exp1 follows rbSale whichever button raised the
        ' event.
        If rbSale.Checked = False Then
            exp1.Enabled = False
            exp1.Expanded = False
        Else
            exp1.Enabled = True
            exp1.Expanded = True
        End If
    End Sub

    Private Sub rbPurch_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbPurch.CheckedChanged
        If rbSale.Checked = False Then
            exp1.Enabled = False
            exp1.Expanded = False
        Else
            exp1.Enabled = True
            exp1.Expanded = True
        End If
    End Sub

    Private Sub rbSale_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbSale.CheckedChanged
        If rbSale.Checked = False Then
            exp1.Enabled = False
            exp1.Expanded = False
        Else
            exp1.Enabled = True
            exp1.Expanded = True
        End If
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        ' Any exception from collapsing exp1 is caught and ignored.
        Try
            exp1.Expanded = False
        Catch ex As Exception

        End Try

    End Sub
End Class
