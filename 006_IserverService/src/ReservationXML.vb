' Gives typed, null-aware access to the columns of rows in a reservation DataSet. The passenger
' row exposes, for each column shown, one method that tests for DBNull and one that writes it. The
' reservation row caches its typed table in the constructor, and each property then reads or
' writes the row indexer by that table's column object, converting to the column's .NET type.
' Check a column with its null test before reading it: most getters turn a failed cast into a
' StrongTypingException, while res_UniId lets the InvalidCastException through. Option Strict Off
' permits implicit narrowing and late binding throughout.
Option Strict Off
Option Explicit On

Partial Public Class ReservationXML
    Inherits DataSet
    
    Partial Public Class istReservationPassengerRow
        Inherits DataRow
        
        ''' <summary>
        ''' Returns True only when the stored value is DBNull. A plain default, such as an empty
        ''' value or zero, returns False. Call this before reading the column through a cast,
        ''' because a cast from DBNull to a value type fails.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrespass_DateOfBirthNull() As Boolean
            ' Looks the column up through the table's DataColumn object rather than by name, so
            ' the test depends on the row's typed table field.
            Return Me.IsNull(Me.tableistReservationPassenger.respass_DateOfBirthColumn)
        End Function
        
        ''' <summary>
        ''' Clears the column by writing DBNull. Afterwards Isrespass_DateOfBirthNull returns True
        ''' until a new value is assigned. If the column disallows nulls, DataRow rejects the write
        ''' with an exception.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrespass_DateOfBirthNull()
            ' Convert.DBNull is the same object as DBNull.Value. As with any assignment through
            ' the indexer, the column-changing events fire, and an Unchanged row attached to a
            ' table becomes Modified.
            Me(Me.tableistReservationPassenger.respass_DateOfBirthColumn) = System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Pairs with Setrespass_ChildNull. For example, after that call this returns True, and
        ''' after assigning any non-null value through the indexer it returns False again.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrespass_ChildNull() As Boolean
            ' The test runs against the current version of the row, so a cleared value reads as
            ' null even before AcceptChanges.
            Return Me.IsNull(Me.tableistReservationPassenger.respass_ChildColumn)
        End Function
        
        ''' <summary>
        ''' Clears the column so it reads as DBNull rather than a stored value. Only DBNull makes
        ''' Isrespass_ChildNull return True.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrespass_ChildNull()
            ' Writes DBNull to the column. Writing to a row that was Detached or Deleted follows
            ' the usual DataRow rules, and a deleted row refuses the edit.
            Me(Me.tableistReservationPassenger.respass_ChildColumn) = System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' True when the column holds DBNull. Use it to tell a missing value apart from a stored
        ''' False or zero, which this reports as not null.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrespass_MainNull() As Boolean
            ' The table field must already point at the owning typed table. Otherwise this
            ' dereference fails before IsNull runs.
            Return Me.IsNull(Me.tableistReservationPassenger.respass_MainColumn)
        End Function
        
        ''' <summary>
        ''' Marks the column as null. After this, IsNull reports True, and any cast of the raw value
        ''' to a value type fails.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrespass_MainNull()
            ' A column that disallows nulls throws here instead of storing the value. Callers that
            ' clear optional links depend on the column allowing nulls.
            Me(Me.tableistReservationPassenger.respass_MainColumn) = System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Null test for this identifier column. It answers only whether the stored value is
        ''' DBNull, not whether the identifier refers to an existing row anywhere.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrespass_mister_UniIdNull() As Boolean
            ' Reads through the DataColumn held by the typed table, the same column object that
            ' the matching setter writes.
            Return Me.IsNull(Me.tableistReservationPassenger.respass_mister_UniIdColumn)
        End Function
        
        ''' <summary>
        ''' Removes the stored identifier by writing DBNull. No related rows are touched by this
        ''' call itself.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrespass_mister_UniIdNull()
            ' If a DataRelation or constraint in the DataSet uses this column, the DataSet's own
            ' constraint rules apply to this write.
            Me(Me.tableistReservationPassenger.respass_mister_UniIdColumn) = System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Null test for this identifier column. It returns False for any stored number, including
        ''' zero.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrespass_accom_UniIdNull() As Boolean
            ' IsNull is evaluated on the current row version, so the result reflects edits not yet
            ' accepted.
            Return Me.IsNull(Me.tableistReservationPassenger.respass_accom_UniIdColumn)
        End Function
        
        ''' <summary>
        ''' Clears this identifier so IsNull reports True. It pairs with the test above.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrespass_accom_UniIdNull()
            ' Same DBNull write as the other clear methods. The indexer raises the change events
            ' and updates the row state.
            Me(Me.tableistReservationPassenger.respass_accom_UniIdColumn) = System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Null test for this identifier column. Only DBNull counts as null.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrespass_insdet_UniIdNull() As Boolean
            ' The lookup goes through the typed table's column object, not a name string, so
            ' renaming the column in the schema does not change this line.
            Return Me.IsNull(Me.tableistReservationPassenger.respass_insdet_UniIdColumn)
        End Function
        
        ''' <summary>
        ''' Clears this identifier column to DBNull.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrespass_insdet_UniIdNull()
            ' The write can throw if the column forbids nulls or the row is deleted, as with every
            ' clear method here.
            Me(Me.tableistReservationPassenger.respass_insdet_UniIdColumn) = System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Tests the data column that the code names RowState. This column is separate from the
        ''' DataRow.RowState property, which DataRow keeps itself.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrespass_RowStateNull() As Boolean
            ' Returns True only for a stored DBNull in that column. It does not inspect the row's
            ' Added, Modified or Deleted state.
            Return Me.IsNull(Me.tableistReservationPassenger.respass_RowStateColumn)
        End Function
        
        ''' <summary>
        ''' Clears the RowState data column. Doing so itself counts as an edit, so an Unchanged
        ''' row's DataRow.RowState turns Modified.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrespass_RowStateNull()
            ' Writing DBNull here leaves DataRow.RowState to be managed by DataRow, and the two
            ' can then disagree.
            Me(Me.tableistReservationPassenger.respass_RowStateColumn) = System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class istReservationRow
        Inherits DataRow
        
        ''' <summary>
        ''' Friend, so only this assembly can construct rows. A DataRowBuilder comes from the owning
        ''' table's row-creation path, so rows are obtained from that table rather than built
        ''' freely.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As DataRowBuilder)
            ' The base constructor binds the row to its table's storage. That binding must be in
            ' place before Me.Table can be read on the next line.
            MyBase.New(rb)
            ' Caches the owning table as the typed table, so every property below can reach its
            ' column objects. If the row belonged to a table of another type, this cast would
            ' throw while the row is being created.
            Me.tableistReservation = CType(Me.Table,istReservationDataTable)
        End Sub
        
        ''' <summary>
        ''' Key-like identifier read without a DBNull guard. Unlike the other getters, it has no Try
        ''' around the cast.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property res_UniId() As Integer
            Get
                ' If the column holds DBNull, the InvalidCastException from the cast reaches the
                ' caller unwrapped, not as a StrongTypingException.
                Return CType(Me(Me.tableistReservation.res_UniIdColumn),Integer)
            End Get
            Set
                ' The assignment goes through the DataRow indexer, so column constraints and
                ' change events apply just as for untyped access.
                Me(Me.tableistReservation.res_UniIdColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Typical guarded getter: it casts the stored value, and if the cast fails it rethrows as
        ''' StrongTypingException with the column and table named.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property res_TechId() As Integer
            Get
                ' Only InvalidCastException is caught. Other failures, such as a deleted row's
                ' data being unavailable, pass through unchanged.
                Try 
                    ' A stored Integer casts directly. DBNull cannot convert to Integer, which
                    ' leads into the Catch below.
                    Return CType(Me(Me.tableistReservation.res_TechIdColumn),Integer)
                Catch e As InvalidCastException
                    ' Keeps the original exception as the inner exception. The message always says
                    ' DBNull, even though the caught exception is any failed cast.
                    Throw New StrongTypingException("The value for column 'res_TechId' in table 'istReservation' is DBNull.", e)
                End Try
            End Get
            Set
                ' The setter takes an Integer, so this property cannot store DBNull. Clearing the
                ' column needs a direct indexer write.
                Me(Me.tableistReservation.res_TechIdColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Boolean column read through the same guarded pattern. A DBNull value surfaces as
        ''' StrongTypingException, not False.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property res_SysActive() As Boolean
            Get
                Try 
                    ' Under Option Strict Off, CType converts the boxed value to Boolean. Only a
                    ' failed conversion reaches the Catch.
                    Return CType(Me(Me.tableistReservation.res_SysActiveColumn),Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'res_SysActive' in table 'istReservation' is DBNull.", e)
                End Try
            End Get
            Set
                ' Stores the Boolean as given. The column's DataType decides how the indexer
                ' accepts it.
                Me(Me.tableistReservation.res_SysActiveColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Integer identifier column read with the guarded pattern.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property res_client_TechId_TourOperator() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableistReservation.res_client_TechId_TourOperatorColumn),Integer)
                Catch e As InvalidCastException
                    ' The message is joined across two source lines with &. The text is identical
                    ' to a single literal, so the split only affects layout.
                    Throw New StrongTypingException("The value for column 'res_client_TechId_TourOperator' in table 'istReservation' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableistReservation.res_client_TechId_TourOperatorColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Guarded Integer getter for this identifier. Reading it while the column is DBNull throws
        ''' StrongTypingException.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property res_client_TechId_Sales() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableistReservation.res_client_TechId_SalesColumn),Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'res_client_TechId_Sales' in table 'istReservation' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistReservation.res_client_TechId_SalesColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same guarded pattern, and no default is substituted when the value is missing.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property res_user_TechId() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableistReservation.res_user_TechIdColumn),Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'res_user_TechId' in table 'istReservation' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistReservation.res_user_TechIdColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same guarded Integer pattern. A stored zero returns 0, and only DBNull throws.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property res_office_TechId() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableistReservation.res_office_TechIdColumn),Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'res_office_TechId' in table 'istReservation' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistReservation.res_office_TechIdColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Integer identifier with the guarded getter. The setter writes any Integer without range
        ''' checks of its own.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property res_curr_UniId() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableistReservation.res_curr_UniIdColumn),Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'res_curr_UniId' in table 'istReservation' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistReservation.res_curr_UniIdColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same guarded pattern for this identifier column.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property res_client_TechId() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableistReservation.res_client_TechIdColumn),Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'res_client_TechId' in table 'istReservation' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistReservation.res_client_TechIdColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Guarded Integer getter. This code does not check whether the number matches any row
        ''' elsewhere.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property res_resstat_UniId() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableistReservation.res_resstat_UniIdColumn),Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'res_resstat_UniId' in table 'istReservation' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistReservation.res_resstat_UniIdColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same guarded pattern for this identifier column.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property res_restype_UniId() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableistReservation.res_restype_UniIdColumn),Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'res_restype_UniId' in table 'istReservation' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistReservation.res_restype_UniIdColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same guarded pattern for this identifier column.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property res_program_UniId() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableistReservation.res_program_UniIdColumn),Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'res_program_UniId' in table 'istReservation' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistReservation.res_program_UniIdColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same guarded pattern for this identifier column.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property res_catalog_UniId() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableistReservation.res_catalog_UniIdColumn),Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'res_catalog_UniId' in table 'istReservation' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistReservation.res_catalog_UniIdColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same guarded pattern for this identifier column.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property res_transtype_UniId() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableistReservation.res_transtype_UniIdColumn),Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'res_transtype_UniId' in table 'istReservation' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistReservation.res_transtype_UniIdColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' String column. A DBNull value makes the cast fail, and the Catch reports it as
        ''' StrongTypingException, so an absent value never comes back as an empty string.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property res_Number() As String
            Get
                Try 
                    ' Returns the stored String as is. An empty string is a stored value and reads
                    ' normally.
                    Return CType(Me(Me.tableistReservation.res_NumberColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'res_Number' in table 'istReservation' is DBNull.", e)
                End Try
            End Get
            Set
                ' Writing Nothing passes a null reference to the indexer. How that is stored is
                ' decided by DataRow, not by this property.
                Me(Me.tableistReservation.res_NumberColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' String column using the same guarded read.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property res_NumberSales() As String
            Get
                Try 
                    Return CType(Me(Me.tableistReservation.res_NumberSalesColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'res_NumberSales' in table 'istReservation' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistReservation.res_NumberSalesColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' String column using the same guarded read, with no trimming or formatting applied.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property res_PositionNumber() As String
            Get
                Try 
                    Return CType(Me(Me.tableistReservation.res_PositionNumberColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'res_PositionNumber' in table 'istReservation' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistReservation.res_PositionNumberColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Date column. The getter casts the stored value to Date and wraps a failed cast.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property res_DateFrom() As Date
            Get
                Try 
                    ' A DBNull value makes the cast fail, so an unset date is never returned as
                    ' Date.MinValue. It throws instead.
                    Return CType(Me(Me.tableistReservation.res_DateFromColumn),Date)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'res_DateFrom' in table 'istReservation' is DBNull.", e)
                End Try
            End Get
            Set
                ' Stores the Date value as given, including its time part.
                Me(Me.tableistReservation.res_DateFromColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Read and written independently of res_DateFrom. These accessors enforce no ordering
        ''' between the two dates.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property res_DateTo() As Date
            Get
                Try 
                    Return CType(Me(Me.tableistReservation.res_DateToColumn),Date)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'res_DateTo' in table 'istReservation' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistReservation.res_DateToColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Guarded Date getter, with the same DBNull behaviour as the other dates.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property res_BookingDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableistReservation.res_BookingDateColumn),Date)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'res_BookingDate' in table 'istReservation' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistReservation.res_BookingDateColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Guarded Date getter. A missing value throws rather than reading as a default date.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property res_ConditionalDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableistReservation.res_ConditionalDateColumn),Date)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'res_ConditionalDate' in table 'istReservation' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistReservation.res_ConditionalDateColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Guarded Date getter. No comparison with other date columns is made here.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property res_DeadlineDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableistReservation.res_DeadlineDateColumn),Date)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'res_DeadlineDate' in table 'istReservation' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistReservation.res_DeadlineDateColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Byte count column, so values range from 0 to 255. For example, a count of 2 reads back
        ''' as 2, and a DBNull value throws StrongTypingException.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property res_Adult() As Byte
            Get
                Try 
                    ' If the stored value were a wider number outside 0–255, the conversion would
                    ' raise OverflowException, which this Catch does not wrap.
                    Return CType(Me(Me.tableistReservation.res_AdultColumn),Byte)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'res_Adult' in table 'istReservation' is DBNull.", e)
                End Try
            End Get
            Set
                ' The setter's Byte type already limits values to 0–255 before the indexer sees
                ' them.
                Me(Me.tableistReservation.res_AdultColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Byte count column read through the same guarded pattern. It is independent of res_Adult
        ''' and res_Infant, and no total is kept here.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property res_Child() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableistReservation.res_ChildColumn),Byte)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'res_Child' in table 'istReservation' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistReservation.res_ChildColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Byte count column, with the same range and DBNull behaviour as the other counts.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property res_Infant() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableistReservation.res_InfantColumn),Byte)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'res_Infant' in table 'istReservation' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistReservation.res_InfantColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Free-text String column with the guarded read. It throws on DBNull rather than returning
        ''' an empty string.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property res_Comment() As String
            Get
                Try 
                    Return CType(Me(Me.tableistReservation.res_CommentColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'res_Comment' in table 'istReservation' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistReservation.res_CommentColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Decimal column, read with exact base-10 precision. For example, 12.50 is returned
        ''' without binary rounding.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property res_Price() As Decimal
            Get
                Try 
                    ' Only the cast happens here. No rounding, currency handling or calculation is
                    ' applied.
                    Return CType(Me(Me.tableistReservation.res_PriceColumn),Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'res_Price' in table 'istReservation' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistReservation.res_PriceColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Decimal column with the guarded read. Its relation to res_Price is not computed in this
        ''' code.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property res_Margin() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableistReservation.res_MarginColumn),Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'res_Margin' in table 'istReservation' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistReservation.res_MarginColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Decimal column with the same guarded pattern.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property res_Brokerage() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableistReservation.res_BrokerageColumn),Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'res_Brokerage' in table 'istReservation' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistReservation.res_BrokerageColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Decimal column with the same guarded pattern. A stored 0 reads as 0, and only DBNull
        ''' throws.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property res_Discount() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableistReservation.res_DiscountColumn),Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'res_Discount' in table 'istReservation' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistReservation.res_DiscountColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Boolean flag column. A DBNull value surfaces as StrongTypingException, so callers cannot
        ''' read a missing flag as False through this property.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property res_ContractPrinted() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableistReservation.res_ContractPrintedColumn),Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'res_ContractPrinted' in table 'istReservation' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistReservation.res_ContractPrintedColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Boolean flag column with the same guarded read. The setter stores True or False only.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property res_VoucherPrinted() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableistReservation.res_VoucherPrintedColumn),Boolean)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'res_VoucherPrinted' in table 'istReservation' is DBNull.", e)
                End Try
            End Get
            Set
                ' Writes through the indexer like every setter here, marking an Unchanged attached
                ' row as Modified.
                Me(Me.tableistReservation.res_VoucherPrintedColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
