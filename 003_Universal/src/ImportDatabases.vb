Imports System.Data.SqlClient

''' <summary>
''' Import details: the masters of another company (its own database, listed in dbpath) are
''' copied into this company's database, each ticked table emptied first and then filled with
''' the other company's rows, as the new financial year's settings copy them.
''' </summary>
Public Class ImportDatabases
    Dim con As New connection
    Dim com As New companyregisteration
    ''' <summary>
    ''' The tables offered, in the order of chkTables' items.
    ''' </summary>
    Dim tables() As String = {"ITEMMASTER", "STOCKREPORT", "SUNDRY_DETAILS", "CUSTOMERRECORDS", "STATEMASTER", "STAFF_MASTER", "BONUS_MASTER"}

    Private Sub ImportDatabases_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim sc As New selectcom_name
        Dim dt As DataTable = sc.fetch_company
        Dim current As String = com.fetch_dbname
        cboFromdb.Items.Clear()
        For i As Integer = 0 To dt.Rows.Count - 1
            If dt.Rows(i)(0).ToString.ToUpper <> current.ToUpper Then cboFromdb.Items.Add(dt.Rows(i)(0))
        Next
        chkTables.Items.Clear()
        chkTables.Items.AddRange(New Object() {"Item Master", "Stock", "Sundry Debtors/Creditors", "Customers", "States", "Staff", "Bonus Cards"})
        lblMsg.Text = ""
    End Sub

    Private Sub ImportDatabases_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Replaces the rows of table in cn2 with those of cn1. Returns the number of rows copied.
    ''' </summary>
    Public Function copytable(ByVal table As String, ByVal cn1 As SqlConnection, ByVal cn2 As SqlConnection) As Integer
        Dim dtgrd As New DataTable
        Dim da As New SqlDataAdapter("SELECT * FROM " & table, cn1)
        If cn1.State = ConnectionState.Closed Then cn1.Open()
        da.Fill(dtgrd)
        cn1.Close()
        If cn2.State = ConnectionState.Closed Then cn2.Open()
        Dim del As New SqlCommand("truncate table " & table, cn2)
        del.ExecuteNonQuery()
        If dtgrd.Rows.Count > 0 Then
            Dim bulkCopy As New SqlBulkCopy(cn2)
            bulkCopy.DestinationTableName = table
            bulkCopy.WriteToServer(dtgrd)
            bulkCopy.Close()
        End If
        cn2.Close()
        Return dtgrd.Rows.Count
    End Function

    Private Sub btnImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImport.Click
        If cboFromdb.SelectedIndex < 0 Then
            MsgBox("Please select the company to import from", MsgBoxStyle.Information)
            cboFromdb.Focus()
            Exit Sub
        End If
        If chkTables.CheckedIndices.Count = 0 Then
            MsgBox("Please tick the details to import", MsgBoxStyle.Information)
            Exit Sub
        End If
        If MsgBox("The ticked details of this company are replaced by those of " & cboFromdb.Text & ". Continue ?", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub
        Dim cn1 As New SqlConnection(connection.serverstr(cboFromdb.Text))
        Dim cn2 As New SqlConnection(con.dupconstr)
        Try
            For Each i As Integer In chkTables.CheckedIndices
                Dim n As Integer = copytable(tables(i), cn1, cn2)
                lblMsg.Text = "Successfully transfered " & chkTables.Items(i) & " (" & n & ")"
                lblMsg.Refresh()
            Next
            MsgBox("Import completed", MsgBoxStyle.Information)
        Catch ex As Exception
            cn1.Close()
            cn2.Close()
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
