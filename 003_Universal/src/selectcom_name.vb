Imports System.Data.SqlClient
''' <summary>
''' The company list: the sdb database on the server, whose table dbpath holds one row per
''' company (its database folder, name, machine and licence ids). SelectCompany, the picker that
''' the program starts with, is this form with its controls.
''' </summary>
Public Class selectcom_name

    ''' <summary>
    ''' Connection string of the sdb database.
    ''' </summary>
    Public ReadOnly Property cnstr() As String
        Get
            Return connection.serverstr("sdb")
        End Get
    End Property

    ''' <summary>
    ''' Creates DBPATH in sdb, in the style of companyregistration's table functions. status 0
    ''' marks a company in use; uid and macid tie it to its licence and machine.
    ''' </summary>
    Public Function Createdbpath(ByVal cn As SqlConnection) As Integer
        Dim Com As SqlCommand
        Dim icount As Integer = 0
        Com = New SqlCommand("CREATE TABLE [dbo].[DBPATH]( " & _
                          "[slno] [bigint] IDENTITY(1,1) NOT FOR REPLICATION NOT NULL, " & _
                          "[dbpath] [varchar](1000) NULL, " & _
                          "[company] [varchar](500) NULL, " & _
                          "[macid] [varchar](550) NULL, " & _
                          "[uid] [varchar](550) NULL, " & _
                          "[machinetype] [varchar](150) NULL, " & _
                          "[status] [bit] NULL CONSTRAINT [DF_dbpath_status]  DEFAULT (0) " & _
                          ") ON [PRIMARY]", cn)
        icount = Com.ExecuteNonQuery
        Return icount
    End Function

    ''' <summary>
    ''' Opens sdb; on the first run, when the server has no company list yet, it gets its DBPATH
    ''' table.
    ''' </summary>
    Public Function opensdb() As SqlConnection
        Dim cn As New SqlConnection(cnstr)
        cn.Open()
        Dim chk As New SqlCommand("select count(*) from INFORMATION_SCHEMA.tables where TABLE_NAME='dbpath'", cn)
        If chk.ExecuteScalar = 0 Then
            Createdbpath(cn)
        End If
        Return cn
    End Function

    ''' <summary>
    ''' The companies in use, in the order they were added.
    ''' </summary>
    Public Function fetch_company() As DataTable
        Dim cn As SqlConnection = opensdb()
        Dim dt As New DataTable
        Dim da As New SqlDataAdapter("select company from dbpath where status=0 order by slno", cn)
        da.Fill(dt)
        cn.Close()
        Return dt
    End Function
End Class
