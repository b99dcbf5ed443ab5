Option Strict Off
Option Explicit On

Partial Public Class CenterDS
    Inherits Global.System.Data.DataSet
    
    Partial Public Class istBankAccountRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isbankacc_DateToNull() As Boolean
            Return Me.IsNull(Me.tableistBankAccount.bankacc_DateToColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setbankacc_DateToNull()
            Me(Me.tableistBankAccount.bankacc_DateToColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isbankacc_user_TechIdNull() As Boolean
            Return Me.IsNull(Me.tableistBankAccount.bankacc_user_TechIdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setbankacc_user_TechIdNull()
            Me(Me.tableistBankAccount.bankacc_user_TechIdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isbankacc_office_TechIdNull() As Boolean
            Return Me.IsNull(Me.tableistBankAccount.bankacc_office_TechIdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setbankacc_office_TechIdNull()
            Me(Me.tableistBankAccount.bankacc_office_TechIdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isbankacc_center_TechIdNull() As Boolean
            Return Me.IsNull(Me.tableistBankAccount.bankacc_center_TechIdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setbankacc_center_TechIdNull()
            Me(Me.tableistBankAccount.bankacc_center_TechIdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isbankacc_SWIFTNull() As Boolean
            Return Me.IsNull(Me.tableistBankAccount.bankacc_SWIFTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setbankacc_SWIFTNull()
            Me(Me.tableistBankAccount.bankacc_SWIFTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isbankacc_EUAccountNumberNull() As Boolean
            Return Me.IsNull(Me.tableistBankAccount.bankacc_EUAccountNumberColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setbankacc_EUAccountNumberNull()
            Me(Me.tableistBankAccount.bankacc_EUAccountNumberColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isbankacc_DefaultNull() As Boolean
            Return Me.IsNull(Me.tableistBankAccount.bankacc_DefaultColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setbankacc_DefaultNull()
            Me(Me.tableistBankAccount.bankacc_DefaultColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class istCenterRow
        Inherits Global.System.Data.DataRow
        
        Private tableistCenter As istCenterDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableistCenter = CType(Me.Table,istCenterDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_UniId() As Integer
            Get
                Return CType(Me(Me.tableistCenter.center_UniIdColumn),Integer)
            End Get
            Set
                Me(Me.tableistCenter.center_UniIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_TechId() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_TechIdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_TechId' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_TechIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_SysActive() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_SysActiveColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_SysActive' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_SysActiveColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_NUtra_UniId() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_NUtra_UniIdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_NUtra_UniId' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_NUtra_UniIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_trag_UniId() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_trag_UniIdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_trag_UniId' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_trag_UniIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_Name' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_ShortName() As String
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_ShortNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_ShortName' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_ShortNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_PostCode() As String
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_PostCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_PostCode' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_PostCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_City() As String
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_CityColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_City' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_CityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_Address() As String
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_AddressColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_Address' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_AddressColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_Country() As String
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_CountryColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_Country' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_CountryColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_BillPostCode() As String
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_BillPostCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_BillPostCode' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_BillPostCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_BillCity() As String
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_BillCityColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_BillCity' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_BillCityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_BillAddress() As String
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_BillAddressColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_BillAddress' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_BillAddressColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_Telephone() As String
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_TelephoneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_Telephone' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_TelephoneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_Fax() As String
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_FaxColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_Fax' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_FaxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_Email() As String
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_EmailColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_Email' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_EmailColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_Web() As String
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_WebColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_Web' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_WebColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_TaxNumber() As String
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_TaxNumberColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_TaxNumber' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_TaxNumberColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_EUTaxNumber() As String
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_EUTaxNumberColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_EUTaxNumber' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_EUTaxNumberColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_Licence() As String
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_LicenceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_Licence' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_LicenceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_Date() As Date
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_DateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_Date' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_DateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_InvoiceCopy() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_InvoiceCopyColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_InvoiceCopy' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_InvoiceCopyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_InvoiceDeadLine() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_InvoiceDeadLineColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_InvoiceDeadLine' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_InvoiceDeadLineColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_GeneralProfit() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_GeneralProfitColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_GeneralProfit' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_GeneralProfitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_ModifyFee() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_ModifyFeeColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_ModifyFee' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_ModifyFeeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_CancelFee() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_CancelFeeColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_CancelFee' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_CancelFeeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_StornoFee() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_StornoFeeColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_StornoFee' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_StornoFeeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_StornoNone() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_StornoNoneColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_StornoNone' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_StornoNoneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_StornoInc() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_StornoIncColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_StornoInc' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_StornoIncColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_StornoAdd() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_StornoAddColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_StornoAdd' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_StornoAddColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property center_StornoDateFrom() As Date
            Get
                Try 
                    Return CType(Me(Me.tableistCenter.center_StornoDateFromColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'center_StornoDateFrom' in table 'istCenter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistCenter.center_StornoDateFromColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
