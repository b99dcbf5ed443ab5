''' <summary>
''' Immutable pair of instants fixed at construction. IsValidInterval compares full date and time
''' and treats equal endpoints as valid.
''' </summary>
Public Class DateTimeInterval

  Private _dateFrom As DateTime
  Private _dateTo As DateTime

  Public Sub New(ByVal dateFrom As DateTime, ByVal dateTo As DateTime)
    _dateFrom = dateFrom
    _dateTo = dateTo
  End Sub

  Public ReadOnly Property DateFrom() As DateTime
    Get
      Return _dateFrom
    End Get
  End Property

  Public ReadOnly Property DateTo() As DateTime
    Get
      Return _dateTo
    End Get
  End Property

  Public Function IsValidInterval() As Boolean
    Return Me.DateFrom <= Me.DateTo
  End Function

End Class
