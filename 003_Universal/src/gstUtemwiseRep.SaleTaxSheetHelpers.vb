' Exports a GST sales summary and fills its report table. title opens an existing Excel workbook,
' adds a three-row summary block and a header row to its first sheet, then saves and quits Excel.
' GetDateTime takes the current time from the Date header of a web response rather than from the
' local clock. cyvolinexcel empties GSTCYVOLINRPT and inserts one row for each dgv1 grid row that
' has a company value. It opens con.dupcon only when it is closed and closes it after each
' command.
Imports System.Data.SqlClient

Partial Public Class gstUtemwiseRep
    Inherits System.Windows.Forms.Form

    Public Sub title(ByVal path As String)

        Dim strFile As String
        Dim missing As Object = System.Reflection.Missing.Value
        Dim oExcel As Microsoft.Office.Interop.Excel.Application

        'Open Template
        strFile = path
        oExcel = New Microsoft.Office.Interop.Excel.Application
        ' Excel stays visible while the cells are written, until Quit below ends the process
        ' started above.
        oExcel.Visible = True
        Dim oBooks As Microsoft.Office.Interop.Excel.Workbook = oExcel.Workbooks.Open(strFile _
                                         , Type.Missing, Type.Missing, Type.Missing _
                                         , Type.Missing, Type.Missing, Type.Missing, _
                                           Type.Missing, Type.Missing, Type.Missing, Type.Missing, Type.Missing, _
                                                                  Type.Missing, Type.Missing, Type.Missing)
        Dim sheet As Microsoft.Office.Interop.Excel.Worksheet = DirectCast(oBooks.Sheets(1), Microsoft.Office.Interop.Excel.Worksheet)

        ' Each insert shifts the sheet down, so the template's first row ends up at row 4, where
        ' the header labels below overwrite the columns they set.
        sheet.Rows(1).Insert()
        sheet.Rows(2).Insert()
        sheet.Rows(3).Insert()



        ' fetch_totinv must bind @sdate and @edate. The query selects distinct customer names from
        ' active (status 0) headers and details, and the result goes into cell (3,1).
        totinv = fetch_totinv("SELECT  distinct(h.custname) FROM SALESDETAILS AS d INNER JOIN SALESMASTER AS h ON h.invoiceNo = d.invoiceNo WHERE (d.status = 0) and h.status=0 and h.billdate between @sdate and @edate")
        ' Any text other than exactly "B2B" gets the B2CL label here and the B2CL column layout
        ' below.
        If cmbinvty.Text = "B2B" Then
            sheet.Cells(1, 1).value = "Summary For B2B(4)"
        Else
            sheet.Cells(1, 1).value = "Summary For B2CL(5)"
        End If

        sheet.Cells(2, 1).value = "No.of Recipients"
        sheet.Cells(3, 1).value = totinv

        ' The same joins and filters, but distinct invoice numbers. The result goes under "No. of
        ' Invoices".
        totinv = fetch_totinv("SELECT  distinct(h.invoiceNo) FROM SALESDETAILS AS d INNER JOIN SALESMASTER AS h ON h.invoiceNo = d.invoiceNo WHERE (d.status = 0) and h.status=0 and h.billdate between @sdate and @edate")


        sheet.Cells(2, 4).value = "No. of Invoices"
        sheet.Cells(3, 4).value = totinv

        sheet.Cells(2, 6).value = "Total Invoice Value"
        ' granttot1 is the bills' grand total that the last search put on the totals row.
        sheet.Cells(3, 6).value = granttot1

        ' The B2B header has 13 columns, starting with recipient GSTIN and name. The other layout
        ' has the same 11 columns without those two, so it starts at the invoice number.
        If cmbinvty.Text = "B2B" Then
            sheet.Cells(4, 1).value = "GSTIN/UIN of Recipient"
            sheet.Cells(4, 2).value = "Receiver Name"
            sheet.Cells(4, 3).value = "Invoice Number"
            sheet.Cells(4, 4).value = "Invoice date"
            sheet.Cells(4, 5).value = "Invoice Value"
            sheet.Cells(4, 6).value = "Place Of Supply"
            sheet.Cells(4, 7).value = "Reverse Charge"
            sheet.Cells(4, 8).value = "Invoice Type"
            sheet.Cells(4, 9).value = "E-Commerce GSTIN"
            sheet.Cells(4, 10).value = "Rate"
            sheet.Cells(4, 11).value = "Applicable % of Tax Rate"
            sheet.Cells(4, 12).value = "Taxable Value"
            sheet.Cells(4, 13).value = "Cess Amount"
        Else
            sheet.Cells(4, 1).value = "Invoice Number"
            sheet.Cells(4, 2).value = "Invoice date"
            sheet.Cells(4, 3).value = "Invoice Value"
            sheet.Cells(4, 4).value = "Place Of Supply"
            sheet.Cells(4, 5).value = "Reverse Charge"
            sheet.Cells(4, 6).value = "Invoice Type"
            sheet.Cells(4, 7).value = "E-Commerce GSTIN"
            sheet.Cells(4, 8).value = "Rate"
            sheet.Cells(4, 9).value = "Applicable % of Tax Rate"
            sheet.Cells(4, 10).value = "Taxable Value"
            sheet.Cells(4, 11).value = "Cess Amount"
        End If

        ' Save writes back to the path that was opened. Close and Quit must follow, or the Excel
        ' instance stays running.
        oBooks.Save()

        oBooks.Close()

        oExcel.Quit()




    End Sub
    Public Shared Function GetDateTime() As DateTime
        Try
            ' This value is returned when the status is not OK.
            Dim Date_Time As DateTime = DateTime.MinValue
            Dim request As System.Net.HttpWebRequest = System.Net.HttpWebRequest.Create("http://www.microsoft.com")
            request.Method = "GET"
            request.Accept = "text/html, application/xhtml+xml, */*"
            request.UserAgent = "Mozilla/5.0 (compatible; MSIE 10.0; Windows NT 6.1; Trident/6.0)"
            request.ContentType = "application/x-www-form-urlencoded"
            ' Caching is turned off so that the Date header comes from a fresh server response and
            ' not from a stored copy.
            request.CachePolicy = New System.Net.Cache.RequestCachePolicy(System.Net.Cache.RequestCacheLevel.NoCacheNoStore)
            Using response As System.Net.HttpWebResponse = request.GetResponse()
            If response.StatusCode = System.Net.HttpStatusCode.OK Then
                Dim todaysDates As String = response.Headers("date")
                ' The header uses the RFC 1123 GMT form. With AssumeUniversal and no
                ' AdjustToUniversal, the parsed time is converted to the local time zone.
                Date_Time = DateTime.ParseExact(todaysDates, "ddd, dd MMM yyyy HH:mm:ss 'GMT'", System.Globalization.CultureInfo.InvariantCulture.DateTimeFormat, Globalization.DateTimeStyles.AssumeUniversal)
            End If
            End Using
            Return Date_Time
        Catch ex As Exception
            ' After the message, the function falls through and returns the default DateTime.
            ' Callers therefore see the same value as for a non-OK status.
            MsgBox("No Internet Connection")
        End Try

    End Function
    Public Sub cyvolinexcel()


        ' Truncating first means the table holds only the rows written by this run.
        Dim CLICard As New SqlCommand("TRUNCATE TABLE GSTCYVOLINRPT", con.dupcon)


        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        CLICard.ExecuteNonQuery()
        con.dupcon.Close()


        Dim invtype As String
        Dim L As Integer = 0
        Dim tamt As Integer = 0
        Dim cgstcess As Double = 0.0
        With dgv1
            For o As Integer = 0 To .Rows.Count - 1
                ' In VB, a Nothing cell compares equal to "", so rows whose company cell is empty
                ' or null are skipped.
                If .Rows(o).Cells("colcompany").Value <> "" Then


                    Dim custid As String = .Rows(o).Cells("colcusto").Value
                    Dim custname As String
                    ' Apostrophes are stripped from the customer name before it is stored.
                    If custid <> "" Then
                        custname = custid.Replace("'", "")
                    Else : custname = ""
                    End If
                    ' invtype is declared outside the loop. When coldate is Nothing, the previous
                    ' row's value is reused.
                    If .Rows(o).Cells("coldate").Value Is Nothing = False Then

                        invtype = .Rows(o).Cells("coldate").Value
                    End If
                    Dim GSTIN As String
                    Dim INVNO As String
                    Dim INVVALUE As Double
                    Dim PLOFSPLY As String
                    Dim cname As String
                    ' These locals are declared inside the loop without initialisers. VB keeps
                    ' their values between iterations, so a row with an empty invoice cell inserts
                    ' the previous row's GSTIN, number, state, name and value, or Nothing and 0 on
                    ' the first row.
                    If .Rows(o).Cells("colinvoice").Value & "" <> "" Then
                        GSTIN = .Rows(o).Cells("colgst1").Value
                        INVNO = .Rows(o).Cells("colinvoice").Value
                        PLOFSPLY = .Rows(o).Cells("colstate1").Value
                        cname = custname
                        INVVALUE = .Rows(o).Cells("colnet").Value
                    End If


                    ' One parameterised INSERT is built per grid row. Apart from cess_new, every
                    ' value is sent as VarChar, so numbers such as INVVALUE arrive as text.
                    Dim CLICard1 As New SqlCommand("INSERT INTO GSTCYVOLINRPT (GSTIN, INVNO, INVDATE, INVVALUE, PLOFSPLY, INVIOICETYPE, ECOMM, RATE, APPLITAXRATE, TAXABLEVAL, REVERSECHARGE,custname,cess_new)VALUES(@GSTIN, @INVNO, @INVDATE, @INVVALUE, @PLOFSPLY, @INVIOICETYPE, @ECOMM, @RATE, @APPLITAXRATE, @TAXABLEVAL, @REVERSECHARGE,@custname,@cess_new)", con.dupcon)

                    CLICard1.Parameters.Add("@GSTIN", SqlDbType.VarChar, 250).Value = GSTIN
                    CLICard1.Parameters.Add("@custname", SqlDbType.VarChar, 1000).Value = cname
                    CLICard1.Parameters.Add("@INVNO", SqlDbType.VarChar, 250).Value = INVNO
                    CLICard1.Parameters.Add("@INVDATE", SqlDbType.VarChar, 250).Value = invtype
                    CLICard1.Parameters.Add("@INVVALUE", SqlDbType.VarChar, 250).Value = INVVALUE
                    CLICard1.Parameters.Add("@PLOFSPLY", SqlDbType.VarChar, 250).Value = PLOFSPLY
                    CLICard1.Parameters.Add("@INVIOICETYPE", SqlDbType.VarChar, 250).Value = "Regular"
                    CLICard1.Parameters.Add("@APPLITAXRATE", SqlDbType.VarChar, 250).Value = ""
                    CLICard1.Parameters.Add("@TAXABLEVAL", SqlDbType.VarChar, 250).Value = .Rows(o).Cells("coltaxable").Value
                    CLICard1.Parameters.Add("@REVERSECHARGE", SqlDbType.VarChar, 250).Value = "N"
                    CLICard1.Parameters.Add("@ECOMM", SqlDbType.VarChar, 250).Value = ""
                    ' The rate is CGST plus SGST, e.g. 9 + 9 = 18, or the IGST rate of an
                    ' inter-state line. Val turns an empty or non-numeric cell into 0.
                    CLICard1.Parameters.Add("@RATE", SqlDbType.VarChar, 250).Value = Val(.Rows(o).Cells("colcgst2").Value) + Val(.Rows(o).Cells("colSGST2").Value) + Val(.Rows(o).Cells("coligst1").Value)
                    ' Cess is the only value sent as Money. It is taken straight from colitemcess,
                    ' without the Val conversion used for the rate.
                    CLICard1.Parameters.Add("@cess_new", SqlDbType.Money, 8).Value = .Rows(o).Cells("colitemcess").Value

                    ' The connection is opened and closed around each row's insert, so it ends
                    ' each iteration closed.
                    If con.dupcon.State = ConnectionState.Closed Then
                        con.dupcon.Open()
                    End If
                    CLICard1.ExecuteNonQuery()
                    con.dupcon.Close()

                End If


            Next
        End With

    End Sub
End Class
