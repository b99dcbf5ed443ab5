Namespace Controls
''' <summary>
''' A standard TextBox object enhanced so that it supports specific formats and can directly bind with data sources.
''' </summary>
Public Class TextBox

#Region " Properties "

    ''' <summary>
    ''' Changing the type right-aligns the Decimal and Money types and left-aligns Text. Integer
    ''' keeps its current alignment. Value is then reset to an empty string, so the box redraws
    ''' under the new type: Decimal with two decimal places shows '0,00', while Text shows nothing.
    ''' </summary>
    Public Property FormatType() As TextBoxTypes
        Get
            Return _FormatType
        End Get
        Set(ByVal Value As TextBoxTypes)

            _FormatType = Value

            Select Case _FormatType
                Case TextBoxTypes.Decimal, TextBoxTypes.Money
                    Me.TextAlign = HorizontalAlignment.Right
                Case TextBoxTypes.Text
                    Me.TextAlign = HorizontalAlignment.Left
            End Select

            Me.Value = ""

        End Set
    End Property

    Public Property CustomFormat() As String
        Get
            Return _CustomFormat
        End Get
        Set(ByVal Value As String)

            _CustomFormat = Value

        End Set
    End Property

    ''' <remarks>Elmenti a formátum nélküli Textbox értékét</remarks>
    <System.ComponentModel.Bindable(True)> _
    Public Property Value() As String
        Get
            Return _Value
        End Get
        Set(ByVal Value As String)

            ' Nothing clears the stored value and shows the type's empty rendering. Otherwise the
            ' stored value is the unformatted form and the display is the formatted form. For
            ' example, with Money and two decimals, Value holds '1234,5' while the box shows '1
            ' 234,50'. The comma handling throughout assumes a culture whose decimal separator is
            ' a comma.
            If IsNothing(Value) Then
                _Value = Nothing
                MyBase.Text = Format("")
            Else
                _Value = RemoveFormat(Value)
                MyBase.Text = Format(Value)
            End If

        End Set
    End Property

    ''' <summary>
    ''' Zero makes the Decimal and Money types refuse a comma while typing and format as whole
    ''' numbers.
    ''' </summary>
    Public Property DecimalPlaces() As Byte
        Get
            Return _DecimalPlaces
        End Get
        Set(ByVal Value As Byte)

            _DecimalPlaces = Value

        End Set
    End Property

    ''' <summary>
    ''' Sets the minimum digit count for the Integer type; shorter numbers are left-padded with
    ''' zeros, so 7 with three places becomes '007'.
    ''' </summary>
    Public Property IntegerPlaces() As Byte
        Get
            Return _IntegerPlaces
        End Get
        Set(ByVal Value As Byte)

            _IntegerPlaces = Value

        End Set
    End Property

    ''' <summary>
    ''' Only the Decimal and Money key filter reads this; the Integer type rejects '-' whatever this
    ''' is set to.
    ''' </summary>
    Public Property AllowNegative() As Boolean
        Get
            Return _AllowNegative
        End Get
        Set(ByVal Value As Boolean)

            _AllowNegative = Value

        End Set
    End Property

    ''' <summary>
    ''' When true, entering an editable box selects all of its unformatted text.
    ''' </summary>
    Public Property SelectAfterEnter() As Boolean
        Get
            Return _SelectAfterEnter
        End Get
        Set(ByVal Value As Boolean)

            _SelectAfterEnter = Value

        End Set
    End Property

    ''' <summary>
    ''' Shadows Text as read-only and non-bindable, so binding goes through Value; this class writes
    ''' the display through MyBase.Text.
    ''' </summary>
    <System.ComponentModel.Bindable(False)> _
    Public Overloads ReadOnly Property Text() As String
        Get
            Return MyBase.Text
        End Get
    End Property

#End Region

