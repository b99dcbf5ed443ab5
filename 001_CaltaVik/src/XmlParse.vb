' Maps the rate XML for XmlSerializer. The expected shape is a root element named
' MNBCurrentExchangeRates, one Day element with a date attribute, and Rate children that each
' carry unit and curr attributes with the rate as element text.
Imports System.Windows.Forms
Imports System.Xml
Imports System.Xml.Serialization

Public Class MNBCurrentExchangeRates

    Private _day As DayToMNB = New DayToMNB

    <XmlElement("Day")> _
    Public Property Day() As DayToMNB
        Get
            Return _day
        End Get
        Set(ByVal Value As DayToMNB)
            _day = Value
        End Set
    End Property

End Class

Public Class DayToMNB

    Private _dateAttr As Date = Nothing

    Private _rate() As Rate

    <XmlAttribute("date")> _
    Public Property DateAttr() As Date
        Get
            Return _dateAttr
        End Get
        Set(ByVal Value As Date)
            _dateAttr = Value
        End Set
    End Property


    <XmlElement("Rate")> _
    Public Property Rate() As Rate()
        Get
            Return _rate
        End Get
        Set(ByVal Value As Rate())
            _rate = Value
        End Set
    End Property
End Class

Public Class Rate

    ''' <summary>
    ''' The defaults of -1 and an empty string remain when the matching attribute or text is absent.
    ''' </summary>
    Private _unit As Integer = -1
    Private _curr As String = ""
    Private _exRate As Double = -1

    <XmlAttribute("unit")> _
    Public Property Unit() As Integer
        Get
            Return _unit
        End Get
        Set(ByVal Value As Integer)
            _unit = Value
        End Set
    End Property

    <XmlAttribute("curr")> _
    Public Property Curr() As String
        Get
            Return _curr
        End Get
        Set(ByVal Value As String)
            _curr = Value
        End Set
    End Property


    ''' <summary>
    ''' XmlSerializer reads element text with XmlConvert, which is culture-invariant, so the value
    ''' must use a dot as the decimal separator, as in "1.5".
    ''' </summary>
    <XmlText()> _
    Public Property ExRate() As Double
        Get
            Return _exRate
        End Get
        Set(ByVal Value As Double)
            _exRate = Value
        End Set
    End Property
End Class
