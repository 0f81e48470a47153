Imports System.Data.SqlClient

''' <summary>
''' The GST return view that the bill-wise GST report opens (gstBilltaxrepo: GSTR1 with FLAG
''' "GSTR1", HSN TAX otherwise). GSTR1 lists the sales bills of the dates, one row for each bill
''' and tax rate: the recipient's GSTIN (B2B, or B2C without one), the place of supply, the
''' taxable value and IGST, or CGST and SGST within the company's state. The HSN view sums the
''' lines by HSN code and rate. Both export to Excel.
''' </summary>
Public Class HSNInvoiceTaxReprt
    Inherits System.Windows.Forms.Form

    Public FLAG As String
    Dim con As New connection
    Friend WithEvents dtfrom As New DateTimePicker With {.Name = "dtfrom", .Location = New Point(60, 10), .Width = 120, .Format = DateTimePickerFormat.Short}
    Friend WithEvents dtTo As New DateTimePicker With {.Name = "dtTo", .Location = New Point(230, 10), .Width = 120, .Format = DateTimePickerFormat.Short}
    Friend WithEvents btnSearch As New Button With {.Name = "btnSearch", .Location = New Point(370, 8), .Text = "&Search"}
    Friend WithEvents btnExport As New Button With {.Name = "btnExport", .Location = New Point(450, 8), .Text = "&Ex_Print"}
    Friend WithEvents dgv As New DataGridView With {.Name = "dgv", .Location = New Point(10, 40), .Size = New Size(960, 500), .ReadOnly = True, .AllowUserToAddRows = False, .Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right Or AnchorStyles.Bottom}
    Friend WithEvents SaveFileDialog1 As New SaveFileDialog With {.Filter = "(Excel)|*.xls|All files (*.*)|*.*"}

    Public Sub New()
        ClientSize = New Size(980, 550)
        Controls.AddRange(New Control() {New Label With {.Text = "From :", .Location = New Point(10, 14), .AutoSize = True}, dtfrom, _
                          New Label With {.Text = "To :", .Location = New Point(195, 14), .AutoSize = True}, dtTo, btnSearch, btnExport, dgv})
    End Sub

    Private Sub HSNInvoiceTaxReprt_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Text = IIf(FLAG = "GSTR1", "GSTR1 - Outward supplies", "HSN wise summary")
        dtfrom.Value = New Date(Today.Year, Today.Month, 1)
        dtTo.Value = Today
        btnSearch_Click(sender, e)
    End Sub

    ''' <summary>
    ''' The bill-wise report keeps one instance (its field H1) and shows it again on each click, so
    ''' closing hides it.
    ''' </summary>
    Private Sub HSNInvoiceTaxReprt_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Hide()
        End If
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Dim state As String = UCase(fetchcompanystate())
        Dim da As New SqlDataAdapter("SELECT h.cu_gst, h.custname, h.invoiceNo, h.BillDate, h.GrantTotal, h.cu_st_code, h.cu_state, i.hsncode, d.taxPercent, " & _
            "SUM(d.Qty) AS qty, SUM(d.total) AS total, SUM(d.TaxableVal) AS taxable, SUM(d.taxamt) AS taxamt, SUM(d.CGSTamt) AS cgst, SUM(d.SGSTamt) AS sgst " & _
            "FROM SALESDETAILS AS d INNER JOIN SALESMASTER AS h ON h.invoiceNo = d.invoiceNo LEFT JOIN ITEMMASTER AS i ON i.ItemCode = d.ItemCode AND i.status = 0 " & _
            "WHERE h.status = 0 AND d.status = 0 AND h.BillDate BETWEEN @sdate AND @edate " & _
            "GROUP BY h.cu_gst, h.custname, h.invoiceNo, h.BillDate, h.GrantTotal, h.cu_st_code, h.cu_state, i.hsncode, d.taxPercent ORDER BY " & IIf(FLAG = "GSTR1", "h.BillDate, h.invoiceNo", "i.hsncode") & ", d.taxPercent", con.dupcon)
        da.SelectCommand.Parameters.Add("@sdate", SqlDbType.DateTime).Value = dtfrom.Value.Date
        da.SelectCommand.Parameters.Add("@edate", SqlDbType.DateTime).Value = dtTo.Value.Date
        Dim lines As New DataTable
        da.Fill(lines)
        Dim dt As New DataTable
        If FLAG = "GSTR1" Then
            For Each c In {"GSTIN_UIN_of_Recipient", "Receiver_Name", "Invoice_Number", "Invoice_Date", "Invoice_Value", "Place_Of_Supply", "Type", "Rate", "Taxable_Value", "IGST", "CGST", "SGST"}
                dt.Columns.Add(c)
            Next
        Else
            For Each c In {"HSN", "Total_Quantity", "Total_Value", "Rate", "Taxable_Value", "IGST", "CGST", "SGST"}
                dt.Columns.Add(c)
            Next
        End If
        ' One row per bill and rate (GSTR1) or per HSN code and rate, the taxes of a bill of the
        ' company's own state as CGST and SGST, of another state as IGST.
        Dim rows As New Dictionary(Of String, DataRow)
        For Each r As DataRow In lines.Rows
            Dim key() As Object
            If FLAG = "GSTR1" Then
                key = {r("cu_gst") & "", r("custname"), r("invoiceNo"), CDate(r("BillDate")).ToString("dd-MM-yyyy"), Format(Val(r("GrantTotal") & ""), "0.00"), _
                       r("cu_st_code") & "-" & r("cu_state"), IIf(Trim(r("cu_gst") & "") = "", "B2C", "B2B"), Val(r("taxPercent") & "")}
            Else
                key = {r("hsncode") & "", 0, 0, Val(r("taxPercent") & "")}
            End If
            Dim id As String = IIf(FLAG = "GSTR1", r("invoiceNo"), r("hsncode")) & "|" & Val(r("taxPercent") & "")
            If Not rows.ContainsKey(id) Then rows(id) = dt.Rows.Add(key.Concat({0, 0, 0, 0}).ToArray)
            Dim row As DataRow = rows(id)
            Dim n As Integer = key.Length
            If FLAG <> "GSTR1" Then
                row(1) = Val(row(1)) + Val(r("qty") & "")
                row(2) = Val(row(2)) + Val(r("total") & "")
            End If
            row(n) = Val(row(n)) + Val(r("taxable") & "")
            If UCase(r("cu_state") & "") = state Then
                row(n + 2) = Val(row(n + 2)) + Val(r("cgst") & "")
                row(n + 3) = Val(row(n + 3)) + Val(r("sgst") & "")
            Else
                row(n + 1) = Val(row(n + 1)) + Val(r("taxamt") & "")
            End If
        Next
        dgv.DataSource = dt
    End Sub

    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then export(SaveFileDialog1.FileName.Trim)
    End Sub

    ''' <summary>
    ''' Writes the rows shown, under their column names, to the Excel file at path.
    ''' </summary>
    Public Sub export(ByVal path As String)
        Dim dt As DataTable = dgv.DataSource
        If dt Is Nothing OrElse dt.Rows.Count = 0 Then
            MsgBox("There is no record to print", MsgBoxStyle.Information)
            Exit Sub
        End If
        Dim xla As New Microsoft.Office.Interop.Excel.Application
        Dim xlw As Microsoft.Office.Interop.Excel.Workbook = xla.Workbooks.Add(System.Reflection.Missing.Value)
        Try
        Dim xls As Microsoft.Office.Interop.Excel.Worksheet = xlw.Sheets("sheet1")
        For c As Integer = 0 To dt.Columns.Count - 1
            xls.Cells(1, c + 1) = dt.Columns(c).ColumnName
            For r As Integer = 0 To dt.Rows.Count - 1
                xls.Cells(r + 2, c + 1) = dt.Rows(r)(c)
            Next
        Next
        xls.Columns.AutoFit()
        xls.SaveAs(path, If(path.EndsWith(".xls", StringComparison.OrdinalIgnoreCase), Microsoft.Office.Interop.Excel.XlFileFormat.xlExcel8, System.Reflection.Missing.Value))
        Finally
        xlw.Close(False)
        xla.Quit()
        End Try
        MsgBox("You can find the file " & path, MsgBoxStyle.Information)
    End Sub
End Class
