' Holds one nested record for XmlSerializer, in the same service namespace as TBemenet, which
' carries a list of these records in its Biztositott array. Each public property is a straight
' pass-through to a private field, with no checks. UInteger members are always written and default
' to 0, while String members left as Nothing are omitted from the XML.
Imports System.Xml.Serialization

Namespace NuObtevioService
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3221.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     XmlType(Namespace:="https://obtevio.caltavik.hu")> _
    Public Class TBiztositott

        ''' <summary>
        ''' EloNev, VezNev, KerNev, AnyjaNeve, SzulDatum and the Cim members repeat members of
        ''' TBemenet but are held separately for each item; nothing copies values between the two
        ''' classes.
        ''' </summary>
        Private eloNevField As String

        Private vezNevField As String

        Private kerNevField As String

        Private anyjaNeveField As String

        ''' <summary>
        ''' Stored as a String, so no format is checked on this side.
        ''' </summary>
        Private szulDatumField As String

        Private allampField As String

        ''' <summary>
        ''' UInteger with no range check; 0 is the default and is written to the XML like any other
        ''' value.
        ''' </summary>
        Private igTipField As UInteger

        Private igSzamField As String

        Private cimVarosField As String

        Private cimOrszagField As String

        Private cimUtcaField As String

        Private cimIrszamField As String

        Private eMailField As String

        ''' <summary>
        ''' AlModozat, SiKieg and BuvarKieg are all UInteger, so each is always serialized; a caller
        ''' cannot leave one out, only send 0.
        ''' </summary>
        Private alModozatField As UInteger

        Private siKiegField As UInteger

        Private buvarKiegField As UInteger

        ''' <summary>
        ''' A single String here, while TElozetesResponse returns Kedvezmeny as a String array.
        ''' </summary>
        Private kedvezmenyField As String

        ''' <summary>
        ''' The remaining members are Strings and are left out of the XML when Nothing; an empty
        ''' string instead produces an empty element.
        ''' </summary>
        Private assistanceField As String

        Private gyartasiEvField As String

        Private rendszamField As String

        ''' <summary>
        ''' Every property below just reads or replaces its backing field; assignment never fails
        ''' and nothing is normalised.
        ''' </summary>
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

        Public Property AnyjaNeve() As String
            Get
                Return Me.anyjaNeveField
            End Get
            Set(ByVal value As String)
                Me.anyjaNeveField = Value
            End Set
        End Property

        Public Property SzulDatum() As String
            Get
                Return Me.szulDatumField
            End Get
            Set(ByVal value As String)
                Me.szulDatumField = Value
            End Set
        End Property

        Public Property Allamp() As String
            Get
                Return Me.allampField
            End Get
            Set(ByVal value As String)
                Me.allampField = Value
            End Set
        End Property

        ''' <summary>
        ''' The setter takes UInteger, so a negative Integer converted into it raises
        ''' OverflowException in the caller.
        ''' </summary>
        Public Property IgTip() As UInteger
            Get
                Return Me.igTipField
            End Get
            Set(ByVal value As UInteger)
                Me.igTipField = Value
            End Set
        End Property

        Public Property IgSzam() As String
            Get
                Return Me.igSzamField
            End Get
            Set(ByVal value As String)
                Me.igSzamField = Value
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

        Public Property CimOrszag() As String
            Get
                Return Me.cimOrszagField
            End Get
            Set(ByVal value As String)
                Me.cimOrszagField = Value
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

        ''' <summary>
        ''' Stored exactly as given; no format is checked here.
        ''' </summary>
        Public Property EMail() As String
            Get
                Return Me.eMailField
            End Get
            Set(ByVal value As String)
                Me.eMailField = Value
            End Set
        End Property

        ''' <summary>
        ''' Same unsigned pattern as IgTip; an unset value and an explicit 0 look the same in the
        ''' serialized output.
        ''' </summary>
        Public Property AlModozat() As UInteger
            Get
                Return Me.alModozatField
            End Get
            Set(ByVal value As UInteger)
                Me.alModozatField = Value
            End Set
        End Property

        Public Property SiKieg() As UInteger
            Get
                Return Me.siKiegField
            End Get
            Set(ByVal value As UInteger)
                Me.siKiegField = Value
            End Set
        End Property

        Public Property BuvarKieg() As UInteger
            Get
                Return Me.buvarKiegField
            End Get
            Set(ByVal value As UInteger)
                Me.buvarKiegField = Value
            End Set
        End Property

        Public Property Kedvezmeny() As String
            Get
                Return Me.kedvezmenyField
            End Get
            Set(ByVal value As String)
                Me.kedvezmenyField = Value
            End Set
        End Property

        Public Property Assistance() As String
            Get
                Return Me.assistanceField
            End Get
            Set(ByVal value As String)
                Me.assistanceField = Value
            End Set
        End Property

        ''' <summary>
        ''' A String rather than a number, so any text is accepted and sent.
        ''' </summary>
        Public Property GyartasiEv() As String
            Get
                Return Me.gyartasiEvField
            End Get
            Set(ByVal value As String)
                Me.gyartasiEvField = Value
            End Set
        End Property

        ''' <summary>
        ''' This is the last member: a new member needs both a private backing field and a public
        ''' property, because XmlSerializer ignores private fields.
        ''' </summary>
        Public Property Rendszam() As String
            Get
                Return Me.rendszamField
            End Get
            Set(ByVal value As String)
                Me.rendszamField = Value
            End Set
        End Property
    End Class
End Namespace
