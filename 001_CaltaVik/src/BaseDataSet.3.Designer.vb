Option Strict Off
Option Explicit On

Partial Public Class BaseDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class objAvailDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddobjAvailRow( _
                    ByVal avail_AvailType As Byte,  _
                    ByVal avail_ForeignTable As String,  _
                    ByVal avail_ForeignId As Integer,  _
                    ByVal avail_PostCode As String,  _
                    ByVal avail_City As String,  _
                    ByVal avail_Address As String,  _
                    ByVal avail_Country As Integer,  _
                    ByVal avail_Prefix As String,  _
                    ByVal avail_Number As String,  _
                    ByVal avail_Internet As String,  _
                    ByVal avail_Spam As Boolean,  _
                    ByVal avail_Home As Boolean,  _
                    ByVal avail_Work As Boolean,  _
                    ByVal avail_Invoice As Boolean,  _
                    ByVal avail_Post As Boolean,  _
                    ByVal avail_Mobile As Boolean,  _
                    ByVal avail_Fax As Boolean,  _
                    ByVal avail_WebPage As Boolean,  _
                    ByVal avail_Mail As Boolean,  _
                    ByVal avail_Contact As String,  _
                    ByVal avail_EInvoiceMail As Boolean) As objAvailRow
            Dim rowobjAvailRow As objAvailRow = CType(Me.NewRow,objAvailRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, avail_AvailType, avail_ForeignTable, avail_ForeignId, avail_PostCode, avail_City, avail_Address, avail_Country, avail_Prefix, avail_Number, avail_Internet, avail_Spam, avail_Home, avail_Work, avail_Invoice, avail_Post, avail_Mobile, avail_Fax, avail_WebPage, avail_Mail, avail_Contact, avail_EInvoiceMail}
            rowobjAvailRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowobjAvailRow)
            Return rowobjAvailRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByavail_UniId(ByVal avail_UniId As Integer) As objAvailRow
            Return CType(Me.Rows.Find(New Object() {avail_UniId}),objAvailRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As objAvailDataTable = CType(MyBase.Clone,objAvailDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New objAvailDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnavail_UniId = MyBase.Columns("avail_UniId")
            Me.columnavail_AvailType = MyBase.Columns("avail_AvailType")
            Me.columnavail_ForeignTable = MyBase.Columns("avail_ForeignTable")
            Me.columnavail_ForeignId = MyBase.Columns("avail_ForeignId")
            Me.columnavail_PostCode = MyBase.Columns("avail_PostCode")
            Me.columnavail_City = MyBase.Columns("avail_City")
            Me.columnavail_Address = MyBase.Columns("avail_Address")
            Me.columnavail_Country = MyBase.Columns("avail_Country")
            Me.columnavail_Prefix = MyBase.Columns("avail_Prefix")
            Me.columnavail_Number = MyBase.Columns("avail_Number")
            Me.columnavail_Internet = MyBase.Columns("avail_Internet")
            Me.columnavail_Spam = MyBase.Columns("avail_Spam")
            Me.columnavail_Home = MyBase.Columns("avail_Home")
            Me.columnavail_Work = MyBase.Columns("avail_Work")
            Me.columnavail_Invoice = MyBase.Columns("avail_Invoice")
            Me.columnavail_Post = MyBase.Columns("avail_Post")
            Me.columnavail_Mobile = MyBase.Columns("avail_Mobile")
            Me.columnavail_Fax = MyBase.Columns("avail_Fax")
            Me.columnavail_WebPage = MyBase.Columns("avail_WebPage")
            Me.columnavail_Mail = MyBase.Columns("avail_Mail")
            Me.columnavail_Contact = MyBase.Columns("avail_Contact")
            Me.columnavail_EInvoiceMail = MyBase.Columns("avail_EInvoiceMail")
        End Sub
        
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
            Me.columnavail_Country = New Global.System.Data.DataColumn("avail_Country", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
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
            Me.columnavail_Contact = New Global.System.Data.DataColumn("avail_Contact", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnavail_Contact)
            Me.columnavail_EInvoiceMail = New Global.System.Data.DataColumn("avail_EInvoiceMail", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnavail_EInvoiceMail)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("BaseDataSetKey1", New Global.System.Data.DataColumn() {Me.columnavail_UniId}, true))
            Me.columnavail_UniId.AutoIncrement = true
            Me.columnavail_UniId.AutoIncrementSeed = -1
            Me.columnavail_UniId.AutoIncrementStep = -1
            Me.columnavail_UniId.AllowDBNull = false
            Me.columnavail_UniId.ReadOnly = true
            Me.columnavail_UniId.Unique = true
            Me.columnavail_AvailType.DefaultValue = CType(0,Byte)
            Me.columnavail_ForeignId.DefaultValue = CType(0,Integer)
            Me.columnavail_PostCode.DefaultValue = CType("",String)
            Me.columnavail_City.DefaultValue = CType("",String)
            Me.columnavail_Address.DefaultValue = CType("",String)
            Me.columnavail_Country.DefaultValue = CType(1,Integer)
            Me.columnavail_Prefix.DefaultValue = CType("",String)
            Me.columnavail_Number.DefaultValue = CType("",String)
            Me.columnavail_Internet.DefaultValue = CType("",String)
            Me.columnavail_Spam.DefaultValue = CType(false,Boolean)
            Me.columnavail_Home.DefaultValue = CType(false,Boolean)
            Me.columnavail_Work.DefaultValue = CType(false,Boolean)
            Me.columnavail_Invoice.DefaultValue = CType(false,Boolean)
            Me.columnavail_Post.DefaultValue = CType(false,Boolean)
            Me.columnavail_Mobile.DefaultValue = CType(false,Boolean)
            Me.columnavail_Fax.DefaultValue = CType(false,Boolean)
            Me.columnavail_WebPage.DefaultValue = CType(false,Boolean)
            Me.columnavail_Mail.DefaultValue = CType(false,Boolean)
            Me.columnavail_Contact.DefaultValue = CType("",String)
            Me.columnavail_EInvoiceMail.DefaultValue = CType(false,Boolean)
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
            If (Not (Me.objAvailRowChangedEvent) Is Nothing) Then
                RaiseEvent objAvailRowChanged(Me, New objAvailRowChangeEvent(CType(e.Row,objAvailRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.objAvailRowChangingEvent) Is Nothing) Then
                RaiseEvent objAvailRowChanging(Me, New objAvailRowChangeEvent(CType(e.Row,objAvailRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.objAvailRowDeletedEvent) Is Nothing) Then
                RaiseEvent objAvailRowDeleted(Me, New objAvailRowChangeEvent(CType(e.Row,objAvailRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.objAvailRowDeletingEvent) Is Nothing) Then
                RaiseEvent objAvailRowDeleting(Me, New objAvailRowChangeEvent(CType(e.Row,objAvailRow), e.Action))
            End If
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
            Dim ds As BaseDataSet = New BaseDataSet()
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
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class istMessageDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnmess_UniId As Global.System.Data.DataColumn
        
        Private columnmess_Form As Global.System.Data.DataColumn
        
        Private columnmess_NameHun As Global.System.Data.DataColumn
        
        Private columnmess_NameGer As Global.System.Data.DataColumn
        
        Private columnmess_NameEng As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "istMessage"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property mess_UniIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmess_UniId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property mess_FormColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmess_Form
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property mess_NameHunColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmess_NameHun
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property mess_NameGerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmess_NameGer
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property mess_NameEngColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmess_NameEng
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As istMessageRow
            Get
                Return CType(Me.Rows(index),istMessageRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event istMessageRowChanging As istMessageRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event istMessageRowChanged As istMessageRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event istMessageRowDeleting As istMessageRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event istMessageRowDeleted As istMessageRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddistMessageRow(ByVal row As istMessageRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddistMessageRow(ByVal mess_Form As String, ByVal mess_NameHun As String, ByVal mess_NameGer As String, ByVal mess_NameEng As String) As istMessageRow
            Dim rowistMessageRow As istMessageRow = CType(Me.NewRow,istMessageRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, mess_Form, mess_NameHun, mess_NameGer, mess_NameEng}
            rowistMessageRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowistMessageRow)
            Return rowistMessageRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As istMessageDataTable = CType(MyBase.Clone,istMessageDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New istMessageDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnmess_UniId = MyBase.Columns("mess_UniId")
            Me.columnmess_Form = MyBase.Columns("mess_Form")
            Me.columnmess_NameHun = MyBase.Columns("mess_NameHun")
            Me.columnmess_NameGer = MyBase.Columns("mess_NameGer")
            Me.columnmess_NameEng = MyBase.Columns("mess_NameEng")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnmess_UniId = New Global.System.Data.DataColumn("mess_UniId", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmess_UniId)
            Me.columnmess_Form = New Global.System.Data.DataColumn("mess_Form", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmess_Form)
            Me.columnmess_NameHun = New Global.System.Data.DataColumn("mess_NameHun", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmess_NameHun)
            Me.columnmess_NameGer = New Global.System.Data.DataColumn("mess_NameGer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmess_NameGer)
            Me.columnmess_NameEng = New Global.System.Data.DataColumn("mess_NameEng", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmess_NameEng)
            Me.columnmess_UniId.AutoIncrement = true
            Me.columnmess_UniId.AllowDBNull = false
            Me.columnmess_UniId.ReadOnly = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewistMessageRow() As istMessageRow
            Return CType(Me.NewRow,istMessageRow)
        End Function
        
    End Class
    
End Class
