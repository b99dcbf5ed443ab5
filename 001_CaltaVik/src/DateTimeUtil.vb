''' <summary>
''' Static helpers for comparing calendar ranges. GetDateOnly drops the time of day, and
''' IsDateInInterval tests inclusive containment. The IsDateIntervalInInterval overloads build an
''' overlap test from both, and the shorter overload always truncates times first.
''' </summary>
Public Class DateTimeUtil

  Public Shared Function GetDateOnly(ByVal dateTimeValue As DateTime) As DateTime
    Return New DateTime(dateTimeValue.Year, dateTimeValue.Month, dateTimeValue.Day, 0, 0, 0)
  End Function

  Public Shared Function IsDateInInterval(ByVal startDate As DateTime, ByVal endDate As DateTime, _
                                         ByVal dateValue As DateTime) As Boolean
    Return startDate <= dateValue AndAlso dateValue <= endDate
  End Function

  Public Shared Function IsDateIntervalInInterval(ByVal startDate As DateTime, ByVal endDate As DateTime, _
                                                 ByVal startDateValue As DateTime, ByVal endDateValue As DateTime) As Boolean
    ' Passing True makes a range ending at 10:00 still meet a value starting at 23:00 on the same
    ' day.
    Return IsDateIntervalInInterval(startDate, endDate, startDateValue, endDateValue, True)
  End Function

  Public Shared Function IsDateIntervalInInterval(ByVal startDate As DateTime, ByVal endDate As DateTime, _
                                                 ByVal startDateValue As DateTime, ByVal endDateValue As DateTime, ByVal useDateOnly As Boolean) As Boolean
    If useDateOnly Then
      startDate = GetDateOnly(startDate)
      endDate = GetDateOnly(endDate)
      startDateValue = GetDateOnly(startDateValue)
      endDateValue = GetDateOnly(endDateValue)
    End If

    ' Ha kezdő vagy vég dátumérték az adott intervallumba eső, akkor van átfedés
    If (IsDateInInterval(startDate, endDate, startDateValue) OrElse IsDateInInterval(startDate, endDate, endDateValue)) Then
    ElseIf (startDateValue > startDate OrElse endDate > endDateValue) Then
      ' Ha az értékek az intervallumhatárokon kívül esnek, akkor nincs átfedő intervallum
      Return False
    End If

    ' This is reached when an endpoint lies inside the range or the value encloses it. For range
    ' 10–20 and value 5–25, no endpoint is inside, and 5 > 10 and 20 > 25 both fail, so the result
    ' is True. Value 21–25 returns False because 21 > 10.
    Return True
  End Function

End Class
