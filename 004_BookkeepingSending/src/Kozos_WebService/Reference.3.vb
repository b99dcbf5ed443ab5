' Defines the record and response classes that the XmlSerializer maps to and from SOAP-encoded
' messages, each a set of public properties over private fields with no logic beyond storing and
' returning values. Record classes hold one row of plain String values, and each response class
' shown pairs a Msg string with a single record in Data. TBaseResponse and TSingleResponse have no
' members of their own; they root the response hierarchy and list their subclasses with
' SoapInclude, so a derived response can be written or read where only a base type is declared.
' Option Strict Off lets callers assign numbers or dates to these String properties through
' implicit conversion, while Option Explicit On still requires every variable to be declared.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Kozos_WebService
    
    ''' <summary>
    ''' SoapType puts this class in the urn:Remotable_Kozos namespace and, with no TypeName given,
    ''' uses the class name as the encoded type name. Renaming the class or moving it to the other
    ''' namespace therefore changes the type name the message carries. Serializable affects only
    ''' runtime serialization of the private fields, not the SOAP path, and DebuggerStepThrough
    ''' makes the debugger step over these accessors instead of into them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Kozos")>  _
    Public Class TMinositesRemotable
        
        ''' <summary>
        ''' Runtime serialization records these private backing fields by field name, but the
        ''' XmlSerializer ignores them and works through the public properties, so renaming a field
        ''' leaves the SOAP messages unchanged.
        ''' </summary>
        Private idField As String
        
        Private kodField As String
        
        Private megnField As String
        
        Private csoport_IDField As String
        
        Private ervkezdField As String
        
        Private ervvegField As String
        
        ''' <summary>
        ''' With no SoapElement attribute, the property name itself becomes the member element name
        ''' in the encoded message, so any rename must be matched by the element name the other side
        ''' uses.
        ''' </summary>
        Public Property ID() As String
            Get
                ' Returns Nothing until a value is set or the element is read in, because no field
                ' in this class has an initializer; a caller that wants to treat missing and ""
                ' alike can test with String.IsNullOrEmpty.
                Return Me.idField
            End Get
            Set
                ' Stores the value unchanged; Nothing, an empty string or an ID already used by
                ' another instance are all accepted, since no check or uniqueness rule exists at
                ' this level.
                Me.idField = value
            End Set
        End Property
        
        Public Property Kod() As String
            Get
                Return Me.kodField
            End Get
            Set
                Me.kodField = value
            End Set
        End Property
        
        Public Property Megn() As String
            Get
                Return Me.megnField
            End Get
            Set
                Me.megnField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Despite the ID suffix this is text. Under Option Strict Off, m.Csoport_ID = 42 compiles
        ''' and stores "42", and reading it back into an Integer converts at run time, throwing
        ''' InvalidCastException for text such as "" or "A1".
        ''' </summary>
        Public Property Csoport_ID() As String
            Get
                Return Me.csoport_IDField
            End Get
            Set
                Me.csoport_IDField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Ervkezd and Ervveg are two independent strings, and nothing checks their format or that
        ''' one precedes the other. CDate reads them by the current culture, so the same text can
        ''' give different dates on differently configured machines.
        ''' </summary>
        Public Property Ervkezd() As String
            Get
                Return Me.ervkezdField
            End Get
            Set
                Me.ervkezdField = value
            End Set
        End Property
        
        Public Property Ervveg() As String
            Get
                Return Me.ervvegField
            End Get
            Set
                Me.ervvegField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Holds fourteen String properties and is the type of TGetSzamlaResponse.Data, so every value
    ''' a caller reads from that response's record arrives here as text.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Kozos")>  _
    Public Class TSzamlaRemotable
        
        Private idField As String
        
        Private fkisz_IDField As String
        
        Private szamlaField As String
        
        Private szlanevField As String
        
        Private kovSzlaField As String
        
        Private ervkezdField As String
        
        Private ervvegField As String
        
        Private leirasField As String
        
        ''' <summary>
        ''' Foglalt is matched as text, so any check on it compares exact strings; "1", " 1" and
        ''' "True" are three different values under String equality.
        ''' </summary>
        Private foglaltField As String
        
        ''' <summary>
        ''' The five MinNSzabalyTip fields are separate members rather than an array, so each
        ''' travels as its own element, and an absent one stays Nothing while the others hold
        ''' values.
        ''' </summary>
        Private min1SzabalyTipField As String
        
        Private min2SzabalyTipField As String
        
        Private min3SzabalyTipField As String
        
        Private min4SzabalyTipField As String
        
        Private min5SzabalyTipField As String
        
        Public Property ID() As String
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
        
        Public Property Fkisz_ID() As String
            Get
                Return Me.fkisz_IDField
            End Get
            Set
                Me.fkisz_IDField = value
            End Set
        End Property
        
        Public Property Szamla() As String
            Get
                Return Me.szamlaField
            End Get
            Set
                Me.szamlaField = value
            End Set
        End Property
        
        Public Property Szlanev() As String
            Get
                Return Me.szlanevField
            End Get
            Set
                Me.szlanevField = value
            End Set
        End Property
        
        Public Property KovSzla() As String
            Get
                Return Me.kovSzlaField
            End Get
            Set
                Me.kovSzlaField = value
            End Set
        End Property
        
        Public Property Ervkezd() As String
            Get
                Return Me.ervkezdField
            End Get
            Set
                Me.ervkezdField = value
            End Set
        End Property
        
        Public Property Ervveg() As String
            Get
                Return Me.ervvegField
            End Get
            Set
                Me.ervvegField = value
            End Set
        End Property
        
        Public Property Leiras() As String
            Get
                Return Me.leirasField
            End Get
            Set
                Me.leirasField = value
            End Set
        End Property
        
        Public Property Foglalt() As String
            Get
                Return Me.foglaltField
            End Get
            Set
                Me.foglaltField = value
            End Set
        End Property
        
        ''' <summary>
        ''' No indexer exists over the five slots, so code that needs slot n must branch, for
        ''' example Select Case n with Case 3 returning Min3SzabalyTip; an n outside 1 to 5 has no
        ''' property to reach.
        ''' </summary>
        Public Property Min1SzabalyTip() As String
            Get
                Return Me.min1SzabalyTipField
            End Get
            Set
                Me.min1SzabalyTipField = value
            End Set
        End Property
        
        Public Property Min2SzabalyTip() As String
            Get
                Return Me.min2SzabalyTipField
            End Get
            Set
                Me.min2SzabalyTipField = value
            End Set
        End Property
        
        Public Property Min3SzabalyTip() As String
            Get
                Return Me.min3SzabalyTipField
            End Get
            Set
                Me.min3SzabalyTipField = value
            End Set
        End Property
        
        Public Property Min4SzabalyTip() As String
            Get
                Return Me.min4SzabalyTipField
            End Get
            Set
                Me.min4SzabalyTipField = value
            End Set
        End Property
        
        ''' <summary>
        ''' This is the last of the five slots; a sixth would need its own field and property here,
        ''' plus a matching case in any slot-by-number branch.
        ''' </summary>
        Public Property Min5SzabalyTip() As String
            Get
                Return Me.min5SzabalyTipField
            End Get
            Set
                Me.min5SzabalyTipField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Seventeen String properties describe one record, which arrives as TGetIdoszakResponse.Data.
    ''' Properties that share a prefix, such as the AE_ and KT_ groups, are still independent
    ''' members with no grouping object between them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Kozos")>  _
    Public Class TIdoszakRemotable
        
        Private idField As String
        
        Private idNevField As String
        
        Private kezdetField As String
        
        Private vegField As String
        
        Private nyitvaField As String
        
        Private pIktatoField As String
        
        Private minosit1Field As String
        
        Private minosit2Field As String
        
        Private minAltField As String
        
        Private aE_KellKerekField As String
        
        Private aE_LekerField As String
        
        Private aE_FelkerField As String
        
        Private leirasField As String
        
        Private iktutoField As String
        
        Private kT_LJField As String
        
        Private kT_GYField As String
        
        Private kT_KonyvelField As String
        
        Public Property ID() As String
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
        
        Public Property IdNev() As String
            Get
                Return Me.idNevField
            End Get
            Set
                Me.idNevField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Kezdet and Veg are text like every other value here, so any ordering check or date
        ''' arithmetic on them can happen only after a caller converts both; CDate on an empty
        ''' string throws InvalidCastException.
        ''' </summary>
        Public Property Kezdet() As String
            Get
                Return Me.kezdetField
            End Get
            Set
                Me.kezdetField = value
            End Set
        End Property
        
        Public Property Veg() As String
            Get
                Return Me.vegField
            End Get
            Set
                Me.vegField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Nyitva is held as text. Under Option Strict Off, CBool accepts "True", "False" and
        ''' numeric text such as "1" (non-zero gives True), and throws InvalidCastException for
        ''' anything else.
        ''' </summary>
        Public Property Nyitva() As String
            Get
                Return Me.nyitvaField
            End Get
            Set
                Me.nyitvaField = value
            End Set
        End Property
        
        Public Property PIktato() As String
            Get
                Return Me.pIktatoField
            End Get
            Set
                Me.pIktatoField = value
            End Set
        End Property
        
        Public Property Minosit1() As String
            Get
                Return Me.minosit1Field
            End Get
            Set
                Me.minosit1Field = value
            End Set
        End Property
        
        Public Property Minosit2() As String
            Get
                Return Me.minosit2Field
            End Get
            Set
                Me.minosit2Field = value
            End Set
        End Property
        
        Public Property MinAlt() As String
            Get
                Return Me.minAltField
            End Get
            Set
                Me.minAltField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The underscore stays in the element name exactly as it appears in the property name, and
        ''' only the property name counts for the message; the differently cased aE_KellKerekField
        ''' is invisible to the XmlSerializer.
        ''' </summary>
        Public Property AE_KellKerek() As String
            Get
                Return Me.aE_KellKerekField
            End Get
            Set
                Me.aE_KellKerekField = value
            End Set
        End Property
        
        Public Property AE_Leker() As String
            Get
                Return Me.aE_LekerField
            End Get
            Set
                Me.aE_LekerField = value
            End Set
        End Property
        
        Public Property AE_Felker() As String
            Get
                Return Me.aE_FelkerField
            End Get
            Set
                Me.aE_FelkerField = value
            End Set
        End Property
        
        Public Property Leiras() As String
            Get
                Return Me.leirasField
            End Get
            Set
                Me.leirasField = value
            End Set
        End Property
        
        Public Property Iktuto() As String
            Get
                Return Me.iktutoField
            End Get
            Set
                Me.iktutoField = value
            End Set
        End Property
        
        ''' <summary>
        ''' KT_LJ, KT_GY and KT_Konyvel are three separate strings; setting one never clears or
        ''' derives the others.
        ''' </summary>
        Public Property KT_LJ() As String
            Get
                Return Me.kT_LJField
            End Get
            Set
                Me.kT_LJField = value
            End Set
        End Property
        
        Public Property KT_GY() As String
            Get
                Return Me.kT_GYField
            End Get
            Set
                Me.kT_GYField = value
            End Set
        End Property
        
        Public Property KT_Konyvel() As String
            Get
                Return Me.kT_KonyvelField
            End Get
            Set
                Me.kT_KonyvelField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Six String properties describe one record, and nothing in this class converts or validates
    ''' Egys or Eur_KArfoly.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Kozos")>  _
    Public Class TDevizaRemotable
        
        Private kodField As String
        
        Private megnevezesField As String
        
        Private egysField As String
        
        Private eur_KArfolyField As String
        
        Private ervkezdField As String
        
        Private ervvegField As String
        
        Public Property Kod() As String
            Get
                Return Me.kodField
            End Get
            Set
                Me.kodField = value
            End Set
        End Property
        
        Public Property Megnevezes() As String
            Get
                Return Me.megnevezesField
            End Get
            Set
                Me.megnevezesField = value
            End Set
        End Property
        
        Public Property Egys() As String
            Get
                Return Me.egysField
            End Get
            Set
                Me.egysField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Converting this text with CDec or CDbl uses the current culture, so "1,5" and "1.5" read
        ''' differently depending on the machine's decimal separator; parse with an explicit culture
        ''' when the exact number matters.
        ''' </summary>
        Public Property Eur_KArfoly() As String
            Get
                Return Me.eur_KArfolyField
            End Get
            Set
                Me.eur_KArfolyField = value
            End Set
        End Property
        
        Public Property Ervkezd() As String
            Get
                Return Me.ervkezdField
            End Get
            Set
                Me.ervkezdField = value
            End Set
        End Property
        
        Public Property Ervveg() As String
            Get
                Return Me.ervvegField
            End Get
            Set
                Me.ervvegField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Three String properties: a Kulcs value and the Ervkezd/Ervveg text pair also found on
    ''' TMinositesRemotable, TSzamlaRemotable and TDevizaRemotable.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Kozos")>  _
    Public Class TAfakulcsRemotable
        
        Private kulcsField As String
        
        Private ervkezdField As String
        
        Private ervvegField As String
        
        ''' <summary>
        ''' Under Option Strict Off, k.Kulcs = 27 stores "27", and Dim r As Integer = k.Kulcs
        ''' converts back at run time. A Nothing value converts to 0, while "" throws
        ''' InvalidCastException.
        ''' </summary>
        Public Property Kulcs() As String
            Get
                Return Me.kulcsField
            End Get
            Set
                Me.kulcsField = value
            End Set
        End Property
        
        Public Property Ervkezd() As String
            Get
                Return Me.ervkezdField
            End Get
            Set
                Me.ervkezdField = value
            End Set
        End Property
        
        Public Property Ervveg() As String
            Get
                Return Me.ervvegField
            End Get
            Set
                Me.ervvegField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Six String properties keyed by ID and Kod; as elsewhere, two instances with the same ID are
    ''' not detected here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Kozos")>  _
    Public Class TFizetesiModRemotable
        
        Private idField As String
        
        Private kodField As String
        
        Private rMegnField As String
        
        Private megnField As String
        
        Private hMegnField As String
        
        Private esedField As String
        
        Public Property ID() As String
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
        
        Public Property Kod() As String
            Get
                Return Me.kodField
            End Get
            Set
                Me.kodField = value
            End Set
        End Property
        
        ''' <summary>
        ''' RMegn, Megn and HMegn are three unrelated stores. When one is Nothing, nothing here
        ''' falls back to another, so display code must choose its own order.
        ''' </summary>
        Public Property RMegn() As String
            Get
                Return Me.rMegnField
            End Get
            Set
                Me.rMegnField = value
            End Set
        End Property
        
        Public Property Megn() As String
            Get
                Return Me.megnField
            End Get
            Set
                Me.megnField = value
            End Set
        End Property
        
        Public Property HMegn() As String
            Get
                Return Me.hMegnField
            End Get
            Set
                Me.hMegnField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Esed is kept as text, so any numeric or date reading of it is up to the caller and
        ''' carries the same culture dependence as the other converted fields.
        ''' </summary>
        Public Property Esed() As String
            Get
                Return Me.esedField
            End Get
            Set
                Me.esedField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Three String properties. The ID/Kod pair repeats that of TMinositesRemotable and
    ''' TFizetesiModRemotable, but each is an independent class with no shared base, so code
    ''' handling them together must go through each type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Kozos")>  _
    Public Class TMertekegysegRemotable
        
        Private idField As String
        
        Private kodField As String
        
        Private nevField As String
        
        Public Property ID() As String
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
        
        Public Property Kod() As String
            Get
                Return Me.kodField
            End Get
            Set
                Me.kodField = value
            End Set
        End Property
        
        Public Property Nev() As String
            Get
                Return Me.nevField
            End Get
            Set
                Me.nevField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' There are only two properties and no ID, so one instance can be told apart from another only
    ''' by comparing Kod or Megnevezes text.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Kozos")>  _
    Public Class TNyelvRemotable
        
        Private kodField As String
        
        Private megnevezesField As String
        
        Public Property Kod() As String
            Get
                Return Me.kodField
            End Get
            Set
                Me.kodField = value
            End Set
        End Property
        
        Public Property Megnevezes() As String
            Get
                Return Me.megnevezesField
            End Get
            Set
                Me.megnevezesField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Unlike the record classes above, this one is placed in urn:L3sInterfaceSOAPServer_Common,
    ''' the namespace of TBaseResponse and TSingleResponse. Its encoded type name is qualified by
    ''' that namespace, so moving it to urn:Remotable_Kozos would change the type the message names.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:L3sInterfaceSOAPServer_Common")>  _
    Public Class TIDRemotable
        
        Private idField As String
        
        Public Property ID() As String
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Declares no members and serves only as the common declared type. Each SoapInclude entry
    ''' registers a subclass, so when an instance of that subclass is written where TBaseResponse is
    ''' declared, the XmlSerializer emits its own type name and members, and on reading it creates
    ''' that subclass. A subclass left off this list makes writing fail with
    ''' InvalidOperationException saying the type was not expected, so every new response class must
    ''' be added here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:L3sInterfaceSOAPServer_Common"), _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetFizetesiModokResponse)), _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TIDkResponse)), _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetNyelvekResponse)), _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetMertekegysegekResponse)), _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetMertekegysegResponse)), _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetAfaKulcsokResponse)), _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetDevizakResponse)), _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetIdoszakokResponse)), _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetSzamlakResponse)), _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetMinositesekResponse)), _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetIktatokonyvekResponse)), _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetTermekjegyzekekResponse)), _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetTermekjegyzekAfakResponse)), _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetIktatokonyvtipusokResponse)), _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetKontirozastipusokResponse)), _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetAfabevallastipusokResponse)), _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetAfatipusokResponse)), _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetKontirozasbekinalasokResponse)), _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetSzervezetiEgysegekResponse)), _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetTarolohelyekResponse)), _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetKod15okResponse)), _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetArfolyamokResponse)), _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetPenzugyiMozgasnemekResponse)), _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TMultiResponse)), _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TTransIDResponse)), _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetNyelvResponse)), _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetKontirozastipusResponse)), _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetFizetesiModResponse)), _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetAfaKulcsResponse)), _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetDevizaResponse)), _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetIdoszakResponse)), _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetSzamlaResponse)), _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetMinositesResponse)), _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetIktatokonyvResponse)), _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetTermekjegyzekResponse)), _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetTermekjegyzekAfaResponse)), _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetIktatokonyvtipusResponse)), _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetKod15Response)), _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetAfatipusResponse)), _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetKontirozasbekinalasResponse)), _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetSzervezetiEgysegResponse)), _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetTarolohelyResponse)), _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetAfabevallastipusResponse)), _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TSingleResponse)), _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetPenzugyiMozgasnemResponse))>  _
    Public Class TBaseResponse
    End Class
    
    ''' <summary>
    ''' Adds nothing to TBaseResponse but narrows the include list to single-record responses. Types
    ''' listed only on TBaseResponse, such as TGetSzamlakResponse and TMultiResponse, are not known
    ''' to the serializer where TSingleResponse is declared, while TGetSzamlaResponse is known in
    ''' both places.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:L3sInterfaceSOAPServer_Common"), _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetNyelvResponse)), _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetPenzugyiMozgasnemResponse)), _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetKod15Response)), _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TTransIDResponse)), _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetMertekegysegResponse)), _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetFizetesiModResponse)), _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetAfaKulcsResponse)), _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetDevizaResponse)), _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetIdoszakResponse)), _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetSzamlaResponse)), _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetMinositesResponse)), _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetIktatokonyvResponse)), _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetTermekjegyzekResponse)), _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetTermekjegyzekAfaResponse)), _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetIktatokonyvtipusResponse)), _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetKontirozastipusResponse)), _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetAfabevallastipusResponse)), _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetAfatipusResponse)), _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetKontirozasbekinalasResponse)), _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetSzervezetiEgysegResponse)), _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetTarolohelyResponse))>  _
    Public Class TSingleResponse
        Inherits TBaseResponse
    End Class
    
    ''' <summary>
    ''' Carries one result: Msg text and a single TPenzugyiMozgasnemRemotable in Data. It inherits
    ''' TSingleResponse, and through it TBaseResponse, so an instance can stand wherever either base
    ''' is declared. Its own SoapType puts it in urn:Remotable_Kozos while both bases sit in
    ''' urn:L3sInterfaceSOAPServer_Common, so its encoded type name carries the former namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Kozos")>  _
    Public Class TGetPenzugyiMozgasnemResponse
        Inherits TSingleResponse
        
        ''' <summary>
        ''' Msg and Data are set independently, and nothing here ties a message to an empty or
        ''' filled Data, so each must be checked on its own.
        ''' </summary>
        Private msgField As String
        
        Private dataField As TPenzugyiMozgasnemRemotable
        
        Public Property Msg() As String
            Get
                Return Me.msgField
            End Get
            Set
                Me.msgField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Data is Nothing until set or read from the message, so resp.Data.ID on such a response
        ''' throws NullReferenceException; test Data IsNot Nothing first.
        ''' </summary>
        Public Property Data() As TPenzugyiMozgasnemRemotable
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Same Msg/Data shape with a TKod15Remotable record. Because this class is on both base types'
    ''' SoapInclude lists, a TGetKod15Response is written with its own type name whether the
    ''' declared type is TBaseResponse or TSingleResponse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Kozos")>  _
    Public Class TGetKod15Response
        Inherits TSingleResponse
        
        Private msgField As String
        
        Private dataField As TKod15Remotable
        
        Public Property Msg() As String
            Get
                Return Me.msgField
            End Get
            Set
                Me.msgField = value
            End Set
        End Property
        
        Public Property Data() As TKod15Remotable
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Same shape with a TTarolohelyRemotable record. A variable typed TSingleResponse that holds
    ''' one of these exposes neither Msg nor Data, since the base declares neither; TryCast(resp,
    ''' TGetTarolohelyResponse) reaches them and yields Nothing when resp is any other response
    ''' type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Kozos")>  _
    Public Class TGetTarolohelyResponse
        Inherits TSingleResponse
        
        Private msgField As String
        
        Private dataField As TTarolohelyRemotable
        
        Public Property Msg() As String
            Get
                Return Me.msgField
            End Get
            Set
                Me.msgField = value
            End Set
        End Property
        
        Public Property Data() As TTarolohelyRemotable
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Same Msg/Data shape, with Data holding a TSzervezetiEgysegRemotable.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Kozos")>  _
    Public Class TGetSzervezetiEgysegResponse
        Inherits TSingleResponse
        
        Private msgField As String
        
        Private dataField As TSzervezetiEgysegRemotable
        
        ''' <summary>
        ''' Msg is declared anew in each response class rather than once on a base, so generic code
        ''' cannot read it through TSingleResponse. With Option Strict Off, a late-bound
        ''' CObj(resp).Msg resolves at run time and throws MissingMemberException on a type without
        ''' Msg, such as TSingleResponse itself.
        ''' </summary>
        Public Property Msg() As String
            Get
                Return Me.msgField
            End Get
            Set
                Me.msgField = value
            End Set
        End Property
        
        Public Property Data() As TSzervezetiEgysegRemotable
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Same Msg/Data shape with a TKontirozasBekinalasRemotable record in Data.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Kozos")>  _
    Public Class TGetKontirozasbekinalasResponse
        Inherits TSingleResponse
        
        Private msgField As String
        
        Private dataField As TKontirozasBekinalasRemotable
        
        Public Property Msg() As String
            Get
                Return Me.msgField
            End Get
            Set
                Me.msgField = value
            End Set
        End Property
        
        Public Property Data() As TKontirozasBekinalasRemotable
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Same shape with a TAfatipusRemotable record. Serializable lets a whole response be stored
    ''' through runtime serialization, which follows the Data reference, so the record type must be
    ''' serializable too; the record classes in this file carry that attribute.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Kozos")>  _
    Public Class TGetAfatipusResponse
        Inherits TSingleResponse
        
        Private msgField As String
        
        Private dataField As TAfatipusRemotable
        
        Public Property Msg() As String
            Get
                Return Me.msgField
            End Get
            Set
                Me.msgField = value
            End Set
        End Property
        
        Public Property Data() As TAfatipusRemotable
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Same shape with a TAfabevallastipusRemotable record. DesignerCategory("code") makes the
    ''' editor open the class as code rather than in a visual designer and has no effect on
    ''' serialization.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Kozos")>  _
    Public Class TGetAfabevallastipusResponse
        Inherits TSingleResponse
        
        Private msgField As String
        
        Private dataField As TAfabevallastipusRemotable
        
        Public Property Msg() As String
            Get
                Return Me.msgField
            End Get
            Set
                Me.msgField = value
            End Set
        End Property
        
        Public Property Data() As TAfabevallastipusRemotable
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Same shape with a TKontirozastipusRemotable record. The XmlSerializer builds instances
    ''' through the implicit public parameterless constructor, so a constructor with parameters
    ''' needs an explicit parameterless one alongside it, or the serializer refuses the type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Kozos")>  _
    Public Class TGetKontirozastipusResponse
        Inherits TSingleResponse
        
        Private msgField As String
        
        Private dataField As TKontirozastipusRemotable
        
        Public Property Msg() As String
            Get
                Return Me.msgField
            End Get
            Set
                Me.msgField = value
            End Set
        End Property
        
        Public Property Data() As TKontirozastipusRemotable
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Same shape with a TIktatokonyvtipusRemotable record. The class is not sealed, so a subclass
    ''' could extend it, but the serializer would handle that subclass only once it is registered
    ''' with SoapInclude like the types on the bases.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Kozos")>  _
    Public Class TGetIktatokonyvtipusResponse
        Inherits TSingleResponse
        
        Private msgField As String
        
        Private dataField As TIktatokonyvtipusRemotable
        
        Public Property Msg() As String
            Get
                Return Me.msgField
            End Get
            Set
                Me.msgField = value
            End Set
        End Property
        
        Public Property Data() As TIktatokonyvtipusRemotable
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Same shape with a TTermekjegyzekAfaRemotable record. It derives directly from
    ''' TSingleResponse, not from TGetTermekjegyzekResponse, so despite the shared name prefix an
    ''' instance of one cannot be assigned to a variable of the other.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Kozos")>  _
    Public Class TGetTermekjegyzekAfaResponse
        Inherits TSingleResponse
        
        Private msgField As String
        
        Private dataField As TTermekjegyzekAfaRemotable
        
        Public Property Msg() As String
            Get
                Return Me.msgField
            End Get
            Set
                Me.msgField = value
            End Set
        End Property
        
        Public Property Data() As TTermekjegyzekAfaRemotable
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Same Msg/Data shape with a TTermekjegyzekRemotable record.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Kozos")>  _
    Public Class TGetTermekjegyzekResponse
        Inherits TSingleResponse
        
        Private msgField As String
        
        Private dataField As TTermekjegyzekRemotable
        
        Public Property Msg() As String
            Get
                Return Me.msgField
            End Get
            Set
                Me.msgField = value
            End Set
        End Property
        
        Public Property Data() As TTermekjegyzekRemotable
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Same Msg/Data shape with a TIktatokonyvRemotable record.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Kozos")>  _
    Public Class TGetIktatokonyvResponse
        Inherits TSingleResponse
        
        Private msgField As String
        
        Private dataField As TIktatokonyvRemotable
        
        Public Property Msg() As String
            Get
                Return Me.msgField
            End Get
            Set
                Me.msgField = value
            End Set
        End Property
        
        Public Property Data() As TIktatokonyvRemotable
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Data here is the TMinositesRemotable defined above. For a message whose element names
    ''' TGetMinositesResponse as its type, the serializer creates this class, fills Msg, creates a
    ''' TMinositesRemotable for Data and fills its six strings, leaving any absent member Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Kozos")>  _
    Public Class TGetMinositesResponse
        Inherits TSingleResponse
        
        Private msgField As String
        
        Private dataField As TMinositesRemotable
        
        Public Property Msg() As String
            Get
                Return Me.msgField
            End Get
            Set
                Me.msgField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Returns the stored reference to the class instance, so changing resp.Data.Kod changes
        ''' the record inside the response. Giving two responses the same TMinositesRemotable makes
        ''' them share every later edit.
        ''' </summary>
        Public Property Data() As TMinositesRemotable
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Data is the fourteen-property TSzamlaRemotable above; a caller reaches, say, the second rule
    ''' slot as resp.Data.Min2SzabalyTip only after checking that Data is not Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Kozos")>  _
    Public Class TGetSzamlaResponse
        Inherits TSingleResponse
        
        Private msgField As String
        
        Private dataField As TSzamlaRemotable
        
        Public Property Msg() As String
            Get
                Return Me.msgField
            End Get
            Set
                Me.msgField = value
            End Set
        End Property
        
        Public Property Data() As TSzamlaRemotable
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Data is the seventeen-property TIdoszakRemotable above. Comparing resp.Data.Kezdet with
    ''' resp.Data.Veg needs both converted first, and with Kezdet set to "" the CDate conversion
    ''' fails before any comparison can run.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Kozos")>  _
    Public Class TGetIdoszakResponse
        Inherits TSingleResponse
        
        Private msgField As String
        
        Private dataField As TIdoszakRemotable
        
        Public Property Msg() As String
            Get
                Return Me.msgField
            End Get
            Set
                Me.msgField = value
            End Set
        End Property
        
        Public Property Data() As TIdoszakRemotable
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
            End Set
        End Property
    End Class
    
End Namespace
