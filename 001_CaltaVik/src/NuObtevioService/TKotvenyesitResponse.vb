' Holds the reply handed out by ObtevioKotvenyesitCompletedEventArgs.Result: one String and two
' byte arrays, on top of the members inherited from TResponse.
Imports System.Xml.Serialization

Namespace NuObtevioService
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3221.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     XmlType(Namespace:="https://obtevio.caltavik.hu")> _
    Public Class TKotvenyesitResponse
        Inherits TResponse

        Private kotvenyszamField As String

        ''' <summary>
        ''' Raw bytes; both byte-array members stay Nothing when the reply leaves their element out.
        ''' </summary>
        Private kotvenyPdfField() As Byte

        Private fedezetPdfField() As Byte

        Public Property Kotvenyszam() As String
            Get
                Return Me.kotvenyszamField
            End Get
            Set(ByVal value As String)
                Me.kotvenyszamField = Value
            End Set
        End Property

        ''' <summary>
        ''' base64Binary makes XmlSerializer decode the element's Base64 text into bytes on read and
        ''' encode it again on write, so callers only ever handle plain bytes.
        ''' </summary>
        <XmlElement(DataType:="base64Binary")> _
        Public Property KotvenyPdf() As Byte()
            Get
                Return Me.kotvenyPdfField
            End Get
            Set(ByVal value As Byte())
                Me.kotvenyPdfField = Value
            End Set
        End Property

        <XmlElement(DataType:="base64Binary")> _
        Public Property FedezetPdf() As Byte()
            Get
                Return Me.fedezetPdfField
            End Get
            Set(ByVal value As Byte())
                Me.fedezetPdfField = Value
            End Set
        End Property
    End Class
End Namespace
