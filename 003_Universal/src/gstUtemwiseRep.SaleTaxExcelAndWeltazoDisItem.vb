' Exports grouped GST invoice data to an Excel file in two phases, then opens the file. In the
' first phase Excel Interop builds a workbook whose only content is a styled header row, and the
' header layout depends on whether the invoice type is B2B. The workbook is saved and Excel is
' shut down. In the second phase the Excel ODBC driver appends one row for each record that
' fetchdata returns, and it uses the header texts as column names, so the save must come before
' any insert. A separate Crystal report class maps an embedded .rpt resource and exposes its
' sections.
Imports System.Data.SqlClient
Imports excel = Microsoft.Office.Interop.Excel
Imports System.Drawing
Imports iTextSharp.text.html
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports System.IO


Partial Public Class gstUtemwiseRep
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes the header row, saves the file and quits Excel, then calls printSaletaxxls_odbc to
    ''' add the data rows. After that it passes the path to title and opens the file. If the Try
    ''' block throws, the Finally still quits Excel, but the exception leaves the method before any
    ''' rows are written.
    ''' </summary>
    Private Sub btnSaletaxPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaletaxPrint.Click
        cyvolinexcel()
        SaveFileDialog1.Filter = "(Excel)|*.xls|All files (*.*)|*.*"
        Dim I, j As Integer
        Dim xlApp As excel.Application
        Dim xlWorkBook As excel.Workbook
        Dim xlWorkSheet As excel.Worksheet
        Dim misValue As Object = System.Reflection.Missing.Value
        Dim strFilename As String
        Dim xlHeaderStyle As excel.Style
        ' Cancelling the dialog returns before any Excel instance is created, so there is nothing
        ' to clean up.
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            strFilename = SaveFileDialog1.FileName.Trim()
        Else
            Exit Sub
        End If
        xlWorkSheet = New excel.Worksheet
        xlApp = New excel.Application
        Try
        xlWorkBook = xlApp.Workbooks.Add(misValue)
        xlWorkSheet = xlWorkBook.Sheets("sheet1")
        ' All header cells are styled by referring to this one named style, which makes them bold
        ' with a light fill.
        xlHeaderStyle = xlWorkBook.Styles.Add("NewStyle")
        j = 1
        I = 1

        With xlHeaderStyle
            .Font.Bold = True
            .Interior.Color = RGB(186, 218, 214)
        End With
        xlWorkSheet.Cells(1, j).Style = "NewStyle"
        j = j + 1
        ' The B2B layout has 13 columns (A to M) and begins with the recipient's GSTIN and name.
        ' Each header text must equal the column name used in the matching INSERT in
        ' printSaletaxxls_odbc, because the ODBC driver reads row 1 as the column names. Renaming
        ' a header without also changing the INSERT breaks the export.
        If cmbinvty.Text = "B2B" Then

            xlWorkSheet.Cells(1, I) = "GSTIN_UIN_of_Receipient"
            With xlHeaderStyle
                .Font.Bold = True
                .Interior.Color = RGB(186, 218, 214)
            End With
            xlWorkSheet.Cells(1, j).Style = "NewStyle"
            j = j + 1

            xlWorkSheet.Cells(1, I + 1) = "Receiver_Name"

            With xlHeaderStyle
                .Font.Bold = True
                .Interior.Color = RGB(186, 218, 214)
            End With
            xlWorkSheet.Cells(1, j).Style = "NewStyle"
            j = j + 1

            xlWorkSheet.Cells(1, I + 2) = "Invoice_Number"

            With xlHeaderStyle
                .Font.Bold = True
                .Interior.Color = RGB(186, 218, 214)
            End With
            xlWorkSheet.Cells(1, j).Style = "NewStyle"
            j = j + 1

            xlWorkSheet.Cells(1, I + 3) = "Invoice_Date"
            With xlHeaderStyle
                .Font.Bold = True
                .Interior.Color = RGB(186, 218, 214)
            End With
            xlWorkSheet.Cells(1, j).Style = "NewStyle"
            j = j + 1

            xlWorkSheet.Cells(1, I + 4) = "Invoice_Value"
            With xlHeaderStyle
                .Font.Bold = True
                .Interior.Color = RGB(186, 218, 214)
            End With
            xlWorkSheet.Cells(1, j).Style = "NewStyle"
            j = j + 1

            xlWorkSheet.Cells(1, I + 5) = "Place_of_supply"
            With xlHeaderStyle
                .Font.Bold = True
                .Interior.Color = RGB(186, 218, 214)
            End With
            xlWorkSheet.Cells(1, j).Style = "NewStyle"
            j = j + 1

            xlWorkSheet.Cells(1, I + 6) = "Reverse_Charge"

            With xlHeaderStyle
                .Font.Bold = True
                .Interior.Color = RGB(186, 218, 214)
            End With
            xlWorkSheet.Cells(1, j).Style = "NewStyle"
            j = j + 1


            xlWorkSheet.Cells(1, I + 7) = "Invoice_Type"
            With xlHeaderStyle
                .Font.Bold = True
                .Interior.Color = RGB(186, 218, 214)
            End With
            xlWorkSheet.Cells(1, j).Style = "NewStyle"
            j = j + 1

            xlWorkSheet.Cells(1, I + 8) = "ECommerce_GSTIN"
            With xlHeaderStyle
                .Font.Bold = True
                .Interior.Color = RGB(186, 218, 214)
            End With
            xlWorkSheet.Cells(1, j).Style = "NewStyle"
            j = j + 1

            xlWorkSheet.Cells(1, I + 9) = "Rate"

            With xlHeaderStyle
                .Font.Bold = True
                .Interior.Color = RGB(186, 218, 214)
            End With
            xlWorkSheet.Cells(1, j).Style = "NewStyle"
            j = j + 1

            xlWorkSheet.Cells(1, I + 10) = "app_per"

            With xlHeaderStyle
                .Font.Bold = True
                .Interior.Color = RGB(186, 218, 214)
            End With
            xlWorkSheet.Cells(1, j).Style = "NewStyle"
            j = j + 1

            xlWorkSheet.Cells(1, I + 11) = "Taxable_Value"
            With xlHeaderStyle
                .Font.Bold = True
                .Interior.Color = RGB(186, 218, 214)
            End With
            xlWorkSheet.Cells(1, j).Style = "NewStyle"
            j = j + 1

            xlWorkSheet.Cells(1, I + 12) = "Cess_Amount"
            With xlHeaderStyle
                .Font.Bold = True
                .Interior.Color = RGB(186, 218, 214)
            End With
            xlWorkSheet.Cells(1, j).Style = "NewStyle"
        Else
            ' The non-B2B layout leaves out the recipient GSTIN and name, so it has 11 columns (A
            ' to K). Its other names and their order are the same as in the B2B layout.
            xlWorkSheet.Cells(1, I) = "Invoice_Number"
            With xlHeaderStyle
                .Font.Bold = True
                .Interior.Color = RGB(186, 218, 214)
            End With
            xlWorkSheet.Cells(1, j).Style = "NewStyle"
            j = j + 1

            xlWorkSheet.Cells(1, I + 1) = "Invoice_Date"
            With xlHeaderStyle
                .Font.Bold = True
                .Interior.Color = RGB(186, 218, 214)
            End With
            xlWorkSheet.Cells(1, j).Style = "NewStyle"
            j = j + 1

            xlWorkSheet.Cells(1, I + 2) = "Invoice_Value"
            With xlHeaderStyle
                .Font.Bold = True
                .Interior.Color = RGB(186, 218, 214)
            End With
            xlWorkSheet.Cells(1, j).Style = "NewStyle"
            j = j + 1

            xlWorkSheet.Cells(1, I + 3) = "Place_of_supply"
            With xlHeaderStyle
                .Font.Bold = True
                .Interior.Color = RGB(186, 218, 214)
            End With
            xlWorkSheet.Cells(1, j).Style = "NewStyle"

            j = j + 1

            xlWorkSheet.Cells(1, I + 4) = "Reverse_Charge"
            With xlHeaderStyle
                .Font.Bold = True
                .Interior.Color = RGB(186, 218, 214)
            End With
            xlWorkSheet.Cells(1, j).Style = "NewStyle"
            j = j + 1

            xlWorkSheet.Cells(1, I + 5) = "Invoice_Type"
            With xlHeaderStyle
                .Font.Bold = True
                .Interior.Color = RGB(186, 218, 214)
            End With
            xlWorkSheet.Cells(1, j).Style = "NewStyle"
            j = j + 1

            xlWorkSheet.Cells(1, I + 6) = "ECommerce_GSTIN"
            With xlHeaderStyle
                .Font.Bold = True
                .Interior.Color = RGB(186, 218, 214)
            End With
            xlWorkSheet.Cells(1, j).Style = "NewStyle"

            j = j + 1

            xlWorkSheet.Cells(1, I + 7) = "Rate"

            With xlHeaderStyle
                .Font.Bold = True
                .Interior.Color = RGB(186, 218, 214)
            End With
            xlWorkSheet.Cells(1, j).Style = "NewStyle"

            j = j + 1

            xlWorkSheet.Cells(1, I + 8) = "app_per"

            With xlHeaderStyle
                .Font.Bold = True
                .Interior.Color = RGB(186, 218, 214)
            End With
            xlWorkSheet.Cells(1, j).Style = "NewStyle"

            j = j + 1

            xlWorkSheet.Cells(1, I + 9) = "Taxable_Value"
            With xlHeaderStyle
                .Font.Bold = True
                .Interior.Color = RGB(186, 218, 214)
            End With
            xlWorkSheet.Cells(1, j).Style = "NewStyle"
            j = j + 1

            xlWorkSheet.Cells(1, I + 10) = "Cess_Amount"
            With xlHeaderStyle
                .Font.Bold = True
                .Interior.Color = RGB(186, 218, 214)
            End With
            xlWorkSheet.Cells(1, j).Style = "NewStyle"
        End If

        ' The range A to M covers the wider B2B layout. In the 11-column layout, L and M are
        ' simply empty columns.
        xlWorkSheet.Range("A1:M1").EntireColumn.AutoFit()
        ' A name ending in .xls, in any letter case, is saved in the Excel 97-2003 format so the
        ' content matches the extension the dialog offers. Any other name is passed misValue,
        ' which leaves the format to Excel's default.
        xlWorkSheet.SaveAs(strFilename, If(strFilename.EndsWith(".xls", StringComparison.OrdinalIgnoreCase), excel.XlFileFormat.xlExcel8, misValue))
        xlWorkBook.Close()
        Finally
        ' Alerts are turned off so that Quit cannot stop at a prompt. This block runs even when
        ' adding the workbook or saving it fails, so Excel is always told to quit.
        xlApp.DisplayAlerts = False
        xlApp.Quit()
        releaseObject(xlApp)
        releaseObject(xlWorkBook)
        releaseObject(xlWorkSheet)
        End Try
        ' This runs only after the workbook has been saved and Excel has quit, because the ODBC
        ' inserts need the header row to exist in the file on disk.
        printSaletaxxls_odbc(strFilename)

        title(strFilename)
        ' Starting a process with a file path opens the file in the application associated with
        ' its extension.
        System.Diagnostics.Process.Start(strFilename)
    End Sub


    ''' <summary>
    ''' Returns one row for each distinct combination of the invoice, rate and customer fields, with
    ''' TAXABLEVAL summed as "taxable" and cess_new summed under its own name. For example, two
    ''' lines of the same invoice at the same rate, with taxable values 100 and 50, become one row
    ''' with taxable 150.
    ''' </summary>
    Function fetchdata() As DataTable
        Dim dt As New DataTable
        Dim adp As New SqlDataAdapter("SELECT        GSTIN, INVNO, INVDATE, INVVALUE, PLOFSPLY, INVIOICETYPE, ECOMM, RATE, APPLITAXRATE, SUM(TAXABLEVAL) AS taxable, REVERSECHARGE,custname,sum(cess_new) as cess_new FROM  GSTCYVOLINRPT GROUP BY GSTIN, INVNO, INVDATE, INVVALUE, PLOFSPLY, INVIOICETYPE, ECOMM, RATE, APPLITAXRATE, REVERSECHARGE,custname", con.dupcon)
        ' The shared connection is opened only if it is closed, and it is left open when the
        ' method returns.
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        adp.Fill(dt)
        Return (dt)
    End Function

    ''' <summary>
    ''' Appends the fetched rows below the header row that btnSaletaxPrint_Click has already saved
    ''' into the workbook at Path. If fetchdata returns no rows, the file keeps only its header.
    ''' </summary>
    Sub printSaletaxxls_odbc(ByVal Path As String)
        Dim dt As New DataTable
        dt.Rows.Clear()
        dt = fetchdata()
        Dim path1 As String
        ' Takes the folder part of the path, so "C:\Reports\gst.xls" gives "C:\Reports". A path
        ' with no backslash makes LastIndexOf return -1, and Substring then throws.
        path1 = Path.Substring(0, Path.LastIndexOf("\"))
        ' Connects through the "Excel Files" DSN, with dbq pointing at the saved workbook and
        ' defaultdir set to its folder.
        Dim str As String = "Dsn=Excel Files;dbq=" + Path + ";defaultdir=" + path1 + ";driverid=1046;maxbuffersize=2048;pagetimeout=5"
        Dim con As New Odbc.OdbcConnection(str)
        Dim row2 As String
        Dim cmd As Odbc.OdbcCommand
        Dim repos As Integer = 0
        Dim dscount As Integer = 0
        Dim totalbank As Double = 0
        con.Open()
        Try
        ' Builds and runs one parameterised INSERT for each grouped row, and reads the invoice
        ' type from the combo box again on every pass.
        For i As Integer = 0 To dt.Rows.Count - 1

            ' app_per is written as a fixed literal. Reverse_Charge, Invoice_Type and
            ' ECommerce_GSTIN come from the fetched REVERSECHARGE, INVIOICETYPE and ECOMM values.
            If cmbinvty.Text = "B2B" Then
                row2 = "INSERT INTO [Sheet1$] (GSTIN_UIN_of_Receipient,Receiver_Name,Invoice_Number,Invoice_Date,Invoice_Value,Place_of_supply,Reverse_Charge,Invoice_Type,ECommerce_GSTIN,Rate,Taxable_Value,Cess_Amount,app_per) VALUES (?,?,?,?,?,?,?,?,?,?,?,?,'')"

            Else
                row2 = "INSERT INTO [Sheet1$] (Invoice_Number,Invoice_Date,Invoice_Value,Place_of_supply,Reverse_Charge,Invoice_Type,ECommerce_GSTIN,Rate,Taxable_Value,Cess_Amount,app_per) VALUES (?,?,?,?,?,?,?,?,?,?,'')"

            End If

            cmd = New Odbc.OdbcCommand(row2, con)
            ' ODBC parameters are positional, so the names given here are ignored. The order of
            ' the calls must match the order of the ? marks: 12 for B2B and 10 otherwise.
            If cmbinvty.Text = "B2B" Then
                ' These two parameters exist only in the B2B statement, and they fill its first
                ' two markers.
                cmd.Parameters.AddWithValue("GSTIN", dt.Rows(i)("GSTIN") & "")
                cmd.Parameters.AddWithValue("custname", dt.Rows(i)("custname") & "")
            End If
            ' Concatenating "" turns DBNull into an empty string and any other value into its
            ' string form, so every cell is sent as text. For example, a taxable value of 150.5 is
            ' sent as "150.5".
            cmd.Parameters.AddWithValue("invno", dt.Rows(i)("invno") & "")
            cmd.Parameters.AddWithValue("INVDATE", dt.Rows(i)("INVDATE") & "")
            cmd.Parameters.AddWithValue("invvalue", dt.Rows(i)("invvalue") & "")
            cmd.Parameters.AddWithValue("PLOFSPLY", dt.Rows(i)("PLOFSPLY") & "")
            cmd.Parameters.AddWithValue("REVERSECHARGE", dt.Rows(i)("REVERSECHARGE") & "")
            cmd.Parameters.AddWithValue("INVIOICETYPE", dt.Rows(i)("INVIOICETYPE") & "")
            cmd.Parameters.AddWithValue("ECOMM", dt.Rows(i)("ECOMM") & "")
            cmd.Parameters.AddWithValue("Rate", dt.Rows(i)("Rate") & "")
            cmd.Parameters.AddWithValue("taxable", dt.Rows(i)("taxable") & "")
            ' A null cess is written as an empty string.
            cmd.Parameters.AddWithValue("cess_new", dt.Rows(i)("cess_new") & "")
            repos = cmd.ExecuteNonQuery()
            cmd.Dispose()
        Next

        Finally
        ' The connection is closed and disposed even when an insert throws.
        If cmd IsNot Nothing Then cmd.Dispose()
        con.Close()
        con.Dispose()
        End Try
    End Sub

    Sub head()

    End Sub


End Class


''' <summary>
''' Crystal report class backed by the embedded resource "Universal.WeltazoDisItem.rpt".
''' </summary>
Public Class WeltazoDisItem
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    ''' <summary>
    ''' Returns only the file name of the report. The setter discards whatever is assigned to it.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "WeltazoDisItem.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    ''' <summary>
    ''' Always returns True, and the setter ignores any assigned value.
    ''' </summary>
    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    ''' <summary>
    ''' This namespace-qualified name must match the name of the embedded resource for the report to
    ''' be found. Assignments to it are ignored.
    ''' </summary>
    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.WeltazoDisItem.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    ''' <summary>
    ''' Section1 to Section5 return ReportDefinition.Sections at the zero-based indexes 0 to 4. If
    ''' the report has fewer sections, the higher indexes fail. The attributes hide these properties
    ''' from the property grid and from designer serialization.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(0)
        End Get
    End Property

    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(1)
        End Get
    End Property

    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property

    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property
    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property
End Class
