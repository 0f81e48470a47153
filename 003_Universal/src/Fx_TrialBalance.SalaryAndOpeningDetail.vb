' Builds data for a trial balance form from the SQL Server connection held by con.dupcon. One
' query gives opening balances per party, drawn from purchase, sales, cash, bank, capital and FX
' ledgers. Two queries read staff salary paid between the dtpFromdate and dtpTodate picks, once
' per employee name and once as a single total. Both salary queries use the same three-way union,
' so a change to one has to be copied into the other for the totals to agree.
Imports MySql.Data.MySqlClient
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Partial Public Class Fx_TrialBalance
    Inherits System.Windows.Forms.Form

    Function fetchOpeningBalanceDetailed() As DataTable
        Dim dt As New DataTable
        ' Purchase sums are negated and sales sums left positive, so the two sides offset in one
        ' amount column. UNION ALL keeps a name that appears in several ledgers as separate rows
        ' instead of merging them.
        Dim da As New SqlDataAdapter("SELECT Dealer AS part1, - SUM(ActualAmt) AS amount FROM PURCHASEACCOUNTS WHERE (sstatus = 1) AND (status = 0) GROUP BY Dealer UNION ALL SELECT Customer AS part1, SUM(ActualAmt) AS amount FROM SALESACCOUNTS WHERE (sstatus = 1) AND (status = 0) GROUP BY Customer UNION ALL SELECT 'Cash' AS part1, amount FROM CASH WHERE (status = 0) UNION ALL SELECT bname AS part1, iamt AS amount FROM BANKCREATION WHERE (status = 0) UNION ALL SELECT BUSINESS_MAN AS part1, CAPITAL_AMT AS amount FROM FX_CAPITAL WHERE (TYP = 'OP') UNION ALL SELECT DEALER AS part1, - SUM(ACTUALAMT) AS amount FROM FX_PURCHASEACCOUNTS WHERE (SSTATUS = 1) AND (STATUS = 0) GROUP BY DEALER UNION ALL SELECT CUSTOMER AS part1, SUM(ACTUALAMT) AS amount FROM FX_SALESACCOUNTS WHERE (SSTATUS = 1) AND (STATUS = 0) GROUP BY CUSTOMER ", con.dupcon)
        da.Fill(dt)

        Return dt
    End Function
    Function fetchSalary() As DataTable
        Dim dt As New DataTable
        ' Each name's total adds cash, bank amounts with pass_cheque = 1 and cancel_cheque = 0,
        ' and unpassed bank amounts whose cheque is 'nill'; parts not above zero are dropped.
        ' Example: cash 500 plus passed bank 1000 gives 1500.
        Dim da As New SqlDataAdapter("SELECT name, SUM(amt) AS amt FROM (SELECT m.name, s.CASH AS amt FROM STAFF_SALARY AS s INNER JOIN staff_master AS m ON s.EMP_ID = m.emp_id WHERE (s.ENTRY_DATE BETWEEN @sdate AND @edate) UNION ALL SELECT m.name, s.BANK_AMT AS amt FROM STAFF_SALARY AS s INNER JOIN Staff_master AS m ON s.EMP_ID = m.emp_id WHERE (s.ENTRY_DATE BETWEEN @sdate AND @edate) AND (s.pass_cheque = 1) AND (s.cancel_cheque = 0) UNION ALL SELECT m.name, s.BANK_AMT AS amt FROM STAFF_SALARY AS s INNER JOIN Staff_master AS m ON s.EMP_ID = m.emp_id WHERE (s.ENTRY_DATE BETWEEN @sdate AND @edate) AND (s.pass_cheque = 0) AND (s.cancel_cheque = 0) and cheque='nill') AS derivedtbl_1 WHERE (amt > 0) GROUP BY name", con.dupcon)
        ' ToShortDateString drops the time of day, so each bound compares from midnight of its
        ' date.
        da.SelectCommand.Parameters.Add("@sdate", SqlDbType.DateTime).Value = dtpFromdate.Value.ToShortDateString
        da.SelectCommand.Parameters.Add("@edate", SqlDbType.DateTime).Value = dtpTodate.Value.ToShortDateString
        da.Fill(dt)
        Return dt
    End Function

    Function fetchSalarySum() As Double
        Dim dt As New DataTable
        Dim da As New SqlDataAdapter("SELECT SUM(amt) AS amt FROM (SELECT m.name, s.CASH AS amt FROM STAFF_SALARY AS s INNER JOIN staff_master AS m ON s.EMP_ID = m.emp_id WHERE (s.ENTRY_DATE BETWEEN @sdate AND @edate) UNION ALL SELECT m.name, s.BANK_AMT AS amt FROM STAFF_SALARY AS s INNER JOIN Staff_master AS m ON s.EMP_ID = m.emp_id WHERE (s.ENTRY_DATE BETWEEN @sdate AND @edate) AND (s.pass_cheque = 1) AND (s.cancel_cheque = 0) UNION ALL SELECT m.name, s.BANK_AMT AS amt FROM STAFF_SALARY AS s INNER JOIN Staff_master AS m ON s.EMP_ID = m.emp_id WHERE (s.ENTRY_DATE BETWEEN @sdate AND @edate) AND (s.pass_cheque = 0) AND (s.cancel_cheque = 0) and cheque='nill') AS derivedtbl_1 WHERE (amt > 0)", con.dupcon)
        da.SelectCommand.Parameters.Add("@sdate", SqlDbType.DateTime).Value = dtpFromdate.Value.ToShortDateString
        da.SelectCommand.Parameters.Add("@edate", SqlDbType.DateTime).Value = dtpTodate.Value.ToShortDateString
        ' With no qualifying rows SUM yields NULL, CDbl fails on DBNull, and the empty Catch
        ' leaves amt at 0.
        da.Fill(dt)
        Dim amt As Double
        Try
            amt = CDbl(dt.Rows(0)(0))
        Catch ex As Exception
        End Try
        Return amt
    End Function
End Class
