' Holds one schema validation report, with its severity, message text and schema exception, as
' collected by XmlValidator while a document is read.
Imports System.Xml

Namespace Xml.Validator

    Public Class XmlValidationMessage

        Public Severity As Schema.XmlSeverityType

        Public Text As String

        Public Exception As Schema.XmlSchemaException

        Public Sub New(ByVal severity As Schema.XmlSeverityType, ByVal text As String, ByVal exception As Schema.XmlSchemaException)
            Me.Severity = severity
            Me.Text = text
            Me.Exception = exception
        End Sub

    End Class
End Namespace
