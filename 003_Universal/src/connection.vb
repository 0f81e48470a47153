Imports System.Data.SqlClient
Imports System.IO
Imports MySql.Data.MySqlClient

''' <summary>
''' The program's database connections. Each property hands back the same SqlConnection on every
''' call from one instance; callers open and close it themselves. The strings come from the settings
''' files next to the exe: connectionduplicate.txt holds the chosen company's database (written when
''' the company is picked), ConnectionIdentifier.txt the server that holds the other databases.
''' </summary>
Public Class connection
    Dim str As String = readsetting("connectionduplicate.txt")
    Dim dup, main, web, online As SqlConnection
    ''' <summary>
    ''' Transaction that a caller may hand to its commands on dupcon.
    ''' </summary>
    Public trans As SqlTransaction

    ''' <summary>
    ''' The whole text of a settings file next to the exe.
    ''' </summary>
    Public Shared Function readsetting(ByVal file As String) As String
        Dim sr As New StreamReader(Application.StartupPath & "\" & file)
        readsetting = sr.ReadToEnd().Trim()
        sr.Close()
    End Function

    ''' <summary>
    ''' Writes a settings file next to the exe; the company picked at the start writes
    ''' connectionduplicate.txt so.
    ''' </summary>
    Public Shared Sub writesetting(ByVal file As String, ByVal text As String)
        Dim sw As New StreamWriter(Application.StartupPath & "\" & file, False)
        sw.Write(text)
        sw.Close()
    End Sub

    ''' <summary>
    ''' Connection string of a database on the server that ConnectionIdentifier.txt names.
    ''' </summary>
    Public Shared Function serverstr(ByVal database As String) As String
        Return "Data Source=" & readsetting("ConnectionIdentifier.txt") & ";User ID=sa;Password=;Connect Timeout=30;Max Pool Size=9999;Initial Catalog=" & database
    End Function

    ''' <summary>
    ''' Connection string of the chosen company's database.
    ''' </summary>
    Public ReadOnly Property dupconstr() As String
        Get
            Return str
        End Get
    End Property

    ''' <summary>
    ''' The duplicate database.
    ''' </summary>
    Public ReadOnly Property dupcon() As SqlConnection
        Get
            If dup Is Nothing Then dup = New SqlConnection(str)
            Return dup
        End Get
    End Property

    ''' <summary>
    ''' The main database: the chosen company's database as well.
    ''' </summary>
    Public ReadOnly Property sqlcon() As SqlConnection
        Get
            If main Is Nothing Then main = New SqlConnection(str)
            Return main
        End Get
    End Property

    ''' <summary>
    ''' The web database that OnlineSales copies bills to.
    ''' </summary>
    Public ReadOnly Property sqlconweb() As SqlConnection
        Get
            If web Is Nothing Then web = New SqlConnection(serverstr("web"))
            Return web
        End Get
    End Property

    ''' <summary>
    ''' The licence database with REGTABLE.
    ''' </summary>
    Public ReadOnly Property onlinecon() As SqlConnection
        Get
            If online Is Nothing Then online = New SqlConnection(serverstr("online"))
            Return online
        End Get
    End Property
End Class

''' <summary>
''' The connections that forms use unqualified. They follow the chosen company: a new company
''' database gives new connections.
''' </summary>
Public Module connectionmodule
    Dim con As connection
    Dim mycon As MySqlConnection

    Friend Function current() As connection
        If con Is Nothing OrElse con.dupconstr <> connection.readsetting("connectionduplicate.txt") Then con = New connection
        Return con
    End Function

    Public ReadOnly Property dupcon() As SqlConnection
        Get
            Return current.dupcon
        End Get
    End Property

    Public ReadOnly Property sqlcon() As SqlConnection
        Get
            Return current.sqlcon
        End Get
    End Property

    Public ReadOnly Property sqlconweb() As SqlConnection
        Get
            Return current.sqlconweb
        End Get
    End Property

    ''' <summary>
    ''' The MySQL database that AlterTable copies the tables to; connectionmysql.txt holds its string.
    ''' </summary>
    Public ReadOnly Property mysqlcon() As MySqlConnection
        Get
            If mycon Is Nothing Then mycon = New MySqlConnection(connection.readsetting("connectionmysql.txt"))
            Return mycon
        End Get
    End Property
End Module
