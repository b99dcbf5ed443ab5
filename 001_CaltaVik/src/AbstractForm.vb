Imports CaltaVik.Enums

''' <summary>
''' A DataForm driven by an AbstractControl: the form sends its commands to Control.DoCommand.
''' </summary>
Public Class AbstractForm
    Inherits DataForm

    Private _control As AbstractControl

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal control As AbstractControl, ByVal callForm As Object, ByVal formType As FormTypes)
        MyBase.New(callForm, formType)
        _control = control
    End Sub

    Public ReadOnly Property Control() As AbstractControl
        Get
            Return _control
        End Get
    End Property

End Class