#Region " Variables "

    Private _FormatType As TextBoxTypes = TextBoxTypes.Text
    Private _CustomFormat As String = ""
    ''' <summary>
    ''' For numeric types this becomes Nothing when the input is empty, a lone minus, or contains
    ''' '-,'.
    ''' </summary>
    Private _Value As String = ""
    Private _DecimalPlaces As Byte = 0
    ''' <summary>
    ''' The default of one place makes an empty Integer box show '0'.
    ''' </summary>
    Private _IntegerPlaces As Byte = 1
    Private _AllowNegative As Boolean = False
    Private _SelectAfterEnter As Boolean = True

#End Region

    Public Sub New()
        MyBase.New()

        InitializeComponent()

    End Sub

#Region " Events "

    ''' <summary>
    ''' Setting e.Handled drops the typed character. Control characters such as Backspace always
    ''' pass, and the Text type is never filtered.
    ''' </summary>
    Private Sub TextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress

        Select Case _FormatType
            Case TextBoxTypes.Decimal, TextBoxTypes.Money

                If _DecimalPlaces > 0 Then

                    If Char.IsControl(e.KeyChar) Or Char.IsDigit(e.KeyChar) Or e.KeyChar = "," Or e.KeyChar = "-" Then
                        If Not Char.IsControl(e.KeyChar) Then

                            Select Case e.KeyChar
                                Case ","c
                                    ' Only one comma is allowed in the text.
                                    If Not Me.Text.IndexOf(",") = -1 Then
                                        e.Handled = True
                                    End If
                                Case "-"c
                                    ' Because And binds tighter than Or, this reads as: negatives
                                    ' are allowed, the caret is at 0 and no minus exists yet; or
                                    ' the current selection contains a minus that typing will
                                    ' replace.
                                    If Not (_AllowNegative And Me.SelectionStart = 0 And Me.Text.IndexOf("-") = -1 Or Not Me.Text.Substring(Me.SelectionStart, Me.SelectionLength).IndexOf("-") = -1) Then
                                        e.Handled = True
                                    End If
                                Case Else
                                    If Not Me.Text.IndexOf(",") = -1 Then
                                        ' This blocks a digit typed after the comma once the
                                        ' fraction already has DecimalPlaces digits. With two
                                        ' places and '12,34', a digit at position 3 or later is
                                        ' dropped, while digits before the comma still pass.
                                        If _DecimalPlaces = Me.Text.Split(","c)(1).Length And Me.SelectionStart > Me.Text.IndexOf(",") Then
                                            e.Handled = True
                                        End If
                                    End If
                            End Select

                        End If
                    Else
                        e.Handled = True
                    End If

                Else

                    ' This is the same filter without the comma branch, so only whole numbers can
                    ' be typed.
                    If Char.IsControl(e.KeyChar) Or Char.IsDigit(e.KeyChar) Or e.KeyChar = "-" Then
                        If Not Char.IsControl(e.KeyChar) Then

                            Select Case e.KeyChar
                                Case "-"c
                                    If Not (_AllowNegative And Me.SelectionStart = 0 And Me.Text.IndexOf("-") = -1 Or Not Me.Text.Substring(Me.SelectionStart, Me.SelectionLength).IndexOf("-") = -1) Then
                                        e.Handled = True
                                    End If
                            End Select

                        End If
                    Else
                        e.Handled = True
                    End If

                End If

            Case TextBoxTypes.Integer
                ' Integer accepts digits and control characters only.
                If Not Char.IsControl(e.KeyChar) And Not Char.IsDigit(e.KeyChar) Then
                    e.Handled = True
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Routing the typed text through Value stores its unformatted form and redisplays it
    ''' formatted; read-only boxes keep their text. Errors are shown in a message box rather than
    ''' propagated.
    ''' </summary>
    Private Sub TextBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Leave
        Try
            If Not Me.ReadOnly Then
                Me.Value = Me.Text
            End If
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Strips formatting for editing: Money '1 234,50' becomes '1234,5', and an empty numeric value
    ''' clears the box.
    ''' </summary>
    Private Sub TextBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Enter
        Try
            If Not Me.ReadOnly Then
                MyBase.Text = RemoveFormat(Me.Text)
                If _SelectAfterEnter Then
                    Me.SelectAll()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

#End Region

