Imports System.Data.SqlClient
Imports System.IO
''' <summary>
''' Exports the live items of the item master (code, company, item, category, sub category, HSN,
''' tax, selling price and barcode) to a comma-separated file that Access, Excel or label
''' software can import.
''' </summary>
Public Class ExportAcess
    Dim con As New connection

    Private Sub btnBrowse_Click(sender As Object, e As EventArgs) Handles btnBrowse.Click
        SaveFileDialog1.Filter = "CSV (*.csv)|*.csv|All files (*.*)|*.*"
        SaveFileDialog1.FileName = "Items.csv"
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            txtpath.Text = SaveFileDialog1.FileName
        End If
    End Sub

    Private Sub btnExport_Click(sender As Object, e As EventArgs) Handles btnExport.Click
        If txtpath.Text.Trim = "" Then
            MsgBox("Please choose the file", MsgBoxStyle.Information, "Export")
            btnBrowse.Focus()
            Exit Sub
        End If
        Dim n As Integer = exportitems(txtpath.Text.Trim)
        lblStatus.Text = n & " items exported"
        MsgBox(n & " items exported to " & txtpath.Text.Trim, MsgBoxStyle.Information, "Export")
    End Sub

    ''' <summary>
    ''' Writes the items to the file with a heading line and returns how many were written.
    ''' </summary>
    Public Function exportitems(ByVal path As String) As Integer
        Dim da As New SqlDataAdapter("select ItemCode, company, item, category, subcategory, hsncode, Tax, Sp, bcode from ITEMMASTER where status=0 order by slno", con.dupcon)
        Dim dt As New DataTable
        da.Fill(dt)
        Using sw As New StreamWriter(path, False)
            Dim head As New List(Of String)
            For Each c As DataColumn In dt.Columns
                head.Add(c.ColumnName)
            Next
            sw.WriteLine(String.Join(",", head))
            For Each r As DataRow In dt.Rows
                Dim cells As New List(Of String)
                For Each v As Object In r.ItemArray
                    ' Quoted, with inner quotes doubled, so commas in names stay in their field.
                    cells.Add("""" & v.ToString.Replace("""", """""") & """")
                Next
                sw.WriteLine(String.Join(",", cells))
            Next
        End Using
        Return dt.Rows.Count
    End Function

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
