Partial Public Class B2CXML
    Inherits Global.System.Data.DataSet
    
    Partial Public Class isvReservationService_B2CRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property servprice_Friday() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableisvReservationService_B2C.servprice_FridayColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'servprice_Friday' in table 'isvReservationService_B2C' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableisvReservationService_B2C.servprice_FridayColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property servprice_Saturday() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableisvReservationService_B2C.servprice_SaturdayColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'servprice_Saturday' in table 'isvReservationService_B2C' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableisvReservationService_B2C.servprice_SaturdayColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property servprice_Sunday() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableisvReservationService_B2C.servprice_SundayColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'servprice_Sunday' in table 'isvReservationService_B2C' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableisvReservationService_B2C.servprice_SundayColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property servprice_ExtensionFrom() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableisvReservationService_B2C.servprice_ExtensionFromColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'servprice_ExtensionFrom' in table 'isvReservationService_B2C'"& _ 
                            " is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableisvReservationService_B2C.servprice_ExtensionFromColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property servprice_ExtensionTo() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableisvReservationService_B2C.servprice_ExtensionToColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'servprice_ExtensionTo' in table 'isvReservationService_B2C' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableisvReservationService_B2C.servprice_ExtensionToColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property servrule_UniId() As Integer
            Get
                Return CType(Me(Me.tableisvReservationService_B2C.servrule_UniIdColumn),Integer)
            End Get
            Set
                Me(Me.tableisvReservationService_B2C.servrule_UniIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property servrule_Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableisvReservationService_B2C.servrule_NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'servrule_Name' in table 'isvReservationService_B2C' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableisvReservationService_B2C.servrule_NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property servrule_servruletype_UniId() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableisvReservationService_B2C.servrule_servruletype_UniIdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'servrule_servruletype_UniId' in table 'isvReservationService_B"& _ 
                            "2C' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableisvReservationService_B2C.servrule_servruletype_UniIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property servrule_MainBed() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableisvReservationService_B2C.servrule_MainBedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'servrule_MainBed' in table 'isvReservationService_B2C' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableisvReservationService_B2C.servrule_MainBedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property servrule_ExtraBed() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableisvReservationService_B2C.servrule_ExtraBedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'servrule_ExtraBed' in table 'isvReservationService_B2C' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableisvReservationService_B2C.servrule_ExtraBedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property servrule_Day() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableisvReservationService_B2C.servrule_DayColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'servrule_Day' in table 'isvReservationService_B2C' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableisvReservationService_B2C.servrule_DayColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property servrule_WeekDays() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableisvReservationService_B2C.servrule_WeekDaysColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'servrule_WeekDays' in table 'isvReservationService_B2C' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableisvReservationService_B2C.servrule_WeekDaysColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property servrule_Other() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableisvReservationService_B2C.servrule_OtherColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'servrule_Other' in table 'isvReservationService_B2C' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableisvReservationService_B2C.servrule_OtherColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property servrule_AdultNumber() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableisvReservationService_B2C.servrule_AdultNumberColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'servrule_AdultNumber' in table 'isvReservationService_B2C' is"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableisvReservationService_B2C.servrule_AdultNumberColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property servrule_ChildNumber() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableisvReservationService_B2C.servrule_ChildNumberColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'servrule_ChildNumber' in table 'isvReservationService_B2C' is"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableisvReservationService_B2C.servrule_ChildNumberColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property servrule_ChildCounter() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableisvReservationService_B2C.servrule_ChildCounterColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'servrule_ChildCounter' in table 'isvReservationService_B2C' is"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableisvReservationService_B2C.servrule_ChildCounterColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property servrule_EachBedWithParent() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableisvReservationService_B2C.servrule_EachBedWithParentColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'servrule_EachBedWithParent' in table 'isvReservationService_B2"& _ 
                            "C' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableisvReservationService_B2C.servrule_EachBedWithParentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SumPrice() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableisvReservationService_B2C.SumPriceColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SumPrice' in table 'isvReservationService_B2C' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableisvReservationService_B2C.SumPriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Amount() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableisvReservationService_B2C.AmountColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Amount' in table 'isvReservationService_B2C' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableisvReservationService_B2C.AmountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Selected() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableisvReservationService_B2C.SelectedColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Selected' in table 'isvReservationService_B2C' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableisvReservationService_B2C.SelectedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property unittype_Unit() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableisvReservationService_B2C.unittype_UnitColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'unittype_Unit' in table 'isvReservationService_B2C' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableisvReservationService_B2C.unittype_UnitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property unittype_UniId() As Integer
            Get
                Return CType(Me(Me.tableisvReservationService_B2C.unittype_UniIdColumn),Integer)
            End Get
            Set
                Me(Me.tableisvReservationService_B2C.unittype_UniIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property unittype_Night() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableisvReservationService_B2C.unittype_NightColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'unittype_Night' in table 'isvReservationService_B2C' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableisvReservationService_B2C.unittype_NightColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property unittype_Day() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableisvReservationService_B2C.unittype_DayColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'unittype_Day' in table 'isvReservationService_B2C' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableisvReservationService_B2C.unittype_DayColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property unittype_Trip() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableisvReservationService_B2C.unittype_TripColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'unittype_Trip' in table 'isvReservationService_B2C' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableisvReservationService_B2C.unittype_TripColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property unittype_Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableisvReservationService_B2C.unittype_NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'unittype_Name' in table 'isvReservationService_B2C' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableisvReservationService_B2C.unittype_NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property unittype_Person() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableisvReservationService_B2C.unittype_PersonColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'unittype_Person' in table 'isvReservationService_B2C' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableisvReservationService_B2C.unittype_PersonColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property accomroomtype_UniId() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableisvReservationService_B2C.accomroomtype_UniIdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'accomroomtype_UniId' in table 'isvReservationService_B2C' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableisvReservationService_B2C.accomroomtype_UniIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property accomroomtype_Bed() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableisvReservationService_B2C.accomroomtype_BedColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'accomroomtype_Bed' in table 'isvReservationService_B2C' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableisvReservationService_B2C.accomroomtype_BedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property accomroomtype_ExtraBed() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableisvReservationService_B2C.accomroomtype_ExtraBedColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'accomroomtype_ExtraBed' in table 'isvReservationService_B2C' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableisvReservationService_B2C.accomroomtype_ExtraBedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property accomroomtype_DateHandler() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableisvReservationService_B2C.accomroomtype_DateHandlerColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'accomroomtype_DateHandler' in table 'isvReservationService_B2C"& _ 
                            "' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableisvReservationService_B2C.accomroomtype_DateHandlerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property transgroup_Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableisvReservationService_B2C.transgroup_NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'transgroup_Name' in table 'isvReservationService_B2C' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableisvReservationService_B2C.transgroup_NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property accom_Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableisvReservationService_B2C.accom_NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'accom_Name' in table 'isvReservationService_B2C' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableisvReservationService_B2C.accom_NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property accom_Code() As String
            Get
                Try 
                    Return CType(Me(Me.tableisvReservationService_B2C.accom_CodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'accom_Code' in table 'isvReservationService_B2C' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableisvReservationService_B2C.accom_CodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property client_Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableisvReservationService_B2C.client_NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'client_Name' in table 'isvReservationService_B2C' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableisvReservationService_B2C.client_NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property headcont_UniId() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableisvReservationService_B2C.headcont_UniIdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'headcont_UniId' in table 'isvReservationService_B2C' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableisvReservationService_B2C.headcont_UniIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property supply_Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableisvReservationService_B2C.supply_NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'supply_Name' in table 'isvReservationService_B2C' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableisvReservationService_B2C.supply_NameColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
