Option Strict Off
Option Explicit On

Partial Public Class OfficeDS
    Inherits Global.System.Data.DataSet
    
    Partial Public Class objAvailDataTable
        Inherits Global.System.Data.TypedTableBase(Of objAvailRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnavail_UniId = New Global.System.Data.DataColumn("avail_UniId", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnavail_UniId)
            Me.columnavail_AvailType = New Global.System.Data.DataColumn("avail_AvailType", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnavail_AvailType)
            Me.columnavail_ForeignTable = New Global.System.Data.DataColumn("avail_ForeignTable", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnavail_ForeignTable)
            Me.columnavail_ForeignId = New Global.System.Data.DataColumn("avail_ForeignId", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnavail_ForeignId)
            Me.columnavail_PostCode = New Global.System.Data.DataColumn("avail_PostCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnavail_PostCode)
            Me.columnavail_City = New Global.System.Data.DataColumn("avail_City", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnavail_City)
            Me.columnavail_Address = New Global.System.Data.DataColumn("avail_Address", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnavail_Address)
            Me.columnavail_Country = New Global.System.Data.DataColumn("avail_Country", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnavail_Country)
            Me.columnavail_Prefix = New Global.System.Data.DataColumn("avail_Prefix", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnavail_Prefix)
            Me.columnavail_Number = New Global.System.Data.DataColumn("avail_Number", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnavail_Number)
            Me.columnavail_Internet = New Global.System.Data.DataColumn("avail_Internet", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnavail_Internet)
            Me.columnavail_Spam = New Global.System.Data.DataColumn("avail_Spam", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnavail_Spam)
            Me.columnavail_Home = New Global.System.Data.DataColumn("avail_Home", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnavail_Home)
            Me.columnavail_Work = New Global.System.Data.DataColumn("avail_Work", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnavail_Work)
            Me.columnavail_Invoice = New Global.System.Data.DataColumn("avail_Invoice", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnavail_Invoice)
            Me.columnavail_Post = New Global.System.Data.DataColumn("avail_Post", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnavail_Post)
            Me.columnavail_Mobile = New Global.System.Data.DataColumn("avail_Mobile", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnavail_Mobile)
            Me.columnavail_Fax = New Global.System.Data.DataColumn("avail_Fax", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnavail_Fax)
            Me.columnavail_WebPage = New Global.System.Data.DataColumn("avail_WebPage", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnavail_WebPage)
            Me.columnavail_Mail = New Global.System.Data.DataColumn("avail_Mail", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnavail_Mail)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnavail_UniId}, true))
            Me.columnavail_UniId.AutoIncrement = true
            Me.columnavail_UniId.AllowDBNull = false
            Me.columnavail_UniId.ReadOnly = true
            Me.columnavail_UniId.Unique = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewobjAvailRow() As objAvailRow
            Return CType(Me.NewRow,objAvailRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New objAvailRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(objAvailRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent objAvailRowChanged(Me, New objAvailRowChangeEvent(CType(e.Row,objAvailRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent objAvailRowChanging(Me, New objAvailRowChangeEvent(CType(e.Row,objAvailRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent objAvailRowDeleted(Me, New objAvailRowChangeEvent(CType(e.Row,objAvailRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent objAvailRowDeleting(Me, New objAvailRowChangeEvent(CType(e.Row,objAvailRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveobjAvailRow(ByVal row As objAvailRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As OfficeDS = New OfficeDS()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "objAvailDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class istOfficeRow
        Inherits Global.System.Data.DataRow
        
        Private tableistOffice As istOfficeDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableistOffice = CType(Me.Table,istOfficeDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property office_UniId() As Integer
            Get
                Return CType(Me(Me.tableistOffice.office_UniIdColumn),Integer)
            End Get
            Set
                Me(Me.tableistOffice.office_UniIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property office_TechId() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableistOffice.office_TechIdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'office_TechId' in table 'istOffice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistOffice.office_TechIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property office_SysActive() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableistOffice.office_SysActiveColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'office_SysActive' in table 'istOffice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistOffice.office_SysActiveColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property office_center_TechId() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableistOffice.office_center_TechIdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'office_center_TechId' in table 'istOffice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistOffice.office_center_TechIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property office_Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableistOffice.office_NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'office_Name' in table 'istOffice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistOffice.office_NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property office_PostCode() As String
            Get
                Try 
                    Return CType(Me(Me.tableistOffice.office_PostCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'office_PostCode' in table 'istOffice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistOffice.office_PostCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property office_City() As String
            Get
                Try 
                    Return CType(Me(Me.tableistOffice.office_CityColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'office_City' in table 'istOffice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistOffice.office_CityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property office_Address() As String
            Get
                Try 
                    Return CType(Me(Me.tableistOffice.office_AddressColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'office_Address' in table 'istOffice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistOffice.office_AddressColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property office_Telephone() As String
            Get
                Try 
                    Return CType(Me(Me.tableistOffice.office_TelephoneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'office_Telephone' in table 'istOffice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistOffice.office_TelephoneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property office_Fax() As String
            Get
                Try 
                    Return CType(Me(Me.tableistOffice.office_FaxColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'office_Fax' in table 'istOffice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistOffice.office_FaxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property office_Email() As String
            Get
                Try 
                    Return CType(Me(Me.tableistOffice.office_EmailColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'office_Email' in table 'istOffice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistOffice.office_EmailColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property office_Contact() As String
            Get
                Try 
                    Return CType(Me(Me.tableistOffice.office_ContactColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'office_Contact' in table 'istOffice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistOffice.office_ContactColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property office_NUCode() As String
            Get
                Try 
                    Return CType(Me(Me.tableistOffice.office_NUCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'office_NUCode' in table 'istOffice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistOffice.office_NUCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property office_IATA() As String
            Get
                Try 
                    Return CType(Me(Me.tableistOffice.office_IATAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'office_IATA' in table 'istOffice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistOffice.office_IATAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property office_Active() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableistOffice.office_ActiveColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'office_Active' in table 'istOffice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistOffice.office_ActiveColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property office_CRS_UniId() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableistOffice.office_CRS_UniIdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'office_CRS_UniId' in table 'istOffice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistOffice.office_CRS_UniIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property office_trag_UniId() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableistOffice.office_trag_UniIdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'office_trag_UniId' in table 'istOffice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistOffice.office_trag_UniIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property office_PCC() As String
            Get
                Try 
                    Return CType(Me(Me.tableistOffice.office_PCCColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'office_PCC' in table 'istOffice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistOffice.office_PCCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property office_FilterFlightTickets() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableistOffice.office_FilterFlightTicketsColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'office_FilterFlightTickets' in table 'istOffice' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableistOffice.office_FilterFlightTicketsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property office_DefaultDiscountPercent() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableistOffice.office_DefaultDiscountPercentColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'office_DefaultDiscountPercent' in table 'istOffice' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableistOffice.office_DefaultDiscountPercentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property office_DiscountModifiable() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableistOffice.office_DiscountModifiableColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'office_DiscountModifiable' in table 'istOffice' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableistOffice.office_DiscountModifiableColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property office_SmtpHost() As String
            Get
                Try 
                    Return CType(Me(Me.tableistOffice.office_SmtpHostColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'office_SmtpHost' in table 'istOffice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistOffice.office_SmtpHostColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property office_SmtpPort() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableistOffice.office_SmtpPortColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'office_SmtpPort' in table 'istOffice' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistOffice.office_SmtpPortColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
