' Exports the sales or purchase grid shown on this form to an Excel file in two passes.
' Button2_Click uses Excel automation to write only the header row, then saves and closes the
' workbook and quits Excel. printxls_odbc then reopens the saved file through the ODBC Excel
' driver and adds one INSERT per grid row into [Sheet1$]. The form-level Trn_Type chooses the grid
' in both steps: dgv when it is "PUR", dgv1 otherwise. The INSERT column lists name the sheet's
' first-row headers, so the header text written in the first pass must carry those names.
Imports ValtaDex
Imports System.Net.Mail
Imports MySql.Data.MySqlClient
Imports System.Data.Common
Imports System.Data.Odbc
Imports System.Data.OleDb
Imports System.Drawing.Bitmap
Imports System.Drawing.Color
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Drawing.SystemIcons
Imports System.Drawing.Graphics
Imports System.Runtime.InteropServices
Imports DevComponents.DotNetBar
Imports System.Drawing.Printing
Imports OnBarcode.Barcode.WinForms
Imports OnBarcode.Barcode
Imports CrystalDecisions.Shared
Imports CrystalDecisions.Windows.Forms
Imports CrystalDecisions.ReportSource
Imports iTextSharp.text
Imports iTextSharp.text.pdf

Partial Public Class gstUtemwiseRep
    Inherits System.Windows.Forms.Form

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim path As String

        ' The filter's first entry is the default, so a name typed without an extension gets .xls.
        SaveFileDialog1.Filter = "(Excel)|*.xls|All files (*.*)|*.*"
        ' Cancelling the dialog leaves before Excel is started, so nothing is created or saved.
        If SaveFileDialog1.ShowDialog = DialogResult.OK Then path = SaveFileDialog1.FileName.Trim _
        Else Exit Sub

        Dim myExcelWorksheet As New Microsoft.Office.Interop.Excel.Worksheet
        Dim misValue As Object = System.Reflection.Missing.Value
        Dim myExcelApplication As New Microsoft.Office.Interop.Excel.Application
        Dim myExcelWorkbook As Microsoft.Office.Interop.Excel.Workbook
        Dim myStyle As Microsoft.Office.Interop.Excel.Style

        myExcelWorkbook = myExcelApplication.Workbooks.Add(misValue)
        ' The new workbook's default sheet is fetched by name, and the later INSERTs target
        ' [Sheet1$]; both steps depend on that sheet.
        myExcelWorksheet = CType(myExcelWorkbook.Sheets("sheet1"), Microsoft.Office.Interop.Excel.Worksheet)

        ' One named style is added to the workbook and shared by every header cell; the loops
        ' below set its font and fill again on each pass to the same values.
        myStyle = myExcelWorksheet.Application.ActiveWorkbook.Styles.Add("NewStyle")

        If Trn_Type = "PUR" Then
            ' In the purchase branch iCol advances only for visible columns, so hidden grid
            ' columns leave no gap. For example, if grid column 2 is hidden, grid column 3's
            ' header lands in sheet column 2.
            Dim iCol As Integer = 1
            For iCols As Integer = 1 To dgv.Columns.Count
                If dgv.Columns(iCols - 1).Visible = True Then
                    myExcelWorksheet.Cells(1, iCol) = dgv.Columns(iCols - 1).HeaderText
                    myStyle.Font.Bold = True

                    myStyle.Interior.Color = System.Drawing.ColorTranslator.ToOle(System.Drawing.Color.PowderBlue)
                    myExcelWorksheet.Cells(1, iCol).style = "NewStyle"

                    iCol = iCol + 1
                End If
            Next
        Else
            ' The sales branch copies every dgv1 header, visible or not, so sheet column n always
            ' holds grid column n-1.
            For iCols As Integer = 1 To dgv1.Columns.Count
                myExcelWorksheet.Cells(1, iCols) = dgv1.Columns(iCols - 1).HeaderText

                myStyle.Font.Bold = True

                myStyle.Interior.Color = System.Drawing.ColorTranslator.ToOle(System.Drawing.Color.PowderBlue)
                myExcelWorksheet.Cells(1, iCols).style = "NewStyle"

            Next
        End If

        If Trn_Type = "PUR" Then
            ' Both branches autofit columns A through AF (32 columns); any header beyond AF keeps
            ' the default width.
            myExcelWorksheet.Range("A1:AF1").EntireColumn.AutoFit()
        Else
            myExcelWorksheet.Range("A1:AF1").EntireColumn.AutoFit()
        End If

        Try
            ' Paths ending in .xls (any case) are saved as the Excel 97-2003 format; for any other
            ' ending the missing value lets Excel choose its default format.
            myExcelWorksheet.SaveAs(path, If(path.EndsWith(".xls", StringComparison.OrdinalIgnoreCase), Microsoft.Office.Interop.Excel.XlFileFormat.xlExcel8, misValue))
        Finally
            ' The Finally runs even if SaveAs throws. Close(False) discards changes without a
            ' prompt, since the file is already saved, and Excel is shut down before its COM
            ' objects are released.
            myExcelWorkbook.Close(False)
            myExcelApplication.Quit()
            releaseObject(myExcelApplication)
            releaseObject(myExcelWorkbook)
            releaseObject(myExcelWorksheet)
        End Try

        ' The rows are added only after Excel has closed the file, so the ODBC driver writes to
        ' the saved header-only workbook.
        printxls_odbc(path)
        ' Opens the finished file in whatever program is registered for its extension.
        Process.Start(path)
    End Sub
    ''' <summary>
    ''' Appends the grid rows to a workbook that already has its header row, choosing dgv or dgv1 by
    ''' Trn_Type in the same way as the header step. Each row becomes one literal INSERT statement,
    ''' run and disposed before the next row.
    ''' </summary>
    Public Sub printxls_odbc(ByVal path As String)
        Dim MyCon As OdbcConnection
        Dim ConS As String
        Dim ro As Integer
        Dim folderPath As String
        Dim MyCom As OdbcCommand

        ' The folder is everything before the last backslash, so "C:\Rep\a.xls" gives "C:\Rep". A
        ' path with no backslash makes LastIndexOf return -1, and Substring then throws.
        folderPath = path.Substring(0, path.LastIndexOf("\"))
        Dim distributor As String
        Dim place As String
        Dim category As String
        Dim company As String
        Dim item As String
        Dim subcategory As String
        Dim batch As String

        Dim opdate As String
        Dim subdiv As String
        Dim ItemSpl As String

        Dim OPDate1 As String
        Dim subdiv1 As String
        Dim category1 As String
        Dim ItemSpl1 As String
        Dim Unit1 As String
        Dim batch1 As String
        Dim Custname1 As String
        Dim Place1 As String
        Dim Company1 As String
        Dim Item1 As String
        Dim Subcategory1 As String
        Dim strSql As String
        ' dbq names the workbook file and defaultdir its folder, through the Excel Files data
        ' source.
        ConS = "Dsn=Excel Files;dbq=" + path + ";defaultdir=" + folderPath + ";driverid=1046;maxbuffersize=2048;pagetimeout=5"
        MyCon = New OdbcConnection(ConS)

        ro = 0


        ' Open is called before the Try, so if it fails the Finally below does not run.
        MyCon.Open()
        Try


        If Trn_Type = "PUR" Then
            For rs As Integer = 0 To Me.dgv.Rows.Count - 1
                ' Text cells that go into the purchase INSERT have each single quote doubled so
                ' the value stays inside its quoted literal, e.g. O'Neil becomes O''Neil. An empty
                ' or Nothing cell compares equal to "" in Visual Basic and yields "".
                opdate = dgv.Rows(rs).Cells(3).Value
                If opdate <> "" Then
                    OPDate1 = opdate.Replace("'", "''")

                Else
                    OPDate1 = ""
                End If
                subdiv = dgv.Rows(rs).Cells(4).Value

                If subdiv <> "" Then
                    subdiv1 = subdiv.Replace("'", "''")

                Else
                    subdiv1 = ""

                End If
                category = dgv.Rows(rs).Cells(8).Value
                If category <> "" Then
                    category1 = category.Replace("'", "''")
                Else
                    category1 = ""
                End If
                ItemSpl = dgv.Rows(rs).Cells(9).Value
                If ItemSpl <> "" Then
                    ItemSpl1 = ItemSpl.Replace("'", "''")
                Else
                    ItemSpl1 = ""
                End If

                subcategory = dgv.Rows(rs).Cells(10).Value
                If subcategory <> "" Then
                    ' Cell 10's escaped text is held in Unit1 but is inserted into the Subcategory
                    ' column.
                    Unit1 = subcategory.Replace("'", "''")
                Else
                    Unit1 = ""
                End If

                batch = dgv.Rows(rs).Cells(11).Value
                If batch <> "" Then
                    batch1 = batch.Replace("'", "''")

                Else
                    batch1 = ""

                End If

                ' The values are placed by position, not by name. Grid cells 5, 25, 26, 30 to 33
                ' and 37 are not inserted, and punit is read from the column named colpunit. Cell
                ' 3's text goes into Distributor and cell 4's into Place, so grid order and sheet
                ' order differ.
                strSql = "INSERT INTO [Sheet1$] (" & _
                      "invoiceDate,PurchaseNo,InvoiceNo,Distributor,Place,State,Gst,Category,Company,Item,Subcategory,HSNCode,Batch,Qty,punit," & _
                      "UnitPrice,Taxable,Cgst,CGSTAmt,SGSTPer,SGSTAmt,IGSTPer,IGSTAmt,ItemDiscount,ItemWiseTottax,Freight,Tot_Discount,Tot_Tax,RoundOff,Netvalue,Type)" & _
                      " VALUES (" & _
                      "'" & dgv.Rows(rs).Cells(0).Value & "'" & "," & _
                      "'" & dgv.Rows(rs).Cells(1).Value & "'" & "," & _
                      "'" & dgv.Rows(rs).Cells(2).Value & "'" & "," & _
                       "'" & OPDate1 & "'" & "," & _
                       "'" & subdiv1 & "'" & "," & _
                       "'" & dgv.Rows(rs).Cells(6).Value & "'" & "," & _
                       "'" & dgv.Rows(rs).Cells(7).Value & "'" & "," & _
                       "'" & category1 & "'" & "," & _
                       "'" & ItemSpl1 & "'" & "," & _
                       "'" & Unit1 & "'" & "," & _
                        "'" & batch1 & "'" & "," & _
                      "'" & dgv.Rows(rs).Cells(12).Value & "'" & "," & _
                      "'" & dgv.Rows(rs).Cells(13).Value & "', " & _
                      "'" & dgv.Rows(rs).Cells(14).Value & "'" & "," & _
                      "'" & dgv.Rows(rs).Cells("colpunit").Value & "'" & "," & _
                     "'" & dgv.Rows(rs).Cells(16).Value & "'" & "," & _
                     "'" & dgv.Rows(rs).Cells(17).Value & "'" & "," & _
                      "'" & dgv.Rows(rs).Cells(18).Value & "'" & "," & _
                      "'" & dgv.Rows(rs).Cells(19).Value & "'" & "," & _
                       "'" & dgv.Rows(rs).Cells(20).Value & "'" & "," & _
                        "'" & dgv.Rows(rs).Cells(21).Value & "'" & "," & _
                       "'" & dgv.Rows(rs).Cells(22).Value & "'" & "," & _
                        "'" & dgv.Rows(rs).Cells(23).Value & "'" & "," & _
                        "'" & dgv.Rows(rs).Cells(24).Value & "'" & "," & _
                         "'" & dgv.Rows(rs).Cells(27).Value & "'" & "," & _
                        "'" & dgv.Rows(rs).Cells(28).Value & "'" & "," & _
                        "'" & dgv.Rows(rs).Cells(29).Value & "'" & "," & _
                        "'" & dgv.Rows(rs).Cells(34).Value & "'" & "," & _
                       "'" & dgv.Rows(rs).Cells(35).Value & "'" & "," & _
                       "'" & dgv.Rows(rs).Cells(36).Value & "'" & "," & _
                       "'" & dgv.Rows(rs).Cells(38).Value & "')"

                MyCom = New OdbcCommand(strSql, MyCon)
                ' ro takes the affected-row count of each insert in turn and is overwritten by the
                ' next one.
                ro = MyCom.ExecuteNonQuery

                MyCom.Dispose()
            Next
        Else

            For rs As Integer = 0 To Me.dgv1.Rows.Count - 1
                ' The sales branch doubles quotes only in the customer, place, company, item and
                ' subcategory cells (indexes 2, 3, 7, 8 and 9), using the same empty and Nothing
                ' handling as the purchase branch.
                distributor = dgv1.Rows(rs).Cells(2).Value
                If distributor <> "" Then
                    Custname1 = distributor.Replace("'", "''")
                Else
                    Custname1 = ""
                End If

                place = dgv1.Rows(rs).Cells(3).Value
                If place <> "" Then
                    Place1 = place.Replace("'", "''")
                Else
                    Place1 = ""
                End If
                company = dgv1.Rows(rs).Cells(7).Value
                If company <> "" Then
                    Company1 = company.Replace("'", "''")
                Else
                    Company1 = ""
                End If
                item = dgv1.Rows(rs).Cells(8).Value
                If item <> "" Then
                    Item1 = item.Replace("'", "''")
                Else
                    Item1 = ""
                End If

                subcategory = dgv1.Rows(rs).Cells(9).Value
                If subcategory <> "" Then
                    Subcategory1 = subcategory.Replace("'", "''")
                Else
                    Subcategory1 = ""
                End If

                ' Grid cell 4 is the only index from 0 to 31 left out, so the 31 listed columns
                ' receive cells 0 to 3 and 5 to 31 in that order.
                strSql = "INSERT INTO [Sheet1$] (" & _
                      "InvoiceDate,InvoiceNo,Customer_Name,Place,State,GST,Company,Item_Name," & _
                      "Subcategory,HSNCode,Batch,Qty,UnitPrice,Taxable,CGST_Per,CGsT_Amt,SGST_Per,SGST_Amt,IGST_Per,IGST_Amt,ItemDiscount,ItemWiseTotTax,ItemCess," & _
                      "Tot_Discount,Freight,Tot_Tax,Tot_Cess,RoundOff,Netvalue,Pno,Type)" & _
                      " VALUES (" & _
                       "'" & dgv1.Rows(rs).Cells(0).Value & "'" & "," & _
                      "'" & dgv1.Rows(rs).Cells(1).Value & "'" & "," & _
                      "'" & Custname1 & "'" & "," & _
                       "'" & Place1 & "'" & "," & _
                       "'" & dgv1.Rows(rs).Cells(5).Value & "'" & "," & _
                       "'" & dgv1.Rows(rs).Cells(6).Value & "'" & "," & _
                        "'" & Company1 & "'" & "," & _
                         "'" & Item1 & "'" & "," & _
                          "'" & Subcategory1 & "'" & "," & _
                     "'" & dgv1.Rows(rs).Cells(10).Value & "'" & "," & _
                      "'" & dgv1.Rows(rs).Cells(11).Value & "'" & "," & _
                      "'" & dgv1.Rows(rs).Cells(12).Value & "'" & "," & _
                     "'" & dgv1.Rows(rs).Cells(13).Value & "'" & "," & _
                     "'" & dgv1.Rows(rs).Cells(14).Value & "'" & "," & _
                      "'" & dgv1.Rows(rs).Cells(15).Value & "'" & "," & _
                      "'" & dgv1.Rows(rs).Cells(16).Value & "'" & "," & _
                      "'" & dgv1.Rows(rs).Cells(17).Value & "'" & "," & _
                      "'" & dgv1.Rows(rs).Cells(18).Value & "'" & "," & _
                       "'" & dgv1.Rows(rs).Cells(19).Value & "'" & "," & _
                        "'" & dgv1.Rows(rs).Cells(20).Value & "'" & "," & _
                       "'" & dgv1.Rows(rs).Cells(21).Value & "'" & "," & _
                        "'" & dgv1.Rows(rs).Cells(22).Value & "'" & "," & _
                         "'" & dgv1.Rows(rs).Cells(23).Value & "'" & "," & _
                        "'" & dgv1.Rows(rs).Cells(24).Value & "'" & "," & _
                        "'" & dgv1.Rows(rs).Cells(25).Value & "'" & "," & _
                        "'" & dgv1.Rows(rs).Cells(26).Value & "'" & "," & _
                       "'" & dgv1.Rows(rs).Cells(27).Value & "'" & "," & _
                       "'" & dgv1.Rows(rs).Cells(28).Value & "'" & "," & _
                        "'" & dgv1.Rows(rs).Cells(29).Value & "'" & "," & _
                        "'" & dgv1.Rows(rs).Cells(30).Value & "'" & "," & _
                        "'" & dgv1.Rows(rs).Cells(31).Value & "')"

                ' A new command is created for each row on the shared open connection and disposed
                ' right after it runs. The connection is closed only in the Finally below.
                MyCom = New OdbcCommand(strSql, MyCon)
                ro = MyCom.ExecuteNonQuery

                MyCom.Dispose()
            Next
        End If

        Finally
            ' The connection is closed after the last row, or when an insert fails, so the file
            ' stays open to the driver until the inserts are done.
            MyCon.Close()
            MyCon.Dispose()
        End Try
    End Sub
End Class
