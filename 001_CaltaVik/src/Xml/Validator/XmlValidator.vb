' Checks an XML string against one or more schemas and returns every warning and error as
' XmlValidationMessage items, instead of stopping at the first one. Schemas come from a queue of
' namespace and location pairs. They are loaded through a resolver that can serve res: addresses
' from assembly resources.
Imports System.IO
Imports System.Xml
Imports System.Xml.Schema
Imports System.Reflection

Namespace Xml.Validator

    ''' <summary>
    ''' One queue entry: nsname is the target namespace passed to Schemas.Add, and nsuri is the
    ''' location the schema is read from.
    ''' </summary>
    Public Class XmlValidatorNameSpace
        Public nsname As String = ""
        Public nsuri As String = ""

        Public Sub New(ByVal name As String, ByVal uri As String)
            nsname = name
            nsuri = uri
        End Sub
    End Class

    Public Class XmlValidator

        Private Class XmlResourceResolver
            Inherits XmlUrlResolver

            Private Const RES_SCHEME As String = "res"

            Public Overrides Function GetEntity(ByVal absoluteUri As Uri, ByVal role As String, ByVal ofObjectToReturn As Type) As Object
                Dim absolutePath As String = absoluteUri.AbsoluteUri

                If (absoluteUri.Scheme = RES_SCHEME) Then
                    Dim parts() As String = absoluteUri.Query.Split(".")
                    Dim assemblyName As String = parts(0).Replace("?", "")
                    Dim resourceName As String = String.Format("{0}{1}", assemblyName, absoluteUri.Query.Replace(parts(0), ""))
                    Return Assembly.LoadWithPartialName(assemblyName). _
                        GetManifestResourceStream(resourceName)
                End If

                ' Any other scheme is resolved by the normal URL resolver.
                Return MyBase.GetEntity(absoluteUri, role, ofObjectToReturn)
            End Function
        End Class

        Private messages As ArrayList

        Public Function ValidateXmlFromString(ByVal xmlContent As String, ByVal namespaceanduri As Queue(Of XmlValidatorNameSpace)) As ArrayList
            Dim xmlReader As New XmlTextReader(New StringReader(xmlContent))
            Return Validate(xmlReader, namespaceanduri)
        End Function

        Private Function Validate(ByVal xmlReader As XmlTextReader, ByVal namespaceanduri As Queue(Of XmlValidatorNameSpace)) As ArrayList
            ' Reset on every call, so the returned list holds only the messages for this document.
            messages = New ArrayList
            Dim xmlValidatingReader As New XmlValidatingReader(xmlReader)
            xmlValidatingReader.ValidationType = ValidationType.Schema

            ' Dequeue empties the caller's queue, so the same queue has to be refilled before it
            ' can be used for another call.
            Do While namespaceanduri.Count > 0
                Dim _EL As XmlValidatorNameSpace = namespaceanduri.Dequeue
                Dim reader2 As New XmlTextReader(_EL.nsuri)
                Try
                    ' The resolver is set before the schema is added, so res: addresses reached
                    ' while reading this schema are served from assembly resources.
                    reader2.XmlResolver = New XmlResourceResolver
                    xmlValidatingReader.Schemas.Add(_EL.nsname, reader2)
                Finally
                    reader2.Close()
                End Try
            Loop

            ' With a handler attached, schema validation problems are reported here instead of
            ' being thrown; malformed XML still throws from Read.
            AddHandler xmlValidatingReader.ValidationEventHandler, New System.Xml.Schema.ValidationEventHandler(AddressOf Me.ValidationHandler)

            Try
                ' Reading to the end is what drives validation, so the loop body is empty.
                Do While xmlValidatingReader.Read
                Loop
            Finally
                xmlValidatingReader.Close()
                xmlReader.Close()
            End Try
            Return messages
        End Function

        Private Sub ValidationHandler(ByVal sender As Object, ByVal args As ValidationEventArgs)
            messages.Add(New XmlValidationMessage(args.Severity, args.Message, args.Exception))
        End Sub

    End Class

End Namespace
