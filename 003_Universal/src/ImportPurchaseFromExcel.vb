' Loads the rows of an Excel workbook chosen by the user into the form's grid. The Browse button
' configures and shows OpenFileDialog1. Its FileOk handler picks an OLE DB provider from the file
' extension. It then uses one connection to read the schema and find a worksheet, and a second
' connection to select that whole sheet into a DataTable bound to DataGridView1. The chosen path
' is also copied into TextBox1, which ExcelImport reads to build its own connection string by the
' same extension rule.
Imports System.IO
Imports System.Data
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Public Class ImportPurchaseFromExcel
    Dim con As New connection
    Dim op As New operations

    Private Sub purchasemodification_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub


    ''' <summary>
    ''' Builds the connection string from the path in TextBox1, opens it, reads every row of a fixed
    ''' sheet name into dtTable, then closes. Any exception is caught here, so callers see no error.
    ''' </summary>
    Public Sub ExcelImport()
        Dim objconn As New OleDbConnection
        Try
            Dim connectionstring As String = String.Empty
            ' The extension test ignores case, so "Book.XLSX" selects ACE with Excel 12.0, while
            ' "Book.xls" selects Jet with Excel 8.0.
            If String.Equals(Path.GetExtension(TextBox1.Text), ".xlsx", StringComparison.OrdinalIgnoreCase) OrElse String.Equals(Path.GetExtension(TextBox1.Text), ".xlsm", StringComparison.OrdinalIgnoreCase) Then
                connectionstring = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & TextBox1.Text & ";Extended Properties=Excel 12.0;"
            Else
                connectionstring = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & TextBox1.Text & ";Extended Properties=Excel 8.0;"
            End If
            Dim objcmd As New OleDbCommand

            Dim objadp As New OleDbDataAdapter

            objconn.ConnectionString = connectionstring

            objconn.Open()
            Dim dt As DataTable = objconn.GetOleDbSchemaTable(OleDbSchemaGuid.Tables, Nothing)

            ' A bracketed name ending in "$" addresses a whole worksheet as a table for the Excel
            ' OLE DB providers.
            objcmd.CommandText = "SELECT * FROM [SheetsName1$]"
            objcmd.Connection = objconn
            objadp.SelectCommand = objcmd

            Dim dtTable As New DataTable
            objadp.Fill(dtTable)
            If dtTable.Rows.Count > 0 Then

            End If

            objconn.Close()

        Catch ex As Exception
        Finally
            ' Disposing in Finally releases the connection even when Open or Fill throws.
            objconn.Dispose()
        End Try
    End Sub

    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        ' dialog refers to the same object as OpenFileDialog1, so these settings apply to the
        ' dialog shown below.
        Dim dialog As OpenFileDialog = OpenFileDialog1
        dialog.Title = "Select file"
        dialog.InitialDirectory = "c:\"
        dialog.Filter = "Excel Sheet(*.xlsx)|*.xlsx|All Files(*.*)|*.*"
        ' FilterIndex is one-based, so 1 selects the .xlsx entry when the dialog opens.
        dialog.FilterIndex = 1
        dialog.RestoreDirectory = True

        ' FileOk is raised before ShowDialog returns, so the grid is already filled by the time
        ' TextBox1 receives the path.
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If OpenFileDialog1.FileName IsNot "" Then


                Dim path As String = OpenFileDialog1.FileName
                TextBox1.Text = path

            Else
                MessageBox.Show("chose Excel sheet path..", "Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        End If
    End Sub


    Public Property Filter As String
        Get
        End Get
        Set(ByVal value As String)
        End Set
    End Property


    ''' <summary>
    ''' Defines a six-column table: two text columns for code and name, then four Double columns.
    ''' </summary>
    Public Function gridtable() As DataTable

        Dim dataa As New DataTable

        dataa.Columns.Add("ItemCode", GetType(String))
        dataa.Columns.Add("Item", GetType(String))
        dataa.Columns.Add("Qty", GetType(Double))
        dataa.Columns.Add("Mrp", GetType(Double))
        dataa.Columns.Add("Up", GetType(Double))
        dataa.Columns.Add("Dis", GetType(Double))

        For i As Integer = 0 To dataa.Rows.Count - 1
            dataa.Rows.Add()
            dataa.Rows(i)("Company") = dataa.Rows(0)(0)
            dataa.Rows(i)("Address") = dataa.Rows(0)(1)

        Next

        Return dataa

    End Function
    ''' <summary>
    ''' Works in two passes over the same connection string: first it finds a sheet name from the
    ''' schema, then it queries that sheet for the grid.
    ''' </summary>
    Private Sub OpenFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog1.FileOk
        Dim path As String = OpenFileDialog1.FileName

        Dim extension As String = System.IO.Path.GetExtension(path)

        Dim xConStr As [String] = [String].Empty


        ' The match ignores case; ".xlsx" and ".xlsm" use the ACE provider and every other
        ' extension goes to the Jet Excel 8.0 provider.
        If String.Equals(extension, ".xlsx", StringComparison.OrdinalIgnoreCase) OrElse String.Equals(extension, ".xlsm", StringComparison.OrdinalIgnoreCase) Then
            xConStr = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & path & ";Extended Properties=Excel 12.0;"
        Else
            xConStr = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & path & ";Extended Properties=Excel 8.0;"
        End If


        ' sheetName is set inside the first Using block and read by the second query, so it must
        ' be assigned before the early exit check.
        Dim sheetName As String

        Using conn As New OleDb.OleDbConnection(xConStr)


            Using command As New OleDb.OleDbCommand


                command.Connection = conn
                conn.Open()

                Dim schemaTable As DataTable = conn.GetOleDbSchemaTable(OleDbSchemaGuid.Tables, Nothing)

                ' The first worksheet listed by the provider is used; named ranges are skipped.
                sheetName = String.Empty
                For Each row As DataRow In schemaTable.Rows
                    Dim tableName As String = row.Item("TABLE_NAME").ToString()
                    ' Excel providers list worksheets as "Sheet1$", or as "'My Sheet$'" when the
                    ' name needs quoting. Entries without a trailing "$" are defined names.
                    If tableName.EndsWith("$") OrElse tableName.EndsWith("$'") Then
                        sheetName = tableName
                        Exit For
                    End If
                Next
                If sheetName = String.Empty Then
                    MessageBox.Show("No worksheet found in the selected file.", "Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ' Leaving here still disposes the command and the connection through their
                    ' Using blocks.
                    Exit Sub
                End If


                conn.Close()
            End Using
        End Using

        Using connO As New OleDbConnection(xConStr)
            Using Command As New OleDbCommand

                Using daO As New OleDbDataAdapter
                    Dim dtO As New DataTable, dtF As New DataTable


                    ' The brackets let the name be used as a table identifier when it contains
                    ' "$", quotes or spaces.
                    Command.CommandText = "SELECT * From [" & sheetName & "]"
                    Command.Connection = connO


                    connO.Open()

                    daO.SelectCommand = Command
                    ' Fill creates the columns from the sheet. Under the provider's default header
                    ' setting, the first row supplies the column names.
                    daO.Fill(dtF)

                    connO.Close()
                    ' Setting the value of data in a datagrid.
                    DataGridView1.DataSource = dtF

                End Using
            End Using
        End Using

    End Sub
End Class
