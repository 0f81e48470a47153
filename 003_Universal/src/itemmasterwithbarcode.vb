' Turns a grid of item master rows into Code 128 barcode images and stores them with their text in
' the barcodedetails table. The form fills the grid through itemmasterwithbarcodeclass.loadreport;
' the save and print handlers render one GIF per row under the Barcode folder beside the
' executable, then insert each image's bytes through updateitemmaster. Rows are tied to files only
' by index, so code128{i}.GIF must have been drawn from grid row i before a save reads it. After a
' successful insert the handlers call the Load handler again to rebuild the grid.
Imports System.IO
Imports System.Data.SqlClient
Imports OnBarcode.Barcode

Public Class itemmasterwithbarcode
    Dim conn As New connection
    Dim it As New itemmasterwithbarcodeclass
    Private Sub btnselect_Click(sender As System.Object, e As System.EventArgs) Handles btnselect.Click
        ' Stops before the last grid row, the new-entry row whose index loadreport reads with
        ' NewRowIndex, and ticks the checkbox in column 0 that btnprint reads.
        For i = 0 To dgv.Rows.Count - 2
            dgv.Rows(i).Cells(0).Value = True
        Next
    End Sub

    ''' <summary>
    ''' Any load failure leaves the grid empty; loadreport reports the error in a message box.
    ''' </summary>
    Private Sub itemmasterwithbarcode_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            loadreport()
        Catch ex As Exception

        End Try
        ' Runs even when loading fails, so Button1 stays hidden from the user.
        Button1.Visible = False
    End Sub
    Sub loadreport()
        Try
            Dim dt As New DataTable
            dt = it.loadreport()
            dgv.Rows.Clear()
            For i = 0 To dt.Rows.Count - 1
                ' The grid was just cleared, so the new row's index k matches the DataTable row i
                ' and can index both.
                Dim k As Integer = dgv.NewRowIndex()
                dgv.Rows.Add()
                ' Columns 1 to 3 take itemcode, company and item in the order the query selects
                ' them.
                dgv.Rows(k).Cells(1).Value = dt.Rows(k).Item(0)
                dgv.Rows(k).Cells(2).Value = dt.Rows(k).Item(1)
                dgv.Rows(k).Cells(3).Value = dt.Rows(k).Item(2)
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Bar code Generator")

        End Try
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        For i = 0 To dgv.Rows.Count - 2
            Dim b As New Linear()
            b.Type = BarcodeType.CODE128
            b.Data = dgv.Rows(i).Cells(1).Value
            b.X = 1
            b.Y = 50
            ' Row 0 is written as code1280.GIF and row 12 as code12812.GIF, overwriting any
            ' earlier file of the same name.
            b.drawBarcode(Application.StartupPath + "/Barcode/code128" & i & ".GIF")
        Next
        Dim fsPath As String
        Dim type As String
        Dim filepath As New ArrayList
        ' Every file in the folder except .db files is collected in the order GetFiles returns
        ' them, and later row i is paired with entry i.
        For Each fsPath In IO.Directory.GetFiles(Application.StartupPath + "\Barcode\")
            type = IO.Path.GetExtension(fsPath)
            If (type = ".db") Then
            Else
                filepath.Add(fsPath)
            End If
        Next
        Dim res As Integer
        For i = 0 To dgv.Rows.Count - 2
            ' The stored text joins cells 1 and 2 with a space, so itemcode A1 and company X give
            ' A1 X; res keeps only the last insert's count.
            res = updateitemmaster(dgv.Rows(i).Cells(1).Value & " " & dgv.Rows(i).Cells(2).Value, filepath(i))
        Next

        If (res >= 1) Then
            MsgBox("Data updated successfully", MsgBoxStyle.Information, "Bar code Generator")
            itemmasterwithbarcode_Load(sender, e)

        End If
    End Sub
    Function GetFileData(ByVal filename As String) As Byte()
        Dim fs As New System.IO.FileStream(filename, System.IO.FileMode.Open, System.IO.FileAccess.Read)
        ' Sized to the whole file length so a single Read call fills it.
        Dim data(fs.Length - 1) As Byte
        fs.Read(data, 0, data.Length)
        fs.Close()
        Return data
    End Function
    Public Function updateitemmaster(ByVal company As String, ByVal barcode As String) As Integer
        ' Opens the connection only if closed and closes it after the single insert, so each call
        ' stands alone.
        Dim cmd As New SqlCommand("insert into barcodedetails(company,barcode) values(@company,@barcode)", conn.sqlcon())
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
        Dim a As SqlParameter = cmd.Parameters.Add("@barcode", SqlDbType.Image)
        a.Value = GetFileData(barcode)
        If (conn.sqlcon.State = ConnectionState.Closed) Then
            conn.sqlcon().Open()
        End If
        Dim ret As Integer
        ret = cmd.ExecuteNonQuery()
        conn.sqlcon.Close()
        Return ret
    End Function

    Private Sub btnsave_Click(sender As System.Object, e As System.EventArgs) Handles btnsave.Click
        Dim fsPath As String
        Dim type As String
        Dim filepath As New ArrayList
        For Each fsPath In IO.Directory.GetFiles(Application.StartupPath + "\Barcode\")
            type = IO.Path.GetExtension(fsPath)
            If (type = ".db") Then
            Else
                filepath.Add(fsPath)
            End If
        Next
        Dim res As Integer
        For i = 0 To dgv.Rows.Count - 2
            ' Draws no images itself; it reads the GIF names produced by Button1_Click or
            ' btnprint_Click for the same row indexes.
            res = updateitemmaster(dgv.Rows(i).Cells(1).Value & " " & dgv.Rows(i).Cells(2).Value, Application.StartupPath + "/Barcode/code128" & i & ".GIF")
        Next

        If (res >= 1) Then
            MsgBox("Data updated successfully", MsgBoxStyle.Information, "Bar code Generator")
            itemmasterwithbarcode_Load(sender, e)

        End If
    End Sub

    Private Sub btnprint_Click(sender As System.Object, e As System.EventArgs) Handles btnprint.Click

        For i = 0 To dgv.Rows.Count - 2
            Dim b As New Linear()
            b.Type = BarcodeType.CODE128
            b.Data = dgv.Rows(i).Cells(1).Value
            b.X = 1
            ' The bar settings match Button1_Click except Y, which is 507 here and 50 there.
            b.Y = 507
            b.drawBarcode(Application.StartupPath + "/Barcode/code128" & i & ".GIF")
        Next
        Dim fsPath As String
        Dim type As String
        Dim filepath As New ArrayList
        For Each fsPath In IO.Directory.GetFiles(Application.StartupPath + "\Barcode\")
            type = IO.Path.GetExtension(fsPath)
            If (type = ".db") Then
            Else
                filepath.Add(fsPath)
            End If
        Next
        ' The table is emptied before inserting, so it ends up holding only the rows ticked now;
        ' if none are ticked it stays empty, res stays 0, and neither the message nor the print
        ' form appears.
        Dim cmd As New SqlCommand("truncate table barcodedetails", conn.sqlcon)
        If (conn.sqlcon.State = ConnectionState.Closed) Then
            conn.sqlcon.Open()
        End If
        Dim a As Integer = cmd.ExecuteNonQuery()
        Dim res As Integer
        For i = 0 To dgv.Rows.Count - 2
            ' Column 0 is the checkbox that btnselect_Click can tick for all rows.
            If CBool(dgv.Rows(i).Cells(0).Value) Then
                res = updateitemmaster(dgv.Rows(i).Cells(1).Value & " " & dgv.Rows(i).Cells(2).Value, Application.StartupPath + "/Barcode/code128" & i & ".GIF")
            End If
        Next

        If (res >= 1) Then
            MsgBox("Data updated successfully", MsgBoxStyle.Information, "Bar code Generator")
            itemmasterwithbarcode_Load(sender, e)
            ' Opened only after the table has been refilled with the ticked rows.
            barcodeprinting.Show()
        End If

    End Sub

    Private Sub dgv_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv.CellContentClick
        Try
            ' A new row's itemcode is Nothing, so ToString throws and the empty Catch ignores it;
            ' only rows whose itemcode is an empty string are removed.
            If (dgv.CurrentRow.Cells(1).Value.ToString = "") Then
                dgv.Rows.Remove(dgv.CurrentRow())
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub dgv_CellMouseClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgv.CellMouseClick
        Try
            If (dgv.CurrentRow.Cells(1).Value.ToString = "") Then
                dgv.Rows.Remove(dgv.CurrentRow())
            End If
        Catch ex As Exception

        End Try
    End Sub
End Class

''' <summary>
''' Data access for the form: loadreport supplies the grid rows, and its own updateitemmaster also
''' writes an item column.
''' </summary>
Public Class itemmasterwithbarcodeclass
    Dim con As New connection

    Function loadreport() As DataTable
        Dim dt As New DataTable
        ' Reads rows with status 0 from the dupcon connection first, then the same query on sqlcon
        ' appends to the same table, so items present in both sources appear twice.
        Dim cmd As New SqlDataAdapter("select itemcode,company ,item from itemmaster where status=0", con.dupcon)
        If (con.dupcon.State = ConnectionState.Closed) Then
            con.dupcon.Open()
        End If
        ' Fill opens nothing itself here because the connection was opened just above, and it is
        ' closed right after reading.
        cmd.Fill(dt)
        ' The first row is read only when this query returned rows.
        If (dt.Rows.Count > 0 AndAlso dt.Rows(0).Item(0) Is DBNull.Value) Then

        End If
        con.dupcon.Close()
        Dim cmd1 As New SqlDataAdapter("select itemcode,company ,item from itemmaster where status=0", con.sqlcon)
        If (con.sqlcon.State = ConnectionState.Closed) Then
            con.sqlcon.Open()
        End If
        cmd1.Fill(dt)
        If (dt.Rows.Count > 0 AndAlso dt.Rows(0).Item(0) Is DBNull.Value) Then

        End If
        con.sqlcon.Close()
        Return dt
    End Function
    ''' <summary>
    ''' Loads the whole image file into memory for the Image parameter, the same way as the form's
    ''' version.
    ''' </summary>
    Function GetFileData(ByVal filename As String) As Byte()
        Dim fs As New System.IO.FileStream(filename, System.IO.FileMode.Open, System.IO.FileAccess.Read)
        Dim data(fs.Length - 1) As Byte
        fs.Read(data, 0, data.Length)
        fs.Close()
        Return data
    End Function
    Function updateitemmaster(ByVal company As String, ByVal item As String, ByVal barcode As String) As Integer
        ' Uses dupcon, unlike the form's updateitemmaster which uses sqlcon and leaves out the
        ' item column.
        Dim cmd As New SqlCommand("insert into barcodedetails(company,item,barcode) values(@company,@item,@barcode)", con.dupcon)
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company
        cmd.Parameters.Add("@item", SqlDbType.VarChar, 500).Value = item
        cmd.Parameters.Add("@barcode", SqlDbType.Image, 16).Value = GetFileData(barcode)
        If (con.dupcon.State = ConnectionState.Closed) Then
            con.dupcon.Open()
        End If
        Dim ret As Integer
        ret = cmd.ExecuteNonQuery()
        con.dupcon.Close()
        Return ret
    End Function
End Class
