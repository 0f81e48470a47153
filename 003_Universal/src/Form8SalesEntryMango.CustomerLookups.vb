' Looks up a customer's contact, tax and state details and works out their bonus balance, each
' query opening the shared connection only when it is closed and closing it after the fill. When
' txtTo gains focus while txtcode is shown, focus moves to txtcode if txtTo reads "Petty Sales".
Imports System.Drawing.Printing

Imports System.Data.SqlClient
Imports System.IO.StringReader


Partial Public Class Form8SalesEntryMango
    Inherits System.Windows.Forms.Form

    Public Function getAddressDetails(ByVal name As String) As DataTable
        Dim dt As New DataTable
        ' Matches the exact customer name, so an unknown name yields an empty table.
        Dim da As New SqlClient.SqlDataAdapter("Select address,tin,cst,phone,cu_gst,cu_state,cu_st_code from customerrecords where custname=@custname", con.dupcon)
        da.SelectCommand.Parameters.Add("@custname", SqlDbType.VarChar, 400).Value = name
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        da.Fill(dt)
        con.dupcon.Close()
        Return dt
    End Function
    Public Function getbonuspoint(ByVal name As String) As DataTable
        Dim dt As New DataTable
        ' Balance is OLDBAL plus bonus credits, minus bonus used in active sales, minus active
        ' withdrawals whose purpose text before the '|' is 'BONUS PAYMENT'; for example 100 + 50 -
        ' 30 - 20 = 100.
        Dim da As New SqlClient.SqlDataAdapter("SELECT        custname, OLDBAL +(SELECT        COALESCE (SUM(BONUSAMT), 0) AS Expr1                               FROM            BONUS_MASTERNEW WHERE NAME=@CUSTNAME) -    (SELECT        COALESCE (SUM(TOTBONUS), 0) AS Expr1    FROM SALESMASTER                               WHERE        (status = 0) AND CUSTNAME=@CUSTNAME) -  (SELECT        COALESCE (SUM(amount) + SUM(chamt), 0) AS Expr1  FROM WITHDRAW    WHERE        (status = 0) AND INCHARGE=@CUSTNAME AND (SUBSTRING(purpose, 0, CHARINDEX('|', purpose)) = 'BONUS PAYMENT')) AS Expr1   FROM CUSTOMERRECORDS WHERE        (status = 0) AND (MODE = 0) AND (custname = @CUSTNAME)", con.dupcon)
        da.SelectCommand.Parameters.Add("@custname", SqlDbType.VarChar, 400).Value = name
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        da.Fill(dt)
        con.dupcon.Close()
        Return dt
    End Function
    Private Sub txtTo_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTo.GotFocus
        If txtcode.Visible = True Then


            If txtTo.Text.Trim = "Petty Sales" Then
                txtcode.Focus()
            Else
                txtTo.Focus()
            End If
        End If

    End Sub
End Class
