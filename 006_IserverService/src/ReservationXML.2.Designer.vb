Option Strict Off
Option Explicit On

Partial Public Class ReservationXML
    Inherits Global.System.Data.DataSet
    
    Partial Public Class istReservationDetailContRow
        Inherits Global.System.Data.DataRow
        
        Private tableistReservationDetailCont As istReservationDetailContDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property resdetcont_transcont_UniId() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableistReservationDetailCont.resdetcont_transcont_UniIdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'resdetcont_transcont_UniId' in table 'istReservationDetailCo"& _ 
                            "nt' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistReservationDetailCont.resdetcont_transcont_UniIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property resdetcont_transstage_UniId() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableistReservationDetailCont.resdetcont_transstage_UniIdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'resdetcont_transstage_UniId' in table 'istReservationDetailC"& _ 
                            "ont' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistReservationDetailCont.resdetcont_transstage_UniIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property resdetcont_HeadCount() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableistReservationDetailCont.resdetcont_HeadCountColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'resdetcont_HeadCount' in table 'istReservationDetailCont' is"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistReservationDetailCont.resdetcont_HeadCountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property resdetcont_accomcont_UniId() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableistReservationDetailCont.resdetcont_accomcont_UniIdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'resdetcont_accomcont_UniId' in table 'istReservationDetailCo"& _ 
                            "nt' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistReservationDetailCont.resdetcont_accomcont_UniIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property resdetcont_Amount() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableistReservationDetailCont.resdetcont_AmountColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'resdetcont_Amount' in table 'istReservationDetailCont' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistReservationDetailCont.resdetcont_AmountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property resdetcont_headcont_UniId() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableistReservationDetailCont.resdetcont_headcont_UniIdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'resdetcont_headcont_UniId' in table 'istReservationDetailCont"& _ 
                            "' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistReservationDetailCont.resdetcont_headcont_UniIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property resdetcont_Request() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableistReservationDetailCont.resdetcont_RequestColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'resdetcont_Request' in table 'istReservationDetailCont' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableistReservationDetailCont.resdetcont_RequestColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property resdetcont_Requested() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableistReservationDetailCont.resdetcont_RequestedColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'resdetcont_Requested' in table 'istReservationDetailCont' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistReservationDetailCont.resdetcont_RequestedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property resdetcont_RowState() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableistReservationDetailCont.resdetcont_RowStateColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'resdetcont_RowState' in table 'istReservationDetailCont' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableistReservationDetailCont.resdetcont_RowStateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property resdetcont_Status() As String
            Get
                Try 
                    Return CType(Me(Me.tableistReservationDetailCont.resdetcont_StatusColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'resdetcont_Status' in table 'istReservationDetailCont' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistReservationDetailCont.resdetcont_StatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isresdetcont_SysActiveNull() As Boolean
            Return Me.IsNull(Me.tableistReservationDetailCont.resdetcont_SysActiveColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setresdetcont_SysActiveNull()
            Me(Me.tableistReservationDetailCont.resdetcont_SysActiveColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isresdetcont_resdet_UniIdNull() As Boolean
            Return Me.IsNull(Me.tableistReservationDetailCont.resdetcont_resdet_UniIdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setresdetcont_resdet_UniIdNull()
            Me(Me.tableistReservationDetailCont.resdetcont_resdet_UniIdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isresdetcont_transcont_UniIdNull() As Boolean
            Return Me.IsNull(Me.tableistReservationDetailCont.resdetcont_transcont_UniIdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setresdetcont_transcont_UniIdNull()
            Me(Me.tableistReservationDetailCont.resdetcont_transcont_UniIdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isresdetcont_transstage_UniIdNull() As Boolean
            Return Me.IsNull(Me.tableistReservationDetailCont.resdetcont_transstage_UniIdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setresdetcont_transstage_UniIdNull()
            Me(Me.tableistReservationDetailCont.resdetcont_transstage_UniIdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isresdetcont_HeadCountNull() As Boolean
            Return Me.IsNull(Me.tableistReservationDetailCont.resdetcont_HeadCountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setresdetcont_HeadCountNull()
            Me(Me.tableistReservationDetailCont.resdetcont_HeadCountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isresdetcont_accomcont_UniIdNull() As Boolean
            Return Me.IsNull(Me.tableistReservationDetailCont.resdetcont_accomcont_UniIdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setresdetcont_accomcont_UniIdNull()
            Me(Me.tableistReservationDetailCont.resdetcont_accomcont_UniIdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isresdetcont_AmountNull() As Boolean
            Return Me.IsNull(Me.tableistReservationDetailCont.resdetcont_AmountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setresdetcont_AmountNull()
            Me(Me.tableistReservationDetailCont.resdetcont_AmountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isresdetcont_headcont_UniIdNull() As Boolean
            Return Me.IsNull(Me.tableistReservationDetailCont.resdetcont_headcont_UniIdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setresdetcont_headcont_UniIdNull()
            Me(Me.tableistReservationDetailCont.resdetcont_headcont_UniIdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isresdetcont_RequestNull() As Boolean
            Return Me.IsNull(Me.tableistReservationDetailCont.resdetcont_RequestColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setresdetcont_RequestNull()
            Me(Me.tableistReservationDetailCont.resdetcont_RequestColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isresdetcont_RequestedNull() As Boolean
            Return Me.IsNull(Me.tableistReservationDetailCont.resdetcont_RequestedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setresdetcont_RequestedNull()
            Me(Me.tableistReservationDetailCont.resdetcont_RequestedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isresdetcont_RowStateNull() As Boolean
            Return Me.IsNull(Me.tableistReservationDetailCont.resdetcont_RowStateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setresdetcont_RowStateNull()
            Me(Me.tableistReservationDetailCont.resdetcont_RowStateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isresdetcont_StatusNull() As Boolean
            Return Me.IsNull(Me.tableistReservationDetailCont.resdetcont_StatusColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setresdetcont_StatusNull()
            Me(Me.tableistReservationDetailCont.resdetcont_StatusColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class istReservationPassengerRow
        Inherits Global.System.Data.DataRow
        
        Private tableistReservationPassenger As istReservationPassengerDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableistReservationPassenger = CType(Me.Table,istReservationPassengerDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property respass_UniId() As Integer
            Get
                Return CType(Me(Me.tableistReservationPassenger.respass_UniIdColumn),Integer)
            End Get
            Set
                Me(Me.tableistReservationPassenger.respass_UniIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property respass_SysActive() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableistReservationPassenger.respass_SysActiveColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'respass_SysActive' in table 'istReservationPassenger' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistReservationPassenger.respass_SysActiveColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property respass_pass_TechId() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableistReservationPassenger.respass_pass_TechIdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'respass_pass_TechId' in table 'istReservationPassenger' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableistReservationPassenger.respass_pass_TechIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property respass_res_TechId() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableistReservationPassenger.respass_res_TechIdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'respass_res_TechId' in table 'istReservationPassenger' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistReservationPassenger.respass_res_TechIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property respass_Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableistReservationPassenger.respass_NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'respass_Name' in table 'istReservationPassenger' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistReservationPassenger.respass_NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property respass_DateOfBirth() As Date
            Get
                Try 
                    Return CType(Me(Me.tableistReservationPassenger.respass_DateOfBirthColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'respass_DateOfBirth' in table 'istReservationPassenger' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistReservationPassenger.respass_DateOfBirthColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property respass_Child() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableistReservationPassenger.respass_ChildColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'respass_Child' in table 'istReservationPassenger' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistReservationPassenger.respass_ChildColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property respass_Main() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableistReservationPassenger.respass_MainColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'respass_Main' in table 'istReservationPassenger' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistReservationPassenger.respass_MainColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property respass_mister_UniId() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableistReservationPassenger.respass_mister_UniIdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'respass_mister_UniId' in table 'istReservationPassenger' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableistReservationPassenger.respass_mister_UniIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property respass_accom_UniId() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableistReservationPassenger.respass_accom_UniIdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'respass_accom_UniId' in table 'istReservationPassenger' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistReservationPassenger.respass_accom_UniIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property respass_insdet_UniId() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableistReservationPassenger.respass_insdet_UniIdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'respass_insdet_UniId' in table 'istReservationPassenger' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableistReservationPassenger.respass_insdet_UniIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property respass_RowState() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableistReservationPassenger.respass_RowStateColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'respass_RowState' in table 'istReservationPassenger' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableistReservationPassenger.respass_RowStateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrespass_SysActiveNull() As Boolean
            Return Me.IsNull(Me.tableistReservationPassenger.respass_SysActiveColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrespass_SysActiveNull()
            Me(Me.tableistReservationPassenger.respass_SysActiveColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrespass_pass_TechIdNull() As Boolean
            Return Me.IsNull(Me.tableistReservationPassenger.respass_pass_TechIdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrespass_pass_TechIdNull()
            Me(Me.tableistReservationPassenger.respass_pass_TechIdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrespass_res_TechIdNull() As Boolean
            Return Me.IsNull(Me.tableistReservationPassenger.respass_res_TechIdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrespass_res_TechIdNull()
            Me(Me.tableistReservationPassenger.respass_res_TechIdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrespass_NameNull() As Boolean
            Return Me.IsNull(Me.tableistReservationPassenger.respass_NameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrespass_NameNull()
            Me(Me.tableistReservationPassenger.respass_NameColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
