Namespace Exceptions

    ''' <summary>
    ''' An error to be shown to the user by Globals.Log / LogClass.Log: the message for the user, the
    ''' form it happened on and the text of the error mail (%DETAILS% is replaced by the details).
    ''' </summary>
    Public Class CaltaVikException
        Inherits System.Exception

        Private _affectedForm As String
        Private _email As String
        Private _userMessage As String

        Public Sub New(ByVal UserMessage As String, ByVal AffectedForm As String, ByVal Email As String, Optional ByVal InnerException As System.Exception = Nothing)
            MyBase.New(UserMessage, InnerException)
            _userMessage = UserMessage
            _affectedForm = AffectedForm
            _email = Email
        End Sub

        Public ReadOnly Property AffectedForm() As String
            Get
                Return _affectedForm
            End Get
        End Property

        Public ReadOnly Property Email() As String
            Get
                Return _email
            End Get
        End Property

        Public ReadOnly Property UserMessage() As String
            Get
                Return _userMessage
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Thrown inside a loop body to skip to the next item; the loop catches it and goes on.
    ''' </summary>
    Public Class ContinueForException
        Inherits System.Exception
    End Class

End Namespace