#Region " Functions "

    ''' <summary>
    ''' Renders raw text for display according to FormatType. The Text type and any conversion
    ''' failure return the input unchanged, the latter after a message box.
    ''' </summary>
    Private Function Format(ByVal Text As String) As String
        Try
            Dim txtString As String
            Select Case _FormatType
                Case TextBoxTypes.Decimal, TextBoxTypes.Money

                    ' OrElse skips CDbl when an earlier test matched, so '' and '-' never reach
                    ' the conversion. Any zero renders as '0,' plus DecimalPlaces zeros, for
                    ' example '0,00'.
                    If Text = "" Or Text = "-" Or Text.IndexOf("-,") <> -1 OrElse CDbl(Text) = 0 Then
                        If _DecimalPlaces > 0 Then
                            txtString = "0,"
                            For xInt As Integer = 1 To _DecimalPlaces
                                txtString = txtString & "0"
                            Next
                        Else
                            txtString = CStr(0)
                        End If
                        Return txtString
                    End If

                    ' Works on the absolute value; the sign is restored from the original text
                    ' further down.
                    Dim ValueString As String = Math.Abs(CDbl(Text)).ToString
                    Dim decLen As Integer
                    Dim sepCount As Integer
                    Dim decCount As Integer
                    Dim intPart As Short
                    Dim puffer As Short

                    If _DecimalPlaces > 0 Then
                        ' The fraction is padded or truncated without rounding. '3,5' with two
                        ' places becomes '3,50'. '3,14159' gives decLen 5, so Remove(7 - 5 + 2)
                        ' leaves '3,14'.
                        If ValueString.IndexOf(",") <> -1 Then
                            decLen = ValueString.Split(","c)(1).Length
                            For decCount = 1 To _DecimalPlaces - decLen
                                ValueString = ValueString & "0"
                            Next
                            If decLen > _DecimalPlaces Then
                                ValueString = ValueString.Remove(ValueString.Length - decLen + _DecimalPlaces)
                            End If
                        Else
                            ' With no fractional part, a comma and zeros are appended, so '12'
                            ' becomes '12,00'.
                            ValueString = ValueString & ","
                            For decCount = 1 To _DecimalPlaces
                                ValueString = ValueString & "0"
                            Next
                        End If
                    End If

                    If _FormatType = TextBoxTypes.Money Then
                        ' Inserts a space every three digits, counting left from the comma. For
                        ' '1234567,00', intPart is 7, so spaces go in at 4 and then at 1, giving
                        ' '1 234 567,00'.
                        intPart = CShort(ValueString.Split(","c)(0).Length)
                        For sepCount = 1 To ((intPart - 1) \ 3)
                            puffer = CShort(sepCount * 3)
                            ValueString = ValueString.Insert(CShort(intPart - puffer), " ")
                        Next
                        ' Money prefixes a negative with '- ' and a space, while Decimal uses a
                        ' bare '-'.
                        If Not Text.IndexOf("-") = -1 Then
                            ValueString = "- " & ValueString.Trim
                        End If
                    Else
                        If Not Text.IndexOf("-") = -1 Then
                            ValueString = "-" & ValueString
                        End If
                    End If

                    Return ValueString

                Case TextBoxTypes.Integer
                    Dim ValueString As String

                    ' Empty or zero input returns IntegerPlaces zeros, so three places give '000'.
                    If Text = "" Or Text = "-" Or Text.IndexOf("-,") <> -1 OrElse CDbl(Text) = 0 Then

                        For c As Integer = 1 To _IntegerPlaces
                            ValueString = "0" & ValueString
                        Next
                        Return ValueString

                    End If

                    ' The absolute value is left-padded to IntegerPlaces digits, so 42 with four
                    ' places becomes '0042'; longer values stay as they are.
                    ValueString = Math.Abs(CDbl(Text)).ToString
                    For c As Integer = 1 To _IntegerPlaces - ValueString.Length
                        ValueString = "0" & ValueString
                    Next
                    Return ValueString

                Case Else
                    Return Text

            End Select
        Catch ex As Exception
            MsgBox(ex.Message)
            Return Text
        End Try
    End Function

    ''' <summary>
    ''' Converts displayed text back to a plain number string. Spaces are removed, then the value is
    ''' parsed and printed with Double.ToString, so trailing zeros vanish. Empty input, a lone minus
    ''' or '-,' return Nothing, and any zero returns '0'. The Text type is only trimmed, and
    ''' failures return the input after a message box.
    ''' </summary>
    Private Function RemoveFormat(ByVal Text As String) As String
        Try
            Select Case _FormatType
                Case TextBoxTypes.Decimal, TextBoxTypes.Integer, TextBoxTypes.Money
                    If Text.Replace(" ", "") = "" Or Text.Replace(" ", "") = "-" Or Text.IndexOf("-,") <> -1 Then
                        Return Nothing
                    ElseIf CDbl(Text.Replace(" ", "")) = 0 Then
                        Return "0"
                    Else
                        Dim ReturnValue As Double = CDbl(Text.Replace(" ", ""))
                        Return ReturnValue.ToString
                    End If
                Case Else
                    Return Text.Trim
            End Select
        Catch ex As Exception
            MsgBox(ex.Message)
            Return Text
        End Try
    End Function

#End Region

End Class
End Namespace
