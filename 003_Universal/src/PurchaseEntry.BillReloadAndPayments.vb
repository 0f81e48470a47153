' Reloads a saved purchase bill into the entry form and works out its bank-side payment totals.
' The four fetch methods query bank_details for the bill's id, which is "Pu" plus the trimmed,
' upper-cased search number, through either con.dupcon or con.sqlcon. The cash variants put the
' sum of cash-through-bank rows into txtbankcash. The cheque variants add that textbox's value to
' the cleared cheque amount to give txtbillamt, so a cash variant must run first for the total to
' include cash. reload reads purchasemaster and purchasedetails for txtsearchpno into the header
' controls and the item grid, then switches the form to modify mode.
Imports System.Data
Imports System.Data.SqlClient
Imports System.Math


Partial Public Class PurchaseEntry
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Reads cleared cheque payments (chequestatus=1, status=0) through the duplicate connection.
    ''' The loop keeps only the last row's amount rather than summing, so with two matching rows of
    ''' 300 and 200 the result is 200.
    ''' </summary>
    Public Sub fetch_camt_dup()

        Dim lastcamt As Double = 0
        Dim cami As SqlCommand = New SqlCommand("Select amount from bank_details where id=@id and chequestatus=1 and status=0 ", con.dupcon)

        ' Example: a search number of " p12 " gives the id "PuP12".
        cami.Parameters.Add("@id", SqlDbType.VarChar, 300).Value = ("Pu" + txtsearchpno.Text.Trim.ToUpper)
        Dim camir As SqlDataReader

        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()

        camir = cami.ExecuteReader
        Do While camir.Read

            ' A NULL amount sets the value to 0 instead of raising a cast error.
            If camir(0) Is DBNull.Value Then
                lastcamt = 0
            Else
                lastcamt = camir(0)
            End If

        Loop
        camir.Close()
        con.dupcon.Close()


        ' The total depends on txtbankcash already holding the cash-through-bank sum, and Val
        ' reads empty text as 0. For example, cash 500 and cheque 1200 give a bill amount of 1700.
        txtbillamt.Text = lastcamt + Val(txtbankcash.Text)

    End Sub

    ''' <summary>
    ''' Same cheque lookup as fetch_camt_dup, but the query runs on con.sqlcon.
    ''' </summary>
    Public Sub fetch_camt_orgin()

        Dim lastcamt As Double = 0
        Dim cami As SqlCommand = New SqlCommand("Select amount from bank_details where id=@id and chequestatus=1 and status=0 ", con.sqlcon)

        cami.Parameters.Add("@id", SqlDbType.VarChar, 300).Value = ("Pu" + txtsearchpno.Text.Trim.ToUpper)
        Dim camir As SqlDataReader

        If con.sqlcon.State = ConnectionState.Closed Then con.sqlcon.Open()

        camir = cami.ExecuteReader
        Do While camir.Read

            If camir(0) Is DBNull.Value Then
                lastcamt = 0
            Else
                lastcamt = camir(0)
            End If

        Loop
        camir.Close()
        con.dupcon.Close()


        txtbillamt.Text = lastcamt + Val(txtbankcash.Text)

    End Sub

    ''' <summary>
    ''' Sums cash-through-bank payments (cashstate=1) for the bill. SUM returns one row, which is
    ''' NULL when nothing matches, and the loop turns that into 0.
    ''' </summary>
    Public Sub fetch_camt_dup_cash()

        Dim lastcamt As Double = 0
        Dim cami As SqlCommand = New SqlCommand("Select sum(amount) from bank_details where id=@id and cashstate=1 and status=0 ", con.dupcon)

        cami.Parameters.Add("@id", SqlDbType.VarChar, 300).Value = ("Pu" + txtsearchpno.Text.Trim.ToUpper)
        Dim camir As SqlDataReader

        If con.dupcon.State = ConnectionState.Closed Then con.dupcon.Open()

        camir = cami.ExecuteReader
        Do While camir.Read

            If camir(0) Is DBNull.Value Then
                lastcamt = 0
            Else
                lastcamt = camir(0)
            End If

        Loop
        camir.Close()
        con.dupcon.Close()


        ' This value must be in place before a cheque variant runs, since those read this textbox
        ' to build txtbillamt.
        txtbankcash.Text = lastcamt

    End Sub

    ''' <summary>
    ''' Same sum as fetch_camt_dup_cash, read through con.sqlcon.
    ''' </summary>
    Public Sub fetch_camt_orgin_cash()

        Dim lastcamt As Double = 0
        Dim cami As SqlCommand = New SqlCommand("Select sum(amount) from bank_details where id=@id and cashstate=1 and status=0 ", con.sqlcon)

        cami.Parameters.Add("@id", SqlDbType.VarChar, 300).Value = ("Pu" + txtsearchpno.Text.Trim.ToUpper)
        Dim camir As SqlDataReader

        If con.sqlcon.State = ConnectionState.Closed Then con.sqlcon.Open()

        camir = cami.ExecuteReader
        Do While camir.Read

            If camir(0) Is DBNull.Value Then
                lastcamt = 0
            Else
                lastcamt = camir(0)
            End If

        Loop
        camir.Close()
        con.dupcon.Close()


        txtbankcash.Text = lastcamt

    End Sub

    ''' <summary>
    ''' Loads the purchase numbered in txtsearchpno. Any exception ends in the catch block's "No
    ''' such record" message. That includes a NULL in an unchecked master column, a closed
    ''' connection at the master query, or a grid without its new-row placeholder.
    ''' </summary>
    Public Sub reload()

        dgv.Rows.Clear()
        ' i is reused below as the grid index of each added detail row.
        Dim i As Integer = dgv.Rows.Count - 2
        For r As Integer = 0 To i
            dgv.Rows(r).Cells(2).Value = r + 1

        Next
        Dim stat As Object = 1

        Try
            'view purchasemaster'
            Dim mas As New SqlCommand("select dop,invoiceno,dealer,place, actualamt, Cess, taxamt,actualamt,status,paidamt,balamt,oldbalance,mode,cno,camt,chdate,actualamt,remarks,netvalue,bankname,checkstate,fright,discount,orderno,cgst,sgst,cu_gst,cu_state,cu_st_code,adv from purchasemaster where purchaseno=@pno", con.sqlcon)
            mas.Parameters.Add("@pno", SqlDbType.VarChar, 300).Value = txtsearchpno.Text
            ' Unlike the detail query, this one does not open con.sqlcon, so the connection must
            ' already be open when reload is called. Otherwise ExecuteReader throws and the catch
            ' block reports no record.
            Dim masr As SqlDataReader = mas.ExecuteReader
            If masr.HasRows Then
                Do While masr.Read

                    ' Column 8 is the master status; any value other than 0 is treated as a
                    ' returned purchase and stops the load.
                    stat = masr(8)
                    If stat = 0 Then
                        'naught means active(unmodified)'
                        If masr(12) = "Cash" Then
                            rb1.Checked = True
                        ElseIf masr(12) = "Checque thru bank" Then
                            rb2.Checked = True
                        ElseIf masr(12) = "Cash thru bank" Then
                            rb3.Checked = True
                        ElseIf masr(12) = "Both" Then
                            rb4.Checked = True

                            If masr(20) = "True" Then
                                rb5.Checked = True
                            Else
                                rb6.Checked = True
                            End If
                        End If

                        txtDistributer.Text = masr(2)
                        txtDistributer.Enabled = False
                        txtInvoiceNo.Text = masr(1)
                        dtppDate.Value = masr(0)
                        txtPlace.Text = masr(3)
                        ' These numeric columns are rounded to two places without a NULL check, so
                        ' a NULL here throws and is reported by the catch block.
                        txtnetvalue.Text = Math.Round(masr(4), 2)

                        txtcess.Text = Math.Round(masr(5), 2)
                        txttax.Text = Math.Round(masr(6), 2)
                        txtTAmt.Text = Math.Round(masr(7), 2)
                        txtPAmt.Text = Math.Round(masr(9), 2)
                        txtBAmt.Text = Math.Round(masr(10), 2)
                        txtoldbalance.Text = Math.Round(masr(11), 2)
                        txtcno.Text = masr(13)
                        txtcamt.Text = Math.Round(masr(14), 2)
                        dtpcdate.Value = masr(15)
                        ' Column 16 is actualamt again, so txtTAmt ends with the same value set
                        ' above; txtBAmt and txtPAmt likewise get their earlier values.
                        txtTAmt.Text = Math.Round(masr(16), 2)
                        txtBAmt.Text = Math.Round(masr(10), 2)
                        txtPAmt.Text = Math.Round(masr(9), 2)
                        ' Empty remarks and an empty bank name are displayed as "nill".
                        If masr(17) = "" Then
                            txtRemarks.Text = "nill"
                        Else
                            txtRemarks.Text = masr(17)
                        End If
                        ' Overwrites the rounded actualamt written to txtnetvalue earlier, so the
                        ' form shows the stored netvalue, unrounded.
                        txtnetvalue.Text = masr(18)
                        If masr(19) = "" Then
                            cbobank.Text = "nill"
                        Else
                            cbobank.Text = masr(19)
                        End If

                        ' NULL freight and discount show as 0.
                        If masr(21) Is DBNull.Value Then
                            txtfright.Text = 0
                        Else
                            txtfright.Text = Math.Round(masr(21), 2)
                        End If

                        If masr(22) Is DBNull.Value Then
                            txtdis.Text = 0
                        Else
                            txtdis.Text = Math.Round(masr(22), 2)
                        End If

                        ' NULL becomes "" for the text fields and 0 for the CGST and SGST totals.
                        txtOrderNo.Text = IIf(IsDBNull(masr(23)), "", masr(23))
                        txtOrderNo.Enabled = False

                        txtcgstt.Text = IIf(IsDBNull(masr(24)), 0, masr(24))
                        txtsgstt.Text = IIf(IsDBNull(masr(25)), 0, masr(25))

                        txtgst.Text = IIf(IsDBNull(masr(26)), "", masr(26))
                        cmbstate.Text = IIf(IsDBNull(masr(27)), "", masr(27))
                        txtst_code.Text = IIf(IsDBNull(masr(28)), "", masr(28))

                        cmbadv.Text = IIf(IsDBNull(masr(29)), "", masr(29))

                    Else
                        ' If several master rows share one number, each overwrites the controls in
                        ' turn, and a returned row stops the load at that point.
                        MsgBox("Purchase returned", MsgBoxStyle.Information, "Returned")
                        txtInvoiceNo.Clear()

                        Exit Sub
                    End If

                Loop
            Else
                MsgBox("There is no such record", MsgBoxStyle.Information, "No record")
                txtInvoiceNo.Clear()
                Exit Sub
            End If
            masr.Close()
            con.sqlcon.Close()
            'view purchasedetails'
            Dim det As New SqlCommand("select itemslno,company,item,quantity,up,tax,taxamt,cess,total,rack,category,free_qty,bcode,sp,ventor,dicountper,dicountamt,expirydate,dutytaxper,dutytaxamt,netdutytax,CGSTper,CGSTamt,SGSTper,SGSTamt,clientid,landing_cost from purchasedetails where purchaseno=@pno and status=0 order by itemslno", con.sqlcon)
            det.Parameters.Add("@pno", SqlDbType.VarChar, 300).Value = txtsearchpno.Text
            ' Only detail rows with status 0 are loaded, in itemslno order. The connection was
            ' closed after the master read, so it is reopened here.
            If con.sqlcon.State = ConnectionState.Closed Then con.sqlcon.Open()
            Dim detr As SqlDataReader = det.ExecuteReader
            Do While detr.Read
                ' NewRowIndex is read before Add because Rows.Add inserts at the placeholder's
                ' position, so the new row lands at that index. Without a placeholder, NewRowIndex
                ' is -1 and the indexing throws.
                i = dgv.NewRowIndex
                dgv.Rows.Add()

                ' Cells 1 to 11 take detail columns 0 to 10 by position, so the grid's column
                ' order must match the select list.
                dgv.Rows(i).Cells(1).Value = detr(0)
                dgv.Rows(i).Cells(2).Value = detr(1)
                dgv.Rows(i).Cells(3).Value = detr(2)
                dgv.Rows(i).Cells(4).Value = detr(3)
                dgv.Rows(i).Cells(5).Value = Math.Round(detr(4), 2)
                dgv.Rows(i).Cells(6).Value = Math.Round(detr(5), 2)
                dgv.Rows(i).Cells(7).Value = Math.Round(detr(6), 2)
                dgv.Rows(i).Cells(8).Value = detr(7)
                dgv.Rows(i).Cells(9).Value = detr(8)
                dgv.Rows(i).Cells(10).Value = detr(9)
                dgv.Rows(i).Cells(11).Value = detr(10)
                ' The remaining fields go to named columns; NULL numeric values show as 0 and NULL
                ' text values as "".
                dgv.Rows(i).Cells("colexpdate").Value = detr(17)
                If detr(18) Is DBNull.Value Then
                    dgv.Rows(i).Cells("coldutyper").Value = 0
                Else
                    dgv.Rows(i).Cells("coldutyper").Value = detr(18)
                End If
                If detr(19) Is DBNull.Value Then
                    dgv.Rows(i).Cells("coldutytax").Value = 0
                Else
                    dgv.Rows(i).Cells("coldutytax").Value = detr(19)
                End If
                If detr(20) Is DBNull.Value Then
                    dgv.Rows(i).Cells("colnetdutytax").Value = 0
                Else
                    dgv.Rows(i).Cells("colnetdutytax").Value = detr(20)
                End If

                If detr(11) Is DBNull.Value Then
                    dgv.Rows(i).Cells("colfree").Value = 0
                Else
                    dgv.Rows(i).Cells("colfree").Value = detr(11)
                End If

                If detr(13) Is DBNull.Value Then
                    dgv.Rows(i).Cells("colsp").Value = 0
                Else
                    dgv.Rows(i).Cells("colsp").Value = detr(13)
                End If

                If detr(12) Is DBNull.Value Then
                    dgv.Rows(i).Cells("colbcode").Value = ""
                Else
                    dgv.Rows(i).Cells("colbcode").Value = detr(12)
                End If

                If detr(14) Is DBNull.Value Then
                    dgv.Rows(i).Cells("colventor").Value = ""
                Else
                    dgv.Rows(i).Cells("colventor").Value = detr(14)
                End If
                If detr(21) Is DBNull.Value Then
                    dgv.Rows(i).Cells("colCGST").Value = ""
                Else
                    dgv.Rows(i).Cells("colCGST").Value = detr(21)
                End If
                If detr(22) Is DBNull.Value Then
                    dgv.Rows(i).Cells("CGSTamt").Value = ""
                Else
                    dgv.Rows(i).Cells("CGSTamt").Value = detr(22)
                End If
                If detr(23) Is DBNull.Value Then
                    dgv.Rows(i).Cells("colSGST").Value = ""
                Else
                    dgv.Rows(i).Cells("colSGST").Value = detr(23)
                End If
                If detr(24) Is DBNull.Value Then
                    dgv.Rows(i).Cells("SGSTamt").Value = ""
                Else
                    dgv.Rows(i).Cells("SGSTamt").Value = detr(24)
                End If
                ' clientid has no NULL check, so a DBNull is stored in the cell as is.
                dgv.Rows(i).Cells("colitemcode").Value = detr(25)
                ' landing_cost is read by name, so it does not depend on its position in the
                ' select list.
                If detr("landing_cost") Is DBNull.Value Then
                    dgv.Rows(i).Cells("collanding").Value = 0
                Else
                    dgv.Rows(i).Cells("collanding").Value = detr("landing_cost")
                End If

            Loop
            detr.Close()
            con.sqlcon.Close()



            ' A successful load switches the form from saving a new purchase to modifying this
            ' one.
            btnmodify.Enabled = True
            btnPurchase.Enabled = False


        Catch ex As Exception
            ' On any failure the search box is cleared and gets focus back, ready for a new
            ' number.
            MsgBox("No such record", MsgBoxStyle.Information)
            txtsearchpno.Clear()
            txtsearchpno.Focus()

        End Try

    End Sub

End Class
