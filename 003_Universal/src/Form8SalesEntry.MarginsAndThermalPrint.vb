' Reads print settings from the companymaster rows whose status is 0, and prints thermal receipts
' through Crystal Reports. Each fetch function opens the connection from con.dupcon() when its
' state is Closed, reads every matching row, then closes the reader and the connection before
' returning. The two print subs fill one DataTable from the THERMALPRINT table and another from
' companymaster, and bind them as the report's first and second tables. They then work out a last
' page from the grid's row count at 20 rows per page and print one copy. printthermalgst_estimate
' also picks a report layout from the billing mode, the company type and whether any line has a
' discount.
Imports CrystalDecisions.Shared
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports System.IO.Ports
Imports OnBarcode.Barcode

Partial Public Class Form8SalesEntry
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns the last non-null value read, because each row overwrites the result. A null value
    ''' is skipped and leaves any earlier value in place. With no rows, or only nulls, it returns 0,
    ''' the default for Double. The other margin readers below follow the same pattern on their own
    ''' columns.
    ''' </summary>
    Function fetchleftmargin8b() As Double
        Dim fetchwidth As Double
        Dim comm As New SqlCommand("select leftmargin8b from companymaster where status=0", con.dupcon())
        Dim drd As SqlDataReader
        ' Open is called only when the state is Closed, so the connection is not opened twice.
        If con.dupcon().State = ConnectionState.Closed Then
            con.dupcon().Open()
        End If
        drd = comm.ExecuteReader()
        While drd.Read()
            If drd(0) Is DBNull.Value Then

            Else

                ' The database value is converted implicitly to Double on assignment.
                fetchwidth = drd(0)
            End If
        End While
        drd.Close()
        con.dupcon().Close()
        Return fetchwidth
    End Function
    Function fetchbottommargin8b() As Double
        Dim fetchwidth As Double
        Dim comm As New SqlCommand("select bottommargin8b from companymaster where status=0", con.dupcon())
        Dim drd As SqlDataReader
        If con.dupcon().State = ConnectionState.Closed Then
            con.dupcon().Open()
        End If
        drd = comm.ExecuteReader()
        While drd.Read()
            If drd(0) Is DBNull.Value Then

            Else

                fetchwidth = drd(0)
            End If
        End While
        drd.Close()
        con.dupcon().Close()
        Return fetchwidth
    End Function
    Function fetchrightmargin8b() As Double
        Dim fetchwidth As Double
        Dim comm As New SqlCommand("select rightmargin8b from companymaster where status=0", con.dupcon())
        Dim drd As SqlDataReader
        If con.dupcon().State = ConnectionState.Closed Then
            con.dupcon().Open()
        End If
        drd = comm.ExecuteReader()
        While drd.Read()
            If drd(0) Is DBNull.Value Then

            Else

                fetchwidth = drd(0)
            End If
        End While
        drd.Close()
        con.dupcon().Close()
        Return fetchwidth
    End Function

    ''' <summary>
    ''' Unlike the margin readers, a null width shows a message and stops. Exit Function then
    ''' returns 0, so callers get 0 when the width has not been set. fetchwidth8h, fetchwidthest and
    ''' fetchwidth8e behave the same way on their own columns.
    ''' </summary>
    Function fetchwidth8d() As Double
        Dim fetchwidth, dfetchwidth As Double
        Dim comm As New SqlCommand("select Print_size8d from companymaster where status=0", con.dupcon())
        Dim drd As SqlDataReader
        If con.dupcon().State = ConnectionState.Closed Then
            con.dupcon().Open()
        End If
        drd = comm.ExecuteReader()
        While drd.Read()
            If drd(0) Is DBNull.Value Then
                MsgBox("Please set the paper width to print", MsgBoxStyle.Information)
                ' The reader and the connection are closed here because Exit Function skips the
                ' closing lines after the loop.
                drd.Close()
                con.dupcon().Close()
                Exit Function
            Else

                fetchwidth = drd(0)
            End If
        End While
        drd.Close()
        con.dupcon().Close()
        ' With no rows the loop never runs, so 0 is returned without any message.
        dfetchwidth = fetchwidth
        Return dfetchwidth
    End Function
    Function fetchwidth8h() As Double
        Dim fetchwidth, dfetchwidth As Double
        Dim comm As New SqlCommand("select Print_sizeH from companymaster where status=0", con.dupcon())
        Dim drd As SqlDataReader
        If con.dupcon().State = ConnectionState.Closed Then
            con.dupcon().Open()
        End If
        drd = comm.ExecuteReader()
        While drd.Read()
            If drd(0) Is DBNull.Value Then
                MsgBox("Please set the paper width to print", MsgBoxStyle.Information)
                drd.Close()
                con.dupcon().Close()
                Exit Function
            Else

                fetchwidth = drd(0)
            End If
        End While
        drd.Close()
        con.dupcon().Close()
        dfetchwidth = fetchwidth
        Return dfetchwidth
    End Function

    Function fetchwidthest() As Double
        Dim fetchwidth, dfetchwidth As Double
        Dim comm As New SqlCommand("select Print_sizeest from companymaster where status=0", con.dupcon())
        Dim drd As SqlDataReader
        If con.dupcon().State = ConnectionState.Closed Then
            con.dupcon().Open()
        End If
        drd = comm.ExecuteReader()
        While drd.Read()
            If drd(0) Is DBNull.Value Then
                MsgBox("Please set the paper width to print", MsgBoxStyle.Information)
                drd.Close()
                con.dupcon().Close()
                Exit Function
            Else

                fetchwidth = drd(0)
            End If
        End While
        drd.Close()
        con.dupcon().Close()
        dfetchwidth = fetchwidth
        Return dfetchwidth
    End Function
    ''' <summary>
    ''' Unset values give 0 here, with no message, as in the other margin readers.
    ''' </summary>
    Function fetchtopmarginest() As Double
        Dim fetchwidth As Double
        Dim comm As New SqlCommand("select topmarginest from companymaster where status=0", con.dupcon())
        Dim drd As SqlDataReader
        If con.dupcon().State = ConnectionState.Closed Then
            con.dupcon().Open()
        End If
        drd = comm.ExecuteReader()
        While drd.Read()
            If drd(0) Is DBNull.Value Then

            Else

                fetchwidth = drd(0)
            End If
        End While
        drd.Close()
        con.dupcon().Close()
        Return fetchwidth
    End Function
    Function fetchleftmarginest() As Double
        Dim fetchwidth As Double
        Dim comm As New SqlCommand("select leftmarginest from companymaster where status=0", con.dupcon())
        Dim drd As SqlDataReader
        If con.dupcon().State = ConnectionState.Closed Then
            con.dupcon().Open()
        End If
        drd = comm.ExecuteReader()
        While drd.Read()
            If drd(0) Is DBNull.Value Then

            Else

                fetchwidth = drd(0)
            End If
        End While
        drd.Close()
        con.dupcon().Close()
        Return fetchwidth
    End Function
    Function fetchbottommarginest() As Double
        Dim fetchwidth As Double
        Dim comm As New SqlCommand("select bottommarginest from companymaster where status=0", con.dupcon())
        Dim drd As SqlDataReader
        If con.dupcon().State = ConnectionState.Closed Then
            con.dupcon().Open()
        End If
        drd = comm.ExecuteReader()
        While drd.Read()
            If drd(0) Is DBNull.Value Then

            Else

                fetchwidth = drd(0)
            End If
        End While
        drd.Close()
        con.dupcon().Close()
        Return fetchwidth
    End Function
    Function fetchrightmarginest() As Double
        Dim fetchwidth As Double
        Dim comm As New SqlCommand("select rightmarginest from companymaster where status=0", con.dupcon())
        Dim drd As SqlDataReader
        If con.dupcon().State = ConnectionState.Closed Then
            con.dupcon().Open()
        End If
        drd = comm.ExecuteReader()
        While drd.Read()
            If drd(0) Is DBNull.Value Then

            Else

                fetchwidth = drd(0)
            End If
        End While
        drd.Close()
        con.dupcon().Close()
        Return fetchwidth
    End Function

    Function fetchwidth8e() As Double
        Dim fetchwidth, dfetchwidth As Double
        Dim comm As New SqlCommand("select Print_size8e from companymaster where status=0", con.dupcon())
        Dim drd As SqlDataReader
        If con.dupcon().State = ConnectionState.Closed Then
            con.dupcon().Open()
        End If
        drd = comm.ExecuteReader()
        While drd.Read()
            If drd(0) Is DBNull.Value Then
                MsgBox("Please set the paper width to print", MsgBoxStyle.Information)
                drd.Close()
                con.dupcon().Close()
                Exit Function
            Else

                fetchwidth = drd(0)
            End If
        End While
        drd.Close()
        con.dupcon().Close()
        dfetchwidth = fetchwidth
        Return dfetchwidth
    End Function

    ''' <summary>
    ''' Prints the receipt with the smallprint layout. Its line data is grouped by item,
    ''' subcategory, rate, Mrp, bill and tax fields, with qty and total summed, so repeated entries
    ''' of the same item at the same rate print as one line.
    ''' </summary>
    Sub printthermal()
        Dim icnt, na As Integer
        Dim getval, sname As String
        Dim readnumber As Double
        Dim dcon As New connection
        Dim mem As New DataTable
        Dim comp As New DataTable
        Dim cmd As New SqlDataAdapter
        Dim cmd33 As New SqlDataAdapter
        Dim rptdoc As New ReportDocument
        Dim qur2 As String = "SELECT        item,subcategory, rate, Mrp, SUM(qty) AS qty, SUM(total) AS total, billdate, billno, billtotal,discount,totdiscount,CESS_NEW,CU_GST FROM            THERMALPRINT GROUP BY subcategory, rate, Mrp, billdate, billno, billtotal,discount,totdiscount,item,CESS_NEW,cu_gst"

        cmd = New SqlDataAdapter(qur2, dcon.dupcon())
        mem = New DataTable
        cmd.Fill(mem)

        Dim qur3 As String = "select * from companymaster"
        cmd33 = New SqlDataAdapter(qur3, dcon.dupcon())
        comp = New DataTable
        cmd33.Fill(comp)

        rptdoc = New smallprint
        ' The report's table 0 holds the grouped line items and table 1 holds the company rows, so
        ' the order of these two calls must match the layout.
        rptdoc.Database.Tables(0).SetDataSource(mem)
        rptdoc.Database.Tables(1).SetDataSource(comp)

        ' Sets the last page to print as the number of 20-row pages, rounded up. For 45 rows, 45 /
        ' 20 = 2.25, which does not parse as an integer. The text before the decimal separator,
        ' "2", plus 1 gives 3. For 40 rows the result is "2", which parses, so na = 2.
        readnumber = Val(dgviewitem.RowCount) / 20
        getval = Convert.ToString(readnumber)
        If Int32.TryParse(getval, readnumber) Then
            na = getval
        Else
            ' The current culture's separator is used because Convert.ToString formatted the
            ' number with that same culture.
            icnt = getval.IndexOf(Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
            sname = getval.Substring(0, icnt)
            na = CDbl(sname) + 1
        End If

        ' Prints one copy, not collated, from page 1 through page na.
        rptdoc.PrintToPrinter(1, False, 1, na)
        rptdoc.Close()
        rptdoc.Dispose()
    End Sub
    ''' <summary>
    ''' Prints the estimate receipt from every THERMALPRINT row in slno order. The Crystal layout is
    ''' chosen from company settings and from the discounts on the lines, and the company rows are
    ''' bound as the second table.
    ''' </summary>
    Sub printthermalgst_estimate()
        Dim totaldiscount As Double
        Dim billingmode, companyname, cmpaddress, type2, ty As String
        Dim dcon As New connection
        Dim mem As New DataTable
        Dim comp As New DataTable
        Dim cmd As New SqlDataAdapter
        Dim cmd33 As New SqlDataAdapter
        Dim rptdoc As New ReportDocument
        Dim qur2 As String = "select * from Thermalprint order by slno asc"

        cmd = New SqlDataAdapter(qur2, dcon.dupcon())
        mem = New DataTable
        cmd.Fill(mem)
        For x As Integer = 0 To mem.Rows.Count - 1
            totaldiscount = totaldiscount + (Val(mem.Rows(x).Item("Mrp") * mem.Rows(x).Item("qty")) - Val(mem.Rows(x).Item("qty") * mem.Rows(x).Item("rate")))
        Next
        Dim total_discount As Double = totaldiscount
        Dim qur3 As String = "select * from companymaster"
        cmd33 = New SqlDataAdapter(qur3, dcon.dupcon())
        comp = New DataTable
        cmd33.Fill(comp)

        Dim data As New DataTable
        data = op.selecttype(com.fetch_company)

        Dim val1 As Integer
        ' Column 9 of the company-type row decides between textile and non-textile layouts. Both
        ' "TEXTILE" and "TEXTILE_BARCODE" select the textile layouts.
        If data.Rows(0).Item(9) = "TEXTILE" Or data.Rows(0).Item(9) = "TEXTILE_BARCODE" Then
            val1 = 1
        Else
            val1 = 0
        End If

        Dim print_type As String
        print_type = "Without Discount"
        ' The discount scan runs only when SoftType is not "COMPUTER", so that mode always keeps
        ' the "Without Discount" layouts. Otherwise, one row with a non-null, non-zero discount is
        ' enough to switch the whole receipt to "With Discount".
        If SoftType <> "COMPUTER" Then
            For x As Integer = 0 To mem.Rows.Count - 1
                If IsDBNull(mem.Rows(x).Item("discount")) <> True Then
                    If mem.Rows(x).Item("discount") <> 0 And mem.Rows(x).Item("discount") <> Nothing Then
                        print_type = "With Discount"
                    End If
                End If
            Next
        End If
        Dim turnover As String
        turnover = data.Rows(0).Item("Turnover")
        ' billing_mode is compared below against "NORMAL", "COMPOUND" and "WITH MRP" to pick the
        ' layout.
        billingmode = data.Rows(0).Item("billing_mode")
        type2 = data.Rows(0).Item("cpmpo_type")
        ty = data.Rows(0).Item("form_8_short_print")

        Dim dt As New DataTable
        Dim dt2 As New DataTable
        dt = op.selecttype(com.fetch_company)
        ' Column 15 equal to "WITHCOMPANY" puts the company name on the receipt. Otherwise the
        ' name is a single space. The name is written into the report only by the two compound
        ' estimate layouts.
        If dt.Rows(0).Item(15) = "WITHCOMPANY" Then
            companyname = com.fetch_company()

            dt2 = com.fetchcompanydetails()

            cmpaddress = dt2.Rows(0).Item("Address") & vbCrLf & " " & dt2.Rows(0).Item("mobile") & " " & dt2.Rows(0).Item("email")
        Else
            companyname = " "
        End If

        ' Non-textile companies get layouts for NORMAL, COMPOUND or WITH MRP billing. Textile
        ' companies get a compound textile layout for COMPOUND and a normal layout for every other
        ' mode. Each choice then splits on print_type.
        If val1 = 0 Then
            If billingmode = "NORMAL" Then
                If print_type = "Without Discount" Then
                    rptdoc = New ter_nor_withoutdis2
                ElseIf print_type = "With Discount" Then
                    rptdoc = New ter_nor_withdis
                End If
            ElseIf billingmode = "COMPOUND" Then
                If print_type = "Without Discount" Then
                    rptdoc = New ter_com_withoutdis_estimate
                    Dim txtcmname As CrystalDecisions.CrystalReports.Engine.TextObject
                    ' Both compound estimate layouts must have a text object named Text11 in
                    ' section index 1, because the company name is written there by name.
                    txtcmname = rptdoc.ReportDefinition.Sections(1).ReportObjects("Text11")
                    txtcmname.Text = companyname
                ElseIf print_type = "With Discount" Then
                    rptdoc = New ter_com_withdis_estimate
                    Dim txtcmname As CrystalDecisions.CrystalReports.Engine.TextObject
                    txtcmname = rptdoc.ReportDefinition.Sections(1).ReportObjects("Text11")
                    txtcmname.Text = companyname
                End If
            ElseIf billingmode = "WITH MRP" Then
                If print_type = "Without Discount" Then
                    rptdoc = New ter_mrp_withoutdis
                ElseIf print_type = "With Discount" Then
                    rptdoc = New ter_mrp_withdis
                End If
            End If
        Else
            If billingmode = "COMPOUND" Then
                If print_type = "Without Discount" Then
                    rptdoc = New ter_com_withoutdis_texti
                ElseIf print_type = "With Discount" Then
                    rptdoc = New ter_com_withdis_texti

                End If

            Else
                If print_type = "Without Discount" Then
                    rptdoc = New ter_nor_withoutdis_texti
                ElseIf print_type = "With Discount" Then
                    rptdoc = New ter_nor_withdis
                End If
            End If
        End If


        ' Line items go to table 0 and company rows to table 1, the same order as in printthermal.
        rptdoc.Database.Tables(0).SetDataSource(mem)
        rptdoc.Database.Tables(1).SetDataSource(comp)
        Dim formsht_print As Integer = fetchnoofitems()
        If formsht_print < 0 Or formsht_print = 0 Or formsht_print = "-1" Then
            formsht_print = rptdoc.Rows.Count
        End If

        Dim total1 As Double = 0
        Dim j As Integer = 0
        Dim getval, sname As String
        Dim readnumber As Double
        Dim icnt, na As Integer

        ' Uses the same rounded-up page count as printthermal. For example, 21 grid rows give
        ' 1.05, which becomes page 2.
        readnumber = Val(dgviewitem.RowCount) / 20
        getval = Convert.ToString(readnumber)
        If Int32.TryParse(getval, readnumber) Then
            na = getval
        Else
            icnt = getval.IndexOf(Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
            sname = getval.Substring(0, icnt)
            na = CDbl(sname) + 1
        End If

        ' Sends one uncollated copy of pages 1 through na, then releases the report.
        rptdoc.PrintToPrinter(1, False, 1, na)
        rptdoc.Close()
        rptdoc.Dispose()

    End Sub
End Class
