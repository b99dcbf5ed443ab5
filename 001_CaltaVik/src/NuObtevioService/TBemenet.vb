' Holds one request record for the service's XML schema, in a shape XmlSerializer can write and
' read. The XmlType attribute places the type in the service namespace, and each public read-write
' property becomes one child element backed by a private field. The class has no logic or checks,
' so whatever values a caller sets are sent unchanged. Integer, UInteger and Boolean members
' always have a value and are written even when left at 0 or False. String and array members left
' as Nothing are omitted from the output, and nested records travel in the Biztositott array as
' TBiztositott items.
Imports System.Xml.Serialization

Namespace NuObtevioService
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3221.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     XmlType(Namespace:="https://obtevio.caltavik.hu")> _
    Public Class TBemenet

        ''' <summary>
        ''' Every backing field follows one pattern: it is read and written only through the
        ''' property of the same name, with no conversion or validation in between.
        ''' </summary>
        Private felhaszField As String

        Private jelszoField As String

        ''' <summary>
        ''' Plain Integer, so it is always serialized and is 0 when never set; negative values can
        ''' be stored here, unlike in the UInteger fields further down.
        ''' </summary>
        Private alkuszKodField As Integer

        Private nevField As String

        Private eloNevField As String

        Private vezNevField As String

        Private kerNevField As String

        ''' <summary>
        ''' Held as a String, so whatever format the caller uses is sent unchanged and nothing on
        ''' this side checks it.
        ''' </summary>
        Private szulDatumField As String

        Private szerzTipField As String

        Private anyjaNeveField As String

        Private adoSzamField As String

        ''' <summary>
        ''' The Cim members and the LevCim members below have the same four string parts; the two
        ''' groups are independent and nothing copies one into the other.
        ''' </summary>
        Private cimOrszagField As String

        Private cimVarosField As String

        Private cimUtcaField As String

        Private cimIrszamField As String

        Private levCimOrszagField As String

        Private levCimVarosField As String

        Private levCimUtcaField As String

        Private levCimIrszamField As String

        Private eMailField As String

        Private kuponKodField As String

        ''' <summary>
        ''' Unsigned, so a negative number converted into it raises OverflowException in the caller
        ''' instead of being stored.
        ''' </summary>
        Private biztSzamField As UInteger

        ''' <summary>
        ''' Nothing by default, and XmlSerializer then omits the element entirely; an empty array is
        ''' written as an empty wrapper element instead.
        ''' </summary>
        Private biztositottField() As TBiztositott

        ''' <summary>
        ''' KockVisKezd and KockVisVeg are both free strings; nothing here relates one value to the
        ''' other.
        ''' </summary>
        Private kockVisKezdField As String

        Private kockVisVegField As String

        Private partnerKodField As String

        Private biztTipusField As String

        Private modozatSorszamField As UInteger

        ''' <summary>
        ''' Whole numbers only in this request, while TElozetesResponse returns its BiztDij as a
        ''' Decimal; any fraction must be dropped or rounded before a value can be stored here.
        ''' </summary>
        Private biztDijField As UInteger

        ''' <summary>
        ''' Both Boolean members default to False and are always serialized, so leaving them unset
        ''' sends an explicit false.
        ''' </summary>
        Private csopKedvField As Boolean

        Private europaField As Boolean

        ''' <summary>
        ''' The String members from here on are omitted from the request XML for as long as they
        ''' stay Nothing.
        ''' </summary>
        Private kotvSzamField As String

        Private transIDField As String

        Private telefonField As String

        Private sportField As String

        Private vilagField As String

        Private evesBerletField As String

        Private biztOsszField As String

        Private vasarlasNapjaField As String

        Private bankkartyasField As String

        Private kutyupluszField As String

        ''' <summary>
        ''' Each property below is a bare pass-through to its field, with no checks, trimming or
        ''' defaults applied on get or set.
        ''' </summary>
        Public Property Felhasz() As String
            Get
                Return Me.felhaszField
            End Get
            Set(ByVal value As String)
                Me.felhaszField = Value
            End Set
        End Property

        ''' <summary>
        ''' Kept and serialized as plain text, like every other String member of this class.
        ''' </summary>
        Public Property Jelszo() As String
            Get
                Return Me.jelszoField
            End Get
            Set(ByVal value As String)
                Me.jelszoField = Value
            End Set
        End Property

        Public Property AlkuszKod() As Integer
            Get
                Return Me.alkuszKodField
            End Get
            Set(ByVal value As Integer)
                Me.alkuszKodField = Value
            End Set
        End Property

        Public Property Nev() As String
            Get
                Return Me.nevField
            End Get
            Set(ByVal value As String)
                Me.nevField = Value
            End Set
        End Property

        Public Property EloNev() As String
            Get
                Return Me.eloNevField
            End Get
            Set(ByVal value As String)
                Me.eloNevField = Value
            End Set
        End Property

        Public Property VezNev() As String
            Get
                Return Me.vezNevField
            End Get
            Set(ByVal value As String)
                Me.vezNevField = Value
            End Set
        End Property

        Public Property KerNev() As String
            Get
                Return Me.kerNevField
            End Get
            Set(ByVal value As String)
                Me.kerNevField = Value
            End Set
        End Property

        ''' <summary>
        ''' The setter accepts any string, including an empty one; an empty string is serialized as
        ''' an empty element, whereas Nothing leaves the element out.
        ''' </summary>
        Public Property SzulDatum() As String
            Get
                Return Me.szulDatumField
            End Get
            Set(ByVal value As String)
                Me.szulDatumField = Value
            End Set
        End Property

        Public Property SzerzTip() As String
            Get
                Return Me.szerzTipField
            End Get
            Set(ByVal value As String)
                Me.szerzTipField = Value
            End Set
        End Property

        Public Property AnyjaNeve() As String
            Get
                Return Me.anyjaNeveField
            End Get
            Set(ByVal value As String)
                Me.anyjaNeveField = Value
            End Set
        End Property

        Public Property AdoSzam() As String
            Get
                Return Me.adoSzamField
            End Get
            Set(ByVal value As String)
                Me.adoSzamField = Value
            End Set
        End Property

        Public Property CimOrszag() As String
            Get
                Return Me.cimOrszagField
            End Get
            Set(ByVal value As String)
                Me.cimOrszagField = Value
            End Set
        End Property

        Public Property CimVaros() As String
            Get
                Return Me.cimVarosField
            End Get
            Set(ByVal value As String)
                Me.cimVarosField = Value
            End Set
        End Property

        Public Property CimUtca() As String
            Get
                Return Me.cimUtcaField
            End Get
            Set(ByVal value As String)
                Me.cimUtcaField = Value
            End Set
        End Property

        Public Property CimIrszam() As String
            Get
                Return Me.cimIrszamField
            End Get
            Set(ByVal value As String)
                Me.cimIrszamField = Value
            End Set
        End Property

        Public Property LevCimOrszag() As String
            Get
                Return Me.levCimOrszagField
            End Get
            Set(ByVal value As String)
                Me.levCimOrszagField = Value
            End Set
        End Property

        Public Property LevCimVaros() As String
            Get
                Return Me.levCimVarosField
            End Get
            Set(ByVal value As String)
                Me.levCimVarosField = Value
            End Set
        End Property

        Public Property LevCimUtca() As String
            Get
                Return Me.levCimUtcaField
            End Get
            Set(ByVal value As String)
                Me.levCimUtcaField = Value
            End Set
        End Property

        Public Property LevCimIrszam() As String
            Get
                Return Me.levCimIrszamField
            End Get
            Set(ByVal value As String)
                Me.levCimIrszamField = Value
            End Set
        End Property

        Public Property EMail() As String
            Get
                Return Me.eMailField
            End Get
            Set(ByVal value As String)
                Me.eMailField = Value
            End Set
        End Property

        Public Property KuponKod() As String
            Get
                Return Me.kuponKodField
            End Get
            Set(ByVal value As String)
                Me.kuponKodField = Value
            End Set
        End Property

        ''' <summary>
        ''' Nothing in this class ties this number to the length of the Biztositott array.
        ''' </summary>
        Public Property BiztSzam() As UInteger
            Get
                Return Me.biztSzamField
            End Get
            Set(ByVal value As UInteger)
                Me.biztSzamField = Value
            End Set
        End Property

        ''' <summary>
        ''' Returns and stores the array reference itself, so changes made to that array after
        ''' assignment are what gets serialized.
        ''' </summary>
        Public Property Biztositott() As TBiztositott()
            Get
                Return Me.biztositottField
            End Get
            Set(ByVal value As TBiztositott())
                Me.biztositottField = Value
            End Set
        End Property

        Public Property KockVisKezd() As String
            Get
                Return Me.kockVisKezdField
            End Get
            Set(ByVal value As String)
                Me.kockVisKezdField = Value
            End Set
        End Property

        Public Property KockVisVeg() As String
            Get
                Return Me.kockVisVegField
            End Get
            Set(ByVal value As String)
                Me.kockVisVegField = Value
            End Set
        End Property

        Public Property PartnerKod() As String
            Get
                Return Me.partnerKodField
            End Get
            Set(ByVal value As String)
                Me.partnerKodField = Value
            End Set
        End Property

        Public Property BiztTipus() As String
            Get
                Return Me.biztTipusField
            End Get
            Set(ByVal value As String)
                Me.biztTipusField = Value
            End Set
        End Property

        ''' <summary>
        ''' Like the other UInteger members, 0 is both the default and a value written to the XML,
        ''' so an unset member cannot be told apart from an explicit zero in the output.
        ''' </summary>
        Public Property ModozatSorszam() As UInteger
            Get
                Return Me.modozatSorszamField
            End Get
            Set(ByVal value As UInteger)
                Me.modozatSorszamField = Value
            End Set
        End Property

        ''' <summary>
        ''' The setter takes UInteger, so callers holding Integer or Decimal amounts need an
        ''' explicit conversion under Option Strict.
        ''' </summary>
        Public Property BiztDij() As UInteger
            Get
                Return Me.biztDijField
            End Get
            Set(ByVal value As UInteger)
                Me.biztDijField = Value
            End Set
        End Property

        Public Property CsopKedv() As Boolean
            Get
                Return Me.csopKedvField
            End Get
            Set(ByVal value As Boolean)
                Me.csopKedvField = Value
            End Set
        End Property

        Public Property Europa() As Boolean
            Get
                Return Me.europaField
            End Get
            Set(ByVal value As Boolean)
                Me.europaField = Value
            End Set
        End Property

        Public Property KotvSzam() As String
            Get
                Return Me.kotvSzamField
            End Get
            Set(ByVal value As String)
                Me.kotvSzamField = Value
            End Set
        End Property

        ''' <summary>
        ''' Stored and sent unchanged; this class generates no identifier of its own.
        ''' </summary>
        Public Property TransID() As String
            Get
                Return Me.transIDField
            End Get
            Set(ByVal value As String)
                Me.transIDField = Value
            End Set
        End Property

        Public Property Telefon() As String
            Get
                Return Me.telefonField
            End Get
            Set(ByVal value As String)
                Me.telefonField = Value
            End Set
        End Property

        Public Property Sport() As String
            Get
                Return Me.sportField
            End Get
            Set(ByVal value As String)
                Me.sportField = Value
            End Set
        End Property

        Public Property Vilag() As String
            Get
                Return Me.vilagField
            End Get
            Set(ByVal value As String)
                Me.vilagField = Value
            End Set
        End Property

        Public Property EvesBerlet() As String
            Get
                Return Me.evesBerletField
            End Get
            Set(ByVal value As String)
                Me.evesBerletField = Value
            End Set
        End Property

        Public Property BiztOssz() As String
            Get
                Return Me.biztOsszField
            End Get
            Set(ByVal value As String)
                Me.biztOsszField = Value
            End Set
        End Property

        ''' <summary>
        ''' Also a String, so its format is whatever the caller supplies.
        ''' </summary>
        Public Property VasarlasNapja() As String
            Get
                Return Me.vasarlasNapjaField
            End Get
            Set(ByVal value As String)
                Me.vasarlasNapjaField = Value
            End Set
        End Property

        Public Property Bankkartyas() As String
            Get
                Return Me.bankkartyasField
            End Get
            Set(ByVal value As String)
                Me.bankkartyasField = Value
            End Set
        End Property

        ''' <summary>
        ''' This is the last member: a new member needs both a private backing field and a matching
        ''' public property, because XmlSerializer ignores private fields.
        ''' </summary>
        Public Property Kutyuplusz() As String
            Get
                Return Me.kutyupluszField
            End Get
            Set(ByVal value As String)
                Me.kutyupluszField = Value
            End Set
        End Property
    End Class
End Namespace
