' Holds the reply handed out by ObtevioElozetesCompletedEventArgs.Result, adding three members to
' those inherited from TResponse.
Imports System.Xml.Serialization

Namespace NuObtevioService
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3221.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     XmlType(Namespace:="https://obtevio.caltavik.hu")> _
    Public Class TElozetesResponse
        Inherits TResponse

        ''' <summary>
        ''' Decimal, so unlike the UInteger BiztDij in TBemenet, the reply can carry fractions.
        ''' </summary>
        Private biztDijField As Decimal

        ''' <summary>
        ''' Stays Nothing when the reply contains no such elements, so check it before indexing or
        ''' iterating.
        ''' </summary>
        Private kedvezmenyField() As String

        ''' <summary>
        ''' A text member alongside whatever TResponse defines; it is Nothing when absent from the
        ''' reply.
        ''' </summary>
        Private hibaField As String

        Public Property BiztDij() As Decimal
            Get
                Return Me.biztDijField
            End Get
            Set(ByVal value As Decimal)
                Me.biztDijField = Value
            End Set
        End Property

        Public Property Kedvezmeny() As String()
            Get
                Return Me.kedvezmenyField
            End Get
            Set(ByVal value As String())
                Me.kedvezmenyField = Value
            End Set
        End Property

        Public Property Hiba() As String
            Get
                Return Me.hibaField
            End Get
            Set(ByVal value As String)
                Me.hibaField = Value
            End Set
        End Property
    End Class
End Namespace
