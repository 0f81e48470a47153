Imports System.Data.SqlClient

''' <summary>
''' The trial balance's start and the figures it shares with the balance sheet: the opening
''' balance and the tax collected come from the balance sheet's own reckoning for the same range,
''' and the cash and bank at the start and now from the cash and bank records.
''' </summary>
Partial Public Class Fx_TrialBalance
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The range opens on the financial year's first day, or the first of the year when none is
    ''' set, up to today.
    ''' </summary>
    Private Sub Fx_TrialBalance_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim fy As DataTable = New Finantialclass().fetch_fina_year
        dtpFromdate.Value = New Date(Date.Today.Year, 1, 1)
        If fy.Rows.Count > 0 AndAlso IsDate(fy.Rows(0)(0)) Then dtpFromdate.Value = CDate(fy.Rows(0)(0))
        dtpTodate.Value = Date.Today
    End Sub

    Private Function sheet() As FxBalanceSheet
        Dim s As New FxBalanceSheet
        ' The sheet's figures read its date boxes' text, which a box gives only once its window
        ' is made; the sheet is not shown here, so their windows are made now.
        Dim made() As IntPtr = {s.dtpFromdate.Handle, s.dtpTodate.Handle}
        s.forrange(dtpFromdate.Value, dtpTodate.Value)
        Return s
    End Function
    Function fetchopeningbalance() As Double
        Return sheet().fetchopeningbalance()
    End Function
    Function fetchsalestax() As Double
        Return sheet().fetchsalestax()
    End Function

    Private Function amount(ByVal sql As String) As Double
        Dim cmd As New SqlCommand(sql, con.dupcon)
        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()
        Dim o As Object = cmd.ExecuteScalar
        Return IIf(o Is Nothing OrElse IsDBNull(o), 0, o)
    End Function
    ''' <summary>
    ''' The cash in hand the books started with (the cash-in-hand entry).
    ''' </summary>
    Function fetchIniCash() As Double
        Return amount("select sum(amount) from cash where status=0")
    End Function
    ''' <summary>
    ''' The banks' balances when they were opened.
    ''' </summary>
    Function fetchIniBankBal() As Double
        Return amount("select sum(iamt) from bankcreation where status=0")
    End Function
    ''' <summary>
    ''' The banks' balances now.
    ''' </summary>
    Function getbankbalance() As Double
        Return amount("select sum(camt) from balance")
    End Function
End Class
