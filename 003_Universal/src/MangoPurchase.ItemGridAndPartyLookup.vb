' This partial form class builds the item grid for a mango purchase and fills in party details and
' balances from SQL Server. btnAdd_Click checks the entry fields, rejects a repeated description
' and grade, appends a row and recomputes the totals into txtNetamt and lblTotalQty.
' dgv_CellContentClick removes a row and recomputes the same totals. Phone_Leave and Party_Leave
' fill the party fields through the get* query functions, and chkLease decides which queries run.
' Every query function shares con1: it opens the connection if it is closed, fills a new DataTable
' through a SqlDataAdapter and closes it again.
Imports SolneRel.MySqlHelper
Imports System.Data.SqlClient
Partial Public Class MangoPurchase
    Inherits System.Windows.Forms.Form

    ' Function to check any TextBox in panel is empty or not
    Public Sub checknullSplitPanel()
        ' Only the direct children of SplitContainer1 are checked, not controls nested inside
        ' them. One message appears for each empty TextBox, any exception is swallowed, and
        ' nothing tells the caller that a field was empty.
        Try
            For Each con As Control In SplitContainer1.Controls
                If TypeOf con Is TextBox Then
                    ' Both tests compare with the empty string, so text made only of spaces counts
                    ' as filled.
                    Dim status As Boolean = DirectCast(con, TextBox).Text.Equals(String.Empty) Or DirectCast(con, TextBox).Text = ""
                    If status Then
                        MessageBox.Show("Please enter value in " & con.Name)
                    End If
                End If
            Next
        Catch ex As Exception
        End Try
    End Sub

    ' Add button click event to add value in table
    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click

        Dim netamt As Double
        Dim currentRowIndex As Integer
        Try

            Dim netamt1 As Double = 0.00

            checknullPanel()

            'This will not let user to add already existing value in table
            For i = 0 To dgv.Rows.Count - 2
                ' The loop stops at Count - 2 to skip the grid's trailing new-row placeholder. A
                ' match needs both the trimmed description and the trimmed grade to equal an
                ' existing row's values.
                If (Item_Description.Text.Trim = dgv.Rows(i).Cells(1).Value.ToString.Trim) And (Item_Grade.Text.Trim = dgv.Rows(i).Cells(2).Value.ToString.Trim) Then
                    MsgBox("Item Already Entered")
                    ' The duplicate's inputs are cleared and the method exits before any row is
                    ' added.
                    Item_Description.Clear()
                    Item_Grade.Clear()
                    Exit Sub
                End If
            Next

            netamt = 0
            Dim TotalQty As Double = 0.00

            ' Multiplying two strings makes VB convert both to Double, so "10" * "25.5" gives 255.
            ' Non-numeric text throws InvalidCastException, which the Catch below shows as a
            ' message.
            netamt = Val(Quantity.Text.Trim * ItemRate.Text.Trim)

            ' NewRowIndex is read before Rows.Add. When the placeholder row is present, Add
            ' inserts just above it, so the new data row takes over that index.
            currentRowIndex = dgv.NewRowIndex
            dgv.Rows.Add()

            ' Count still includes the placeholder, so with three data rows plus the placeholder
            ' the new row gets Slno 3.
            dgv.Rows(currentRowIndex).Cells("Slno").Value = dgv.Rows.Count - 1
            dgv.Rows(currentRowIndex).Cells("Description").Value = Item_Description.Text.Trim.ToUpper
            dgv.Rows(currentRowIndex).Cells("Grade").Value = Item_Grade.Text.Trim.ToUpper
            dgv.Rows(currentRowIndex).Cells("Qty").Value = Val(Quantity.Text.Trim)
            dgv.Rows(currentRowIndex).Cells("Rate").Value = Val(ItemRate.Text.Trim)
            dgv.Rows(currentRowIndex).Cells("Total").Value = netamt

            ' The totals are rebuilt from every row rather than added to, so they always match the
            ' grid. For example, rows of 255 and 100 give 355.
            For k = 0 To dgv.Rows.Count - 1
                netamt1 = netamt1 + Val(dgv.Rows(k).Cells("Total").Value)
                TotalQty = TotalQty + dgv.Rows(k).Cells("Qty").Value
            Next

            txtNetamt.Text = netamt1
            lblTotalQty.Text = TotalQty
            clearpanels()
            Item_Description.Focus()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ' This function will clear panel
    Public Sub clearpanels()
        ' Only the TextBoxes placed directly on Panel1 are cleared.
        For Each con As Control In Panel1.Controls
            If TypeOf con Is TextBox Then
                DirectCast(con, TextBox).Clear()
            End If
        Next
    End Sub

    ' This click event will remove the selected data from table
    Private Sub dgv_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgv.CellContentClick
        Dim netamt As Double = 0.0
        Dim totalAmt As Double = 0.0

        Try
            ' The tooltip is set on any content click, before the column is checked. If no row is
            ' current, this throws NullReferenceException, which the Catch below turns into a
            ' prompt.
            dgv.CurrentRow.Cells("Description").ToolTipText = "Grade :" & dgv.CurrentRow.Cells("Grade").Value & " Rate:" & dgv.CurrentRow.Cells("Rate").Value & " Qty:" & dgv.CurrentRow.Cells("Qty").Value.ToString
            ' Only the remove-button column triggers a removal, and only after the user confirms.
            If dgv.Columns(e.ColumnIndex).Name = "colbtnRemove" Then
                If MsgBox("Do u want To remove selected item", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

                    ' The current row is removed, and both totals are reset to 0 so they can be
                    ' rebuilt from the rows that remain.
                    dgv.Rows.Remove(dgv.CurrentRow)
                    txtNetamt.Text = 0
                    lblTotalQty.Text = 0

                    For i = 0 To dgv.Rows.Count - 2
                        ' Adding a String to a Double makes VB convert the text to a number, so
                        ' "0" + 255 gives 255. Count - 2 leaves out the placeholder row.
                        txtNetamt.Text = txtNetamt.Text + Val(dgv.Rows(i).Cells("Total").Value) 'Calculates the total sum
                        lblTotalQty.Text = lblTotalQty.Text + Val(dgv.Rows(i).Cells("Qty").Value)
                    Next
                End If
            End If
        Catch ex As NullReferenceException
            ' Only NullReferenceException is caught here, so any other exception leaves the
            ' handler.
            MsgBox("Please select a row with record!", MsgBoxStyle.Exclamation)
            Exit Sub
        End Try
    End Sub

    ' Leave event of Phone text box
    Private Sub Phone_Leave(sender As Object, e As EventArgs) Handles Phone.Leave
        ' The phone must be exactly 10 characters and numeric; otherwise the status strip shows a
        ' red message and the field is cleared.
        If Phone.Text.Length <> 10 Or IsNumeric(Phone.Text) = False Then
            StatusStrip1.Visible = True
            ToolStripStatusLabel1.Text = "Please enter valid phone number!"
            ToolStripStatusLabel1.ForeColor = Color.Red
            Phone.Clear()
            Exit Sub
        Else
            ToolStripStatusLabel1.Text = ""
            Try
                If chkLease.Checked = False Then
                    ' The first call's result is discarded, and each of the next two lines runs
                    ' the query again. If no party matches, Rows(0) throws, the empty Catch
                    ' swallows it, and the party fields keep their old values.
                    Call getPartyDetails(PHONE:=Phone.Text)
                    Party.Text = getPartyDetails(PHONE:=Phone.Text).Rows(0)("PARTY").ToString
                    PartyAddress.Text = getPartyDetails(PHONE:=Phone.Text).Rows(0)("PARTYADDRESS").ToString
                Else
                    Call getPartyDetails(PHONE:=Phone.Text)
                    Party.Text = getPartyDetails(PHONE:=Phone.Text).Rows(0)("PARTY").ToString
                    PartyAddress.Text = getPartyDetails(PHONE:=Phone.Text).Rows(0)("PARTYADDRESS").ToString

                    Dim dt As New DataTable
                    ' The private overload binds Party.Text to @PARTY, and the AND clause filters
                    ' both halves of the UNION to that dealer. Any failure here is swallowed, so
                    ' txtOldBal keeps its previous text.
                    dt = getPAIDAMT(" AND (a.Dealer = @PARTY)", Party.Text).Rows(0)("PAIDAMT")
                    txtOldBal.Text = dt.Compute("SUM(PAIDAMT)", String.Empty)


                End If
            Catch ex As Exception
            End Try
        End If
    End Sub

    ' This function will return the datatable after adding phone no from party masters to party text box
    Function getPartyDetails(Optional ByVal PHONE As String = "", Optional ByVal PARTY As String = "") As DataTable
        Dim dtb As New DataTable
        ' In SQL, AND binds tighter than OR, so a row matches on (STATUS=0 AND PHONE=@PHONE) or on
        ' (PARTY=@PARTY AND MangoLease='NO'). An omitted argument defaults to the empty string,
        ' and callers read only the first row returned.
        Dim str As String = "SELECT  PARTY,PARTYADDRESS FROM PurchaseMasterMango WHERE STATUS=0 AND PHONE=@PHONE OR PARTY=@PARTY and MangoLease='NO' "
        Dim PARTYQUERY As SqlDataAdapter = New SqlDataAdapter(str, con1)

        PARTYQUERY.SelectCommand.Parameters.Add("@PHONE", SqlDbType.VarChar, 50).Value = PHONE
        PARTYQUERY.SelectCommand.Parameters.Add("@PARTY", SqlDbType.VarChar, 250).Value = PARTY

        ' con1 is opened only when it is closed, and it is closed after Fill. If Fill throws, the
        ' Close line does not run and con1 stays open for the next caller.
        If con1.State = ConnectionState.Closed Then
            con1.Open()
        End If

        PARTYQUERY.Fill(dtb)
        con1.Close()

        Return dtb
    End Function

    ' When lease radio button is checked
    Function getPartyDetailslEASE(Optional ByVal PHONE As String = "", Optional ByVal PARTY As String = "") As DataTable
        Dim dtb As New DataTable
        ' Because of OR precedence, a row matches on STATUS=0 with the phone, on the party name
        ' alone, or on any row whose MangoLease is 'LEASE'.
        Dim str As String = "SELECT  PARTY,PARTYADDRESS FROM PurchaseMasterMango WHERE STATUS=0 AND PHONE=@PHONE OR PARTY=@PARTY OR MangoLease='LEASE' "
        Dim PARTYQUERY As SqlDataAdapter = New SqlDataAdapter(str, con1)

        PARTYQUERY.SelectCommand.Parameters.Add("@PHONE", SqlDbType.VarChar, 50).Value = PHONE
        PARTYQUERY.SelectCommand.Parameters.Add("@PARTY", SqlDbType.VarChar, 250).Value = PARTY

        If con1.State = ConnectionState.Closed Then
            con1.Open()
        End If

        PARTYQUERY.Fill(dtb)
        con1.Close()

        Return dtb
    End Function


    ' Function to check if distinct party is not entered in Party mOder screen
    Function getPartyDetails1(Optional ByVal args As String = "") As DataTable
        Dim dtb As New DataTable
        ' args is appended as raw SQL text, so callers pass a full trailing clause. Precedence
        ' makes the filter (STATUS=0 AND MangoLease='-') OR (MangoLease='Normal' AND the party is
        ' not in PARTYMASTER).
        Dim str As String = "SELECT DISTINCT PARTY, PARTYADDRESS, PHONE FROM            PURCHASEMASTERMANGO AS P WHERE        (STATUS = 0) AND  MangoLease='-' or MangoLease='Normal' AND (PARTY NOT IN    (SELECT        PARTYNAME  FROM            PARTYMASTER   WHERE        (STATUS = 0)))" & args
        Dim PARTYQUERY As SqlDataAdapter = New SqlDataAdapter(str, con1)

        If con1.State = ConnectionState.Closed Then
            con1.Open()
        End If

        PARTYQUERY.Fill(dtb)
        con1.Close()

        Return dtb
    End Function

    ' Function to return opening balance from purchase account table
    Function getOldBal(Optional ByVal PARTY As String = "") As DataTable
        Dim dtb As New DataTable
        ' An aggregate with no GROUP BY always returns exactly one row, and isnull turns the
        ' no-match case into 0. For example, 5000 actual minus 3000 paid gives a Balance of 2000.
        ' Rows whose refno is 'Locked' are excluded.
        Dim str As String = "select isnull( sum(ActualAmt)-sum(PaidAmt),0) as Balance from PurchaseAccounts where status=0 and Dealer=@PARTY and refno not in('Locked')"

        Dim PARTYQUERY As SqlDataAdapter = New SqlDataAdapter(str, con1)

        PARTYQUERY.SelectCommand.Parameters.Add("@PARTY", SqlDbType.VarChar, 250).Value = PARTY

        If con1.State = ConnectionState.Closed Then
            con1.Open()
        End If

        PARTYQUERY.Fill(dtb)
        con1.Close()

        Return dtb
    End Function

    ' Function to return data after substracting paid amount from actual amount if takes ways from purchase account table
    Function getPAIDAMT1(ByVal PARTY As String) As DataTable
        Dim dtb As New DataTable
        ' Only the dealer's lease rows are summed, and HAVING drops a dealer whose actual total is
        ' not above 0, which leaves the table empty.
        Dim query As String = "SELECT sum(ActualAmt)-sum(PAIDAMT) as Balance,dealer,Sum(ActualAmt) as LeaseAmT,SUM(PAIDAMT) AS TOT_PAID FROM PURCHASEACCOUNTS WHERE STATUS=0 AND  dEALER=@PARTY AND MANGOLEASE='LEASE' group by dealer HAVINg (SUM(ActualAmt) > 0)"

        Dim PARTYQUERY As SqlDataAdapter = New SqlDataAdapter(query, con1)

        PARTYQUERY.SelectCommand.Parameters.Add("@PARTY", SqlDbType.VarChar, 250).Value = PARTY

        If con1.State = ConnectionState.Closed Then
            con1.Open()
        End If

        PARTYQUERY.Fill(dtb)
        con1.Close()

        Return dtb
    End Function
    'A function to get old balance amount
    Function getPAIDAMT(Optional ByVal str As String = "") As DataTable
        ' Passing Nothing means no @PARTY parameter is added, so str must not refer to @PARTY.
        Return getPAIDAMT(str, Nothing)
    End Function

    Private Function getPAIDAMT(ByVal str As String, ByVal PARTY As String) As DataTable
        Dim dtb As New DataTable

        ' The first half of the UNION covers lease dealers found in PURCHASEMASTERMANGO, taking
        ' address and phone from it. The second half covers lease dealers missing from it, using
        ' Place and an empty phone. str is inserted into both WHERE clauses, and both halves alias
        ' the accounts table as a, so a filter such as "AND (a.Dealer = @PARTY)" works in each.
        Dim query As String = "SELECT        SUM(a.ActualAmt) - SUM(a.PaidAmt) AS Balance, a.Dealer, SUM(a.ActualAmt) AS LEASEAMT, SUM(a.PaidAmt) AS TOT_PAID, m.partyaddress as place, m.PHONE " & _
                    "FROM            PURCHASEACCOUNTS AS a INNER JOIN " & _
                             "PURCHASEMASTERMANGO AS m ON a.Dealer = m.PARTY " & _
                    "WHERE      (a.status = 0) " & str & _
                    "   AND (a.MANGOLEASE = 'LEASE') AND (m.MANGOLEASE = 'LEASE')" & _
                    "GROUP BY a.Dealer, m.PARTYADDRESS, m.PHONE  HAVING(SUM(A.ActualAmt) > 0) " & _
                    " UNION" & _
                    " SELECT        SUM(ActualAmt) - SUM(PaidAmt) AS Balance, Dealer, SUM(ActualAmt) AS LEASEAMT, SUM(PaidAmt) AS TOT_PAID, Place, '' AS PHONE" & _
                    " FROM            PURCHASEACCOUNTS AS a" & _
                    " WHERE        (status = 0) " & str & " AND (MANGOLEASE = 'LEASE')" & _
                    " AND (Dealer NOT IN" & _
                    "(SELECT        PARTY" & _
                    " fROM            PURCHASEMASTERMANGO))GROUP BY Dealer, Place HAVING        (SUM(ActualAmt) > 0) "

        Dim PARTYQUERY As SqlDataAdapter = New SqlDataAdapter(query, con1)

        ' @PARTY is bound only when a value is given, which is what the public overload relies on.
        If PARTY IsNot Nothing Then
            PARTYQUERY.SelectCommand.Parameters.Add("@PARTY", SqlDbType.VarChar, 250).Value = PARTY
        End If

        If con1.State = ConnectionState.Closed Then
            con1.Open()
        End If

        PARTYQUERY.Fill(dtb)
        con1.Close()

        Return dtb
    End Function


    'Function getOldBalByName used to return creditor balances
    Function getOldBalByName(Optional ByVal PARTY As String = "") As DataTable
        Dim dtb As New DataTable

        ' PARTY is SQL text rather than a value, so a caller passes a clause such as " AND
        ' name=..." and nothing is parameterized here.
        Dim query As String = "SELECT bal,name FROM sundry_details WHERE STATUS=0  AND TYPE='Creditor' " & PARTY

        Dim PARTYQUERY As SqlDataAdapter = New SqlDataAdapter(query, con1)

        If con1.State = ConnectionState.Closed Then
            con1.Open()
        End If

        PARTYQUERY.Fill(dtb)
        con1.Close()

        Return dtb
    End Function

    ' This query is used to return old balance account paying for lease
    Function getOldBalByPACCOUNT(Optional ByVal PARTY As String = "") As DataTable
        Dim dtb As New DataTable

        ' PARTY is appended after the HAVING clause, so it must continue the HAVING condition or
        ' add an ORDER BY.
        Dim query As String = "SELECT        SUM(a.ActualAmt) - SUM(a.PaidAmt) AS Balance, a.Dealer, SUM(a.ActualAmt) AS LEASEAMT, SUM(a.PaidAmt) AS TOT_PAID, b.PHONE AS Phone" & _
         " FROM            PURCHASEACCOUNTS AS a INNER JOIN" & _
                        " PURCHASEMASTERMANGO AS b ON a.Dealer = b.PARTY" & _
        " WHERE        (a.status = 0) AND (a.MANGOLEASE = 'LEASE') AND (b.STATUS = 0)" & _
        "GROUP BY a.Dealer, b.PHONE HAVING        (SUM(a.ActualAmt) > 0) " & PARTY
        Dim PARTYQUERY As SqlDataAdapter = New SqlDataAdapter(query, con1)

        If con1.State = ConnectionState.Closed Then
            con1.Open()
        End If

        PARTYQUERY.Fill(dtb)
        con1.Close()

        Return dtb
    End Function

    ' This function is used to return open bal from sundry
    Function getOldBal1(Optional ByVal NAME As String = "", Optional ByVal NAMEVAL As String = "") As DataTable
        Dim dtb As New DataTable
        ' NAME is a SQL fragment that can refer to @NAME, and NAMEVAL is bound to @NAME even when
        ' the fragment does not use it.
        Dim query As String = "SELECT bal,name FROM sundry_details WHERE STATUS=0  AND TYPE='Creditor' " & NAME

        Dim PARTYQUERY As SqlDataAdapter = New SqlDataAdapter(query, con1)

        PARTYQUERY.SelectCommand.Parameters.Add("@NAME", SqlDbType.VarChar, 250).Value = NAMEVAL

        If con1.State = ConnectionState.Closed Then
            con1.Open()
        End If

        PARTYQUERY.Fill(dtb)
        con1.Close()

        Return dtb
    End Function

    ' When move out of party text box this event will be fired
    Sub Party_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Party.Leave
        ' ToUpper returns a new string that is not assigned, so Party.Text keeps its case; the
        ' comparisons further down apply ToUpper themselves.
        Party.Text.ToUpper()
        If chkLease.Checked = False Then
            Try
                ' As in Phone_Leave, the first result is discarded and the lookups below pass only
                ' the phone, so PARTY defaults to the empty string. Any exception is swallowed.
                Call getPartyDetails(PHONE:=Phone.Text, PARTY:=Party.Text)
                Phone.Text = getPartyDetails(PHONE:=Phone.Text).Rows(0)("PHONE").ToString
                PartyAddress.Text = getPartyDetails(PHONE:=Phone.Text).Rows(0)("PARTYADDRESS").ToString
            Catch ex As Exception
            End Try

        Else

            Dim dt As New DataTable
            ' In lease mode, the party must exist as a creditor in sundry_details; the filter
            ' binds the trimmed, upper-cased name to @NAME.
            dt = getOldBal1(" AND NAME=@NAME", Party.Text.ToUpper.Trim)


            Try
                ' A name that does not match and an empty result both end in the same way: Rows(0)
                ' throws when there is no row, and the outer Catch clears the fields and shows the
                ' same message.
                If Not dt.Rows(0)("NAME").ToString.ToUpper.Trim = Party.Text.Trim.ToUpper Then
                    Party.Clear()
                    Phone.Clear()
                    MsgBox("PLASE ADD IT IN YOUR LEASE ACCOUNT", MsgBoxStyle.Critical)
                    Exit Sub
                End If
                Try
                    ' The lease lookup fills the phone and address, and its own Try keeps a
                    ' failure here from clearing a party already confirmed as a creditor.
                    Call getPartyDetailslEASE(PHONE:=Phone.Text, PARTY:=Party.Text)
                    Phone.Text = getPartyDetailslEASE(PHONE:=Phone.Text).Rows(0)("PHONE").ToString
                    PartyAddress.Text = getPartyDetailslEASE(PHONE:=Phone.Text).Rows(0)("PARTYADDRESS").ToString
                Catch ex As Exception
                End Try
            Catch ex As Exception

                Party.Clear()
                Phone.Clear()
                MsgBox("PLASE ADD IT IN YOUR LEASE ACCOUNT", MsgBoxStyle.Critical)
                Exit Sub
            End Try
        End If

    End Sub

End Class
