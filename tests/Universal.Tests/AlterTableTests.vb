Imports System.Windows.Forms
Imports Universal

''' <summary>
''' The alter-table tool's buttons, clicked in a company of their own with a purchase and
''' a sale: the database backed up and compressed, the stock transfers' state, the rows' shop, the
''' trial's end that stays, and the copies to the web database on the workers.
''' </summary>
<Collection("Database")>
Public Class AlterTableTests
    Shared ReadOnly Shop As String = FormsCompany.Create("A")

    Public Sub New()
        Call New SelectCompany().setcompany(Shop)
    End Sub

    Private Shared Function Unique(ByVal prefix As String) As String
        Return prefix & Guid.NewGuid.ToString("N").Substring(0, 6).ToUpper
    End Function

    ''' <summary>Clicks a button of a new alter-table form and gives the messages that end its job.</summary>
    Private Shared Function Run(ByVal button As String, Optional ByVal ends As String = Nothing) As List(Of String)
        Using s As New Answers
            Dim f As New AlterTable
            f.Show()
            Click(f, button)
            If ends IsNot Nothing Then WaitFor(s, ends)
            f.Close()
            Return s.Messages
        End Using
    End Function

    ''' <summary>Lets the form's workers run until a message holding ends is shown, a minute at most.</summary>
    Private Shared Sub WaitFor(ByVal s As Answers, ByVal ends As String)
        Dim until As Date = Now.AddSeconds(60)
        Do While Not s.Messages.Exists(Function(m) m.Contains(ends)) AndAlso Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
    End Sub

    <Fact>
    Public Sub BackupWritesTheDatabaseIntoTheCompanysFolder()
        Dim pno As String = Unique("P")
        FormsCompany.ExecIn(Shop, "insert into purchasemaster(purchaseno,dealer,status) values(@p0,'RAVI',0)", pno)
        Dim file As String = IO.Path.Combine("/tmp", Shop & ".bak")
        IO.File.Delete(file)
        Assert.Contains("Backup saved to " & file, Run("Button8"))
        Assert.Contains(pno, IO.File.ReadAllText(file))
    End Sub

    <Fact>
    Public Sub BulkCompressKeepsTheRows()
        Dim pno As String = Unique("P")
        FormsCompany.ExecIn(Shop, "insert into purchasemaster(purchaseno,dealer,status) values(@p0,'RAVI',0)", pno)
        Assert.Contains("The database is compressed", Run("Button4"))
        Assert.Equal(1, FormsCompany.QueryIn(Shop, "select * from purchasemaster where purchaseno=@p0", pno).Rows.Count)
    End Sub

    <Fact>
    Public Sub StockTransfersWithoutStateGetTheirNumbersLetter()
        FormsCompany.ExecIn(Shop, "insert into stocktransfermaster(id,purpose,status) values('T901','SHOP',0)")
        FormsCompany.ExecIn(Shop, "insert into stocktransfermaster(id,purpose,status,state) values('S902','SHOP',0,'T')")
        Run("Button2")
        Assert.Equal({"T", "T"}, {FormsCompany.QueryIn(Shop, "select state from stocktransfermaster where id='T901'").Rows(0)(0), FormsCompany.QueryIn(Shop, "select state from stocktransfermaster where id='S902'").Rows(0)(0)})
    End Sub

    <Fact>
    Public Sub RowsGetTheShopAddToDatabaseThoseWithoutModifyAll()
        Dim bare As String = Unique("B"), other As String = Unique("O")
        FormsCompany.ExecIn(Shop, "insert into salesmaster(invoiceno,custname,status) values(@p0,'RAVI',0)", bare)
        FormsCompany.ExecIn(Shop, "insert into salesmaster(invoiceno,custname,status,companyname,uid,macid) values(@p0,'RAVI',0,'ELSEWHERE','9','X')", other)
        Dim sql As String = "select companyname from salesmaster where invoiceno=@p0"
        Run("btnAddrOW")
        Assert.Equal({Shop, "ELSEWHERE"}, {FormsCompany.QueryIn(Shop, sql, bare).Rows(0)(0), FormsCompany.QueryIn(Shop, sql, other).Rows(0)(0)})
        Run("btnModify")
        Assert.Equal(Shop, FormsCompany.QueryIn(Shop, sql, other).Rows(0)(0))
    End Sub

    <Fact>
    Public Sub UpdateExpDateMovesNotTheTrialsEnd()
        Dim before As Object = FormsCompany.QueryIn(Shop, "select expdate from demolimit1").Rows(0)(0)
        Assert.Contains("The expiry date stays " & Format(before, "dd/MM/yyyy"), Run("btnexp"))
        Assert.Equal(before, FormsCompany.QueryIn(Shop, "select expdate from demolimit1").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub SalesSendsTheBillsTheWebLacksOnceAndSynchronizeSTheStock()
        Dim bill As String = Unique("W"), code As String = Unique("I")
        FormsCompany.ExecIn(Shop, "insert into salesmaster(invoiceno,custname,status) values(@p0,'RAVI',0)", bill)
        FormsCompany.ExecIn(Shop, "insert into salesdetails(invoiceno,item,qty,status) values(@p0,'SOAP',2,0)", bill)
        FormsCompany.ExecIn(Shop, "insert into stockreport(itemcode,item,qty,status) values(@p0,'SOAP',5,0)", code)
        Dim sent As String = Run("Button3", "bills sent").Find(Function(m) m.Contains("bills sent"))
        Assert.Matches("^[1-9][0-9]* bills sent to the web database$", sent)
        Assert.Contains("0 bills sent to the web database", Run("Button3", "bills sent"))
        Assert.Equal(1, FormsCompany.QueryIn("web", "select * from salesdetails where invoiceno=@p0", bill).Rows.Count)
        Assert.Contains("Synchronized with the web database", Run("Btnsynsql", "Synchronized"))
        Assert.Equal(1, FormsCompany.QueryIn("web", "select * from stockreport where itemcode=@p0", code).Rows.Count)
    End Sub

    <Fact>
    Public Sub UpdateStockPurAfterSynchronizeSUpdatesEveryRow()
        Dim a As String = Unique("I"), b As String = Unique("I")
        For Each code As String In {a, b}
            FormsCompany.ExecIn(Shop, "insert into stockreport(itemcode,item,qty,batchcode,status) values(@p0,'SOAP',1,'',0)", code)
            FormsCompany.ExecIn(Shop, "insert into purchasedetails(purchaseno,clientid,item,quantity,bcode,status) values(@p0,@p0,'SOAP',3,'',0)", code)
        Next
        Using s As New Answers
            Dim f As New AlterTable
            f.Show()
            Click(f, "Btnsynsql")
            WaitFor(s, "Synchronized with the web database")
            Assert.Equal(100, Find(Of ProgressBar)(f, "pb").Value)
            Click(f, "Button9")
            f.Close()
            Assert.Contains(s.Messages, Function(m) m.EndsWith(" stock rows updated"))
        End Using
        Dim sql As String = "select qty from stockreport where itemcode=@p0"
        Assert.Equal({4.0, 4.0}, {CDbl(FormsCompany.QueryIn(Shop, sql, a).Rows(0)(0)), CDbl(FormsCompany.QueryIn(Shop, sql, b).Rows(0)(0))})
    End Sub

    <Fact>
    Public Sub EnterOnTheTypeGoesPastTheSizeThatBitAndIntDisable()
        Dim f As New AlterTable
        f.Show()
        Dim type As ComboBox = Find(Of ComboBox)(f, "cmdtype")
        type.Text = "Bit"
        Enter(type)
        Assert.True(Find(Of TextBox)(f, "txtdefault").Focused)
        type.Text = "Int"
        Enter(type)
        Assert.True(Find(Of Button)(f, "btnadd").Focused)
        f.Close()
    End Sub
End Class
