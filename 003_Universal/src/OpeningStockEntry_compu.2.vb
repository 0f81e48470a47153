''' <summary>
''' The computer shop's opening stock entry: on Load the financial year, the company, the batch
''' rule and the items without stock, as the ordinary opening stock entry (openingstockINv) lists
''' them.
''' </summary>
Partial Public Class OpeningStockEntry_compu

    Private Sub OpeningStockEntry_compu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Usr.SetUserRights(UniversalMaster.lblUser.Text.Trim)
        cb1.Checked = True
        cb1.Enabled = False
        ' With need-batch "YES" the user types the batch code; otherwise the item code is the batch.
        chkneedbatch.Checked = op.load_needbatch <> "YES"
        chkneedbatch.Visible = chkneedbatch.Checked
        txtbcode.Enabled = Not chkneedbatch.Checked
        Dim dt As DataTable = fc.fetch_fina_year()
        If dt.Rows.Count > 0 Then
            txtfyear.Text = dt.Rows(0).Item(0) & "/" & dt.Rows(0).Item(1)
        Else
            MsgBox("Please set the financial year", MsgBoxStyle.Information)
        End If
        dts = op1.selecttype(com.fetch_company())
        SoftType = dts.Rows(0).Item(9) & ""
        txtCompanyName.Text = com.fetch_company()
        dgv.Rows.Clear()
        For Each r As DataRow In op.loadreportduplicate().Rows
            If Val(r(4) & "") = 0 Then dgv.Rows.Add("Select", r(0), r(2), r(1), r(3), r(5), "", r("wsper"), r("rsper"))
        Next
    End Sub
End Class
