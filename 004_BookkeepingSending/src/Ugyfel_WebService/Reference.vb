' Defines the data types a client exchanges with a SOAP service as SOAP-encoded XML: a connection
' descriptor, record classes, and reply classes that pair a Msg string with one Data record. Each
' public property reads or writes exactly one private field, with no checks or conversions, so all
' validation, formatting and parsing belongs to the code that fills or reads these objects.
' SoapType sets each class's XML type namespace, and SoapInclude on the two empty base classes
' lets the serializer handle derived types where a base type is declared. Option Strict Off
' permits implicit narrowing conversions here, though every member shown assigns values of
' matching type.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Ugyfel_WebService
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:L3sInterfaceSOAPServer_Common")>  _
    Public Class TConn
        
        ''' <summary>
        ''' TConn is serialized under urn:L3sInterfaceSOAPServer_Common, while most record types use
        ''' urn:Remotable_Ugyfel. The serializer writes that namespace into the type name, so
        ''' changing a SoapType value changes what the receiving service sees. No constructor or
        ''' initializer sets these fields, so a new TConn holds Nothing in all three until the
        ''' caller assigns them.
        ''' </summary>
        Private dBAliasField As String
        
        Private dBUserField As String
        
        ''' <summary>
        ''' Stored and returned as an ordinary String, exactly as assigned. Nothing here trims it,
        ''' checks it for emptiness, or treats Nothing differently from empty text, and the value
        ''' the getter returns is the one that goes into the serialized request.
        ''' </summary>
        Private dBPasswordField As String
        
        '''<remarks/>
        Public Property DBAlias() As String
            Get
                Return Me.dBAliasField
            End Get
            Set
                ' Setters here accept any value, including Nothing and empty text. They keep no
                ' record of whether a property was ever assigned, so an unset member and one
                ' explicitly set to Nothing look the same to the serializer.
                Me.dBAliasField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property DBUser() As String
            Get
                Return Me.dBUserField
            End Get
            Set
                Me.dBUserField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property DBPassword() As String
            Get
                Return Me.dBPasswordField
            End Get
            Set
                Me.dBPasswordField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Ugyfel")>  _
    Public Class TUgyfelBontottCimRemotable
        
        ''' <summary>
        ''' TUgyfelBontottCimRemotable holds the same members as TUgyfelCimRemotable except Utca and
        ''' Megjegyzes, which only TUgyfelCimRemotable declares. Kozterulet_Nev, Kozterulet_Jelleg,
        ''' Hazszam, Epulet, Lepcsohaz, Emelet, Ajto, Kerulet and Utca_Interface appear in both. The
        ''' two classes share no base type, so code that moves data between them must copy member by
        ''' member and decide separately what to do with the two members this type lacks.
        ''' </summary>
        Private ugyf_IDField As String
        
        ''' <summary>
        ''' Ugyf_ID and Gysor recur together in TUgyfelCimRemotable, TUgyfelBankRemotable,
        ''' TUgyfelKontaktRemotable and TUgyf_IDGySorIDRemotable, where the second is spelled GySor.
        ''' None of these classes links records by this pair, so any matching on it happens in
        ''' calling code.
        ''' </summary>
        Private gysorField As String
        
        Private cimtip_KodField As String
        
        Private nevField As String
        
        Private orszagkodField As String
        
        Private irszField As String
        
        Private varosField As String
        
        ''' <summary>
        ''' Ervkezd and Ervveg are Strings, so whatever text is assigned is sent unchanged. If the
        ''' service reads them as typed values, the caller must supply them in the form the service
        ''' parses, and nothing here compares one with the other.
        ''' </summary>
        Private ervkezdField As String
        
        Private ervvegField As String
        
        Private cimKodField As String
        
        Private kozterulet_NevField As String
        
        Private kozterulet_JellegField As String
        
        Private hazszamField As String
        
        Private epuletField As String
        
        Private lepcsohazField As String
        
        Private emeletField As String
        
        Private ajtoField As String
        
        Private keruletField As String
        
        ''' <summary>
        ''' XmlSerializer writes public members only and, without element-naming attributes, uses
        ''' each property name as the element name. Renaming a property such as Utca_Interface
        ''' therefore changes the XML the service receives, while renaming the private field has no
        ''' effect on the wire.
        ''' </summary>
        Private utca_InterfaceField As String
        
        '''<remarks/>
        Public Property Ugyf_ID() As String
            Get
                ' DebuggerStepThrough on each class makes the debugger step over these accessor
                ' bodies instead of into them, so stepping through caller code does not stop in
                ' every property read or write.
                Return Me.ugyf_IDField
            End Get
            Set
                Me.ugyf_IDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Gysor() As String
            Get
                Return Me.gysorField
            End Get
            Set
                Me.gysorField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Cimtip_Kod() As String
            Get
                Return Me.cimtip_KodField
            End Get
            Set
                Me.cimtip_KodField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Nev() As String
            Get
                Return Me.nevField
            End Get
            Set
                Me.nevField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Orszagkod() As String
            Get
                Return Me.orszagkodField
            End Get
            Set
                Me.orszagkodField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Irsz() As String
            Get
                Return Me.irszField
            End Get
            Set
                Me.irszField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Varos() As String
            Get
                Return Me.varosField
            End Get
            Set
                Me.varosField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Ervkezd() As String
            Get
                Return Me.ervkezdField
            End Get
            Set
                Me.ervkezdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Ervveg() As String
            Get
                Return Me.ervvegField
            End Get
            Set
                Me.ervvegField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CimKod() As String
            Get
                Return Me.cimKodField
            End Get
            Set
                Me.cimKodField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Kozterulet_Nev() As String
            Get
                Return Me.kozterulet_NevField
            End Get
            Set
                Me.kozterulet_NevField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Kozterulet_Jelleg() As String
            Get
                Return Me.kozterulet_JellegField
            End Get
            Set
                Me.kozterulet_JellegField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Hazszam() As String
            Get
                Return Me.hazszamField
            End Get
            Set
                Me.hazszamField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Epulet() As String
            Get
                Return Me.epuletField
            End Get
            Set
                Me.epuletField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Lepcsohaz() As String
            Get
                Return Me.lepcsohazField
            End Get
            Set
                Me.lepcsohazField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Emelet() As String
            Get
                Return Me.emeletField
            End Get
            Set
                Me.emeletField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Ajto() As String
            Get
                Return Me.ajtoField
            End Get
            Set
                Me.ajtoField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Kerulet() As String
            Get
                Return Me.keruletField
            End Get
            Set
                Me.keruletField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Utca_Interface() As String
            Get
                Return Me.utca_InterfaceField
            End Get
            Set
                Me.utca_InterfaceField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.Serializable(),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:L3sInterfaceSOAPServer_Common"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class TTransIDRemotable
        
        ''' <summary>
        ''' TTransIDRemotable sits in the shared urn:L3sInterfaceSOAPServer_Common namespace and
        ''' holds two text members. It is the Data type of TTransIDResponse, the only reply class
        ''' here whose payload comes from that namespace.
        ''' </summary>
        Private transIDField As String
        
        ''' <summary>
        ''' RecordCount is text, not a number, so a caller wanting arithmetic must parse it; for
        ''' example, Integer.Parse on "12" yields 12. Nothing, empty text or non-numeric text makes
        ''' that parse throw, so callers have to handle those cases before converting.
        ''' </summary>
        Private recordCountField As String
        
        '''<remarks/>
        Public Property TransID() As String
            Get
                Return Me.transIDField
            End Get
            Set
                Me.transIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property RecordCount() As String
            Get
                Return Me.recordCountField
            End Get
            Set
                Me.recordCountField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.Serializable(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Ugyfel")>  _
    Public Class TUgyfelOsszevonasResultRemotable
        
        ''' <summary>
        ''' DB is the only member of TUgyfelOsszevonasResultRemotable. Unlike
        ''' TUgyfelOsszevonasRemotable, this class does not inherit TDataRemotable, so it cannot
        ''' stand in where a TDataRemotable is declared and is not covered by that base's
        ''' SoapInclude list.
        ''' </summary>
        Private dbField As String
        
        '''<remarks/>
        Public Property DB() As String
            Get
                Return Me.dbField
            End Get
            Set
                Me.dbField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.Serializable(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Ugyfel"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class TUgyf_IDGySorIDRemotable
        
        ''' <summary>
        ''' TUgyf_IDGySorIDRemotable carries three identifiers and no nested records. Unlike the
        ''' address, bank and contact classes, it has no members beyond Ugyf_ID, GySor and ID, so it
        ''' can refer to one of those records without holding any of its data.
        ''' </summary>
        Private ugyf_IDField As String
        
        ''' <summary>
        ''' This class spells the property GySor, while the address, bank and contact classes use
        ''' Gysor. XML element names are case-sensitive, so the two spellings serialize as different
        ''' elements; code mapping one type onto another must copy the value explicitly rather than
        ''' rely on matching names.
        ''' </summary>
        Private gySorField As String
        
        Private idField As String
        
        '''<remarks/>
        Public Property Ugyf_ID() As String
            Get
                Return Me.ugyf_IDField
            End Get
            Set
                Me.ugyf_IDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property GySor() As String
            Get
                Return Me.gySorField
            End Get
            Set
                Me.gySorField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ID() As String
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.Serializable(),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Ugyfel"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class TUgyfelOstermeloRemotable
        
        ''' <summary>
        ''' TUgyfelOstermeloRemotable is referenced from TUgyfelRemotable.Ostermelo as a single
        ''' record rather than an array. Each TUgyfelRemotable therefore carries at most one of
        ''' these, and the class itself has no Ugyf_ID or Gysor member linking it back.
        ''' </summary>
        Private aFAsField As String
        
        ''' <summary>
        ''' AFAs and Felvasarlojegyes are Strings, so whatever marker text the caller assigns is
        ''' sent as is. This class defines no allowed values and rejects none.
        ''' </summary>
        Private felvasarlojegyesField As String
        
        Private anyjaNeveField As String
        
        Private adoazonositoSzamField As String
        
        Private ostermeloiIgSzamField As String
        
        Private regisztraciosSzamField As String
        
        Private szuletesiHelyField As String
        
        ''' <summary>
        ''' SzuletesiIdo is a String like every other member, so no date parsing or formatting
        ''' happens here. Whatever text is assigned, including Nothing, goes to the serializer
        ''' unchanged.
        ''' </summary>
        Private szuletesiIdoField As String
        
        Private szuletesiNevField As String
        
        Private tAJSzamField As String
        
        '''<remarks/>
        Public Property AFAs() As String
            Get
                Return Me.aFAsField
            End Get
            Set
                Me.aFAsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Felvasarlojegyes() As String
            Get
                Return Me.felvasarlojegyesField
            End Get
            Set
                Me.felvasarlojegyesField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AnyjaNeve() As String
            Get
                Return Me.anyjaNeveField
            End Get
            Set
                Me.anyjaNeveField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AdoazonositoSzam() As String
            Get
                Return Me.adoazonositoSzamField
            End Get
            Set
                Me.adoazonositoSzamField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property OstermeloiIgSzam() As String
            Get
                Return Me.ostermeloiIgSzamField
            End Get
            Set
                Me.ostermeloiIgSzamField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property RegisztraciosSzam() As String
            Get
                Return Me.regisztraciosSzamField
            End Get
            Set
                Me.regisztraciosSzamField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SzuletesiHely() As String
            Get
                Return Me.szuletesiHelyField
            End Get
            Set
                Me.szuletesiHelyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SzuletesiIdo() As String
            Get
                Return Me.szuletesiIdoField
            End Get
            Set
                Me.szuletesiIdoField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SzuletesiNev() As String
            Get
                Return Me.szuletesiNevField
            End Get
            Set
                Me.szuletesiNevField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TAJSzam() As String
            Get
                Return Me.tAJSzamField
            End Get
            Set
                Me.tAJSzamField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.Serializable(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Ugyfel"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class TUgyfelKontaktRemotable
        
        ''' <summary>
        ''' TUgyfelKontaktRemotable has its own ID as well as the Ugyf_ID and Gysor pair. A caller
        ''' can therefore address a single contact entry by ID even when several entries share the
        ''' same Ugyf_ID and Gysor.
        ''' </summary>
        Private idField As String
        
        Private ugyf_IDField As String
        
        Private gysorField As String
        
        ''' <summary>
        ''' KontaktTip_Kod, Megnevezes and Elerhetoseg are independent text members. Nothing here
        ''' checks that Elerhetoseg matches the kind named in KontaktTip_Kod, so any such
        ''' consistency is left to the caller or the service.
        ''' </summary>
        Private kontaktTip_KodField As String
        
        Private megnevezesField As String
        
        Private elerhetosegField As String
        
        '''<remarks/>
        Public Property ID() As String
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Ugyf_ID() As String
            Get
                Return Me.ugyf_IDField
            End Get
            Set
                Me.ugyf_IDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Gysor() As String
            Get
                Return Me.gysorField
            End Get
            Set
                Me.gysorField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property KontaktTip_Kod() As String
            Get
                Return Me.kontaktTip_KodField
            End Get
            Set
                Me.kontaktTip_KodField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Megnevezes() As String
            Get
                Return Me.megnevezesField
            End Get
            Set
                Me.megnevezesField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Elerhetoseg() As String
            Get
                Return Me.elerhetosegField
            End Get
            Set
                Me.elerhetosegField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.Serializable(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Ugyfel")>  _
    Public Class TUgyfelBankRemotable
        
        ''' <summary>
        ''' PFJSZ, Bank_ID and Swift pass through as text with no format or length check. An empty
        ''' or malformed value leaves this object unchanged and goes out with the request exactly as
        ''' given.
        ''' </summary>
        Private ugyf_IDField As String
        
        Private gysorField As String
        
        Private pFJSZField As String
        
        Private bank_IDField As String
        
        Private swiftField As String
        
        ''' <summary>
        ''' TUgyfelRemotable.Bankok is an array of this type, so one TUgyfelRemotable can carry
        ''' several bank entries, each with its own Ervkezd and Ervveg. Nothing here prevents two
        ''' entries from holding identical values.
        ''' </summary>
        Private ervkezdField As String
        
        Private ervvegField As String
        
        '''<remarks/>
        Public Property Ugyf_ID() As String
            Get
                Return Me.ugyf_IDField
            End Get
            Set
                Me.ugyf_IDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Gysor() As String
            Get
                Return Me.gysorField
            End Get
            Set
                Me.gysorField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PFJSZ() As String
            Get
                Return Me.pFJSZField
            End Get
            Set
                Me.pFJSZField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Bank_ID() As String
            Get
                Return Me.bank_IDField
            End Get
            Set
                Me.bank_IDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Swift() As String
            Get
                Return Me.swiftField
            End Get
            Set
                Me.swiftField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Ervkezd() As String
            Get
                Return Me.ervkezdField
            End Get
            Set
                Me.ervkezdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Ervveg() As String
            Get
                Return Me.ervvegField
            End Get
            Set
                Me.ervvegField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.Serializable(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Ugyfel"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class TUgyfelCimRemotable
        
        ''' <summary>
        ''' TUgyfelCimRemotable serves both as the element type of TUgyfelRemotable.Cimek and as the
        ''' Data of TGetUgyfelCimResponse. A change to its members therefore alters both the nested
        ''' list inside a record and the single-record reply.
        ''' </summary>
        Private ugyf_IDField As String
        
        Private gysorField As String
        
        Private cimtip_KodField As String
        
        Private nevField As String
        
        Private orszagkodField As String
        
        Private irszField As String
        
        Private varosField As String
        
        ''' <summary>
        ''' Utca and the following Megjegyzes are the two members this class has beyond
        ''' TUgyfelBontottCimRemotable. Both are plain text, and Utca is stored separately from the
        ''' detailed street members declared further down.
        ''' </summary>
        Private utcaField As String
        
        Private megjegyzesField As String
        
        Private ervkezdField As String
        
        Private ervvegField As String
        
        Private cimKodField As String
        
        Private kozterulet_NevField As String
        
        Private kozterulet_JellegField As String
        
        Private hazszamField As String
        
        Private epuletField As String
        
        Private lepcsohazField As String
        
        Private emeletField As String
        
        Private ajtoField As String
        
        Private keruletField As String
        
        ''' <summary>
        ''' Utca and Utca_Interface are separate fields with separate accessors, so assigning one
        ''' never updates the other. If both should agree, the caller must set both.
        ''' </summary>
        Private utca_InterfaceField As String
        
        '''<remarks/>
        Public Property Ugyf_ID() As String
            Get
                Return Me.ugyf_IDField
            End Get
            Set
                Me.ugyf_IDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Gysor() As String
            Get
                Return Me.gysorField
            End Get
            Set
                Me.gysorField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Cimtip_Kod() As String
            Get
                Return Me.cimtip_KodField
            End Get
            Set
                Me.cimtip_KodField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Nev() As String
            Get
                Return Me.nevField
            End Get
            Set
                Me.nevField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Orszagkod() As String
            Get
                Return Me.orszagkodField
            End Get
            Set
                Me.orszagkodField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Irsz() As String
            Get
                Return Me.irszField
            End Get
            Set
                Me.irszField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Varos() As String
            Get
                Return Me.varosField
            End Get
            Set
                Me.varosField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Utca() As String
            Get
                Return Me.utcaField
            End Get
            Set
                Me.utcaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Megjegyzes() As String
            Get
                Return Me.megjegyzesField
            End Get
            Set
                Me.megjegyzesField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Ervkezd() As String
            Get
                Return Me.ervkezdField
            End Get
            Set
                Me.ervkezdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Ervveg() As String
            Get
                Return Me.ervvegField
            End Get
            Set
                Me.ervvegField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CimKod() As String
            Get
                Return Me.cimKodField
            End Get
            Set
                Me.cimKodField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Kozterulet_Nev() As String
            Get
                Return Me.kozterulet_NevField
            End Get
            Set
                Me.kozterulet_NevField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Kozterulet_Jelleg() As String
            Get
                Return Me.kozterulet_JellegField
            End Get
            Set
                Me.kozterulet_JellegField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Hazszam() As String
            Get
                Return Me.hazszamField
            End Get
            Set
                Me.hazszamField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Epulet() As String
            Get
                Return Me.epuletField
            End Get
            Set
                Me.epuletField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Lepcsohaz() As String
            Get
                Return Me.lepcsohazField
            End Get
            Set
                Me.lepcsohazField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Emelet() As String
            Get
                Return Me.emeletField
            End Get
            Set
                Me.emeletField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Ajto() As String
            Get
                Return Me.ajtoField
            End Get
            Set
                Me.ajtoField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Kerulet() As String
            Get
                Return Me.keruletField
            End Get
            Set
                Me.keruletField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Utca_Interface() As String
            Get
                Return Me.utca_InterfaceField
            End Get
            Set
                Me.utca_InterfaceField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.Serializable(),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TUgyfelRemotable)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TUgyfelOsszevonasRemotable)),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:L3sInterfaceSOAPServer_Common"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class TDataRemotable
    End Class
    
    '''<remarks/>
    <System.Serializable(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Ugyfel")>  _
    Public Class TUgyfelOsszevonasRemotable
        Inherits TDataRemotable
        
        ''' <summary>
        ''' Inheriting TDataRemotable, whose SoapInclude list names this class and TUgyfelRemotable,
        ''' lets a value declared as TDataRemotable carry either type. The serializer then writes
        ''' the concrete type name so the receiver can rebuild the right class. Dropping either the
        ''' inheritance or the include would make XmlSerializer throw when it meets such a value
        ''' declared as the base.
        ''' </summary>
        Private ugyfelRolField As String
        
        Private ugyfelReField As String
        
        ''' <summary>
        ''' UgyfelRol, UgyfelRe and UgyfelRolMuvelet make up the whole payload of this type, all as
        ''' text. TUgyfelOsszevonasResultRemotable carries only DB, and neither class refers to the
        ''' other.
        ''' </summary>
        Private ugyfelRolMuveletField As String
        
        '''<remarks/>
        Public Property UgyfelRol() As String
            Get
                Return Me.ugyfelRolField
            End Get
            Set
                Me.ugyfelRolField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property UgyfelRe() As String
            Get
                Return Me.ugyfelReField
            End Get
            Set
                Me.ugyfelReField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property UgyfelRolMuvelet() As String
            Get
                Return Me.ugyfelRolMuveletField
            End Get
            Set
                Me.ugyfelRolMuveletField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.Serializable(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Ugyfel")>  _
    Public Class TUgyfelRemotable
        Inherits TDataRemotable
        
        ''' <summary>
        ''' TUgyfelRemotable holds thirty-two String members, arrays of TUgyfelCimRemotable,
        ''' TUgyfelBankRemotable and TUgyfelKontaktRemotable, and one TUgyfelOstermeloRemotable.
        ''' Serializing it writes the whole nested graph in one pass, so its size grows with the
        ''' number of array entries assigned.
        ''' </summary>
        Private idField As String
        
        Private kodField As String
        
        Private megnField As String
        
        Private nemzField As String
        
        Private adoszamField As String
        
        Private eU_AdoszamField As String
        
        Private jellegField As String
        
        Private sFizField As String
        
        ''' <summary>
        ''' SFiz and SEsed, and VFiz and VEsed, form two parallel pairs, as do the three E_Szamla
        ''' members ending in _S and the three ending in _V. Each member is independent, so setting
        ''' one of a pair never fills, clears or checks its counterpart.
        ''' </summary>
        Private sEsedField As String
        
        Private vFizField As String
        
        Private vEsedField As String
        
        Private keretgazdaField As String
        
        Private utalvanyozoField As String
        
        Private kulso_KodField As String
        
        Private zaroltField As String
        
        ''' <summary>
        ''' Csop_ID is text only. No typed link to TUgyfelcsoportRemotable or any other record
        ''' exists in this class, so resolving it to another object is left to calling code.
        ''' </summary>
        Private csop_IDField As String
        
        Private cegjField As String
        
        Private felugyeloField As String
        
        Private beszallitoField As String
        
        Private vPIDField As String
        
        Private termekdij_KezelesField As String
        
        Private gyujtoszamlasField As String
        
        Private pFAFAField As String
        
        Private kATAField As String
        
        Private e_Szamla_Tipus_SField As String
        
        Private e_Szamla_ID_SField As String
        
        Private e_Szamla_EMail_SField As String
        
        Private e_Szamla_Tipus_VField As String
        
        Private e_Szamla_ID_VField As String
        
        Private e_Szamla_EMail_VField As String
        
        Private gL_Szerv_IDField As String
        
        Private cRMField As String
        
        ''' <summary>
        ''' The three arrays start as Nothing, not empty. Code that loops over Cimek, Bankok or
        ''' Kontaktok must test for Nothing first, because a For Each over Nothing throws
        ''' NullReferenceException in Visual Basic.
        ''' </summary>
        Private cimekField() As TUgyfelCimRemotable
        
        Private bankokField() As TUgyfelBankRemotable
        
        Private kontaktokField() As TUgyfelKontaktRemotable
        
        ''' <summary>
        ''' Ostermelo starts as Nothing and stays so unless assigned. Code that reads its members
        ''' must test for Nothing before touching them.
        ''' </summary>
        Private ostermeloField As TUgyfelOstermeloRemotable
        
        '''<remarks/>
        Public Property ID() As String
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Kod() As String
            Get
                Return Me.kodField
            End Get
            Set
                Me.kodField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Megn() As String
            Get
                Return Me.megnField
            End Get
            Set
                Me.megnField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Nemz() As String
            Get
                Return Me.nemzField
            End Get
            Set
                Me.nemzField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Adoszam() As String
            Get
                Return Me.adoszamField
            End Get
            Set
                Me.adoszamField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property EU_Adoszam() As String
            Get
                Return Me.eU_AdoszamField
            End Get
            Set
                Me.eU_AdoszamField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Jelleg() As String
            Get
                Return Me.jellegField
            End Get
            Set
                Me.jellegField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SFiz() As String
            Get
                Return Me.sFizField
            End Get
            Set
                Me.sFizField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SEsed() As String
            Get
                Return Me.sEsedField
            End Get
            Set
                Me.sEsedField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property VFiz() As String
            Get
                Return Me.vFizField
            End Get
            Set
                Me.vFizField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property VEsed() As String
            Get
                Return Me.vEsedField
            End Get
            Set
                Me.vEsedField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Keretgazda() As String
            Get
                Return Me.keretgazdaField
            End Get
            Set
                Me.keretgazdaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Utalvanyozo() As String
            Get
                Return Me.utalvanyozoField
            End Get
            Set
                Me.utalvanyozoField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Kulso_Kod() As String
            Get
                Return Me.kulso_KodField
            End Get
            Set
                Me.kulso_KodField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Zarolt() As String
            Get
                Return Me.zaroltField
            End Get
            Set
                Me.zaroltField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Csop_ID() As String
            Get
                Return Me.csop_IDField
            End Get
            Set
                Me.csop_IDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Cegj() As String
            Get
                Return Me.cegjField
            End Get
            Set
                Me.cegjField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Felugyelo() As String
            Get
                Return Me.felugyeloField
            End Get
            Set
                Me.felugyeloField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Beszallito() As String
            Get
                Return Me.beszallitoField
            End Get
            Set
                Me.beszallitoField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property VPID() As String
            Get
                Return Me.vPIDField
            End Get
            Set
                Me.vPIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Termekdij_Kezeles() As String
            Get
                Return Me.termekdij_KezelesField
            End Get
            Set
                Me.termekdij_KezelesField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Gyujtoszamlas() As String
            Get
                Return Me.gyujtoszamlasField
            End Get
            Set
                Me.gyujtoszamlasField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PFAFA() As String
            Get
                Return Me.pFAFAField
            End Get
            Set
                Me.pFAFAField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property KATA() As String
            Get
                Return Me.kATAField
            End Get
            Set
                Me.kATAField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property E_Szamla_Tipus_S() As String
            Get
                Return Me.e_Szamla_Tipus_SField
            End Get
            Set
                Me.e_Szamla_Tipus_SField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property E_Szamla_ID_S() As String
            Get
                Return Me.e_Szamla_ID_SField
            End Get
            Set
                Me.e_Szamla_ID_SField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property E_Szamla_EMail_S() As String
            Get
                Return Me.e_Szamla_EMail_SField
            End Get
            Set
                Me.e_Szamla_EMail_SField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property E_Szamla_Tipus_V() As String
            Get
                Return Me.e_Szamla_Tipus_VField
            End Get
            Set
                Me.e_Szamla_Tipus_VField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property E_Szamla_ID_V() As String
            Get
                Return Me.e_Szamla_ID_VField
            End Get
            Set
                Me.e_Szamla_ID_VField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property E_Szamla_EMail_V() As String
            Get
                Return Me.e_Szamla_EMail_VField
            End Get
            Set
                Me.e_Szamla_EMail_VField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property GL_Szerv_ID() As String
            Get
                Return Me.gL_Szerv_IDField
            End Get
            Set
                Me.gL_Szerv_IDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CRM() As String
            Get
                Return Me.cRMField
            End Get
            Set
                Me.cRMField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Cimek() As TUgyfelCimRemotable()
            Get
                ' The getter returns the same array instance the object holds, and the setter
                ' stores the caller's array without copying. Changing an element through either
                ' reference therefore changes what this record will serialize.
                Return Me.cimekField
            End Get
            Set
                Me.cimekField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Bankok() As TUgyfelBankRemotable()
            Get
                Return Me.bankokField
            End Get
            Set
                Me.bankokField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Kontaktok() As TUgyfelKontaktRemotable()
            Get
                Return Me.kontaktokField
            End Get
            Set
                Me.kontaktokField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Ostermelo() As TUgyfelOstermeloRemotable
            Get
                Return Me.ostermeloField
            End Get
            Set
                ' Set stores a reference, so the same TUgyfelOstermeloRemotable assigned to two
                ' TUgyfelRemotable objects is shared between them. A later change made through one
                ' is seen by both.
                Me.ostermeloField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Ugyfel"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class TUgyfelcsoportRemotable
        
        ''' <summary>
        ''' TUgyfelcsoportRemotable uses the same member names ID, Kod and Megn as the first three
        ''' members of TUgyfelRemotable, but the two classes share no base type. Values move between
        ''' them only by explicit member-by-member assignment.
        ''' </summary>
        Private idField As String
        
        Private kodField As String
        
        Private megnField As String
        
        '''<remarks/>
        Public Property ID() As String
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Kod() As String
            Get
                Return Me.kodField
            End Get
            Set
                Me.kodField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Megn() As String
            Get
                Return Me.megnField
            End Get
            Set
                Me.megnField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:L3sInterfaceSOAPServer_Common"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class TIDRemotable
        
        ''' <summary>
        ''' TIDRemotable carries a single ID in the shared urn:L3sInterfaceSOAPServer_Common
        ''' namespace. It holds no type information about what the ID refers to, so the caller must
        ''' know from context which record kind it identifies.
        ''' </summary>
        Private idField As String
        
        '''<remarks/>
        Public Property ID() As String
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.Serializable(),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TIDkResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetUgyfelcsoportokResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetUgyfelekResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetUgyfelCimekResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetUgyfelBankokResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TMultiResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TUgyf_IDGySorIDkResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TUgyfelOsszevonasResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TTransIDResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetUgyfelcsoportResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetUgyfelResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetUgyfelCimResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TSingleResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetUgyfelBankResponse)),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:L3sInterfaceSOAPServer_Common"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class TBaseResponse
    End Class
    
    '''<remarks/>
    <System.Serializable(),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetUgyfelBankResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetUgyfelCimResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TTransIDResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetUgyfelcsoportResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetUgyfelResponse)),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:L3sInterfaceSOAPServer_Common"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class TSingleResponse
        Inherits TBaseResponse
    End Class
    
    '''<remarks/>
    <System.Serializable(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Ugyfel")>  _
    Public Class TGetUgyfelBankResponse
        Inherits TSingleResponse
        
        ''' <summary>
        ''' TSingleResponse and TBaseResponse declare no members, so Msg and Data are redeclared in
        ''' each reply class. Code that wants Msg from an arbitrary reply must know the concrete
        ''' type or use late binding, since the base types expose nothing. Their SoapInclude lists
        ''' let a reply declared as a base type still carry this class.
        ''' </summary>
        Private msgField As String
        
        ''' <summary>
        ''' Data holds one record, not an array. A reply without a record leaves it Nothing, which
        ''' callers must test before reading its members.
        ''' </summary>
        Private dataField As TUgyfelBankRemotable
        
        '''<remarks/>
        Public Property Msg() As String
            Get
                ' Msg is free text with no defined values here. Nothing in these classes ties its
                ' content to whether Data is set or Nothing.
                Return Me.msgField
            End Get
            Set
                Me.msgField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Data() As TUgyfelBankRemotable
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.Serializable(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Ugyfel")>  _
    Public Class TGetUgyfelCimResponse
        Inherits TSingleResponse
        
        Private msgField As String
        
        ''' <summary>
        ''' Data here is one TUgyfelCimRemotable, the same type used in TUgyfelRemotable.Cimek. An
        ''' address read from this reply can therefore be placed into that array without conversion.
        ''' </summary>
        Private dataField As TUgyfelCimRemotable
        
        '''<remarks/>
        Public Property Msg() As String
            Get
                Return Me.msgField
            End Get
            Set
                Me.msgField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Data() As TUgyfelCimRemotable
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.Serializable(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Ugyfel")>  _
    Public Class TGetUgyfelResponse
        Inherits TSingleResponse
        
        Private msgField As String
        
        ''' <summary>
        ''' This Data is the largest graph in the file: one TUgyfelRemotable with three nested
        ''' arrays and one further record, any of which may be Nothing. All of them are serialized
        ''' within the same reply.
        ''' </summary>
        Private dataField As TUgyfelRemotable
        
        '''<remarks/>
        Public Property Msg() As String
            Get
                Return Me.msgField
            End Get
            Set
                Me.msgField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Data() As TUgyfelRemotable
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.Serializable(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Ugyfel")>  _
    Public Class TGetUgyfelcsoportResponse
        Inherits TSingleResponse
        
        Private msgField As String
        
        ''' <summary>
        ''' Data holds one TUgyfelcsoportRemotable with only ID, Kod and Megn, so this reply carries
        ''' no nested records.
        ''' </summary>
        Private dataField As TUgyfelcsoportRemotable
        
        '''<remarks/>
        Public Property Msg() As String
            Get
                Return Me.msgField
            End Get
            Set
                Me.msgField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Data() As TUgyfelcsoportRemotable
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.Serializable(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:L3sInterfaceSOAPServer_Common")>  _
    Public Class TTransIDResponse
        Inherits TSingleResponse
        
        ''' <summary>
        ''' TTransIDResponse is the one reply class declared in urn:L3sInterfaceSOAPServer_Common
        ''' rather than urn:Remotable_Ugyfel, matching its Data type TTransIDRemotable. It still
        ''' derives from TSingleResponse and appears in both base classes' SoapInclude lists.
        ''' </summary>
        Private msgField As String
        
        ''' <summary>
        ''' Data carries TransID and RecordCount as text. Callers that need a count must parse
        ''' RecordCount themselves and must handle Data being Nothing first.
        ''' </summary>
        Private dataField As TTransIDRemotable
        
        '''<remarks/>
        Public Property Msg() As String
            Get
                Return Me.msgField
            End Get
            Set
                Me.msgField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Data() As TTransIDRemotable
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
            End Set
        End Property
    End Class
    
End Namespace
