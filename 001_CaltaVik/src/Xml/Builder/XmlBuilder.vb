' Builds an XmlDocument whose root element sits in a schema namespace and carries an
' xsi:schemaLocation attribute, leaving the content to subclasses. Build resets the document, adds
' the declaration, creates and appends the root, and only then calls AddChildNodes, so a subclass
' finds rootNode already in place. Helpers copy DataTable and DataRow values into child elements,
' keeping only columns whose names start with a chosen prefix and an underscore. Values are turned
' into text by ConvertValueToString, and subclasses may override IsRequiredElement and
' TransformValue.
Namespace Xml.Builder
    Public MustInherit Class XmlBuilder
        Implements IXmlBuilder

        Protected Const XML_SCHEMA_INSTANCE_NAMESPACE_URI As String = "http://www.w3.org/2001/XMLSchema-instance"
        Protected Const XML_SCHEMA_INSTANCE_NAMESPACE_PREFIX As String = "xsi"
        Protected Const SCHEMA_LOCATION_ATTRIBUTE_NAME As String = "schemaLocation"

        Protected xmlDoc As System.Xml.XmlDocument = New System.Xml.XmlDocument
        Protected rootNode As System.Xml.XmlNode

        Protected MustOverride ReadOnly Property SchemaName() As String

        Protected MustOverride ReadOnly Property SchemaNamespaceUri() As String

        Protected MustOverride ReadOnly Property RootNodeName() As String

        Protected MustOverride Sub AddChildNodes()

        ''' <summary>
        ''' Namespace URI, a space, then the schema name; for example, urn:x and x.xsd give "urn:x
        ''' x.xsd".
        ''' </summary>
        Protected ReadOnly Property SchemaNamespaceValue() As String
            Get
                Return Me.SchemaNamespaceUri + " " + Me.SchemaName
            End Get
        End Property

        Public Function Build() As System.Xml.XmlDocument Implements IXmlBuilder.Build
            ' A fresh document on every call, so calling Build twice does not mix nodes from both
            ' runs.
            xmlDoc = New System.Xml.XmlDocument
            xmlDoc.AppendChild(xmlDoc.CreateXmlDeclaration("1.0", "UTF-8", Nothing))
            CreateRootNode()
            xmlDoc.AppendChild(rootNode)
            AddChildNodes()
            Return xmlDoc
        End Function

        Private Sub CreateRootNode()
            ' The root element is created without a prefix in SchemaNamespaceUri, so that URI
            ' becomes the default namespace of the output.
            rootNode = xmlDoc.CreateNode(System.Xml.XmlNodeType.Element, RootNodeName, SchemaNamespaceUri)

            Dim namespaces As System.Xml.XmlNamespaceManager = New System.Xml.XmlNamespaceManager(Me.xmlDoc.NameTable)
            namespaces.AddNamespace(XML_SCHEMA_INSTANCE_NAMESPACE_PREFIX, XML_SCHEMA_INSTANCE_NAMESPACE_URI)

            ' Prefix xsi with the XML Schema instance URI yields the xsi:schemaLocation attribute,
            ' and its namespace declaration is added when the document is written.
            Dim schemaLocation As System.Xml.XmlAttribute = xmlDoc.CreateAttribute(XML_SCHEMA_INSTANCE_NAMESPACE_PREFIX, SCHEMA_LOCATION_ATTRIBUTE_NAME, XML_SCHEMA_INSTANCE_NAMESPACE_URI)
            schemaLocation.Value = Me.SchemaNamespaceValue
            rootNode.Attributes.Append(schemaLocation)
        End Sub

        ''' <summary>
        ''' Creates one wrapper element, then appends the matching columns of each row in turn, so
        ''' values from several rows end up as siblings in one flat list.
        ''' </summary>
        Protected Function AddTableDataToElement(ByVal table As DataTable, ByVal name As String, ByVal prefixFilter As String, ByVal parentNode As System.Xml.XmlNode) As System.Xml.XmlElement
            Dim element As System.Xml.XmlElement = AddElement(name, parentNode)
            AddTableData(table, prefixFilter, element)
            Return element
        End Function

        Private Sub AddTableData(ByVal table As DataTable, ByVal prefixFilter As String, ByVal parentNode As System.Xml.XmlNode)
            For Each row As DataRow In table.Rows
                AddRowData(row, prefixFilter, parentNode)
            Next
        End Sub

        ''' <summary>
        ''' After the row's columns are added, the AfterAddRowDataToElement hook runs with both the
        ''' new element and its parent.
        ''' </summary>
        Protected Function AddRowDataToElement(ByVal row As DataRow, ByVal name As String, ByVal prefixFilter As String, ByVal parentNode As System.Xml.XmlNode) As System.Xml.XmlElement
            Dim element As System.Xml.XmlElement = AddElement(name, parentNode)
            AddRowData(row, prefixFilter, element)
            AfterAddRowDataToElement(row, name, prefixFilter, parentNode, element)
            Return element
        End Function

        Protected Overridable Sub AfterAddRowDataToElement(ByVal row As DataRow, ByVal name As String, ByVal prefixFilter As String, ByVal parentNode As System.Xml.XmlNode, ByVal element As System.Xml.XmlElement)

        End Sub

        ''' <summary>
        ''' Example: with prefixFilter "Cim", column Cim_Varos becomes element Varos holding that
        ''' row's value; Nev (no underscore) and Tel_Szam (other prefix) are skipped, and an empty
        ''' prefixFilter adds nothing.
        ''' </summary>
        Public Sub AddRowData(ByVal row As DataRow, ByVal prefixFilter As String, ByVal parentNode As System.Xml.XmlNode)
            For Each column As Data.DataColumn In row.Table.Columns
                Dim columnParts As String() = column.ColumnName.Split("_")
                If columnParts.Length > 1 Then
                    Dim prefix As String = columnParts(0)
                    Dim nodeName As String = column.ColumnName.Replace(prefix & "_", "")
                    If prefixFilter <> "" AndAlso prefix = prefixFilter Then
                        AddElement(nodeName, row(column.ColumnName), parentNode)
                    End If
                End If
            Next
        End Sub

        Protected Function AddElement(ByVal name As String, ByVal parentNode As System.Xml.XmlNode) As System.Xml.XmlElement
            Return AddElement(name, "", parentNode)
        End Function

        Protected Function AddElement(ByVal name As String, ByVal value As Object, ByVal parentNode As System.Xml.XmlNode) As System.Xml.XmlElement
            Dim stringValue As String = ConvertValueToString(value)
            Dim element As System.Xml.XmlElement = Nothing
            ' Empty text, including DBNull whose ToString is empty, adds the element only if it is
            ' required; the default override treats every name as required, so empty elements are
            ' written.
            If stringValue <> String.Empty OrElse IsRequiredElement(name) Then
                element = xmlDoc.CreateElement(name, SchemaNamespaceUri)
                parentNode.AppendChild(element)
                If stringValue <> "" Then
                    ' TransformValue receives both the raw value and its text form and returns the
                    ' final text.
                    element.InnerText = TransformValue(name, value, stringValue)
                End If
            End If
            Return element
        End Function

        Protected Function ConvertValueToString(ByVal value As Object) As String
            If TypeOf (value) Is Date Then
                Dim d As Date = value
                ' Dates become year-month-day text with no time part.
                Return d.ToString("yyyy-MM-dd")
            ElseIf TypeOf (value) Is Boolean Then
                Return CType(IIf(CType(value, Boolean), "true", "false"), String)
            ElseIf TypeOf (value) Is Decimal OrElse TypeOf (value) Is Single OrElse TypeOf (value) Is Double Then
                ' Invariant culture keeps the dot as the decimal separator, and at most two
                ' decimals remain; for example, 3.10 gives 3.1 and 4.0 gives 4.
                Return String.Format(System.Globalization.CultureInfo.InvariantCulture, "{0:0.##}", value)
            End If
            Return value.ToString
        End Function

        Protected Overridable Function IsRequiredElement(ByVal name As String) As Boolean
            Return True
        End Function

        Protected Overridable Function TransformValue(ByVal name As String, ByVal value As Object, ByVal stringValue As String) As String
            Return stringValue
        End Function

    End Class
End Namespace
