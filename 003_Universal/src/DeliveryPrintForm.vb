''' <summary>
''' Loads one stock transfer and shows it as a delivery challan in the report viewer when the form
''' opens. The transfer id comes from the shared StockTransfer.search value, trimmed and
''' upper-cased. Four queries on one connection fill the company, terms, transfer detail and
''' transfer master tables, and each is then bound to the DeliveryChallan table of the same name.
''' </summary>
Public Class DeliveryPrintForm
    Dim con As New connection
    ''' <summary>
    ''' Holds the transfer's detail lines from Stocktransferdetails.
    ''' </summary>
    Dim dt1 As New DataTable
    ''' <summary>
    ''' Holds the transfer's master row from StockTransferMaster.
    ''' </summary>
    Dim dt As New DataTable
    Dim dtTerms As New DataTable
    ''' <summary>
    ''' Holds the companymaster rows used for the report heading data.
    ''' </summary>
    Dim ds1 As New DataTable
    Dim st As New Transferclass
    Private Sub DeliveryPrintForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Emptied first so that running the load again does not append to rows already in the
        ' tables.
        dt1.Rows.Clear()
        dt.Rows.Clear()
        dtTerms.Rows.Clear()
        ds1.Rows.Clear()
        Dim da1, da2, da3 As SqlClient.SqlDataAdapter
        Dim rptDoc As CrystalDecisions.CrystalReports.Engine.ReportDocument
        Dim trans As New StockTransfer
        rptDoc = New CrystalDecisions.CrystalReports.Engine.ReportDocument
        da1 = New SqlClient.SqlDataAdapter("SELECT  * from companymaster      ", con.dupcon)
        If con.dupcon.State = ConnectionState.Closed Then
            ' Once the connection is open, each Fill leaves it open, so it stays open across all
            ' four queries until the Close at the end.
            con.dupcon.Open()
        End If
        da1.Fill(ds1)

        da3 = New SqlClient.SqlDataAdapter("SELECT  * from terms      ", con.dupcon)
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        da3.Fill(dtTerms)

        da2 = New SqlClient.SqlDataAdapter("select company, item, bcode, qty, rack,subcategory,taxper,itemcode,LINESLNO,cgstper AS CGSTPER ,CGST, sgstper as SGSTPER,SGST, HSN, RATE, TAXABLE, TOTAL  from Stocktransferdetails where id=@id and status=0", con.dupcon)
        ' Detail rows are matched on the trimmed, upper-cased id and status 0; an id with no match
        ' leaves the table empty.
        da2.SelectCommand.Parameters.Add("@id", SqlDbType.VarChar, 500).Value = Universal.StockTransfer.search.ToUpper.Trim
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        da2.Fill(dt1)

        Dim da As New SqlClient.SqlDataAdapter("select purpose,trans_date,TONAME, ADDRESS, VEHICLENO, TRANSPORTER, TOTCGST, TOTSGST, TOTTAXABLE, TOTGST, TOTVAL  from StockTransferMaster where id=@id and status=0 and state=@state", con.dupcon)
        da.SelectCommand.Parameters.Add("@id", SqlDbType.VarChar, 500).Value = Universal.StockTransfer.search.ToUpper.Trim
        ' The master query also requires state 'T', unlike the detail query, so a transfer in
        ' another state yields detail rows but no master row.
        da.SelectCommand.Parameters.Add("@state", SqlDbType.VarChar, 500).Value = "T"
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        da.Fill(dt)
        rptDoc = New DeliveryChallan
        ' These names must match the tables inside the report, because the lookup is by name.
        rptDoc.Database.Tables("COMPANYMASTER").SetDataSource(ds1)
        rptDoc.Database.Tables("Terms").SetDataSource(dtTerms)
        rptDoc.Database.Tables("STOCKTRANSFERMASTER").SetDataSource(dt)
        rptDoc.Database.Tables("STOCKTRANSFERDETAILS").SetDataSource(dt1)

        CrystalReportViewer1.ReportSource = rptDoc
        con.dupcon.Close()
    End Sub
    ''' <summary>
    ''' Gives every table logon entry in the viewer the same connection details.
    ''' </summary>
    Private Sub SetDBLogOnForReport(ByVal myConnectionInfo As CrystalDecisions.Shared.ConnectionInfo)
        Dim myTableLogOnInfos As CrystalDecisions.Shared.TableLogOnInfos = _
        CrystalReportViewer1.LogOnInfo
        For Each myTableLogOnInfo As CrystalDecisions.Shared.TableLogOnInfo _
        In myTableLogOnInfos
            myTableLogOnInfo.ConnectionInfo = myConnectionInfo
        Next
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs)

    End Sub
End Class
