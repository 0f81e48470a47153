' Loads the logged-in user's permission flags and the company's package settings from SQL Server
' through a per-instance connection. SetUserRights fills the public fields from the USERs row
' whose UserName matches, so callers must run it before reading those fields. TypofPackage and
' TypofSubPackage each read the first row of companymaster. Each method opens the shared
' connection only when it is closed and closes it after reading.
Imports System.Data.SqlClient
Imports MySql.Data.MySqlClient


Public Class clsUserRights
    Dim con As New connection
    Dim con1 As New SqlConnection(con.dupconstr)
    Dim trans As SqlTransaction
    ''' <summary>
    ''' These flags stay False until SetUserRights finds a matching user row.
    ''' </summary>
    Public Right_To_Add_Mst As Boolean
    Public Right_To_Mod_Mst As Boolean
    Public Right_To_Del_Mst As Boolean
    Public Right_To_Add_Trn As Boolean
    Public Right_To_Mod_Trn As Boolean
    Public Right_To_Del_Trn As Boolean
    Public Right_To_Admin As Boolean
    Public Right_View_ShortCuts As Boolean
    Public UserID As Integer
    Public UserName As String
    Public UserPassword As String
#Region "User Rights"
    ''' <summary>
    ''' If no row matches, every field keeps its previous value. If several rows match, the last row
    ''' read wins.
    ''' </summary>
    Public Function SetUserRights(ByVal User_Name As String) As Boolean
        Try

            If con1.State = ConnectionState.Closed Then con1.Open()
            Dim cmd As New SqlCommand("SELECT userid,username,password,RIGHT_MST_ADD,RIGHT_MST_MOD,RIGHT_MST_DEL,RIGHT_TRN_ADD,RIGHT_TRN_MOD,RIGHT_TRN_DEL,ADMIN,View_shortCut FROM USERs where UserName=@User_Name", con1)

            cmd.Parameters.Add("@User_Name", SqlDbType.VarChar, 550).Value = User_Name

            Dim dr As SqlDataReader = cmd.ExecuteReader

            Do While dr.Read
                UserID = dr(0)
                ' Stores the name that was passed in rather than column 1. Columns 3 to 10 are
                ' converted to Booleans in the order they are selected.
                UserName = User_Name
                UserPassword = dr(2)
                Right_To_Add_Mst = dr(3)
                Right_To_Mod_Mst = dr(4)
                Right_To_Del_Mst = dr(5)
                Right_To_Add_Trn = dr(6)
                Right_To_Mod_Trn = dr(7)
                Right_To_Del_Trn = dr(8)
                Right_To_Admin = dr(9)
                Right_View_ShortCuts = dr(10)
            Loop
            con1.Close()
        Catch ex As Exception

            MsgBox("Error Due to " & ex.Message & " on function SetUserRights", MsgBoxStyle.Critical)
            con1.Close()
        End Try
    End Function
    Public Function TypofPackage() As String

        Dim objCmd As New SqlDataAdapter


        Dim dst As New DataTable
        If con1.State = ConnectionState.Closed Then con1.Open()

        objCmd = New SqlDataAdapter("select package from companymaster", con1)

        objCmd.Fill(dst)
        con1.Close()
        ' An empty companymaster table leaves the result as Nothing.
        If dst.Rows.Count > 0 Then
            TypofPackage = dst.Rows(0).Item(0)
        End If
    End Function
    Public Function TypofSubPackage() As String

        Dim objCmd As New SqlDataAdapter


        Dim dst As New DataTable
        If con1.State = ConnectionState.Closed Then con1.Open()

        objCmd = New SqlDataAdapter("select subpackage from companymaster", con1)

        objCmd.Fill(dst)
        con1.Close()
        ' Only the read of the cell is guarded. A value that cannot become a String, such as a
        ' null cell, returns "" instead.
        Try


            If dst.Rows.Count > 0 Then
                TypofSubPackage = dst.Rows(0).Item(0)
            End If
        Catch ex As Exception
            TypofSubPackage = ""
        End Try
    End Function

#End Region


End Class
