Option Strict Off
Option Explicit On

Partial Public Class CenterDS
    Inherits Global.System.Data.DataSet
    
    Partial Public Class istBankAccountDataTable
        Inherits Global.System.Data.TypedTableBase(Of istBankAccountRow)
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event istBankAccountRowDeleted As istBankAccountRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddistBankAccountRow(ByVal row As istBankAccountRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddistBankAccountRow(ByVal bankacc_TechId As Integer, ByVal bankacc_SysActive As Boolean, ByVal bankacc_AccountNumber As String, ByVal bankacc_BankName As String, ByVal bankacc_curr_UniId As Integer, ByVal bankacc_DateFrom As Date, ByVal bankacc_DateTo As Date, ByVal bankacc_user_TechId As Integer, ByVal bankacc_office_TechId As Integer, ByVal bankacc_center_TechId As Integer, ByVal bankacc_SWIFT As String, ByVal bankacc_EUAccountNumber As String, ByVal bankacc_Default As Boolean) As istBankAccountRow
            Dim rowistBankAccountRow As istBankAccountRow = CType(Me.NewRow,istBankAccountRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, bankacc_TechId, bankacc_SysActive, bankacc_AccountNumber, bankacc_BankName, bankacc_curr_UniId, bankacc_DateFrom, bankacc_DateTo, bankacc_user_TechId, bankacc_office_TechId, bankacc_center_TechId, bankacc_SWIFT, bankacc_EUAccountNumber, bankacc_Default}
            rowistBankAccountRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowistBankAccountRow)
            Return rowistBankAccountRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindBybankacc_UniId(ByVal bankacc_UniId As Integer) As istBankAccountRow
            Return CType(Me.Rows.Find(New Object() {bankacc_UniId}),istBankAccountRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As istBankAccountDataTable = CType(MyBase.Clone,istBankAccountDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New istBankAccountDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnbankacc_UniId = MyBase.Columns("bankacc_UniId")
            Me.columnbankacc_TechId = MyBase.Columns("bankacc_TechId")
            Me.columnbankacc_SysActive = MyBase.Columns("bankacc_SysActive")
            Me.columnbankacc_AccountNumber = MyBase.Columns("bankacc_AccountNumber")
            Me.columnbankacc_BankName = MyBase.Columns("bankacc_BankName")
            Me.columnbankacc_curr_UniId = MyBase.Columns("bankacc_curr_UniId")
            Me.columnbankacc_DateFrom = MyBase.Columns("bankacc_DateFrom")
            Me.columnbankacc_DateTo = MyBase.Columns("bankacc_DateTo")
            Me.columnbankacc_user_TechId = MyBase.Columns("bankacc_user_TechId")
            Me.columnbankacc_office_TechId = MyBase.Columns("bankacc_office_TechId")
            Me.columnbankacc_center_TechId = MyBase.Columns("bankacc_center_TechId")
            Me.columnbankacc_SWIFT = MyBase.Columns("bankacc_SWIFT")
            Me.columnbankacc_EUAccountNumber = MyBase.Columns("bankacc_EUAccountNumber")
            Me.columnbankacc_Default = MyBase.Columns("bankacc_Default")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnbankacc_UniId = New Global.System.Data.DataColumn("bankacc_UniId", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbankacc_UniId)
            Me.columnbankacc_TechId = New Global.System.Data.DataColumn("bankacc_TechId", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbankacc_TechId)
            Me.columnbankacc_SysActive = New Global.System.Data.DataColumn("bankacc_SysActive", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbankacc_SysActive)
            Me.columnbankacc_AccountNumber = New Global.System.Data.DataColumn("bankacc_AccountNumber", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbankacc_AccountNumber)
            Me.columnbankacc_BankName = New Global.System.Data.DataColumn("bankacc_BankName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbankacc_BankName)
            Me.columnbankacc_curr_UniId = New Global.System.Data.DataColumn("bankacc_curr_UniId", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbankacc_curr_UniId)
            Me.columnbankacc_DateFrom = New Global.System.Data.DataColumn("bankacc_DateFrom", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbankacc_DateFrom)
            Me.columnbankacc_DateTo = New Global.System.Data.DataColumn("bankacc_DateTo", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbankacc_DateTo)
            Me.columnbankacc_user_TechId = New Global.System.Data.DataColumn("bankacc_user_TechId", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbankacc_user_TechId)
            Me.columnbankacc_office_TechId = New Global.System.Data.DataColumn("bankacc_office_TechId", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbankacc_office_TechId)
            Me.columnbankacc_center_TechId = New Global.System.Data.DataColumn("bankacc_center_TechId", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbankacc_center_TechId)
            Me.columnbankacc_SWIFT = New Global.System.Data.DataColumn("bankacc_SWIFT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbankacc_SWIFT)
            Me.columnbankacc_EUAccountNumber = New Global.System.Data.DataColumn("bankacc_EUAccountNumber", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbankacc_EUAccountNumber)
            Me.columnbankacc_Default = New Global.System.Data.DataColumn("bankacc_Default", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbankacc_Default)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("CenterDSKey3", New Global.System.Data.DataColumn() {Me.columnbankacc_UniId}, true))
            Me.columnbankacc_UniId.AutoIncrement = true
            Me.columnbankacc_UniId.AutoIncrementSeed = -1
            Me.columnbankacc_UniId.AutoIncrementStep = -1
            Me.columnbankacc_UniId.AllowDBNull = false
            Me.columnbankacc_UniId.ReadOnly = true
            Me.columnbankacc_UniId.Unique = true
            Me.columnbankacc_TechId.DefaultValue = CType(0,Integer)
            Me.columnbankacc_SysActive.DefaultValue = CType(true,Boolean)
            Me.columnbankacc_AccountNumber.DefaultValue = CType("",String)
            Me.columnbankacc_BankName.DefaultValue = CType("",String)
            Me.columnbankacc_curr_UniId.DefaultValue = CType(0,Integer)
            Me.columnbankacc_user_TechId.DefaultValue = CType(0,Integer)
            Me.columnbankacc_office_TechId.DefaultValue = CType(0,Integer)
            Me.columnbankacc_center_TechId.DefaultValue = CType(0,Integer)
            Me.columnbankacc_SWIFT.DefaultValue = CType("",String)
            Me.columnbankacc_EUAccountNumber.DefaultValue = CType("",String)
            Me.columnbankacc_Default.DefaultValue = CType(false,Boolean)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewistBankAccountRow() As istBankAccountRow
            Return CType(Me.NewRow,istBankAccountRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New istBankAccountRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(istBankAccountRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent istBankAccountRowChanged(Me, New istBankAccountRowChangeEvent(CType(e.Row,istBankAccountRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent istBankAccountRowChanging(Me, New istBankAccountRowChangeEvent(CType(e.Row,istBankAccountRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent istBankAccountRowDeleted(Me, New istBankAccountRowChangeEvent(CType(e.Row,istBankAccountRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent istBankAccountRowDeleting(Me, New istBankAccountRowChangeEvent(CType(e.Row,istBankAccountRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveistBankAccountRow(ByVal row As istBankAccountRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As CenterDS = New CenterDS()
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
            attribute2.FixedValue = "istBankAccountDataTable"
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
    
End Class
