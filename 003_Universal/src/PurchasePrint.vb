' Loads one purchase, pre-sale or sale bill from the database and shows it in a Crystal Reports
' viewer when the form opens. TrnType chooses the master and detail table pair and the report
' class. The document number comes from INVNO when it is set, otherwise from an open entry form's
' label or from salePno. A joined master/detail query and a company query each fill a DataTable,
' and both tables are bound to the report by name. Callers must set TrnType and the number fields
' before the form loads.
Imports CrystalDecisions.CrystalReports.Engine

Public Class PurchasePrint

    Public TrnType As String
    Public INVNO As String
    Public salePno As String
    Dim con As connection = New connection
    Dim rptdoc As New ReportDocument
    Private Sub PurchasePrint_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim mps As New MangoPurchase
        Dim ms As New MangoSales
        Dim con As connection = New connection
        Dim rptdoc As New ReportDocument
        Dim dt As DataTable = New DataTable
        Dim ds As DataTable = New DataTable
        Dim pno As String
        Dim sqlquery As String = ""
        ' Only "PUR" and "PRESALES" are matched exactly; any other value, including Nothing, takes
        ' the sales branch.
        If TrnType = "PUR" Then
            ' A non-empty INVNO wins. An unset INVNO compares equal to "" in VB, so it falls back
            ' to the purchase form's label.
            If INVNO <> "" Then
                pno = INVNO
            Else
                pno = MangoPurchase.lblPurchaseno.Text
            End If

            sqlquery = "SELECT        a.PNO, a.PARTY, a.PARTYADDRESS, a.PHONE, a.MT1, a.MT1V, a.MT2, a.MT2V, a.MT3, a.MT3V, a.MT4, a.MT4V, a.MT5,a.mt5v,a.mt6, a.MT6V, a.MT7, a.MT7V, a.NETVAL, a.DIS,  A.EXP, A.TOTAL, A.OLDBAL, A.CASHPAID, A.TOTBAL, A.PDATE, A.totqty,a.remarks, D.SLNO, D.PARTICULARS, D.GRADE, D.QTY, D.RATE, D.AMT,A.PMODE FROM PURCHASEMASTERMANGO AS a INNER JOIN  MANGO_PURCHASEDETAILS AS d ON a.PNO = d.PNO WHERE  (a.PNO = @pno) ORDER BY A.PNO"
        ElseIf TrnType = "PRESALES" Then
            If INVNO <> "" Then
                pno = INVNO
            Else
                pno = PreMangoSales.lblPurchaseno.Text
            End If


            sqlquery = "SELECT        a.PNO, a.PARTY, a.PARTYADDRESS, a.PHONE, a.MT1, a.MT1V, a.MT2, a.MT2V, a.MT3, a.MT3V, a.MT4, a.MT4V, a.MT5,a.mt5v,a.mt6, a.MT6V, a.MT7, a.MT7V, a.NETVAL, a.DIS,  A.EXP, A.TOTAL, A.OLDBAL, A.CASHPAID, A.TOTBAL, A.PDATE, A.totqty,a.remarks,a.vehicleno,a.plgs, D.SLNO, D.PARTICULARS, D.GRADE, D.QTY, D.RATE, D.AMT,D.UNIT,D.CONTAINER,A.PMODE,d.pcs FROM PRESALESMASTERMANGO AS a INNER JOIN  PREMANGO_SALESDETAILS AS d ON a.PNO = d.PNO WHERE  (a.PNO = @pno)"


        Else
            If INVNO <> "" Then
                pno = INVNO

                ' When printing by INVNO the detail rows are sorted by slno; the salePno path
                ' below leaves their order to the server.
                sqlquery = "SELECT        a.PNO, a.PARTY, a.PARTYADDRESS, a.PHONE, a.MT1, a.MT1V, a.MT2, a.MT2V, a.MT3, a.MT3V, a.MT4, a.MT4V, a.MT5,a.mt5v,a.mt6, a.MT6V, a.MT7, a.MT7V, a.NETVAL, a.DIS,  A.EXP, A.TOTAL, A.OLDBAL, A.CASHPAID, A.TOTBAL, A.PDATE, A.totqty,a.remarks,a.vehicleno,a.plgs, D.SLNO, D.PARTICULARS, D.GRADE, D.QTY, D.RATE, D.AMT,D.UNIT,D.CONTAINER,A.PMODE,d.pcs FROM SALESMASTERMANGO AS a INNER JOIN  MANGO_SALESDETAILS AS d ON a.PNO = d.PNO WHERE  (a.PNO = @pno) order by slno"


            Else
                pno = salePno
                sqlquery = "SELECT        a.PNO, a.PARTY, a.PARTYADDRESS, a.PHONE, a.MT1, a.MT1V, a.MT2, a.MT2V, a.MT3, a.MT3V, a.MT4, a.MT4V, a.MT5,a.mt5v,a.mt6, a.MT6V, a.MT7, a.MT7V, a.NETVAL, a.DIS,  A.EXP, A.TOTAL, A.OLDBAL, A.CASHPAID, A.TOTBAL, A.PDATE, A.totqty,a.remarks,a.vehicleno,a.plgs, D.SLNO, D.PARTICULARS, D.GRADE, D.QTY, D.RATE, D.AMT,D.UNIT,D.CONTAINER,A.PMODE,d.pcs FROM SALESMASTERMANGO AS a INNER JOIN  MANGO_SALESDETAILS AS d ON a.PNO = d.PNO WHERE  (a.PNO = @pno)"
            End If

        End If

        Dim dat As New SqlClient.SqlDataAdapter(sqlquery, con.dupcon)
        ' The number is bound as a VarChar parameter rather than joined into the SQL text.
        dat.SelectCommand.Parameters.Add("@pno", SqlDbType.VarChar, 500).Value = pno

        ' The connection is opened here only if closed, so it stays open through both fills and is
        ' closed once after the company query.
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        dat.Fill(dt)

        Dim datcompA As New SqlClient.SqlDataAdapter("SELECT  * from companymaster      ", con.dupcon)
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        datcompA.Fill(ds)
        con.dupcon.Close()
        ' Repeats the TrnType test from above so that the report layout matches the columns the
        ' query selected.
        If TrnType = "PUR" Then
            rptdoc = New MangoPurchaseA5
        ElseIf TrnType = "PRESALES" Then
            rptdoc = New PRESALESREPORT
        Else
            rptdoc = New SALESBILLMANGO
        End If
        ' Each of the three report classes must expose tables named "purchasebill" and
        ' "companymaster", or these lookups fail.
        rptdoc.Database.Tables("purchasebill").SetDataSource(dt)
        rptdoc.Database.Tables("companymaster").SetDataSource(ds)
        CrystalReportViewer1.ReportSource = rptdoc
    End Sub
    ''' <summary>
    ''' Copies one connection info onto every table logon entry of the viewer, so all report tables
    ''' share the same server login.
    ''' </summary>
    Private Sub SetDBLogOnForReport(ByVal myConnectionInfo As CrystalDecisions.[Shared].ConnectionInfo)

        ' Set the connection information for each CrystalReportViewer 
        ' using the Logoninfo property.

        ' Assign the connection information for the report.
        For Each myTableLogOnInfo As CrystalDecisions.[Shared].TableLogOnInfo In CrystalReportViewer1.LogOnInfo

            myTableLogOnInfo.ConnectionInfo = myConnectionInfo

        Next

    End Sub
End Class
