Imports CaltaVik.Enums

Namespace EventArgs

    ''' <summary>
    ''' A toolbar command: its group and its button. MainForm keeps one instance and rewrites both
    ''' fields before each DataForm.NavigatorEvents call.
    ''' </summary>
    Public Class NavigatorEventTypeEventArg
        Inherits System.EventArgs

        Private _navigatorEventType As NavigatorEventTypes
        Private _navigatorButton As NavigatorButtons

        Public Sub New(ByVal NavigatorEventType As NavigatorEventTypes, ByVal NavigatorButton As NavigatorButtons)
            _navigatorEventType = NavigatorEventType
            _navigatorButton = NavigatorButton
        End Sub

        Public Property NavigatorEventType() As NavigatorEventTypes
            Get
                Return _navigatorEventType
            End Get
            Set(ByVal Value As NavigatorEventTypes)
                _navigatorEventType = Value
            End Set
        End Property

        Public Property NavigatorButton() As NavigatorButtons
            Get
                Return _navigatorButton
            End Get
            Set(ByVal Value As NavigatorButtons)
                _navigatorButton = Value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' The new state of a DataForm (_FormStateChanged).
    ''' </summary>
    Public Class FormStateChangedEventArg
        Inherits System.EventArgs

        Private _formState As FormStates

        Public Sub New(ByVal FormState As FormStates)
            _formState = FormState
        End Sub

        Public ReadOnly Property FormState() As FormStates
            Get
                Return _formState
            End Get
        End Property
    End Class

    ''' <summary>
    ''' A row handed from a closing form to the form that opened it (_Copy, _Paste, _Refresh):
    ''' Close tells that the form was closed without choosing a row.
    ''' </summary>
    Public Class InsertEventArg
        Inherits System.ComponentModel.CancelEventArgs

        Private _dataRowView As DataRowView
        Private _availGrid As AvailGrid
        Private _close As Boolean

        Public Sub New(ByVal Cancel As Boolean, ByVal DataRowView As DataRowView, ByVal AvailGrid As AvailGrid, ByVal Close As Boolean)
            MyBase.New(Cancel)
            _dataRowView = DataRowView
            _availGrid = AvailGrid
            _close = Close
        End Sub

        Public Property DataRowView() As DataRowView
            Get
                Return _dataRowView
            End Get
            Set(ByVal Value As DataRowView)
                _dataRowView = Value
            End Set
        End Property

        Public ReadOnly Property AvailGrid() As AvailGrid
            Get
                Return _availGrid
            End Get
        End Property

        Public ReadOnly Property Close() As Boolean
            Get
                Return _close
            End Get
        End Property
    End Class

    ''' <summary>
    ''' A save in progress; Transaction is set once the save transaction has begun.
    ''' </summary>
    Public Class SaveEventArg
        Inherits System.ComponentModel.CancelEventArgs

        Private _transaction As SqlClient.SqlTransaction

        Public Sub New(ByVal Cancel As Boolean, ByVal Transaction As SqlClient.SqlTransaction)
            MyBase.New(Cancel)
            _transaction = Transaction
        End Sub

        Public Property Transaction() As SqlClient.SqlTransaction
            Get
                Return _transaction
            End Get
            Set(ByVal Value As SqlClient.SqlTransaction)
                _transaction = Value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' A delete in progress: a non-empty ConfirmMessage is asked before deleting, and Operation
    ''' tells whether the row is removed or only its edit is ended (a logical delete).
    ''' </summary>
    Public Class DeleteEventArg
        Inherits System.ComponentModel.CancelEventArgs

        Private _confirmMessage As String
        Private _operation As OperationTypes = OperationTypes.Delete

        Public Sub New(ByVal Cancel As Boolean, ByVal ConfirmMessage As String)
            MyBase.New(Cancel)
            _confirmMessage = ConfirmMessage
        End Sub

        Public Property ConfirmMessage() As String
            Get
                Return _confirmMessage
            End Get
            Set(ByVal Value As String)
                _confirmMessage = Value
            End Set
        End Property

        Public Property Operation() As OperationTypes
            Get
                Return _operation
            End Get
            Set(ByVal Value As OperationTypes)
                _operation = Value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' A zoom factor chosen in MainForm's zoom menu.
    ''' </summary>
    Public Class ZoomEventArg
        Inherits System.EventArgs

        Private _zoomFactor As ZoomFactors

        Public Sub New(ByVal ZoomFactor As ZoomFactors)
            _zoomFactor = ZoomFactor
        End Sub

        Public ReadOnly Property ZoomFactor() As ZoomFactors
            Get
                Return _zoomFactor
            End Get
        End Property
    End Class

    ''' <summary>
    ''' A print command and the toolbar button that gave it.
    ''' </summary>
    Public Class PrintEventArg
        Inherits System.ComponentModel.CancelEventArgs

        Private _navigatorBTN As NavigatorButtons

        Public Sub New(ByVal Cancel As Boolean, ByVal NavigatorBTN As NavigatorButtons)
            MyBase.New(Cancel)
            _navigatorBTN = NavigatorBTN
        End Sub

        Public ReadOnly Property NavigatorBTN() As NavigatorButtons
            Get
                Return _navigatorBTN
            End Get
        End Property
    End Class

End Namespace
