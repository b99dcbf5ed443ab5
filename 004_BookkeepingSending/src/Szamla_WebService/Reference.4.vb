Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Szamla_WebService
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:L3sInterfaceSOAPServer_Common")>  _
    Public Class TConn
        
        ''' <summary>
        ''' TConn is serialized under the urn:L3sInterfaceSOAPServer_Common namespace rather than
        ''' urn:Remotable_Szamla, so its type name and namespace on the wire come from that SoapType
        ''' attribute. This backing field starts as Nothing and stays Nothing until a caller assigns
        ''' DBAlias, because the class declares no constructor or default values.
        ''' </summary>
        Private dBAliasField As String
        
        ''' <summary>
        ''' Holds DBUser exactly as assigned. Nothing here trims it, validates it or checks it
        ''' against DBAlias or DBPassword, so any consistency between the three strings is left to
        ''' the code that fills the object.
        ''' </summary>
        Private dBUserField As String
        
        ''' <summary>
        ''' DBPassword is kept as an ordinary String field for the life of the instance. Because the
        ''' property is public and readable, any code holding the TConn object can read the value
        ''' back.
        ''' </summary>
        Private dBPasswordField As String
        
        '''<remarks/>
        Public Property DBAlias() As String
            Get
                ' Returns the stored reference unchanged. Reading the property starts no lookup or
                ' connection, so TConn only carries three strings between the caller and the
                ' serializer.
                Return Me.dBAliasField
            End Get
            Set
                ' Accepts any string, including Nothing or an empty string. With no checks in the
                ' setter, a wrong alias only shows up at whatever later receives the serialized
                ' object.
                Me.dBAliasField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property DBUser() As String
            Get
                ' The SOAP-encoded XmlSerializer names the element after the public property, not
                ' the private field. Renaming DBUser therefore changes the message format, while
                ' renaming dBUserField does not.
                Return Me.dBUserField
            End Get
            Set
                ' Overwrites any earlier value, so after repeated assignments only the last one
                ' remains.
                Me.dBUserField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property DBPassword() As String
            Get
                ' Returns the value exactly as it was stored; no transformation is applied on the
                ' way out.
                Return Me.dBPasswordField
            End Get
            Set
                ' Stores the caller's string as given, with no change to its content.
                Me.dBPasswordField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:L3sInterfaceSOAPServer_Common")>  _
    Public Class TDataRemotable
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:L3sInterfaceSOAPServer_Common")>  _
    Public Class TTransIDRemotable
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Szamla")>  _
    Public Class TBizonylatRemotable
        
        ''' <summary>
        ''' Every scalar member of TBizonylatRemotable is a String. Numbers and codes therefore
        ''' travel as text, and the class neither parses them nor checks their range. The type is
        ''' serialized under urn:Remotable_Szamla, set by its SoapType attribute.
        ''' </summary>
        Private fKISZ_IDField As String
        
        ''' <summary>
        ''' Ugyf_ID is stored independently of FKISZ_ID. The class enforces no link between the two
        ''' identifiers, and either may be Nothing.
        ''' </summary>
        Private ugyf_IDField As String
        
        ''' <summary>
        ''' SCim_Gysor, SBank_Gysor, UCim_Gysor and UBank_Gysor are four unrelated fields. Setting
        ''' one never fills or clears another, so each must be assigned on its own.
        ''' </summary>
        Private sCim_GysorField As String
        
        Private sBank_GysorField As String
        
        Private uCim_GysorField As String
        
        Private uBank_GysorField As String
        
        ''' <summary>
        ''' Iktip_Kod and Ikt_T_Kod are separate strings with no shared storage. Changing one has no
        ''' effect on the other.
        ''' </summary>
        Private iktip_KodField As String
        
        Private ikt_T_KodField As String
        
        Private jell_KodField As String
        
        ''' <summary>
        ''' The SV property keeps its two-letter uppercase name on the wire, because the serializer
        ''' takes element names from property names.
        ''' </summary>
        Private sVField As String
        
        Private afabevField As String
        
        Private csomagField As String
        
        ''' <summary>
        ''' Hivszam and Bizszam are distinct fields. The class does not compare them or require
        ''' either one to be set.
        ''' </summary>
        Private hivszamField As String
        
        Private bizszamField As String
        
        ''' <summary>
        ''' Telj, KDat, Kelt, Esed and AfabKDat also appear with the same names in
        ''' TSztornoBizonylatRemotable. The two classes share no base type, so values have to be
        ''' copied between them property by property.
        ''' </summary>
        Private teljField As String
        
        Private kDatField As String
        
        Private keltField As String
        
        Private esedField As String
        
        Private afabKDatField As String
        
        Private fMod_KodField As String
        
        ''' <summary>
        ''' Brutto is a String, so whatever text the caller puts in is sent as it is. The class
        ''' performs no numeric conversion or formatting.
        ''' </summary>
        Private bruttoField As String
        
        Private biztipField As String
        
        Private ervField As String
        
        Private igazField As String
        
        ''' <summary>
        ''' Tetelek starts as Nothing, not as an empty array. Code that reads it before any
        ''' assignment gets Nothing and must check for that before looping.
        ''' </summary>
        Private tetelekField As TBizonylatTetelRemotable()
        
        ''' <summary>
        ''' Fokonyv is independent of Tetelek. The class does not require the two arrays to have
        ''' matching lengths, or either one to be present.
        ''' </summary>
        Private fokonyvField As TFokonyviTetelRemotable()
        
        '''<remarks/>
        Public Property FKISZ_ID() As String
            Get
                ' Plain pass-through getter: it returns whatever the last assignment stored, or
                ' Nothing if there was none.
                Return Me.fKISZ_IDField
            End Get
            Set
                ' Stores the identifier as given. No format or length rule is applied here.
                Me.fKISZ_IDField = value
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
        Public Property SCim_Gysor() As String
            Get
                Return Me.sCim_GysorField
            End Get
            Set
                ' Assigning SCim_Gysor leaves UCim_Gysor untouched.
                Me.sCim_GysorField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SBank_Gysor() As String
            Get
                Return Me.sBank_GysorField
            End Get
            Set
                Me.sBank_GysorField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property UCim_Gysor() As String
            Get
                Return Me.uCim_GysorField
            End Get
            Set
                Me.uCim_GysorField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property UBank_Gysor() As String
            Get
                Return Me.uBank_GysorField
            End Get
            Set
                Me.uBank_GysorField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Iktip_Kod() As String
            Get
                Return Me.iktip_KodField
            End Get
            Set
                ' Stores the value as given; the class keeps no list of allowed values.
                Me.iktip_KodField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Ikt_T_Kod() As String
            Get
                Return Me.ikt_T_KodField
            End Get
            Set
                Me.ikt_T_KodField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Jell_Kod() As String
            Get
                Return Me.jell_KodField
            End Get
            Set
                Me.jell_KodField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SV() As String
            Get
                Return Me.sVField
            End Get
            Set
                ' Stores the SV value verbatim.
                Me.sVField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Afabev() As String
            Get
                Return Me.afabevField
            End Get
            Set
                Me.afabevField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Csomag() As String
            Get
                Return Me.csomagField
            End Get
            Set
                Me.csomagField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Hivszam() As String
            Get
                Return Me.hivszamField
            End Get
            Set
                Me.hivszamField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Bizszam() As String
            Get
                Return Me.bizszamField
            End Get
            Set
                ' Bizszam is stored without any uniqueness check; two instances may carry the same
                ' value.
                Me.bizszamField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Telj() As String
            Get
                Return Me.teljField
            End Get
            Set
                ' Telj accepts any text. The class itself does not check or convert the format.
                Me.teljField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property KDat() As String
            Get
                Return Me.kDatField
            End Get
            Set
                Me.kDatField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Kelt() As String
            Get
                Return Me.keltField
            End Get
            Set
                Me.keltField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Esed() As String
            Get
                Return Me.esedField
            End Get
            Set
                Me.esedField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AfabKDat() As String
            Get
                Return Me.afabKDatField
            End Get
            Set
                Me.afabKDatField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property FMod_Kod() As String
            Get
                Return Me.fMod_KodField
            End Get
            Set
                Me.fMod_KodField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Brutto() As String
            Get
                Return Me.bruttoField
            End Get
            Set
                ' Stores Brutto verbatim. For example, assigning "1000" returns "1000" on the next
                ' read, with no conversion in between.
                Me.bruttoField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Biztip() As String
            Get
                Return Me.biztipField
            End Get
            Set
                Me.biztipField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Erv() As String
            Get
                Return Me.ervField
            End Get
            Set
                Me.ervField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Igaz() As String
            Get
                Return Me.igazField
            End Get
            Set
                Me.igazField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Tetelek() As TBizonylatTetelRemotable()
            Get
                ' Returns the same array object that was assigned, not a copy. Changing an element
                ' through the returned array changes what this instance will serialize.
                Return Me.tetelekField
            End Get
            Set
                ' Keeps a reference to the caller's array. Later edits the caller makes to that
                ' array stay visible here, and assigning a new array replaces the old one as a
                ' whole.
                Me.tetelekField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Fokonyv() As TFokonyviTetelRemotable()
            Get
                ' Like Tetelek, returns the stored array reference itself. A caller that modifies
                ' it is modifying this object's content.
                Return Me.fokonyvField
            End Get
            Set
                ' Replaces the whole Fokonyv array. Individual elements cannot be added through
                ' this property; the caller must build a new array and assign it.
                Me.fokonyvField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Szamla")>  _
    Public Class TBizonylatTetelRemotable
        
        ''' <summary>
        ''' TBizonylatTetelRemotable is the element type of TBizonylatRemotable.Tetelek. Like its
        ''' parent, it holds only String fields and carries no reference back to the owning object.
        ''' </summary>
        Private tipusField As String
        
        ''' <summary>
        ''' Afa_Kulcs, Alap and Ado are stored separately. None of them is computed from the others,
        ''' so each holds exactly what was assigned.
        ''' </summary>
        Private afa_KulcsField As String
        
        Private alapField As String
        
        Private adoField As String
        
        ''' <summary>
        ''' Szoveg is free text. The class sets no length limit.
        ''' </summary>
        Private szovegField As String
        
        Private kod1Field As String
        
        ''' <summary>
        ''' PU_Afatipus_ID keeps its uppercase PU prefix in the property name, and that name is what
        ''' appears in the serialized element.
        ''' </summary>
        Private pU_Afatipus_IDField As String
        
        '''<remarks/>
        Public Property Tipus() As String
            Get
                Return Me.tipusField
            End Get
            Set
                ' Stores Tipus as given; the class keeps no list of allowed values.
                Me.tipusField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Afa_Kulcs() As String
            Get
                Return Me.afa_KulcsField
            End Get
            Set
                Me.afa_KulcsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Alap() As String
            Get
                Return Me.alapField
            End Get
            Set
                ' Setting Alap does not update Ado or Afa_Kulcs. Keeping them consistent is up to
                ' the caller.
                Me.alapField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Ado() As String
            Get
                Return Me.adoField
            End Get
            Set
                ' Stores Ado verbatim. A value that disagrees with Alap is still accepted.
                Me.adoField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Szoveg() As String
            Get
                Return Me.szovegField
            End Get
            Set
                Me.szovegField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Kod1() As String
            Get
                Return Me.kod1Field
            End Get
            Set
                ' Kod1 is a single string. There is no Kod2 or other sibling in this class.
                Me.kod1Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PU_Afatipus_ID() As String
            Get
                Return Me.pU_Afatipus_IDField
            End Get
            Set
                ' Stores the value as given, including Nothing.
                Me.pU_Afatipus_IDField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Szamla")>  _
    Public Class TFokonyviTetelRemotable
        
        ''' <summary>
        ''' TFokonyviTetelRemotable is the element type of TBizonylatRemotable.Fokonyv. Its eleven
        ''' members are all Strings with no defaults, so an unfilled element serializes with every
        ''' value Nothing.
        ''' </summary>
        Private alrSorField As String
        
        ''' <summary>
        ''' Szla and ESzla are separate fields. The class does not relate them or require both to be
        ''' set.
        ''' </summary>
        Private szlaField As String
        
        Private eSzlaField As String
        
        ''' <summary>
        ''' Tartozik and Kovetel are independent strings. The class does not require one to be empty
        ''' when the other is filled, and it does not compare them.
        ''' </summary>
        Private tartozikField As String
        
        Private kovetelField As String
        
        ''' <summary>
        ''' Gytip and Gysor are stored separately. Setting one never changes the other.
        ''' </summary>
        Private gytipField As String
        
        Private gysorField As String
        
        ''' <summary>
        ''' Minosit1 and EMinosit1 are distinct fields with no shared storage.
        ''' </summary>
        Private minosit1Field As String
        
        Private eMinosit1Field As String
        
        ''' <summary>
        ''' EMEgyseg and EMertek are kept apart. The class does not pair or check them together.
        ''' </summary>
        Private eMEgysegField As String
        
        Private eMertekField As String
        
        '''<remarks/>
        Public Property AlrSor() As String
            Get
                Return Me.alrSorField
            End Get
            Set
                Me.alrSorField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Szla() As String
            Get
                Return Me.szlaField
            End Get
            Set
                Me.szlaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ESzla() As String
            Get
                Return Me.eSzlaField
            End Get
            Set
                Me.eSzlaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Tartozik() As String
            Get
                Return Me.tartozikField
            End Get
            Set
                ' Stores Tartozik verbatim; nothing here sums or balances the lines.
                Me.tartozikField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Kovetel() As String
            Get
                Return Me.kovetelField
            End Get
            Set
                ' Stores Kovetel as given, so an empty string and Nothing stay distinguishable to
                ' the serializer.
                Me.kovetelField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Gytip() As String
            Get
                Return Me.gytipField
            End Get
            Set
                Me.gytipField = value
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
        Public Property Minosit1() As String
            Get
                Return Me.minosit1Field
            End Get
            Set
                Me.minosit1Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property EMinosit1() As String
            Get
                Return Me.eMinosit1Field
            End Get
            Set
                Me.eMinosit1Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property EMEgyseg() As String
            Get
                Return Me.eMEgysegField
            End Get
            Set
                Me.eMEgysegField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property EMertek() As String
            Get
                Return Me.eMertekField
            End Get
            Set
                ' Stores EMertek as text, with no parsing.
                Me.eMertekField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Szamla")>  _
    Public Class TSztornoBizonylatRemotable
        
        ''' <summary>
        ''' TSztornoBizonylatRemotable carries its own ID plus fields named like those of
        ''' TBizonylatRemotable. It has no Tetelek or Fokonyv arrays, so its serialized form holds
        ''' only these eight strings.
        ''' </summary>
        Private iDField As String
        
        Private teljField As String
        
        Private kDatField As String
        
        Private keltField As String
        
        Private esedField As String
        
        Private afabKDatField As String
        
        ''' <summary>
        ''' Bizszam here is unrelated to TBizonylatRemotable.Bizszam. The two types are separate
        ''' classes and share no storage.
        ''' </summary>
        Private bizszamField As String
        
        ''' <summary>
        ''' Egyeb1 exists only in this class; TBizonylatRemotable has no field of that name.
        ''' </summary>
        Private egyeb1Field As String
        
        '''<remarks/>
        Public Property ID() As String
            Get
                Return Me.iDField
            End Get
            Set
                ' Stores ID as given. No lookup or format check takes place.
                Me.iDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Telj() As String
            Get
                Return Me.teljField
            End Get
            Set
                ' Assigning Telj here never affects a TBizonylatRemotable instance, even when both
                ' objects carry the same document.
                Me.teljField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property KDat() As String
            Get
                Return Me.kDatField
            End Get
            Set
                Me.kDatField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Kelt() As String
            Get
                Return Me.keltField
            End Get
            Set
                Me.keltField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Esed() As String
            Get
                Return Me.esedField
            End Get
            Set
                Me.esedField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AfabKDat() As String
            Get
                Return Me.afabKDatField
            End Get
            Set
                ' Stores AfabKDat verbatim, with no conversion between text formats.
                Me.afabKDatField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Bizszam() As String
            Get
                Return Me.bizszamField
            End Get
            Set
                ' Accepts any string for Bizszam, including Nothing or an empty string.
                Me.bizszamField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Egyeb1() As String
            Get
                Return Me.egyeb1Field
            End Get
            Set
                ' Stores Egyeb1 as given. It is the last member of the type, and the serializer
                ' writes it like every other public property.
                Me.egyeb1Field = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Szamla")>  _
    Public Class TSpecBizonylatKontirozasRemotable
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub GetBizonylatCsatolmanyCompletedEventHandler(ByVal sender As Object, ByVal e As GetBizonylatCsatolmanyCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub GetBizonylatCsatolmanyokCompletedEventHandler(ByVal sender As Object, ByVal e As GetBizonylatCsatolmanyokCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub PrepareBizonylatCsatolmanyokCompletedEventHandler(ByVal sender As Object, ByVal e As PrepareBizonylatCsatolmanyokCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub FetchBizonylatCsatolmanyokCompletedEventHandler(ByVal sender As Object, ByVal e As FetchBizonylatCsatolmanyokCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub InsertBizonylatCsatolmanyCompletedEventHandler(ByVal sender As Object, ByVal e As InsertBizonylatCsatolmanyCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub UpdateBizonylatCsatolmanyCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateBizonylatCsatolmanyCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub InsertOrUpdateSpecBizonylatCsatolmanyCompletedEventHandler(ByVal sender As Object, ByVal e As InsertOrUpdateSpecBizonylatCsatolmanyCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub InsertSpecBizonylatKontirozasCompletedEventHandler(ByVal sender As Object, ByVal e As InsertSpecBizonylatKontirozasCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub InsertBizonylatCompletedEventHandler(ByVal sender As Object, ByVal e As InsertBizonylatCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub BizonylatSztornoCompletedEventHandler(ByVal sender As Object, ByVal e As BizonylatSztornoCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub GetVevoiBizonylatFejCompletedEventHandler(ByVal sender As Object, ByVal e As GetVevoiBizonylatFejCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub GetVevoiBizonylatFejekCompletedEventHandler(ByVal sender As Object, ByVal e As GetVevoiBizonylatFejekCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub PrepareVevoiBizonylatFejekCompletedEventHandler(ByVal sender As Object, ByVal e As PrepareVevoiBizonylatFejekCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub FetchVevoiBizonylatFejekCompletedEventHandler(ByVal sender As Object, ByVal e As FetchVevoiBizonylatFejekCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub GetSzallitoiBizonylatFejCompletedEventHandler(ByVal sender As Object, ByVal e As GetSzallitoiBizonylatFejCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub GetSzallitoiBizonylatFejekCompletedEventHandler(ByVal sender As Object, ByVal e As GetSzallitoiBizonylatFejekCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub PrepareSzallitoiBizonylatFejekCompletedEventHandler(ByVal sender As Object, ByVal e As PrepareSzallitoiBizonylatFejekCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub FetchSzallitoiBizonylatFejekCompletedEventHandler(ByVal sender As Object, ByVal e As FetchSzallitoiBizonylatFejekCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub GetBankBizonylatFejCompletedEventHandler(ByVal sender As Object, ByVal e As GetBankBizonylatFejCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub GetBankBizonylatFejekCompletedEventHandler(ByVal sender As Object, ByVal e As GetBankBizonylatFejekCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub PrepareBankBizonylatFejekCompletedEventHandler(ByVal sender As Object, ByVal e As PrepareBankBizonylatFejekCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub FetchBankBizonylatFejekCompletedEventHandler(ByVal sender As Object, ByVal e As FetchBankBizonylatFejekCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub GetPenztarBizonylatFejCompletedEventHandler(ByVal sender As Object, ByVal e As GetPenztarBizonylatFejCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub GetPenztarBizonylatFejekCompletedEventHandler(ByVal sender As Object, ByVal e As GetPenztarBizonylatFejekCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub PreparePenztarBizonylatFejekCompletedEventHandler(ByVal sender As Object, ByVal e As PreparePenztarBizonylatFejekCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub FetchPenztarBizonylatFejekCompletedEventHandler(ByVal sender As Object, ByVal e As FetchPenztarBizonylatFejekCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub GetNyitottListaCompletedEventHandler(ByVal sender As Object, ByVal e As GetNyitottListaCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub PrepareNyitottListaCompletedEventHandler(ByVal sender As Object, ByVal e As PrepareNyitottListaCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub FetchNyitottListaCompletedEventHandler(ByVal sender As Object, ByVal e As FetchNyitottListaCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub GetKifutottListaCompletedEventHandler(ByVal sender As Object, ByVal e As GetKifutottListaCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub PrepareKifutottListaCompletedEventHandler(ByVal sender As Object, ByVal e As PrepareKifutottListaCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub FetchKifutottListaCompletedEventHandler(ByVal sender As Object, ByVal e As FetchKifutottListaCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub PDFVevoBizonylatCompletedEventHandler(ByVal sender As Object, ByVal e As PDFVevoBizonylatCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub GetEgyediGaltenoBizonylatCompletedEventHandler(ByVal sender As Object, ByVal e As GetEgyediGaltenoBizonylatCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub GetEgyediGaltenoBizonylatokCompletedEventHandler(ByVal sender As Object, ByVal e As GetEgyediGaltenoBizonylatokCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub PrepareEgyediGaltenoBizonylatokCompletedEventHandler(ByVal sender As Object, ByVal e As PrepareEgyediGaltenoBizonylatokCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub FetchEgyediGaltenoBizonylatokCompletedEventHandler(ByVal sender As Object, ByVal e As FetchEgyediGaltenoBizonylatokCompletedEventArgs)
    End Namespace
