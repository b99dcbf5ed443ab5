''' <summary>
''' Controller of one screen: it holds the form that opened it (CallForm), its own form (View) and
''' its model (Model), and runs the commands its form sends (a Hashtable whose "Cmd" entry names the
''' command) in BeforeDoCommand.
''' </summary>
Public MustInherit Class AbstractControl

    Private _callForm As System.Windows.Forms.Form
    Private _view As AbstractForm
    Private _model As AbstractModel

    Public Sub New(ByVal callForm As System.Windows.Forms.Form)
        _callForm = callForm
    End Sub

    Public ReadOnly Property CallForm() As System.Windows.Forms.Form
        Get
            Return _callForm
        End Get
    End Property

    Public Property View() As AbstractForm
        Get
            Return _view
        End Get
        Set(ByVal Value As AbstractForm)
            _view = Value
        End Set
    End Property

    Public Property Model() As AbstractModel
        Get
            Return _model
        End Get
        Set(ByVal Value As AbstractModel)
            _model = Value
        End Set
    End Property

    Public Overridable Function DoCommand(ByVal sender As Object, ByVal args As Hashtable) As Object
        BeforeDoCommand(sender, args)
        Return Nothing
    End Function

    Protected Overridable Function BeforeDoCommand(ByVal sender As Object, ByVal args As Hashtable) As Boolean
        Return True
    End Function

    ''' <summary>
    ''' The output commands go through DoCommand, so a control handles them in BeforeDoCommand.
    ''' </summary>
    Public Overridable Sub Print()
        RunCommand("Print")
    End Sub

    Public Overridable Sub PrintPreview()
        RunCommand("PrintPreview")
    End Sub

    Public Overridable Sub Export()
        RunCommand("Export")
    End Sub

    Private Sub RunCommand(ByVal cmd As String)
        Dim args As New Hashtable()
        args.Add("Cmd", cmd)
        DoCommand(Me, args)
    End Sub

End Class
