''' <summary>
''' Service cheques: the service bills paid through the bank (SERVICE_HEADER rows with a bank
''' amount), passed or cancelled as the salary cheques are.
''' </summary>
Public Class Serv_cheque
    Protected Overrides ReadOnly Property chequequery() As String
        Get
            Return "select s.id, s.cmp_no as entry_no, s.entry_date, s.name, s.bank, s.branch, s.acc, s.cheque, s.ch_date, s.bank_amt from SERVICE_HEADER s where s.status=0 and s.bank_amt>0"
        End Get
    End Property

    Protected Overrides ReadOnly Property chequetable() As String
        Get
            Return "SERVICE_HEADER"
        End Get
    End Property
End Class
