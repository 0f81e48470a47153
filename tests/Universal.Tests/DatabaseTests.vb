Imports System.Data.SqlClient
Imports System.IO
Imports System.Windows.Forms

''' <summary>
''' The program's data classes against the SQL Server stand-in (stubs/SqlServer), which .ci/run
''' starts. The settings files that the program reads next to its exe are written next to the test
''' host (Application.StartupPath); the company database is the catalog UniversalTests.
''' </summary>
<Collection("Database")>
Public Class DatabaseTests
    Const Company As String = "UniversalTests"

    Shared Sub New()
        File.WriteAllText(Path.Combine(Application.StartupPath, "ConnectionIdentifier.txt"), "127.0.0.1")
        File.WriteAllText(Path.Combine(Application.StartupPath, "connectionduplicate.txt"), connection.serverstr(Company))
        TestCompanies.Made.Add(Company)
        Run(Company, "DROP TABLE IF EXISTS [dbo].[BANK_DETAILS]",
            "CREATE TABLE [dbo].[BANK_DETAILS]([slno] [bigint] IDENTITY(1,1) NOT FOR REPLICATION NOT NULL, [pdate] [datetime] NULL, " &
            "[id] [varchar](50) NULL, [purpose] [varchar](1000) NULL, [amount] [money] NULL, [amounttype] [varchar](50) NULL, " &
            "[status] [bit] NULL CONSTRAINT [DF_bank_details_status]  DEFAULT (0), [pid] [varchar] (500) NULL, [Chno] [varchar](200) NULL, " &
            "[Chdate] [datetime] NULL, [Bankname] [varchar](300) NULL, [chequestatus] [bit] NULL CONSTRAINT [DF_bank_details_chequestatus]  DEFAULT (0), " &
            "[cashstate] [bit] NULL CONSTRAINT [DF_bank_details_cashstate]  DEFAULT (0), [Type] [bit] NULL CONSTRAINT [DF_bank_details_Type]  DEFAULT (0), " &
            "[state] [varchar](300) NULL, [checkstate] [bit] NULL CONSTRAINT [DF_bank_details_checkstate]  DEFAULT (0), [sid] [varchar] (500) NULL, " &
            "[branch] [varchar](500) NULL, [accno] [varchar](500) NULL, [checktype] [varchar](500) NULL, [fina_year] [varchar](500) NULL, " &
            "[ACC_TYPE] bit default(0)) ON [PRIMARY]")
    End Sub

    Shared Sub Run(catalog As String, ParamArray statements() As String)
        Using con As New SqlConnection(connection.serverstr(catalog))
            con.Open()
            For Each s In statements
                Call New SqlCommand(s, con).ExecuteNonQuery()
            Next
        End Using
    End Sub

    Shared Function Read(catalog As String, sql As String) As DataTable
        Dim dt As New DataTable
        Call New SqlDataAdapter(sql, connection.serverstr(catalog)).Fill(dt)
        Return dt
    End Function

    ''' <summary>The value, which must be of type T as SqlClient gives it (bit is Boolean, money Decimal).</summary>
    Shared Function Typed(Of T)(value As Object) As T
        Return Assert.IsType(Of T)(value)
    End Function

    <Fact>
    Public Sub BankEntryComesBackWithItsDateAmountAndBitColumns()
        Dim pdate As New Date(2024, 12, 15, 10, 30, 15)
        Dim bank As New bankdetailsclass
        Assert.Equal(1, bank.insertdetails("B-100", pdate, "SHOP RENT", 1234.56, "debit", "SBI", "000123", pdate, 1, "KERALA", 1, 0, 0, 0, "MAIN", "AC1", "CHEQUE", "2024-2025"))

        Dim dt = bank.loaddgvbtdate(pdate.AddDays(-1), pdate.AddDays(1))
        Assert.Equal(1, dt.Rows.Count)
        Assert.Equal(pdate, Typed(Of Date)(dt.Rows(0)("pdate")))
        Assert.Equal(1234.56D, Typed(Of Decimal)(dt.Rows(0)("amount")))
        Dim bits = Read(Company, "select Type, cashstate, checkstate, status from bank_details where id='B-100'")
        Assert.True(Typed(Of Boolean)(bits.Rows(0)("Type")))
        Assert.True(Typed(Of Boolean)(bits.Rows(0)("cashstate")))
        Assert.False(Typed(Of Boolean)(bits.Rows(0)("checkstate")))
        Assert.False(Typed(Of Boolean)(bits.Rows(0)("status")))
    End Sub

    <Fact>
    Public Sub FailedTransactionLeavesNoBankEntry()
        Dim bank As New bankdetailsclass
        Using con1 As New SqlConnection(New connection().dupconstr)
            con1.Open()
            Dim trans = con1.BeginTransaction()
            Assert.Equal(1, bank.insertdetailsoriginalPANew("B-200", Date.Today, "ADVANCE", 500, "credit", "", "", Date.Today, 0, "", 1, 0, "P1", "", "", "", "2024-2025", con1, trans))
            Dim failure = Assert.Throws(Of SqlException)(Sub() Call New SqlCommand("insert into NO_SUCH_TABLE(id) values('B-200')", con1, trans).ExecuteNonQuery())
            Assert.Contains("no_such_table", failure.Message.ToLower())
            trans.Rollback()
        End Using
        Assert.Equal(0, bank.checkinvoicenoexists("B-200"))
    End Sub
End Class
