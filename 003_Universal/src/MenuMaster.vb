' A form that lists every row of USER_MENUS in the grid Dgv and saves edits to the bronze through
' manufacturing columns. Loading the form calls ShowEntry, and the Save button calls UpdateMenus,
' which writes every grid row back by menu_id and then calls ShowEntry again. Both methods share
' con1, open it only if it is closed, and close it on success and on error.
Imports System.Data.SqlClient
Public Class MenuMaster
  Dim con As New connection
  Dim con1 As New SqlConnection(con.dupconstr())
  ''' <summary>
  ''' This is a field so the Catch block in UpdateMenus can reach it.
  ''' </summary>
  Dim trans As SqlTransaction
  Private Sub UserMenuMaster_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
    ShowEntry()
  End Sub
  Private Sub ShowEntry()
    Dim drow As SqlDataReader = Nothing
    Dim cmd As SqlCommand
    Try
      If con1.State = ConnectionState.Closed Then
        con1.Open()
      End If
      ' Reader item k is copied into grid cell k+1, so this column order must match the grid's
      ' column order.
      cmd = New SqlCommand("SELECT description, menu_id, bronze, silver, gold,diamond, service, manufacturing FROM USER_MENUS", con1)
      drow = cmd.ExecuteReader
      Dim r As Integer = 0
      Dgv.Rows.Clear()
      While drow.Read
        Dgv.Rows.Add()
        ' r is the zero-based row index, so cell 0 shows a 1-based serial. For example, the third
        ' record shows 3.
        Dgv.Rows(r).Cells(0).Value = r + 1
        Dgv.Rows(r).Cells(1).Value = drow.Item(0)
        Dgv.Rows(r).Cells(2).Value = drow.Item(1)
        Dgv.Rows(r).Cells(3).Value = drow.Item(2)
        Dgv.Rows(r).Cells(4).Value = drow.Item(3)
        Dgv.Rows(r).Cells(5).Value = drow.Item(4)
        Dgv.Rows(r).Cells(6).Value = drow.Item(5)
        Dgv.Rows(r).Cells(7).Value = drow.Item(6)
        Dgv.Rows(r).Cells(8).Value = drow.Item(7)
        r += 1
      End While
      drow.Close()
      con1.Close()
    Catch ex As Exception
      If drow IsNot Nothing Then
        drow.Close()
      End If
      con1.Close()
      MsgBox(ex.Message + "  ShowEntry")
    End Try
  End Sub
  Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
    UpdateMenus()
  End Sub
  Private Sub UpdateMenus()
    Dim cmd As SqlCommand
    Try
      If con1.State = ConnectionState.Closed Then
        con1.Open()
      End If
      trans = con1.BeginTransaction
      ' All rows share one transaction, so a failure on any row rolls back the rows already
      ' updated in this save.
      For j As Integer = 0 To Dgv.Rows.Count - 1
        cmd = New SqlCommand("update USER_MENUS set bronze=@bronze,diamond=@diamond, silver=@silver, gold=@gold, service=@service, manufacturing=@manufacturing  where menu_id=@menuid", con1, trans)
        ' Val turns a blank or non-numeric id into 0.
        cmd.Parameters.Add("@menuid", SqlDbType.Int).Value = Val(Dgv.Rows(j).Cells("colID").Value)
        cmd.Parameters.Add("@bronze", SqlDbType.Int).Value = Dgv.Rows(j).Cells("colBronze").Value
        cmd.Parameters.Add("@silver", SqlDbType.Int).Value = Dgv.Rows(j).Cells("colSilver").Value
        cmd.Parameters.Add("@gold", SqlDbType.Int).Value = Dgv.Rows(j).Cells("colGold").Value
        cmd.Parameters.Add("@service", SqlDbType.Int).Value = Dgv.Rows(j).Cells("colService").Value
        cmd.Parameters.Add("@manufacturing", SqlDbType.Int).Value = Dgv.Rows(j).Cells("colManufact").Value
        cmd.Parameters.Add("@diamond", SqlDbType.Int).Value = Dgv.Rows(j).Cells("colDiamond").Value
        cmd.ExecuteNonQuery()
      Next
      trans.Commit()
      con1.Close()
      MsgBox("Saved", MsgBoxStyle.Information)
      ShowEntry()
    Catch ex As Exception
      ' A committed transaction has no Connection, so Rollback runs only for an uncommitted one.
      If trans IsNot Nothing AndAlso trans.Connection IsNot Nothing Then
        trans.Rollback()
      End If
      con1.Close()
      MsgBox(ex.Message + "  UpdateMenus")
    End Try
  End Sub
  Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
    Me.Close()
  End Sub
End Class
