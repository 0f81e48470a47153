Imports Excel = Microsoft.Office.Interop.Excel

''' <summary>
''' What the forms of the sales, purchase, stock and manufacturing menus share: their lists, the
''' next number of an entry, the rows of a result grid as a table for the print preview, and the
''' grid written to an Excel workbook, the way gstUtemwiseRep exports its grid.
''' </summary>
Public Module ReportGrid
    ''' <summary>
    ''' Fills a list with the first column of a query on the company's database. With withAll,
    ''' index 0 is "< ALL>" and stands for every value, as in SearchByQty's customer list.
    ''' </summary>
    Public Sub FillList(ByVal cbo As ComboBox, ByVal qry As String, ByVal withAll As Boolean)
        Dim con As New connection
        Dim da As New System.Data.SqlClient.SqlDataAdapter(qry, con.dupcon)
        Dim dt As New DataTable
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        da.Fill(dt)
        con.dupcon.Close()
        cbo.Items.Clear()
        If withAll Then cbo.Items.Add("< ALL>")
        FillList(cbo, dt)
        If withAll Then cbo.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Adds the first column of the rows to the list; a list of names given anew has no text yet.
    ''' </summary>
    Public Sub FillList(ByVal cbo As ComboBox, ByVal dt As DataTable)
        If cbo.Items.Count = 0 Then cbo.Text = ""
        For i As Integer = 0 To dt.Rows.Count - 1
            cbo.Items.Add(dt.Rows(i).Item(0).ToString)
        Next
    End Sub

    ''' <summary>
    ''' The number of the next entry: the prefix and one more than the highest number of those the
    ''' query lists that carry it ("QT" after QT1 and QT7 gives "QT8"; none gives "QT1").
    ''' </summary>
    Public Function NextNo(ByVal prefix As String, ByVal qry As String) As String
        Dim con As New connection
        Dim dt As DataTable = FillTable(New System.Data.SqlClient.SqlDataAdapter(qry, con.dupcon))
        Dim n As Long = 0
        For Each r As DataRow In dt.Rows
            Dim v As String = r(0).ToString
            If v.StartsWith(prefix) AndAlso v.Length > prefix.Length AndAlso IsNumeric(v.Substring(prefix.Length)) AndAlso CLng(v.Substring(prefix.Length)) > n Then n = CLng(v.Substring(prefix.Length))
        Next
        Return prefix & (n + 1)
    End Function

    ''' <summary>
    ''' One row for each grid row, one column for each visible text column of the grid. A column is
    ''' named after the grid column without its leading "col" (colqty gives "qty"). The company's
    ''' name, address and phone are added on every row as ccompany, caddress and cphone, as the
    ''' print tables of SearchByQty carry them.
    ''' </summary>
    Public Function GridTable(ByVal grid As DataGridView) As DataTable
        Dim dt As New DataTable
        Dim cols As New List(Of DataGridViewColumn)
        For Each c As DataGridViewColumn In grid.Columns
            If c.Visible AndAlso TypeOf c Is DataGridViewTextBoxColumn Then
                cols.Add(c)
                dt.Columns.Add(IIf(c.Name.ToLower.StartsWith("col"), c.Name.Substring(3), c.Name))
            End If
        Next
        dt.Columns.Add("ccompany")
        dt.Columns.Add("caddress")
        dt.Columns.Add("cphone")
        Dim com As New companyregisteration
        Dim company As String = com.fetch_company
        Dim address As String = com.fetch_address
        Dim phone As String = com.fetch_phone(company)
        For Each r As DataGridViewRow In grid.Rows
            Dim row As DataRow = dt.NewRow
            For j As Integer = 0 To cols.Count - 1
                row(j) = IIf(r.Cells(cols(j).Index).Value Is Nothing, DBNull.Value, r.Cells(cols(j).Index).Value)
            Next
            row("ccompany") = company
            row("caddress") = address
            row("cphone") = phone
            dt.Rows.Add(row)
        Next
        Return dt
    End Function

    ''' <summary>
    ''' Runs the adapter's query and returns its rows; the connection is opened when closed and
    ''' closed again.
    ''' </summary>
    Public Function FillTable(ByVal da As System.Data.SqlClient.SqlDataAdapter) As DataTable
        Dim dt As New DataTable
        Dim cn As System.Data.SqlClient.SqlConnection = da.SelectCommand.Connection
        If cn.State = ConnectionState.Closed Then cn.Open()
        da.Fill(dt)
        cn.Close()
        Return dt
    End Function

    ''' <summary>
    ''' The grid's table with the searched range on every row as fromdate and todate.
    ''' </summary>
    Public Function GridTable(ByVal grid As DataGridView, ByVal fromdate As String, ByVal todate As String) As DataTable
        Dim dt As DataTable = GridTable(grid)
        dt.Columns.Add("fromdate")
        dt.Columns.Add("todate")
        For Each r As DataRow In dt.Rows
            r("fromdate") = fromdate
            r("todate") = todate
        Next
        Return dt
    End Function

    ''' <summary>
    ''' Shows the rows of a query in the grid: column j of the query goes to the grid's j-th text
    ''' column, so the query lists its columns in the grid's order.
    ''' </summary>
    Public Sub ShowRows(ByVal grid As DataGridView, ByVal dt As DataTable)
        grid.Rows.Clear()
        Dim cols As New List(Of Integer)
        For Each c As DataGridViewColumn In grid.Columns
            If TypeOf c Is DataGridViewTextBoxColumn Then cols.Add(c.Index)
        Next
        For Each r As DataRow In dt.Rows
            Dim i As Integer = grid.Rows.Add()
            For j As Integer = 0 To Math.Min(cols.Count, dt.Columns.Count) - 1
                grid.Rows(i).Cells(cols(j)).Value = r(j)
            Next
        Next
    End Sub

    ''' <summary>
    ''' The sum of a grid column; empty and non-numeric cells count as 0.
    ''' </summary>
    Public Function SumColumn(ByVal grid As DataGridView, ByVal column As String) As Double
        Dim total As Double = 0
        For Each r As DataGridViewRow In grid.Rows
            total = total + Val(Convert.ToString(r.Cells(column).Value))
        Next
        Return total
    End Function

    ''' <summary>
    ''' Writes the grid to a workbook at path: the column headers in row 1, then one sheet row for
    ''' each grid row. Hidden and button columns are left out.
    ''' </summary>
    Public Sub ExportToExcel(ByVal grid As DataGridView, ByVal path As String)
        Dim misValue As Object = System.Reflection.Missing.Value
        Dim xlApp As New Excel.Application
        Dim xlWorkBook As Excel.Workbook = xlApp.Workbooks.Add(misValue)
        Dim xlWorkSheet As Excel.Worksheet = xlWorkBook.Sheets("sheet1")
        Dim k As Integer = 0
        For Each c As DataGridViewColumn In grid.Columns
            If c.Visible AndAlso Not TypeOf c Is DataGridViewButtonColumn Then
                k = k + 1
                xlWorkSheet.Cells(1, k) = c.HeaderText
                For i As Integer = 0 To grid.Rows.Count - 1
                    ' Empty cells are written as a single space, as in the other exports.
                    If grid.Rows(i).Cells(c.Index).Value Is Nothing Then
                        xlWorkSheet.Cells(i + 2, k) = " "
                    Else
                        xlWorkSheet.Cells(i + 2, k) = grid.Rows(i).Cells(c.Index).Value
                    End If
                Next
            End If
        Next
        xlWorkSheet.Columns.AutoFit()
        xlWorkSheet.SaveAs(path)
        xlWorkBook.Close()
        xlApp.Quit()
    End Sub

    ''' <summary>
    ''' Asks where to save and exports the grid there; nothing happens when the dialog is cancelled
    ''' or the grid is empty.
    ''' </summary>
    Public Sub ExportToExcel(ByVal grid As DataGridView)
        If grid.Rows.Count = 0 Then
            MsgBox("Nothing to export", MsgBoxStyle.Information)
            Exit Sub
        End If
        Dim sfd As New SaveFileDialog
        sfd.Filter = "Excel Files (*.xls)|*.xls"
        If sfd.ShowDialog() = DialogResult.OK Then
            ExportToExcel(grid, sfd.FileName)
            MsgBox("You can find the file " & sfd.FileName, MsgBoxStyle.Information)
        End If
    End Sub
End Module
