' Looks up customer details for the sales entry form. One query returns address, tax, phone and
' state fields for a customer name. The other works out a bonus balance. Both queries open the
' shared connection only when it is closed, fill a DataTable, then close the connection. A focus
' handler moves the cursor when the code box is shown.
Imports System.Data.SqlClient
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.Drawing.Font
Imports System.Drawing.Drawing2D
Imports System.Math
Imports System.Drawing.Printing
Imports System.Drawing.Text
Imports System.Threading.Thread
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class Form8SalesEntry
    Inherits System.Windows.Forms.Form

    Public Function getAddressDetails(ByVal name As String) As DataTable

        Dim dt As New DataTable
        ' Matches on the exact customer name, so no match gives an empty table.
        Dim da As New SqlDataAdapter("Select address,tin,cst,phone,cu_gst,cu_state,cu_st_code from customerrecords where custname=@custname", con.dupcon)

        da.SelectCommand.Parameters.Add("@custname", SqlDbType.VarChar, 400).Value = name

        If con.dupcon().State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        da.Fill(dt)
        con.dupcon.Close()

        Return dt

    End Function
    Public Function getbonuspoint(ByVal name As String) As DataTable

        Dim dt As New DataTable
        ' Balance is opening balance, plus credited bonus, minus bonus used on active sales, minus
        ' active withdrawals whose purpose text before the first '|' is 'BONUS PAYMENT'.
        Dim da As New SqlDataAdapter("SELECT        custname, OLDBAL +(SELECT        COALESCE (SUM(BONUSAMT), 0) AS Expr1 " &
                              "                              FROM            BONUS_MASTERNEW WHERE NAME=@CUSTNAME) -" &
                                   "    (SELECT        COALESCE (SUM(TOTBONUS), 0) AS Expr1    FROM SALESMASTER" &
                              "                               WHERE        (status = 0) AND CUSTNAME=@CUSTNAME) -  (SELECT        COALESCE (SUM(amount) + SUM(chamt), 0) AS Expr1  " &
                              "FROM WITHDRAW    WHERE        (status = 0) AND INCHARGE=@CUSTNAME AND (SUBSTRING(purpose, 0, CHARINDEX('|', purpose)) = 'BONUS PAYMENT')) AS Expr1  " &
                              " FROM CUSTOMERRECORDS WHERE        (status = 0) AND (MODE = 0) AND (custname = @CUSTNAME)", con.dupcon)

        da.SelectCommand.Parameters.Add("@custname", SqlDbType.VarChar, 400).Value = name

        If con.dupcon().State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        da.Fill(dt)
        con.dupcon.Close()

        Return dt

    End Function
    Private Sub txtTo_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTo.GotFocus

        If txtcode.Visible = True Then
            ' When the code box is visible, a "Petty Sales" entry sends focus on to it.
            If txtTo.Text.Trim = "Petty Sales" Then
                txtcode.Focus()
            Else
                txtTo.Focus()
            End If
        End If
    End Sub

End Class
