' Builds a purchase tax register in the dgv grid. Active purchase headers in the chosen date range
' are read, then narrowed by dealer, B2B/B2C, intra/inter state and state choices, giving one grid
' row per purchase. For each purchase, matching debit-note headers are looked up, and when any
' exist the row shows the purchase figures minus the first debit note's amounts. The customer
' state is compared with the company state held in state, which decides whether tax lands in the
' CGST/SGST cells or the IGST cell. An underline row and a totals row follow the data, and any
' exception clears the form and shows its message.
Imports System.Data.SqlClient
Partial Public Class gstBilltaxrepo
    Inherits System.Windows.Forms.Form

    Private Sub LoadPurchase()
        Try


            ' When fetchaftertax returns True, taxable value is net value minus discount,
            ' otherwise net value as stored; the debit-note query below makes the same choice so
            ' both sides subtract like with like.
            Dim fetchterm As Boolean = fetchaftertax()

            Dim sql As String
            If fetchterm = True Then
                ' Column positions matter because the loop reads by index: 0 date to 5 tin, 6
                ' taxable, 7 taxamt, 8 netvalue, 9 ed_cess to 13 roundoff, 14 netvalue1, 15 CGST,
                ' 16 SGST, 17 cu_state, 18 cu_gst.
                sql = UCase("SELECT h.DOP AS date, h.PurchaseNo, h.InvoiceNo, h.dealer, h.Place, h.tin, " _
               & "(h.netvalue-discount) as taxable,h.taxamt,h.actualamt as netvalue,h.ed_cess , " _
               & "h.hed_cess, h.discount,h.fright,h.roundoff , " _
               & "(h.netvalue + h.fright + h.ed_cess + h.hed_cess + h.taxamt+h.roundoff - h.discount) " _
               & "AS netvalue1,CGST,SGST,cu_state,cu_gst " _
               & "FROM PURCHASEMASTER AS h " _
               & " WHERE (h.status = 0) AND (h.DOP BETWEEN @sdate AND @edate)")
            Else
                sql = UCase("SELECT h.DOP AS date, h.PurchaseNo, h.InvoiceNo, h.dealer, h.Place, h.tin, " _
                    & "h.netvalue as taxable,h.taxamt,h.actualamt as netvalue,h.ed_cess , " _
                    & "h.hed_cess, h.discount,h.fright,h.roundoff , " _
                    & "(h.netvalue + h.fright + h.ed_cess + h.hed_cess + h.taxamt+h.roundoff - h.discount) " _
                    & "AS netvalue1,CGST,SGST,cu_state,cu_gst " _
                    & "FROM PURCHASEMASTER AS h " _
                    & " WHERE (h.status = 0) AND (h.DOP BETWEEN @sdate AND @edate)")
            End If

            ' aa gathers extra AND clauses that go between the WHERE clause and the ORDER BY.
            Dim aa As String = ""
            ' Sorts on the number after the first character, so P2 comes before P10; a non-numeric
            ' remainder makes the cast fail and lands in the Catch.
            Dim rd As String = " order by  CAST(SUBSTRING(h.PurchaseNo, 2, LEN(h.PurchaseNo)) AS int)"
            ' Index 0 of the dealer list means no dealer filter.
            If cmbDist.SelectedIndex <> 0 Then
                aa = aa & " and h.dealer=@dealer"
            End If


            ' B2B rows have a customer GST number; B2C rows have it null or empty.
            If cmbinvty.Text = "B2B" Then
                aa = aa & " and (cu_gst IS NOT null and cu_gst<>'') "
            ElseIf cmbinvty.Text = "B2C" Then
                aa = aa & " and (cu_gst IS null or cu_gst='') "
            End If


            ' Intra State sets the state list to the company state and locks it, so the state
            ' filter below repeats the same condition.
            If cmbTin.Text = "Intra State" Then
                cmbstate.Enabled = False
                aa = aa & " and cu_state=@com_state"
                cmbstate.Text = state.ToUpper

            ElseIf cmbTin.Text = "Inter State" Then
                aa = aa & " and cu_state<>@com_state"
                cmbstate.Enabled = True
                ' Inter State tax is shown as a single amount, so the header of cell 11 becomes
                ' IGST.
                dgv.Columns(11).HeaderText = "IGST"
            Else
                ' Any other choice resets the state list to its first entry and locks it.
                cmbstate.Enabled = False
                cmbstate.SelectedIndex = 0


            End If

            ' Applies in every mode whose state text is not All, the Intra State mode included.
            If cmbstate.Text <> "All" Then
                aa = aa & " and cu_state=@cu_state"

            End If
            sql = sql & aa & rd
            Dim dt As New DataTable
            Dim da As New SqlDataAdapter(sql, con.dupcon)
            ' Each parameter is always added, even when its clause was not appended; the dates go
            ' in as short date strings, so the bounds carry the date only.
            da.SelectCommand.Parameters.Add("@Sdate", SqlDbType.DateTime).Value = dtfrom.Value.ToShortDateString
            da.SelectCommand.Parameters.Add("@edate", SqlDbType.DateTime).Value = dtTo.Value.ToShortDateString

            da.SelectCommand.Parameters.Add("@com_state", SqlDbType.VarChar, 200).Value = state
            da.SelectCommand.Parameters.Add("@cu_state", SqlDbType.VarChar, 200).Value = cmbstate.Text
            da.SelectCommand.Parameters.Add("@dealer", SqlDbType.VarChar, 200).Value = cmbDist.Text.Trim

            da.Fill(dt)
            dgv.Rows.Clear()
            Dim tin As String = ""
            Dim ct As String = ""
            Dim dt1 As New DataTable
            Dim repType As String

            Dim tot As Double
            Dim tot1 As Double
            Dim tot2 As Double
            Dim tot3 As Double
            Dim tot4 As Double
            Dim tot5 As Double
            Dim tot6 As Double
            Dim tot7 As Double
            Dim tot8 As Double
            Dim tot9 As Double
            Dim tot10 As Double
            Dim x As Integer

            ' x is the DataTable index and, after the line below, also the grid row index.
            For x = 0 To dt.Rows.Count - 1
                ' Because the grid was cleared and one row is added per pass, the new-row index
                ' equals the count of rows already written, which keeps x in step with the data
                ' row.
                x = dgv.NewRowIndex
                repType = ""
                ' A null customer state leaves repType empty, and such rows follow the CGST/SGST
                ' path below.
                If Not IsDBNull(dt.Rows(x)(17)) Then
                    If dt.Rows(x)(17) = state.ToUpper Then
                        repType = "Intra State"
                    Else
                        repType = "Inter State"
                    End If
                End If
                dgv.Rows.Add()
                ' Cells 0 to 5 copy date, purchase number, invoice number, dealer, place and tin
                ' unchanged.
                dgv.Rows(x).Cells(0).Value = dt.Rows(x)(0)

                dgv.Rows(x).Cells(1).Value = dt.Rows(x)(1)
                dgv.Rows(x).Cells(2).Value = dt.Rows(x)(2)
                dgv.Rows(x).Cells(3).Value = dt.Rows(x)(3)

                dgv.Rows(x).Cells(4).Value = dt.Rows(x)(4)
                dgv.Rows(x).Cells(5).Value = dt.Rows(x)(5)

                ' Cells 6 and 7 show customer state and GST number.
                dgv.Rows(x).Cells(6).Value = dt.Rows(x)(17)
                dgv.Rows(x).Cells(7).Value = dt.Rows(x)(18)

                dgv.Rows(x).Cells(19).Value = repType
                ' dt1 is reused for every purchase, so its rows are cleared so the previous
                ' purchase's debit notes are not read again.
                dt1.Rows.Clear()
                If fetchterm = True Then


                    ' The column order matches the main query from taxable onward: 0 taxable, 1
                    ' taxamt, 3 ed_cess to 7 roundoff, 8 netvalue1.
                    sql = UCase("SELECT (h.netvalue-discount) as taxable,h.taxamt,h.actualamt as netvalue,h.ed_cess , " _
              & "h.hed_cess, h.discount,h.fright,h.roundoff , " _
              & "(h.netvalue + h.fright + h.ed_cess + h.hed_cess + h.taxamt+h.roundoff - h.discount) " _
              & "AS netvalue1 " _
              & "FROM debitnote_header AS h " _
              & " WHERE (h.status = 0) AND  h.PurchaseNo=@PurchaseNo")
                Else
                    sql = UCase("SELECT h.netvalue as taxable,h.taxamt,h.actualamt as netvalue,h.ed_cess , " _
             & "h.hed_cess, h.discount,h.fright,h.roundoff , " _
             & "(h.netvalue + h.fright + h.ed_cess + h.hed_cess + h.taxamt+h.roundoff - h.discount) " _
             & "AS netvalue1 " _
             & "FROM debitnote_header AS h " _
             & " WHERE (h.status = 0) AND  h.PurchaseNo=@PurchaseNo")
                End If
                Dim dal1 As New SqlDataAdapter(sql, con.dupcon)
                dal1.SelectCommand.Parameters.Add("@PurchaseNo", SqlDbType.VarChar, 500).Value = dt.Rows(x)(1)
                dal1.Fill(dt1)
                ' Only the first debit-note row is subtracted, even if several match.
                If dt1.Rows.Count > 0 Then


                    If repType = "Inter State" Then
                        dgv.Rows(x).Cells(9).Value = 0.0
                        dgv.Rows(x).Cells(10).Value = 0.0
                        ' IGST is the purchase tax minus the debit-note tax, e.g. 180 − 36 = 144.
                        dgv.Rows(x).Cells(11).Value = dt.Rows(x)(7) - dt1.Rows(0)(1)
                    Else
                        ' CGST and SGST are reduced by the amounts loadcgst and loadsgst return
                        ' for this purchase number, not by dt1.
                        dgv.Rows(x).Cells(9).Value = dt.Rows(x)(15) - loadcgst(dt.Rows(x)(1))
                        dgv.Rows(x).Cells(10).Value = dt.Rows(x)(16) - loadsgst(dt.Rows(x)(1))
                        dgv.Rows(x).Cells(11).Value = 0.0

                    End If

                    dgv.Rows(x).Cells(8).Value = dt.Rows(x)(6) - dt1.Rows(0)(0)
                    ' Cell 12 is taxable plus the three tax cells, e.g. 800 + 72 + 72 + 0 = 944.
                    dgv.Rows(x).Cells(12).Value = Val(dgv.Rows(x).Cells(8).Value) + Val(dgv.Rows(x).Cells(9).Value) + _
                                    Val(dgv.Rows(x).Cells(10).Value) + Val(dgv.Rows(x).Cells(11).Value)

                    ' Cess, discount, freight, round-off and gross total each drop by the matching
                    ' debit-note field.
                    dgv.Rows(x).Cells(13).Value = dt.Rows(x)(9) - dt1.Rows(0)(3)
                    dgv.Rows(x).Cells(14).Value = dt.Rows(x)(10) - dt1.Rows(0)(4)
                    dgv.Rows(x).Cells(15).Value = dt.Rows(x)(11) - dt1.Rows(0)(5)
                    dgv.Rows(x).Cells(16).Value = dt.Rows(x)(12) - dt1.Rows(0)(6)
                    dgv.Rows(x).Cells(17).Value = dt.Rows(x)(13) - dt1.Rows(0)(7)
                    dgv.Rows(x).Cells(18).Value = dt.Rows(x)(14) - dt1.Rows(0)(8)

                Else
                    ' With no debit note, the purchase figures are shown as read.
                    If repType = "Inter State" Then
                        dgv.Rows(x).Cells(9).Value = 0.0
                        dgv.Rows(x).Cells(10).Value = 0.0
                        dgv.Rows(x).Cells(11).Value = dt.Rows(x)(7)
                    Else
                        dgv.Rows(x).Cells(9).Value = dt.Rows(x)(15)
                        dgv.Rows(x).Cells(10).Value = dt.Rows(x)(16)
                        dgv.Rows(x).Cells(11).Value = 0.0

                    End If
                    dgv.Rows(x).Cells(8).Value = dt.Rows(x)(6)
                    ' Here cell 12 is taxable plus the whole tax amount, e.g. 1000 + 180 = 1180,
                    ' whichever tax cells were filled.
                    dgv.Rows(x).Cells(12).Value = Val(dt.Rows(x)(6)) + Val(dt.Rows(x)(7))

                    dgv.Rows(x).Cells(13).Value = dt.Rows(x)(9)
                    dgv.Rows(x).Cells(14).Value = dt.Rows(x)(10)
                    dgv.Rows(x).Cells(15).Value = dt.Rows(x)(11)
                    dgv.Rows(x).Cells(16).Value = dt.Rows(x)(12)
                    dgv.Rows(x).Cells(17).Value = dt.Rows(x)(13)
                    dgv.Rows(x).Cells(18).Value = dt.Rows(x)(14)
                End If
                ' Totals map to cells: tot 8, tot1 9, tot2 10, tot3 11, tot4 12, tot5 to tot10 13
                ' to 18.
                tot += Val(dgv.Rows(x).Cells(8).Value)
                tot3 += Val(dgv.Rows(x).Cells(11).Value)
                tot4 += Val(dgv.Rows(x).Cells(12).Value)
                tot5 += Val(dgv.Rows(x).Cells(13).Value)
                tot6 += Val(dgv.Rows(x).Cells(14).Value)
                tot7 += Val(dgv.Rows(x).Cells(15).Value)
                tot8 += Val(dgv.Rows(x).Cells(16).Value)
                tot9 += Val(dgv.Rows(x).Cells(17).Value)
                tot10 += Val(dgv.Rows(x).Cells(18).Value)
                tot1 += Val(dgv.Rows(x).Cells(9).Value)
                tot2 += Val(dgv.Rows(x).Cells(10).Value)

            Next
            ' With the add row present, Count − 4 is the first of the three added rows and Count −
            ' 3 the second; e.g. 5 data rows plus the add row gives 6, then 9, so rows 5 and 6.
            dgv.Rows.Add(3)
            dgv.Rows(dgv.Rows.Count - 4).Cells(8).Value = "___________________"
            dgv.Rows(dgv.Rows.Count - 4).Cells(11).Value = "___________________"
            dgv.Rows(dgv.Rows.Count - 4).Cells(12).Value = "___________________"
            dgv.Rows(dgv.Rows.Count - 4).Cells(13).Value = "___________________"
            dgv.Rows(dgv.Rows.Count - 4).Cells(14).Value = "___________________"
            dgv.Rows(dgv.Rows.Count - 4).Cells(15).Value = "___________________"
            dgv.Rows(dgv.Rows.Count - 4).Cells(16).Value = "___________________"
            dgv.Rows(dgv.Rows.Count - 4).Cells(17).Value = "___________________"
            dgv.Rows(dgv.Rows.Count - 4).Cells(18).Value = "___________________"
            dgv.Rows(dgv.Rows.Count - 4).Cells(9).Value = "___________________"
            dgv.Rows(dgv.Rows.Count - 4).Cells(10).Value = "___________________"
            ' The second added row carries the label and the column totals; the third stays blank.
            dgv.Rows(dgv.Rows.Count - 3).Cells(5).Value = "Total =====>"

            dgv.Rows(dgv.Rows.Count - 3).Cells(8).Value = tot
            dgv.Rows(dgv.Rows.Count - 3).Cells(11).Value = tot3
            dgv.Rows(dgv.Rows.Count - 3).Cells(12).Value = tot4
            dgv.Rows(dgv.Rows.Count - 3).Cells(13).Value = tot5
            dgv.Rows(dgv.Rows.Count - 3).Cells(14).Value = tot6
            dgv.Rows(dgv.Rows.Count - 3).Cells(15).Value = tot7
            dgv.Rows(dgv.Rows.Count - 3).Cells(16).Value = tot8
            dgv.Rows(dgv.Rows.Count - 3).Cells(17).Value = tot9
            dgv.Rows(dgv.Rows.Count - 3).Cells(18).Value = tot10
            dgv.Rows(dgv.Rows.Count - 3).Cells(9).Value = tot1
            dgv.Rows(dgv.Rows.Count - 3).Cells(10).Value = tot2

        Catch ex As Exception
            ' Any failure, such as a bad purchase number cast or a null in a subtraction, clears
            ' the form before the message is shown.
            Clear()
            MsgBox(ex.Message)

        End Try

    End Sub


End Class
