Partial Public Class report8dataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class All_Bill_MasterRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property taxable() As Double
            Get
                Try 
                    Return CType(Me(Me.tableAll_Bill_Master.taxableColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'taxable' in table 'All_Bill_Master' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAll_Bill_Master.taxableColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Total1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableAll_Bill_Master.Total1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Total1' in table 'All_Bill_Master' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAll_Bill_Master.Total1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tindetails() As String
            Get
                Try 
                    Return CType(Me(Me.tableAll_Bill_Master.tindetailsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tindetails' in table 'All_Bill_Master' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAll_Bill_Master.tindetailsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property nos() As Double
            Get
                Try 
                    Return CType(Me(Me.tableAll_Bill_Master.nosColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nos' in table 'All_Bill_Master' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAll_Bill_Master.nosColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rate() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableAll_Bill_Master.rateColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rate' in table 'All_Bill_Master' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAll_Bill_Master.rateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Address() As String
            Get
                Try 
                    Return CType(Me(Me.tableAll_Bill_Master.AddressColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Address' in table 'All_Bill_Master' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAll_Bill_Master.AddressColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property mrp() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableAll_Bill_Master.mrpColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'mrp' in table 'All_Bill_Master' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAll_Bill_Master.mrpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Status() As Boolean
            Get
                Return CType(Me(Me.tableAll_Bill_Master.StatusColumn),Boolean)
            End Get
            Set
                Me(Me.tableAll_Bill_Master.StatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property company1() As String
            Get
                Try 
                    Return CType(Me(Me.tableAll_Bill_Master.company1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'company1' in table 'All_Bill_Master' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAll_Bill_Master.company1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property address1() As String
            Get
                Try 
                    Return CType(Me(Me.tableAll_Bill_Master.address1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'address1' in table 'All_Bill_Master' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAll_Bill_Master.address1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property phone1() As String
            Get
                Try 
                    Return CType(Me(Me.tableAll_Bill_Master.phone1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'phone1' in table 'All_Bill_Master' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAll_Bill_Master.phone1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property mobile() As String
            Get
                Try 
                    Return CType(Me(Me.tableAll_Bill_Master.mobileColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'mobile' in table 'All_Bill_Master' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAll_Bill_Master.mobileColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tin() As String
            Get
                Try 
                    Return CType(Me(Me.tableAll_Bill_Master.tinColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tin' in table 'All_Bill_Master' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAll_Bill_Master.tinColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cst() As String
            Get
                Try 
                    Return CType(Me(Me.tableAll_Bill_Master.cstColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cst' in table 'All_Bill_Master' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAll_Bill_Master.cstColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property email() As String
            Get
                Try 
                    Return CType(Me(Me.tableAll_Bill_Master.emailColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'email' in table 'All_Bill_Master' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAll_Bill_Master.emailColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property pcs() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAll_Bill_Master.pcsColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pcs' in table 'All_Bill_Master' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAll_Bill_Master.pcsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property batchcode() As String
            Get
                Try 
                    Return CType(Me(Me.tableAll_Bill_Master.batchcodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'batchcode' in table 'All_Bill_Master' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAll_Bill_Master.batchcodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property subcategory() As String
            Get
                Try 
                    Return CType(Me(Me.tableAll_Bill_Master.subcategoryColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'subcategory' in table 'All_Bill_Master' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAll_Bill_Master.subcategoryColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Caption() As String
            Get
                Try 
                    Return CType(Me(Me.tableAll_Bill_Master.CaptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Caption' in table 'All_Bill_Master' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAll_Bill_Master.CaptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property roundoff() As Double
            Get
                Try 
                    Return CType(Me(Me.tableAll_Bill_Master.roundoffColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'roundoff' in table 'All_Bill_Master' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAll_Bill_Master.roundoffColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property decno() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAll_Bill_Master.decnoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'decno' in table 'All_Bill_Master' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAll_Bill_Master.decnoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BillTypeInPrint() As String
            Get
                Try 
                    Return CType(Me(Me.tableAll_Bill_Master.BillTypeInPrintColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BillTypeInPrint' in table 'All_Bill_Master' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAll_Bill_Master.BillTypeInPrintColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CashCredit() As String
            Get
                Try 
                    Return CType(Me(Me.tableAll_Bill_Master.CashCreditColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CashCredit' in table 'All_Bill_Master' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAll_Bill_Master.CashCreditColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property forcom() As String
            Get
                Try 
                    Return CType(Me(Me.tableAll_Bill_Master.forcomColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'forcom' in table 'All_Bill_Master' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAll_Bill_Master.forcomColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property gsd_no() As String
            Get
                Try 
                    Return CType(Me(Me.tableAll_Bill_Master.gsd_noColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gsd_no' in table 'All_Bill_Master' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAll_Bill_Master.gsd_noColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CGSTper() As Double
            Get
                Try 
                    Return CType(Me(Me.tableAll_Bill_Master.CGSTperColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CGSTper' in table 'All_Bill_Master' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAll_Bill_Master.CGSTperColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CGSTamt() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableAll_Bill_Master.CGSTamtColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CGSTamt' in table 'All_Bill_Master' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAll_Bill_Master.CGSTamtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SGSTper() As Double
            Get
                Try 
                    Return CType(Me(Me.tableAll_Bill_Master.SGSTperColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SGSTper' in table 'All_Bill_Master' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAll_Bill_Master.SGSTperColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SGSTamt() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableAll_Bill_Master.SGSTamtColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SGSTamt' in table 'All_Bill_Master' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAll_Bill_Master.SGSTamtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IGSTper() As Double
            Get
                Try 
                    Return CType(Me(Me.tableAll_Bill_Master.IGSTperColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IGSTper' in table 'All_Bill_Master' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAll_Bill_Master.IGSTperColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IGSTamt() As Double
            Get
                Try 
                    Return CType(Me(Me.tableAll_Bill_Master.IGSTamtColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IGSTamt' in table 'All_Bill_Master' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAll_Bill_Master.IGSTamtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property remarks() As String
            Get
                Try 
                    Return CType(Me(Me.tableAll_Bill_Master.remarksColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Remarks' in table 'All_Bill_Master' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAll_Bill_Master.remarksColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property freight() As Double
            Get
                Try 
                    Return CType(Me(Me.tableAll_Bill_Master.freightColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'freight' in table 'All_Bill_Master' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAll_Bill_Master.freightColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cgstprint() As String
            Get
                Try 
                    Return CType(Me(Me.tableAll_Bill_Master.cgstprintColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cgstprint' in table 'All_Bill_Master' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAll_Bill_Master.cgstprintColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sgstprint() As String
            Get
                Try 
                    Return CType(Me(Me.tableAll_Bill_Master.sgstprintColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sgstprint' in table 'All_Bill_Master' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAll_Bill_Master.sgstprintColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cgsttot() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableAll_Bill_Master.cgsttotColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cgsttot' in table 'All_Bill_Master' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAll_Bill_Master.cgsttotColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sgsttot() As Double
            Get
                Try 
                    Return CType(Me(Me.tableAll_Bill_Master.sgsttotColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sgsttot' in table 'All_Bill_Master' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAll_Bill_Master.sgsttotColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property box_pcs() As Double
            Get
                Try 
                    Return CType(Me(Me.tableAll_Bill_Master.box_pcsColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'box_pcs' in table 'All_Bill_Master' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAll_Bill_Master.box_pcsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cess_new() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableAll_Bill_Master.cess_newColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cess_new' in table 'All_Bill_Master' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAll_Bill_Master.cess_newColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
