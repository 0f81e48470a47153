Imports System.ComponentModel
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared

' Typed report classes that the forms create, one per report layout, in the generated pattern
' of the other report classes (e.g. dealerBalanceBill in Module3.vb). Each names its embedded
' layout <name>.rpt; the layouts themselves are not in the source.

Public Class A5ESTIMATEFORMDUP8b
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "A5ESTIMATEFORMDUP8b.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.A5ESTIMATEFORMDUP8b.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class A5form8bwithSpaceTextile
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "A5form8bwithSpaceTextile.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.A5form8bwithSpaceTextile.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class A5form8dwithSpaceTextile
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "A5form8dwithSpaceTextile.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.A5form8dwithSpaceTextile.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class BestSearchByQtyPrint
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "BestSearchByQtyPrint.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.BestSearchByQtyPrint.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class COMPONODISTWITHOUTDIS
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "COMPONODISTWITHOUTDIS.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.COMPONODISTWITHOUTDIS.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class computer
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "computer.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.computer.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class discountreport
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "discountreport.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.discountreport.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class duplicateprintwithmrpcompany
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "duplicateprintwithmrpcompany.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.duplicateprintwithmrpcompany.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class DuplicatereportTextile
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "DuplicatereportTextile.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.DuplicatereportTextile.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class duplicatereportwithmrpTextile
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "duplicatereportwithmrpTextile.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.duplicatereportwithmrpTextile.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class Estimateservice
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "Estimateservice.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.Estimateservice.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class Estimatewithcompanyname
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "Estimatewithcompanyname.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.Estimatewithcompanyname.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class Estimatewithcompanysize8
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "Estimatewithcompanysize8.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.Estimatewithcompanysize8.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class ExpenceMonthlyReport
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "ExpenceMonthlyReport.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.ExpenceMonthlyReport.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class FewStock
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "FewStock.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.FewStock.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class form8d
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "form8d.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.form8d.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class form8dsize8
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "form8dsize8.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.form8dsize8.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class Form8dsize8Textile
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "Form8dsize8Textile.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.Form8dsize8Textile.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class Form8dTextile
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "Form8dTextile.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.Form8dTextile.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class form8dwithspace
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "form8dwithspace.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.form8dwithspace.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class form8dwithspacesize8
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "form8dwithspacesize8.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.form8dwithspacesize8.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class Form8dwithspacesize8textile
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "Form8dwithspacesize8textile.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.Form8dwithspacesize8textile.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class form8dwithspaceTextile
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "form8dwithspaceTextile.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.form8dwithspaceTextile.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class Form8ePrint
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "Form8ePrint.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.Form8ePrint.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class Form8eprintSize8
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "Form8eprintSize8.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.Form8eprintSize8.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class Form8PrintWithSize8UPIncludeTax
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "Form8PrintWithSize8UPIncludeTax.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.Form8PrintWithSize8UPIncludeTax.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class FormH
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "FormH.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.FormH.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class formHsize8
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "formHsize8.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.formHsize8.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class formHsize8combcode
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "formHsize8combcode.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.formHsize8combcode.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class formhsize8textile
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "formhsize8textile.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.formhsize8textile.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class formHsize8withspacecombcode
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "formHsize8withspacecombcode.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.formHsize8withspacecombcode.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class formHtextile
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "formHtextile.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.formHtextile.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class formhwithspace
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "formhwithspace.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.formhwithspace.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class formhwithspacesize8
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "formhwithspacesize8.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.formhwithspacesize8.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class formhwithspacesize8Batch
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "formhwithspacesize8Batch.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.formhwithspacesize8Batch.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class FormHwithspacesize8textile
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "FormHwithspacesize8textile.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.FormHwithspacesize8textile.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class formhwithspaceTextile
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "formhwithspaceTextile.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.formhwithspaceTextile.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class GST_THERMAL_COMPOSITION_TEX
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "GST_THERMAL_COMPOSITION_TEX.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.GST_THERMAL_COMPOSITION_TEX.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class IGSTFIXEDHALF_WITHOUTDIS
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "IGSTFIXEDHALF_WITHOUTDIS.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.IGSTFIXEDHALF_WITHOUTDIS.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class MangoPurchaseA5
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "MangoPurchaseA5.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.MangoPurchaseA5.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class POrderPrint
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "POrderPrint.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.POrderPrint.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class PRESALESREPORT
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "PRESALESREPORT.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.PRESALESREPORT.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class profitandlossprint
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "profitandlossprint.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.profitandlossprint.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class QtnPrintForRalridor
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "QtnPrintForRalridor.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.QtnPrintForRalridor.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class QuotationPrint
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "QuotationPrint.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.QuotationPrint.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class receipt_for_all
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "receipt_for_all.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.receipt_for_all.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class ReceiptPaymentReport
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "ReceiptPaymentReport.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.ReceiptPaymentReport.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class ReceiptPrint
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "ReceiptPrint.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.ReceiptPrint.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class report8
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "report8.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.report8.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class report8b
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "report8b.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.report8b.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class report8bcompanybcode8
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "report8bcompanybcode8.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.report8bcompanybcode8.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class report8bsize8MRP
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "report8bsize8MRP.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.report8bsize8MRP.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class report8bsize8MRPgst2
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "report8bsize8MRPgst2.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.report8bsize8MRPgst2.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class report8bsize8Textile
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "report8bsize8Textile.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.report8bsize8Textile.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class Report8bSize8WithTaxAmt
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "Report8bSize8WithTaxAmt.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.Report8bSize8WithTaxAmt.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class report8bTextile
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "report8bTextile.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.report8bTextile.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class report8bwithspace
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "report8bwithspace.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.report8bwithspace.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class report8bwithspace8
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "report8bwithspace8.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.report8bwithspace8.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class report8bwithspace8companybcode
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "report8bwithspace8companybcode.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.report8bwithspace8companybcode.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class report8bwithspace8MRP
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "report8bwithspace8MRP.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.report8bwithspace8MRP.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class report8bwithspace8MRPBatch
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "report8bwithspace8MRPBatch.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.report8bwithspace8MRPBatch.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class report8size8
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "report8size8.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.report8size8.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class report8size8companybcode
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "report8size8companybcode.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.report8size8companybcode.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class report8size8companybcodewithspace
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "report8size8companybcodewithspace.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.report8size8companybcodewithspace.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class report8withspace
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "report8withspace.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.report8withspace.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class Report8WithSpace8
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "Report8WithSpace8.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.Report8WithSpace8.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class Report8WithSpace8MRP
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "Report8WithSpace8MRP.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.Report8WithSpace8MRP.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class Report8WithSpace8MRPBatch
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "Report8WithSpace8MRPBatch.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.Report8WithSpace8MRPBatch.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class report8withspace8Textile
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "report8withspace8Textile.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.report8withspace8Textile.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class report8withspaceTextile
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "report8withspaceTextile.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.report8withspaceTextile.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class reportcompountwithoutdisc
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "reportcompountwithoutdisc.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.reportcompountwithoutdisc.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class reportcompowithdis
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "reportcompowithdis.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.reportcompowithdis.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class reportgstcompohalfwithdisc
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "reportgstcompohalfwithdisc.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.reportgstcompohalfwithdisc.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class reportgstcompohalfwithdisc_fast
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "reportgstcompohalfwithdisc_fast.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.reportgstcompohalfwithdisc_fast.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class reportgstcompowithoutdis
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "reportgstcompowithoutdis.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.reportgstcompowithoutdis.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class reportgstcompowithoutdis_fast
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "reportgstcompowithoutdis_fast.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.reportgstcompowithoutdis_fast.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class reportsalesinterwithdis
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "reportsalesinterwithdis.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.reportsalesinterwithdis.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class reportsalesinterwithdis_full
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "reportsalesinterwithdis_full.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.reportsalesinterwithdis_full.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class reportsalesinterwithdis_full_HSN
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "reportsalesinterwithdis_full_HSN.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.reportsalesinterwithdis_full_HSN.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class reportsalesinterwithdis_full_HSN_MRP
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "reportsalesinterwithdis_full_HSN_MRP.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.reportsalesinterwithdis_full_HSN_MRP.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class reportsalesinterwithdis_full_HSN_MRP_roundoff
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "reportsalesinterwithdis_full_HSN_MRP_roundoff.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.reportsalesinterwithdis_full_HSN_MRP_roundoff.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class reportsalesinterwithdis_hsn
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "reportsalesinterwithdis_hsn.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.reportsalesinterwithdis_hsn.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class reportsalesinterwithdis_inctax
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "reportsalesinterwithdis_inctax.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.reportsalesinterwithdis_inctax.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class reportsalesinterwithdis_MRP_HSN
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "reportsalesinterwithdis_MRP_HSN.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.reportsalesinterwithdis_MRP_HSN.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class reportsalesinterwithdis_textile_HSN
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "reportsalesinterwithdis_textile_HSN.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.reportsalesinterwithdis_textile_HSN.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class reportsalesinterwithdis_textile_MRP_HSN
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "reportsalesinterwithdis_textile_MRP_HSN.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.reportsalesinterwithdis_textile_MRP_HSN.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class reportsalesinterwithoutdis
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "reportsalesinterwithoutdis.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.reportsalesinterwithoutdis.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class reportsalesinterwithoutdis_full
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "reportsalesinterwithoutdis_full.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.reportsalesinterwithoutdis_full.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class reportsalesinterwithoutdis_full_HSN
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "reportsalesinterwithoutdis_full_HSN.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.reportsalesinterwithoutdis_full_HSN.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class reportsalesinterwithoutdis_full_HSN1
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "reportsalesinterwithoutdis_full_HSN1.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.reportsalesinterwithoutdis_full_HSN1.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class reportsalesinterwithoutdis_full_HSN_MRP
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "reportsalesinterwithoutdis_full_HSN_MRP.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.reportsalesinterwithoutdis_full_HSN_MRP.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class reportsalesinterwithoutdis_full_HSN_MRP_roundoff
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "reportsalesinterwithoutdis_full_HSN_MRP_roundoff.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.reportsalesinterwithoutdis_full_HSN_MRP_roundoff.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class reportsalesinterwithoutdis_HSN1
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "reportsalesinterwithoutdis_HSN1.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.reportsalesinterwithoutdis_HSN1.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class reportsalesinterwithoutdis_inctax
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "reportsalesinterwithoutdis_inctax.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.reportsalesinterwithoutdis_inctax.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class reportsalesinterwithoutdis_inctax_hsn
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "reportsalesinterwithoutdis_inctax_hsn.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.reportsalesinterwithoutdis_inctax_hsn.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class reportsalesinterwithoutdis_MRP
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "reportsalesinterwithoutdis_MRP.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.reportsalesinterwithoutdis_MRP.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class reportsalesinterwithoutdis_MRP_full
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "reportsalesinterwithoutdis_MRP_full.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.reportsalesinterwithoutdis_MRP_full.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class reportsalesinterwithoutdis_MRP_HSN
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "reportsalesinterwithoutdis_MRP_HSN.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.reportsalesinterwithoutdis_MRP_HSN.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class reportsalesinterwithoutdis_textile
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "reportsalesinterwithoutdis_textile.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.reportsalesinterwithoutdis_textile.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class reportsalesinterwithoutdis_textile_HSN
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "reportsalesinterwithoutdis_textile_HSN.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.reportsalesinterwithoutdis_textile_HSN.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class reportsalesinterwithoutdis_textile_MRP
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "reportsalesinterwithoutdis_textile_MRP.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.reportsalesinterwithoutdis_textile_MRP.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class reportsalesinterwithoutdis_textile_MRP_HSN
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "reportsalesinterwithoutdis_textile_MRP_HSN.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.reportsalesinterwithoutdis_textile_MRP_HSN.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class reportsalesintra_textile_box
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "reportsalesintra_textile_box.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.reportsalesintra_textile_box.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class reportsalesintrawithdis
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "reportsalesintrawithdis.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.reportsalesintrawithdis.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class reportsalesintrawithdis_full
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "reportsalesintrawithdis_full.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.reportsalesintrawithdis_full.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class reportsalesintrawithdis_full_HSN
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "reportsalesintrawithdis_full_HSN.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.reportsalesintrawithdis_full_HSN.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class reportsalesintrawithdis_full_HSN_MRP
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "reportsalesintrawithdis_full_HSN_MRP.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.reportsalesintrawithdis_full_HSN_MRP.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class reportsalesintrawithdis_full_HSN_MRP_roundoff
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "reportsalesintrawithdis_full_HSN_MRP_roundoff.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.reportsalesintrawithdis_full_HSN_MRP_roundoff.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class reportsalesintrawithdis_HSN
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "reportsalesintrawithdis_HSN.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.reportsalesintrawithdis_HSN.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class reportsalesintrawithdis_MRP
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "reportsalesintrawithdis_MRP.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.reportsalesintrawithdis_MRP.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class reportsalesintrawithdis_MRP_full
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "reportsalesintrawithdis_MRP_full.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.reportsalesintrawithdis_MRP_full.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class reportsalesintrawithdis_MRP_HSN
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "reportsalesintrawithdis_MRP_HSN.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.reportsalesintrawithdis_MRP_HSN.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class reportsalesintrawithdis_textile
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "reportsalesintrawithdis_textile.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.reportsalesintrawithdis_textile.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class reportsalesintrawithdis_textile_HSN
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "reportsalesintrawithdis_textile_HSN.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.reportsalesintrawithdis_textile_HSN.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class reportsalesintrawithdis_textile_MRP
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "reportsalesintrawithdis_textile_MRP.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.reportsalesintrawithdis_textile_MRP.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class reportsalesintrawithdis_textile_MRP_HSN
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "reportsalesintrawithdis_textile_MRP_HSN.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.reportsalesintrawithdis_textile_MRP_HSN.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class reportsalesintrawithoutdis
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "reportsalesintrawithoutdis.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.reportsalesintrawithoutdis.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class reportsalesintrawithoutdis_full
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "reportsalesintrawithoutdis_full.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.reportsalesintrawithoutdis_full.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class reportsalesintrawithoutdis_full_HSN
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "reportsalesintrawithoutdis_full_HSN.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.reportsalesintrawithoutdis_full_HSN.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class reportsalesintrawithoutdis_full_HSN_MRP1
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "reportsalesintrawithoutdis_full_HSN_MRP1.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.reportsalesintrawithoutdis_full_HSN_MRP1.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class reportsalesintrawithoutdis_full_HSN_MRP_rounding
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "reportsalesintrawithoutdis_full_HSN_MRP_rounding.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.reportsalesintrawithoutdis_full_HSN_MRP_rounding.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class reportsalesintrawithoutdis_HSN
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "reportsalesintrawithoutdis_HSN.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.reportsalesintrawithoutdis_HSN.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class reportsalesintrawithoutdis_inctax
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "reportsalesintrawithoutdis_inctax.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.reportsalesintrawithoutdis_inctax.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class reportsalesintrawithoutdis_inctax_HSN
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "reportsalesintrawithoutdis_inctax_HSN.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.reportsalesintrawithoutdis_inctax_HSN.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class reportsalesintrawithoutdis_MRP
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "reportsalesintrawithoutdis_MRP.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.reportsalesintrawithoutdis_MRP.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class reportsalesintrawithoutdis_MRP_full
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "reportsalesintrawithoutdis_MRP_full.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.reportsalesintrawithoutdis_MRP_full.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class reportsalesintrawithoutdis_MRP_HSN
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "reportsalesintrawithoutdis_MRP_HSN.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.reportsalesintrawithoutdis_MRP_HSN.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class reportsalesintrawithoutdis_short
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "reportsalesintrawithoutdis_short.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.reportsalesintrawithoutdis_short.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class reportsalesintrawithoutdis_textile
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "reportsalesintrawithoutdis_textile.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.reportsalesintrawithoutdis_textile.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class reportsalesintrawithoutdis_textile_full
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "reportsalesintrawithoutdis_textile_full.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.reportsalesintrawithoutdis_textile_full.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class reportsalesintrawithoutdis_textile_HSN
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "reportsalesintrawithoutdis_textile_HSN.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.reportsalesintrawithoutdis_textile_HSN.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class reportsalesintrawithoutdis_textile_MRP
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "reportsalesintrawithoutdis_textile_MRP.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.reportsalesintrawithoutdis_textile_MRP.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class reportsalesintrawithoutdis_textile_MRP_HSN
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "reportsalesintrawithoutdis_textile_MRP_HSN.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.reportsalesintrawithoutdis_textile_MRP_HSN.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class reportsalesintrawithoutdis_textile_MRP_HSN1
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "reportsalesintrawithoutdis_textile_MRP_HSN1.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.reportsalesintrawithoutdis_textile_MRP_HSN1.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class ReportStockimage
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "ReportStockimage.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.ReportStockimage.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class rptCollection
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "rptCollection.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.rptCollection.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class rptStockOnDate
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "rptStockOnDate.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.rptStockOnDate.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class salesAccountprint
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "salesAccountprint.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.salesAccountprint.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class SalesReportConsole
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "SalesReportConsole.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.SalesReportConsole.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class SalesSearchQtyNew
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "SalesSearchQtyNew.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.SalesSearchQtyNew.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class salessearchqtyprint
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "salessearchqtyprint.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.salessearchqtyprint.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class smallprint
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "smallprint.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.smallprint.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class SmallPrintEst
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "SmallPrintEst.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.SmallPrintEst.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class Stockreportprint
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "Stockreportprint.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.Stockreportprint.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class sundaryprintoriginnew
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "sundaryprintoriginnew.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.sundaryprintoriginnew.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class sundrydebtorsprint
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "sundrydebtorsprint.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.sundrydebtorsprint.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class TaxPrintPurchase
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "TaxPrintPurchase.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.TaxPrintPurchase.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class TaxPrintPurchaseitem
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "TaxPrintPurchaseitem.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.TaxPrintPurchaseitem.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class TaxPrintPurchasetaxper
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "TaxPrintPurchasetaxper.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.TaxPrintPurchasetaxper.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class TaxPrintSaletaxper
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "TaxPrintSaletaxper.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.TaxPrintSaletaxper.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class TaxRepoPurchBill
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "TaxRepoPurchBill.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.TaxRepoPurchBill.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class taxreportpurchasebillgst
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "taxreportpurchasebillgst.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.taxreportpurchasebillgst.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class TaxReportSaleBill
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "TaxReportSaleBill.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.TaxReportSaleBill.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class taxreportsalebillgst
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "taxreportsalebillgst.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.taxreportsalebillgst.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class TaxReportSales
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "TaxReportSales.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.TaxReportSales.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class TaxReportSalesItem
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "TaxReportSalesItem.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.TaxReportSalesItem.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class TaxReportServiceBill
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "TaxReportServiceBill.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.TaxReportServiceBill.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class ter_com_withdis_texti
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "ter_com_withdis_texti.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.ter_com_withdis_texti.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class ter_com_withoutdis
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "ter_com_withoutdis.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.ter_com_withoutdis.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class ter_com_withoutdis_estimate
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "ter_com_withoutdis_estimate.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.ter_com_withoutdis_estimate.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class ter_com_withoutdis_texti
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "ter_com_withoutdis_texti.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.ter_com_withoutdis_texti.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class ter_mrp_withdis
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "ter_mrp_withdis.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.ter_mrp_withdis.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class ter_mrp_withoutdis
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "ter_mrp_withoutdis.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.ter_mrp_withoutdis.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class ter_nor_withdis
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "ter_nor_withdis.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.ter_nor_withdis.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class textile_com_half
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "textile_com_half.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.textile_com_half.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class tmr_8eprint
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "tmr_8eprint.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.tmr_8eprint.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class Tprint8
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "Tprint8.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.Tprint8.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class Tprint8b
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "Tprint8b.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.Tprint8b.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class tprint8d
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "tprint8d.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.tprint8d.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class Tprint8h
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "Tprint8h.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.Tprint8h.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

