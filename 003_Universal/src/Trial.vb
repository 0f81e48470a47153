Imports System.Data.SqlClient
''' <summary>
''' Shows how far a trial licence has run and lets the user buy or activate the software. On load it
''' reads a start date and an end date, each from the first row of its own table, and checks today
''' against them and against the expiry date of each status-0 row in demolimit1, then sets a
''' progress bar and message. The purchase button looks up the selected company's uid in RegTable
''' over the online connection. A DEMO record that has not yet expired copies its stop date and
''' record limit into local tables, and any other software type passes its package to
''' op.activatesoftware. The shared dupcon connection is opened when closed and closed again by the
''' load handler, insrtdatelimit and updateTrxtile.
''' </summary>
Public Class Trial

    Dim con As New connection
    Dim op As New operations
    Dim log As New login
    Dim com As New companyregisteration
    Dim macadd As New MacAddress
    Private Sub Trial_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim max As Integer = log.maxlimit()
        ' If either date table has no rows, the function assigns nothing and returns the default
        ' Date value.
        Dim datef As Date = datefm()
        Dim datet As Date = dateto()

        Dim adp As New SqlDataAdapter("SELECT limit,expdate,startdate FROM demolimit1 where status=0", con.dupcon)
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim readerd As SqlDataReader
        readerd = adp.SelectCommand.ExecuteReader
        Try
            While readerd.Read
                ' The span is worked out again for every row, but it depends only on the two table
                ' dates. For example, from Jan 1 to Jan 31 it is 30 days, so the bar maximum is
                ' 30.
                Dim diff As TimeSpan = Convert.ToDateTime(datet) - Convert.ToDateTime(datef)
                Dim old As Integer = Convert.ToInt32(diff.Days)
                pb.Maximum = old
                ' Column 1 is the row's expdate. The trial counts as expired when today is past
                ' that date or past the end date. Because Or is not short-circuiting, both
                ' comparisons always run.
                If Date.Compare(Date.Today, Convert.ToDateTime(readerd.Item(1))) > 0 Or Date.Compare(Date.Today, Convert.ToDateTime(datet)) > 0 Then

                    lblMsg.Text = "Your Trial Software version is expired on :" & Convert.ToDateTime(datet).ToShortDateString + vbCrLf + ". Please Purchase the Original Version.."
                    Dim idd As Integer = 1
                    btnContinue.Enabled = False

                    pb.Value = pb.Maximum

                Else
                    ' The bar shows the days used. With a maximum of 30 and 10 days left, the
                    ' value is 20. If today is before the start date, the result is larger than
                    ' the maximum, and setting it throws into the Catch.
                    pb.Value = pb.Maximum - (Convert.ToDateTime(datet) - Date.Today).Days
                    lblMsg.Text = "Remaining " + (Convert.ToDateTime(datet) - Date.Today).Days.ToString + " Days to Expire This Software." & vbCrLf & "Please Purchase the Original Software to Enjoy Full Features"
                End If

            End While
        Catch ex As Exception
            ' Any failure while reading or setting the bar hides this form and the main form, then
            ' points the user to the system date.
            Me.Hide()
            UniversalMaster.Hide()
            MsgBox("Check Your System Date")


        End Try
        con.dupcon.Close()
    End Sub
    ''' <summary>
    ''' Returns Datet from the first row of BARCODEPRINT2. Fill opens and closes the connection by
    ''' itself.
    ''' </summary>
    Public Function dateto() As Date
        Dim dt1 As New DataTable
        Dim dateset As New SqlDataAdapter("SELECT Datet FROM BARCODEPRINT2", con.dupcon())
        dateset.Fill(dt1)

        If dt1.Rows.Count > 0 Then

            dateto = dt1.Rows(0)(0)

        End If
    End Function
    ''' <summary>
    ''' Returns Datef from the first row of BARCODEPRINT1, the start of the period shown on the bar.
    ''' </summary>
    Public Function datefm() As Date
        Dim dt2 As New DataTable
        Dim dateset1 As New SqlDataAdapter("SELECT Datef FROM BARCODEPRINT1", con.dupcon())
        dateset1.Fill(dt2)

        If dt2.Rows.Count > 0 Then

            datefm = dt2.Rows(0)(0)

        End If
    End Function
    Private Sub btnContinue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnContinue.Click
        Me.Hide()

    End Sub

    Private Sub btnPurchase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPurchase.Click

        Dim status As String = op.checktextilestatus()
        ' Nothing happens unless the status text is exactly "False".
        If status = "False" Then
            Try
                Dim conn As New connection
                Dim sel As New SelectCompany

                Dim adp As New SqlDataAdapter("SELECT Softtype,RecordLimit,StopDate,package,macid FROM RegTable where  uid=@uid ", conn.onlinecon)
                ' The uid is found from the trimmed, upper-cased company name chosen in
                ' SelectCompany.
                adp.SelectCommand.Parameters.Add("@uid", SqlDbType.VarChar, 150).Value = sel.fetch_uid(SelectCompany.cmbcompany.Text.Trim.ToUpper)

                If conn.onlinecon.State = ConnectionState.Closed Then
                    conn.onlinecon.Open()
                End If
                Dim reader As SqlDataReader
                reader = adp.SelectCommand.ExecuteReader
                If reader.HasRows Then
                    While reader.Read()


                        ' Column 4 holds the registered MAC id. Whichever answer the user gives,
                        ' the code carries on to the software-type check.
                        If reader.Item(4) <> macadd.getMacAddress Then
                            Dim res As MsgBoxResult = MsgBox("Your MacId is Not Matching with This company..Do you want to proceed..", MsgBoxStyle.YesNo)
                            If res = MsgBoxResult.No Then


                            Else
                            End If
                        End If
                        If reader.Item(0) = "DEMO" Then
                            MsgBox("Please Contact our Customer care Exicutive to Purchase the software")
                            ' Column 2 is the stop date. A stop date equal to today already counts
                            ' as expired.
                            If Date.Today >= reader.Item(2) Then
                                MsgBox("Your Trial software expired on" & reader.Item(2) & ". Please Instal the Original Version", vbInformation, "Trial ")
                                System.Diagnostics.Process.Start("http://www.zenlaviosolutions.com")
                                UniversalMaster.Close()

                            Else
                                ' Stores the stop date and record limit (column 1) locally before
                                ' marking the textile table. For example, a stop date 15 days
                                ' ahead produces "Remaining 15 Days".
                                insrtdatelimit(Convert.ToDateTime(reader.Item(2)), Convert.ToInt32(reader.Item(1)))
                                updateTrxtile()
                                MsgBox("Remaining " + (Convert.ToDateTime(reader.Item(2)) - Date.Today).Days.ToString + " Days to expire this software. Please instal the original to enjoy full features")
                                System.Diagnostics.Process.Start("http://www.zenlaviosolutions.com")
                            End If
                        Else
                            ' Column 3 is the package that activatesoftware receives.
                            op.activatesoftware(reader.Item(3))
                            Me.Hide()
                        End If

                    End While
                Else
                    MsgBox("This is not a registered company")
                    UniversalMaster.Close()
                End If
                conn.onlinecon.Close()

            Catch ex As Exception
                ' Any error in the lookup or connection, not only a network one, gives this
                ' message and closes the main form.
                MsgBox("Please check your Internet connection to Activate the software")
                UniversalMaster.Close()
            End Try


        End If

    End Sub
    ''' <summary>
    ''' Passes the date and limit to the two login updates first, then writes them to every
    ''' demolimit1 row, since the statement has no WHERE clause. ExecuteScalar returns no value for
    ''' an UPDATE, so the function returns 0.
    ''' </summary>
    Public Function insrtdatelimit(ByVal expdate As Date, ByVal limit As Integer)
        Dim exp As Integer = log.updatedatet(expdate)
        Dim lim As Integer = log.updatelimit(limit)
        Dim cmd As New SqlCommand("update demolimit1 set expdate=@expdate,limit=@limit", con.dupcon)

        cmd.Parameters.Add("@expdate", SqlDbType.DateTime, 45).Value = expdate
        cmd.Parameters.Add("@limit", SqlDbType.Int, 100).Value = limit

        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim i As Integer = cmd.ExecuteScalar

        con.dupcon.Close()
        Return i
    End Function
    Public Function updateTrxtile()

        ' Only rows with status 0 get the new code. The return value is 0 for the same reason as
        ' in insrtdatelimit.
        Dim cmd As New SqlCommand("update Textile_table set code=@code where status=0", con.dupcon)
        cmd.Parameters.Add("@code", SqlDbType.VarChar, 100).Value = "zenlavio"
        If con.dupcon.State = ConnectionState.Closed Then
            con.dupcon.Open()
        End If
        Dim i As Integer = cmd.ExecuteScalar

        con.dupcon.Close()
        Return i
    End Function

    ''' <summary>
    ''' Closes the company selection and hides both this form and the main form.
    ''' </summary>
    Private Sub btnquit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnquit.Click
        Me.Hide()
        UniversalMaster.Hide()
        SelectCompany.Close()

    End Sub

    Private Sub PanelEx1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PanelEx1.Click

    End Sub

    ''' <summary>
    ''' Uses its own connection built from selectcom_name.cnstr. If several status-0 rows match the
    ''' company, the last uid read is returned. If none match, it returns an empty string.
    ''' </summary>
    Public Function fetch_uid(ByVal company As String) As String

        Dim s1 As String = ""
        Dim p As New selectcom_name
        Dim cn As New SqlClient.SqlConnection(p.cnstr)
        Dim cmd As New SqlClient.SqlCommand("SELECT uid FROM    dbpath  WHERE  (company = @company) and status=0", cn)
        cmd.Parameters.Add("@company", SqlDbType.VarChar, 500).Value = company

        If cn.State = ConnectionState.Closed Then
            cn.Open()
        End If

        Dim reader As SqlClient.SqlDataReader
        reader = cmd.ExecuteReader

        While reader.Read
            s1 = reader.Item(0)

        End While

        Return (s1)
    End Function
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click


        ' Clears TopMost before the browser starts, so this form no longer stays above it.
        Me.TopMost = False
        Dim uid As String = fetch_uid(SelectCompany.cmbcompany.Text.Trim().ToUpper())
        ' The uid is added to the activation page address as the UID query value, with no
        ' encoding.
        System.Diagnostics.Process.Start("http://www.zenlaviosolutions.com/CUSTOMERACTIVATION.ASPX?UID=" + uid)
        Me.Close()

    End Sub
End Class
