Imports System.Windows.Forms

''' <summary>
''' Dátum értéket validáló osztály
''' </summary>
Public Class DateValidator
  'hibaüzenet kezelése
  Const MSG_INVALID_DATE As String = "Érvénytelen dátum!"

  'min ill. max érték
  Const SQLDATETIME_MINVALUE As String = "1753/01/02"
  ''' <summary>
  ''' The lower bound is one day after SQL Server datetime's minimum of 1753-01-01.
  ''' </summary>
  Const SQLDATETIME_MAXVALUE As String = "9999/12/31"

  ''' <summary>
  ''' Validáló függvény, min. ill. max. érték ellenőrző és hibaüzenet kezelő
  ''' </summary>
  ''' <param name="_control">A validálást kérő vezérlő elem</param>
  ''' <param name="_date">A validálandó dátum érték</param>
  ''' <returns>Logikai érék (virtual) - hamis ha a dátum érték nem tartozik a meghatározott intervallumba, egyébként igaz</returns>
  Public Overloads Shared Function IsDateValid(ByVal _control As Control, ByVal _date As Object, ByVal _errorprovider As ErrorProvider) As Boolean
    Dim _result As Boolean = True

    ' DBNull is treated as valid, so an empty field passes. Any other value is compared as a
    ' date against both bounds.
    If Not IsDBNull(_date) AndAlso (_date < DateTime.Parse(SQLDATETIME_MINVALUE) Or _date > DateTime.Parse(SQLDATETIME_MAXVALUE)) Then

      ' The error provider is optional; without one, only the return value reports the result.
      If Not _errorprovider Is Nothing Then _errorprovider.SetError(_control, MSG_INVALID_DATE)
      _result = False
    Else

      ' Setting an empty message clears an error shown earlier for this control once the value
      ' is corrected.
      If Not _errorprovider Is Nothing Then _errorprovider.SetError(_control, "")
    End If

    Return _result

  End Function
  ''' <summary>
  ''' Érték validáló - ErrorProvider nélküli
  ''' </summary>
  ''' <param name="_control">A validáló elem</param>
  ''' <param name="_date">Erték</param>
  ''' <returns>Logikai érték (virtual) - hamis ha a dátum érték nem tartozik a meghatározott intervallumba, egyébként igaz</returns>
  Public Overloads Shared Function IsDateValid(ByVal _control As Control, ByVal _date As Object) As Boolean
    Return IsDateValid(_control, _date, Nothing)
  End Function
End Class