Public Class trialbalanceprint
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "trialbalanceprint.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Universal.trialbalanceprint.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property
End Class

''' <summary>
''' Cache wrapper that hands out TaxReportServiceBill report instances.
''' </summary>
<System.Drawing.ToolboxBitmap(GetType(ExportOptions), "report.bmp")> _
Public Class CachedTaxReportServiceBill
    Inherits Component
    Implements ICachedReport

    Public Sub New()
        MyBase.New()
    End Sub

    Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Public Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As TimeSpan)
        End Set
    End Property

    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        Dim rpt As TaxReportServiceBill = New TaxReportServiceBill()
        rpt.Site = Me.Site
        Return rpt
    End Function

    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        Dim key As String = Nothing
        Return key
    End Function
End Class

''' <summary>
''' Cache wrapper that hands out tmr_8eprint report instances.
''' </summary>
<System.Drawing.ToolboxBitmap(GetType(ExportOptions), "report.bmp")> _
Public Class Cachedtmr_8eprint
    Inherits Component
    Implements ICachedReport

    Public Sub New()
        MyBase.New()
    End Sub

    Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Public Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As TimeSpan)
        End Set
    End Property

    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        Dim rpt As tmr_8eprint = New tmr_8eprint()
        rpt.Site = Me.Site
        Return rpt
    End Function

    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        Dim key As String = Nothing
        Return key
    End Function
End Class
