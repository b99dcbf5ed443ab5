' Declares the data classes that an XmlSerializer-based SOAP client maps to and from SOAP-encoded
' messages, in the urn:Remotable_Szamla and urn:L3sInterfaceSOAPServer_Common namespaces named in
' each SoapTypeAttribute. The record classes hold only String fields behind pass-through
' properties, so every value crosses the wire as text, and any parsing or checking happens in the
' calling code. The response classes form a hierarchy under the empty TBaseResponse. Those under
' TSingleResponse carry one record in Data, those under TMultiResponse carry an array, and each
' also carries a Msg string. The SoapIncludeAttribute lists on the base classes tell the
' serializer which derived types may appear where a base type is declared.
Option Strict On
Option Explicit On


Namespace Szamla_WebService
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Szamla")>  _
    Partial Public Class TEgyediGaltenoBizonylatRemotable
        
        ''' <summary>
        ''' This record is carried as a single Data value by TGetEgyediGaltenoBizonylatResponse and
        ''' as array elements by TGetEgyediGaltenoBizonylatokResponse. No member has a SoapElement
        ''' attribute, so the serializer uses each property name as the element name. XML names are
        ''' case-sensitive, so renaming ID to Id, for example, would stop that value from being
        ''' read. SerializableAttribute makes these private fields, by their names, the form that
        ''' runtime formatters copy, so renaming a field changes that form even though the XML form
        ''' follows the property names.
        ''' </summary>
        Private idField As String
        
        ''' <summary>
        ''' Nothing in this class compares Ugyf_ID with any other record, so a wrong value passes
        ''' through unnoticed on this side.
        ''' </summary>
        Private ugyf_IDField As String
        
        Private hivszamField As String
        
        Private keltField As String
        
        Private esedField As String
        
        ''' <summary>
        ''' The value is kept as the exact text of the message. If it holds a number, converting it
        ''' with Decimal.Parse uses the current culture unless a culture is passed. Text such as
        ''' "1250.50" read under a culture whose decimal separator is a comma will not come out as
        ''' 1250.5, and passing CultureInfo.InvariantCulture removes that dependence.
        ''' </summary>
        Private bruttoField As String
        
        ''' <summary>
        ''' Dev_Brutto1 and Dev_Kod1 are separate strings, and nothing here requires that a value in
        ''' one comes with a value in the other. Code that reads one should not assume the other is
        ''' filled.
        ''' </summary>
        Private dev_Brutto1Field As String
        
        Private dev_Kod1Field As String
        
        Private szovegField As String
        
        Private eMinosit1Field As String
        
        Private eMinosit2Field As String
        
        ''' <summary>
        ''' Every property in this class is a plain pass-through: the getter returns the field, and
        ''' the setter stores the value as given, with no trimming, length check or null check, so
        ''' an empty string and Nothing stay distinct. When a message lacks an element, the
        ''' serializer leaves that field at Nothing, so readers must handle Nothing as well as empty
        ''' text.
        ''' </summary>
        Public Property ID() As String
            Get
                Return Me.idField
            End Get
            Set
                ' The serializer also calls this public setter when it reads a message, so any
                ' logic added to a setter would run for every deserialized record as well as for
                ' caller assignments.
                Me.idField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Each class in this file is Partial and carries DebuggerStepThroughAttribute, so the
        ''' debugger steps over these accessors. Members can be added in another Partial Class
        ''' declaration of the same name, which keeps additions apart from this tool-produced code
        ''' marked by GeneratedCodeAttribute.
        ''' </summary>
        Public Property Ugyf_ID() As String
            Get
                Return Me.ugyf_IDField
            End Get
            Set
                Me.ugyf_IDField = value
            End Set
        End Property
        
        Public Property Hivszam() As String
            Get
                Return Me.hivszamField
            End Get
            Set
                Me.hivszamField = value
            End Set
        End Property
        
        Public Property Kelt() As String
            Get
                Return Me.keltField
            End Get
            Set
                Me.keltField = value
            End Set
        End Property
        
        Public Property Esed() As String
            Get
                Return Me.esedField
            End Get
            Set
                Me.esedField = value
            End Set
        End Property
        
        Public Property Brutto() As String
            Get
                Return Me.bruttoField
            End Get
            Set
                Me.bruttoField = value
            End Set
        End Property
        
        Public Property Dev_Brutto1() As String
            Get
                Return Me.dev_Brutto1Field
            End Get
            Set
                Me.dev_Brutto1Field = value
            End Set
        End Property
        
        Public Property Dev_Kod1() As String
            Get
                Return Me.dev_Kod1Field
            End Get
            Set
                Me.dev_Kod1Field = value
            End Set
        End Property
        
        ''' <summary>
        ''' The class sets no length limit on Szoveg, so any length the message carries is accepted
        ''' as is and held in memory with the record.
        ''' </summary>
        Public Property Szoveg() As String
            Get
                Return Me.szovegField
            End Get
            Set
                Me.szovegField = value
            End Set
        End Property
        
        ''' <summary>
        ''' EMinosit1 and EMinosit2 are independent elements read and written separately, and the
        ''' class imposes no order or relation between them; a message may fill either, both or
        ''' neither.
        ''' </summary>
        Public Property EMinosit1() As String
            Get
                Return Me.eMinosit1Field
            End Get
            Set
                Me.eMinosit1Field = value
            End Set
        End Property
        
        Public Property EMinosit2() As String
            Get
                Return Me.eMinosit2Field
            End Get
            Set
                Me.eMinosit2Field = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Szamla")>  _
    Partial Public Class TBizonylatFejRemotable
        
        ''' <summary>
        ''' This header record is the Data of TGetPenztarBizonylatFejResponse,
        ''' TGetBankBizonylatFejResponse, TGetSzallitoiBizonylatFejResponse and
        ''' TGetVevoiBizonylatFejResponse, and the array element of TGetKifutottListaResponse, so a
        ''' change to any member here alters what all five responses read. Unlike the other record
        ''' classes, its property names are lower case (id rather than ID). Since those names are
        ''' the element names the serializer matches, their casing must stay exactly as declared.
        ''' </summary>
        Private idField As String
        
        Private ugyf_idField As String
        
        Private ucim_gysorField As String
        
        Private ubank_gysorField As String
        
        Private scim_gysorField As String
        
        Private sbank_gysorField As String
        
        Private iktip_kodField As String
        
        Private ikt_t_kodField As String
        
        Private fkisz_idField As String
        
        Private jell_kodField As String
        
        Private svField As String
        
        ''' <summary>
        ''' hivszam also appears on the other three record classes, and bizszam on
        ''' TBizonylatIDRemotable and TBizonylatCsatolmanyRemotable. Each class keeps its own copy
        ''' under its own casing, and nothing converts between the classes, so moving a value from
        ''' one record to another means copying it property by property.
        ''' </summary>
        Private hivszamField As String
        
        Private bizszamField As String
        
        Private teljField As String
        
        Private kdatField As String
        
        Private keltField As String
        
        Private beerkField As String
        
        Private igdatField As String
        
        Private kamdatField As String
        
        Private afabkdatField As String
        
        Private afabdatField As String
        
        Private afavdatField As String
        
        Private afabevField As String
        
        Private fmod_kodField As String
        
        Private bruttoField As String
        
        ''' <summary>
        ''' Two numbered pairs, dev_kod1 with dev_brutto1 and dev_kod2 with dev_brutto2, are stored
        ''' as four unrelated strings, and nothing checks that a filled member of a pair has its
        ''' partner filled. TEgyediGaltenoBizonylatRemotable has only the first pair and
        ''' TBizonylatCsatolmanyRemotable only Dev_Kod1, so copying from this class into either of
        ''' them drops the rest.
        ''' </summary>
        Private dev_kod1Field As String
        
        Private dev_brutto1Field As String
        
        Private dev_kod2Field As String
        
        Private dev_brutto2Field As String
        
        Private kamatField As String
        
        Private pozicioField As String
        
        ''' <summary>
        ''' egyeb1, egyeb2 and egyeb3 are three distinct elements mapped each by its own name, so
        ''' values are never shifted between them, and a missing one stays Nothing without affecting
        ''' the others.
        ''' </summary>
        Private egyeb1Field As String
        
        Private egyeb2Field As String
        
        Private egyeb3Field As String
        
        Private szamla_tipField As String
        
        Private artip_kodField As String
        
        Private stipField As String
        
        Private itipField As String
        
        Private masolatField As String
        
        Private sz_nyelvField As String
        
        Private sz_devszorzoField As String
        
        Private g_visszaField As String
        
        Private szlevelszamField As String
        
        Private arfField As String
        
        Private esedField As String
        
        Private biztipField As String
        
        Private ervField As String
        
        Private igazField As String
        
        Private l3s_statField As String
        
        Private bef_zonField As String
        
        Private pbizkapcsField As String
        
        Private csomagField As String
        
        Private afa_devszorzoField As String
        
        Private barfdattipField As String
        
        Private barfdatField As String
        
        Private vonalkodField As String
        
        Private storno_idField As String
        
        Private ltipField As String
        
        Private kataField As String
        
        Private ktrk_kodField As String
        
        Private gyujtoszamlaField As String
        
        Private eredeti_bizszamField As String
        
        ''' <summary>
        ''' Like every accessor in this file, id returns its field unchanged. Because the type is
        ''' String and Option Strict On is set, callers must convert explicitly before using it as a
        ''' number. Integer.Parse throws on Nothing and on non-numeric text, so Integer.TryParse is
        ''' the form that survives an absent or malformed element.
        ''' </summary>
        Public Property id() As String
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
        
        Public Property ugyf_id() As String
            Get
                Return Me.ugyf_idField
            End Get
            Set
                Me.ugyf_idField = value
            End Set
        End Property
        
        Public Property ucim_gysor() As String
            Get
                Return Me.ucim_gysorField
            End Get
            Set
                Me.ucim_gysorField = value
            End Set
        End Property
        
        Public Property ubank_gysor() As String
            Get
                Return Me.ubank_gysorField
            End Get
            Set
                Me.ubank_gysorField = value
            End Set
        End Property
        
        Public Property scim_gysor() As String
            Get
                Return Me.scim_gysorField
            End Get
            Set
                Me.scim_gysorField = value
            End Set
        End Property
        
        Public Property sbank_gysor() As String
            Get
                Return Me.sbank_gysorField
            End Get
            Set
                Me.sbank_gysorField = value
            End Set
        End Property
        
        Public Property iktip_kod() As String
            Get
                Return Me.iktip_kodField
            End Get
            Set
                Me.iktip_kodField = value
            End Set
        End Property
        
        Public Property ikt_t_kod() As String
            Get
                Return Me.ikt_t_kodField
            End Get
            Set
                Me.ikt_t_kodField = value
            End Set
        End Property
        
        Public Property fkisz_id() As String
            Get
                Return Me.fkisz_idField
            End Get
            Set
                Me.fkisz_idField = value
            End Set
        End Property
        
        Public Property jell_kod() As String
            Get
                Return Me.jell_kodField
            End Get
            Set
                Me.jell_kodField = value
            End Set
        End Property
        
        Public Property sv() As String
            Get
                Return Me.svField
            End Get
            Set
                Me.svField = value
            End Set
        End Property
        
        Public Property hivszam() As String
            Get
                Return Me.hivszamField
            End Get
            Set
                Me.hivszamField = value
            End Set
        End Property
        
        Public Property bizszam() As String
            Get
                Return Me.bizszamField
            End Get
            Set
                Me.bizszamField = value
            End Set
        End Property
        
        Public Property telj() As String
            Get
                Return Me.teljField
            End Get
            Set
                Me.teljField = value
            End Set
        End Property
        
        Public Property kdat() As String
            Get
                Return Me.kdatField
            End Get
            Set
                Me.kdatField = value
            End Set
        End Property
        
        Public Property kelt() As String
            Get
                Return Me.keltField
            End Get
            Set
                Me.keltField = value
            End Set
        End Property
        
        Public Property beerk() As String
            Get
                Return Me.beerkField
            End Get
            Set
                Me.beerkField = value
            End Set
        End Property
        
        Public Property igdat() As String
            Get
                Return Me.igdatField
            End Get
            Set
                Me.igdatField = value
            End Set
        End Property
        
        Public Property kamdat() As String
            Get
                Return Me.kamdatField
            End Get
            Set
                Me.kamdatField = value
            End Set
        End Property
        
        Public Property afabkdat() As String
            Get
                Return Me.afabkdatField
            End Get
            Set
                Me.afabkdatField = value
            End Set
        End Property
        
        Public Property afabdat() As String
            Get
                Return Me.afabdatField
            End Get
            Set
                Me.afabdatField = value
            End Set
        End Property
        
        Public Property afavdat() As String
            Get
                Return Me.afavdatField
            End Get
            Set
                Me.afavdatField = value
            End Set
        End Property
        
        Public Property afabev() As String
            Get
                Return Me.afabevField
            End Get
            Set
                Me.afabevField = value
            End Set
        End Property
        
        Public Property fmod_kod() As String
            Get
                Return Me.fmod_kodField
            End Get
            Set
                Me.fmod_kodField = value
            End Set
        End Property
        
        Public Property brutto() As String
            Get
                Return Me.bruttoField
            End Get
            Set
                Me.bruttoField = value
            End Set
        End Property
        
        Public Property dev_kod1() As String
            Get
                Return Me.dev_kod1Field
            End Get
            Set
                Me.dev_kod1Field = value
            End Set
        End Property
        
        Public Property dev_brutto1() As String
            Get
                Return Me.dev_brutto1Field
            End Get
            Set
                Me.dev_brutto1Field = value
            End Set
        End Property
        
        Public Property dev_kod2() As String
            Get
                Return Me.dev_kod2Field
            End Get
            Set
                Me.dev_kod2Field = value
            End Set
        End Property
        
        Public Property dev_brutto2() As String
            Get
                Return Me.dev_brutto2Field
            End Get
            Set
                Me.dev_brutto2Field = value
            End Set
        End Property
        
        Public Property kamat() As String
            Get
                Return Me.kamatField
            End Get
            Set
                Me.kamatField = value
            End Set
        End Property
        
        Public Property pozicio() As String
            Get
                Return Me.pozicioField
            End Get
            Set
                Me.pozicioField = value
            End Set
        End Property
        
        Public Property egyeb1() As String
            Get
                Return Me.egyeb1Field
            End Get
            Set
                Me.egyeb1Field = value
            End Set
        End Property
        
        Public Property egyeb2() As String
            Get
                Return Me.egyeb2Field
            End Get
            Set
                Me.egyeb2Field = value
            End Set
        End Property
        
        Public Property egyeb3() As String
            Get
                Return Me.egyeb3Field
            End Get
            Set
                Me.egyeb3Field = value
            End Set
        End Property
        
        ''' <summary>
        ''' szamla_tip, stip, itip, biztip and ltip are all Strings, so whatever values they hold
        ''' are compared as text. Under the default Option Compare Binary, a test such as = "1" is
        ''' case-sensitive and whitespace-sensitive, so " 1" or "1 " would not match.
        ''' </summary>
        Public Property szamla_tip() As String
            Get
                Return Me.szamla_tipField
            End Get
            Set
                Me.szamla_tipField = value
            End Set
        End Property
        
        Public Property artip_kod() As String
            Get
                Return Me.artip_kodField
            End Get
            Set
                Me.artip_kodField = value
            End Set
        End Property
        
        Public Property stip() As String
            Get
                Return Me.stipField
            End Get
            Set
                Me.stipField = value
            End Set
        End Property
        
        Public Property itip() As String
            Get
                Return Me.itipField
            End Get
            Set
                Me.itipField = value
            End Set
        End Property
        
        Public Property masolat() As String
            Get
                Return Me.masolatField
            End Get
            Set
                Me.masolatField = value
            End Set
        End Property
        
        Public Property sz_nyelv() As String
            Get
                Return Me.sz_nyelvField
            End Get
            Set
                Me.sz_nyelvField = value
            End Set
        End Property
        
        Public Property sz_devszorzo() As String
            Get
                Return Me.sz_devszorzoField
            End Get
            Set
                Me.sz_devszorzoField = value
            End Set
        End Property
        
        Public Property g_vissza() As String
            Get
                Return Me.g_visszaField
            End Get
            Set
                Me.g_visszaField = value
            End Set
        End Property
        
        Public Property szlevelszam() As String
            Get
                Return Me.szlevelszamField
            End Get
            Set
                Me.szlevelszamField = value
            End Set
        End Property
        
        Public Property arf() As String
            Get
                Return Me.arfField
            End Get
            Set
                Me.arfField = value
            End Set
        End Property
        
        Public Property esed() As String
            Get
                ' esed, like the other members of this class, is returned exactly as received; no
                ' format is imposed here, so any conversion to another type is done and validated
                ' by the caller.
                Return Me.esedField
            End Get
            Set
                Me.esedField = value
            End Set
        End Property
        
        Public Property biztip() As String
            Get
                Return Me.biztipField
            End Get
            Set
                Me.biztipField = value
            End Set
        End Property
        
        Public Property erv() As String
            Get
                Return Me.ervField
            End Get
            Set
                Me.ervField = value
            End Set
        End Property
        
        Public Property igaz() As String
            Get
                Return Me.igazField
            End Get
            Set
                Me.igazField = value
            End Set
        End Property
        
        Public Property l3s_stat() As String
            Get
                Return Me.l3s_statField
            End Get
            Set
                Me.l3s_statField = value
            End Set
        End Property
        
        Public Property bef_zon() As String
            Get
                Return Me.bef_zonField
            End Get
            Set
                Me.bef_zonField = value
            End Set
        End Property
        
        Public Property pbizkapcs() As String
            Get
                Return Me.pbizkapcsField
            End Get
            Set
                Me.pbizkapcsField = value
            End Set
        End Property
        
        Public Property csomag() As String
            Get
                Return Me.csomagField
            End Get
            Set
                Me.csomagField = value
            End Set
        End Property
        
        Public Property afa_devszorzo() As String
            Get
                Return Me.afa_devszorzoField
            End Get
            Set
                Me.afa_devszorzoField = value
            End Set
        End Property
        
        Public Property barfdattip() As String
            Get
                Return Me.barfdattipField
            End Get
            Set
                Me.barfdattipField = value
            End Set
        End Property
        
        Public Property barfdat() As String
            Get
                ' barfdattip and barfdat are separate elements with no rule here tying one to the
                ' other, so either may be present without the other.
                Return Me.barfdatField
            End Get
            Set
                Me.barfdatField = value
            End Set
        End Property
        
        Public Property vonalkod() As String
            Get
                Return Me.vonalkodField
            End Get
            Set
                Me.vonalkodField = value
            End Set
        End Property
        
        Public Property storno_id() As String
            Get
                Return Me.storno_idField
            End Get
            Set
                Me.storno_idField = value
            End Set
        End Property
        
        Public Property ltip() As String
            Get
                Return Me.ltipField
            End Get
            Set
                Me.ltipField = value
            End Set
        End Property
        
        Public Property kata() As String
            Get
                Return Me.kataField
            End Get
            Set
                Me.kataField = value
            End Set
        End Property
        
        Public Property ktrk_kod() As String
            Get
                Return Me.ktrk_kodField
            End Get
            Set
                Me.ktrk_kodField = value
            End Set
        End Property
        
        Public Property gyujtoszamla() As String
            Get
                Return Me.gyujtoszamlaField
            End Get
            Set
                Me.gyujtoszamlaField = value
            End Set
        End Property
        
        Public Property eredeti_bizszam() As String
            Get
                Return Me.eredeti_bizszamField
            End Get
            Set
                Me.eredeti_bizszamField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Szamla")>  _
    Partial Public Class TBizonylatIDRemotable
        
        ''' <summary>
        ''' This record has nine String members, several of which share a name with a
        ''' TBizonylatFejRemotable member but differ in case. The two classes therefore expect
        ''' different element names, and values cannot be matched across them by name; code copying
        ''' between them works member by member.
        ''' </summary>
        Private idField As String
        
        Private fkisz_idField As String
        
        Private iktip_KodField As String
        
        Private ikt_T_KodField As String
        
        Private ervField As String
        
        Private iktatoszamField As String
        
        Private hivszamField As String
        
        Private bizszamField As String
        
        Private igazField As String
        
        Public Property ID() As String
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Fkisz_id differs from TBizonylatFejRemotable's fkisz_id only in the case of its first
        ''' letter, yet because element names are case-sensitive the two classes read different
        ''' elements.
        ''' </summary>
        Public Property Fkisz_id() As String
            Get
                Return Me.fkisz_idField
            End Get
            Set
                Me.fkisz_idField = value
            End Set
        End Property
        
        Public Property Iktip_Kod() As String
            Get
                Return Me.iktip_KodField
            End Get
            Set
                Me.iktip_KodField = value
            End Set
        End Property
        
        Public Property Ikt_T_Kod() As String
            Get
                Return Me.ikt_T_KodField
            End Get
            Set
                Me.ikt_T_KodField = value
            End Set
        End Property
        
        Public Property Erv() As String
            Get
                Return Me.ervField
            End Get
            Set
                Me.ervField = value
            End Set
        End Property
        
        ''' <summary>
        ''' TBizonylatFejRemotable has no Iktatoszam, so a header record copied into this class
        ''' leaves Iktatoszam at Nothing unless it is set separately.
        ''' </summary>
        Public Property Iktatoszam() As String
            Get
                Return Me.iktatoszamField
            End Get
            Set
                Me.iktatoszamField = value
            End Set
        End Property
        
        Public Property Hivszam() As String
            Get
                Return Me.hivszamField
            End Get
            Set
                Me.hivszamField = value
            End Set
        End Property
        
        Public Property Bizszam() As String
            Get
                Return Me.bizszamField
            End Get
            Set
                Me.bizszamField = value
            End Set
        End Property
        
        Public Property Igaz() As String
            Get
                Return Me.igazField
            End Get
            Set
                Me.igazField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Szamla")>  _
    Partial Public Class TBizonylatCsatolmanyRemotable
        
        ''' <summary>
        ''' This record is carried as Data by TGetBizonylatCsatolmanyResponse. It repeats several
        ''' members of the header record (Hivszam, Bizszam, Ugyf_ID, Brutto, Kelt, Esed, Beerk,
        ''' Telj, Vonalkod) under its own casing. Alongside them are members found in no other class
        ''' here, such as Fajl, PU_Biz_ID, Tipus, Allapot, Megj and six Minosit slots.
        ''' </summary>
        Private idField As String
        
        ''' <summary>
        ''' Fajl is a single String, so whatever it holds is carried whole in the message and held
        ''' in memory with the record; nothing in this class streams or splits it.
        ''' </summary>
        Private fajlField As String
        
        Private pU_Biz_IDField As String
        
        Private tipusField As String
        
        Private teljField As String
        
        Private hivszamField As String
        
        Private bizszamField As String
        
        Private ugyf_IDField As String
        
        Private bruttoField As String
        
        Private dev_Kod1Field As String
        
        Private vonalkodField As String
        
        Private esedField As String
        
        Private keltField As String
        
        Private allapotField As String
        
        Private megjField As String
        
        Private minosit1Field As String
        
        Private minosit2Field As String
        
        Private minosit3Field As String
        
        Private minosit4Field As String
        
        Private minosit5Field As String
        
        Private minosit6Field As String
        
        Private beerkField As String
        
        Public Property ID() As String
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
        
        Public Property Fajl() As String
            Get
                Return Me.fajlField
            End Get
            Set
                Me.fajlField = value
            End Set
        End Property
        
        Public Property PU_Biz_ID() As String
            Get
                Return Me.pU_Biz_IDField
            End Get
            Set
                Me.pU_Biz_IDField = value
            End Set
        End Property
        
        Public Property Tipus() As String
            Get
                Return Me.tipusField
            End Get
            Set
                Me.tipusField = value
            End Set
        End Property
        
        Public Property Telj() As String
            Get
                Return Me.teljField
            End Get
            Set
                Me.teljField = value
            End Set
        End Property
        
        Public Property Hivszam() As String
            Get
                Return Me.hivszamField
            End Get
            Set
                Me.hivszamField = value
            End Set
        End Property
        
        Public Property Bizszam() As String
            Get
                Return Me.bizszamField
            End Get
            Set
                Me.bizszamField = value
            End Set
        End Property
        
        Public Property Ugyf_ID() As String
            Get
                Return Me.ugyf_IDField
            End Get
            Set
                Me.ugyf_IDField = value
            End Set
        End Property
        
        Public Property Brutto() As String
            Get
                Return Me.bruttoField
            End Get
            Set
                Me.bruttoField = value
            End Set
        End Property
        
        Public Property Dev_Kod1() As String
            Get
                Return Me.dev_Kod1Field
            End Get
            Set
                Me.dev_Kod1Field = value
            End Set
        End Property
        
        Public Property Vonalkod() As String
            Get
                Return Me.vonalkodField
            End Get
            Set
                Me.vonalkodField = value
            End Set
        End Property
        
        Public Property Esed() As String
            Get
                Return Me.esedField
            End Get
            Set
                Me.esedField = value
            End Set
        End Property
        
        Public Property Kelt() As String
            Get
                Return Me.keltField
            End Get
            Set
                Me.keltField = value
            End Set
        End Property
        
        Public Property Allapot() As String
            Get
                Return Me.allapotField
            End Get
            Set
                Me.allapotField = value
            End Set
        End Property
        
        Public Property Megj() As String
            Get
                Return Me.megjField
            End Get
            Set
                Me.megjField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Minosit1 through Minosit6 are six separately named elements with no collection form.
        ''' Code that needs to loop over them must list the six properties itself, and adding a
        ''' seventh means a new field and property here.
        ''' </summary>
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
        
        Public Property Minosit3() As String
            Get
                Return Me.minosit3Field
            End Get
            Set
                Me.minosit3Field = value
            End Set
        End Property
        
        Public Property Minosit4() As String
            Get
                Return Me.minosit4Field
            End Get
            Set
                Me.minosit4Field = value
            End Set
        End Property
        
        Public Property Minosit5() As String
            Get
                Return Me.minosit5Field
            End Get
            Set
                Me.minosit5Field = value
            End Set
        End Property
        
        Public Property Minosit6() As String
            Get
                Return Me.minosit6Field
            End Get
            Set
                Me.minosit6Field = value
            End Set
        End Property
        
        Public Property Beerk() As String
            Get
                Return Me.beerkField
            End Get
            Set
                Me.beerkField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TPDFVevoBizonylatRemotable)),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:L3sInterfaceSOAPServer_Common")>  _
    Partial Public Class TIDRemotable
        
        ''' <summary>
        ''' This base record carries a single ID and is declared in the
        ''' urn:L3sInterfaceSOAPServer_Common namespace, while its subclass
        ''' TPDFVevoBizonylatRemotable sits in urn:Remotable_Szamla. The SoapIncludeAttribute on
        ''' this class lets the serializer accept that subclass wherever TIDRemotable is declared;
        ''' without it, an element typed as the subclass would not be recognized.
        ''' </summary>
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
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Szamla")>  _
    Partial Public Class TPDFVevoBizonylatRemotable
        Inherits TIDRemotable
        
        ''' <summary>
        ''' This class adds one member to the inherited ID, so an instance carries both ID and
        ''' PDF_Base64. The value is kept as the String received, and any conversion into bytes is
        ''' left to the caller. Because the whole value is one string, its full size sits in memory
        ''' with the record.
        ''' </summary>
        Private pDF_Base64Field As String
        
        Public Property PDF_Base64() As String
            Get
                Return Me.pDF_Base64Field
            End Get
            Set
                Me.pDF_Base64Field = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetVevoiBizonylatFejResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetBankBizonylatFejResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TPDFVevoBizonylatResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetSzallitoiBizonylatFejResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TIDkResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetBizonylatCsatolmanyokResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TInsertBizonylatResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TBizonylatSztornoResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetVevoiBizonylatFejekResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetSzallitoiBizonylatFejekResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetBankBizonylatFejekResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetPenztarBizonylatFejekResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetNyitottListaResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetKifutottListaResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetEgyediGaltenoBizonylatokResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TMultiResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TTransIDResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetBizonylatCsatolmanyResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetPenztarBizonylatFejResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetEgyediGaltenoBizonylatResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TSingleResponse)),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:L3sInterfaceSOAPServer_Common")>  _
    Partial Public Class TBaseResponse
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:L3sInterfaceSOAPServer_Common"),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetSzallitoiBizonylatFejResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetEgyediGaltenoBizonylatResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TTransIDResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetBizonylatCsatolmanyResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetVevoiBizonylatFejResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetBankBizonylatFejResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetPenztarBizonylatFejResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TPDFVevoBizonylatResponse))>  _
    Partial Public Class TSingleResponse
        Inherits TBaseResponse
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Szamla")>  _
    Partial Public Class TGetEgyediGaltenoBizonylatResponse
        Inherits TSingleResponse
        
        ''' <summary>
        ''' Each response class declares its own Msg and Data, because TBaseResponse,
        ''' TSingleResponse and TMultiResponse have no members. Code that holds a response through
        ''' one of those base types must cast it to the concrete class, for example with TryCast,
        ''' before reading either value. Nothing here ties a value of Msg to whether Data is filled,
        ''' so callers check both.
        ''' </summary>
        Private msgField As String
        
        Private dataField As TEgyediGaltenoBizonylatRemotable
        
        Public Property Msg() As String
            Get
                Return Me.msgField
            End Get
            Set
                Me.msgField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Data is typed as the single record class, not an array. The plural request goes through
        ''' TGetEgyediGaltenoBizonylatokResponse instead.
        ''' </summary>
        Public Property Data() As TEgyediGaltenoBizonylatRemotable
            Get
                ' This getter returns Nothing when the message had no data element, so test for
                ' Nothing before reading members of the record.
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Szamla")>  _
    Partial Public Class TPDFVevoBizonylatResponse
        Inherits TSingleResponse
        
        ''' <summary>
        ''' The Data record here is a TPDFVevoBizonylatRemotable, and because that type derives from
        ''' TIDRemotable, the returned record exposes both ID and PDF_Base64.
        ''' </summary>
        Private msgField As String
        
        Private dataField As TPDFVevoBizonylatRemotable
        
        Public Property Msg() As String
            Get
                Return Me.msgField
            End Get
            Set
                Me.msgField = value
            End Set
        End Property
        
        Public Property Data() As TPDFVevoBizonylatRemotable
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Szamla")>  _
    Partial Public Class TGetPenztarBizonylatFejResponse
        Inherits TSingleResponse
        
        ''' <summary>
        ''' This class, TGetBankBizonylatFejResponse, TGetSzallitoiBizonylatFejResponse and
        ''' TGetVevoiBizonylatFejResponse have identical members, a Msg and one
        ''' TBizonylatFejRemotable, and differ only in type name. The serializer tells them apart by
        ''' the type named in the message. No shared base beyond TSingleResponse exposes Data, so
        ''' code that handles all four alike still has to test for or cast to each class separately.
        ''' </summary>
        Private msgField As String
        
        Private dataField As TBizonylatFejRemotable
        
        Public Property Msg() As String
            Get
                Return Me.msgField
            End Get
            Set
                Me.msgField = value
            End Set
        End Property
        
        Public Property Data() As TBizonylatFejRemotable
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Szamla")>  _
    Partial Public Class TGetBankBizonylatFejResponse
        Inherits TSingleResponse
        
        Private msgField As String
        
        Private dataField As TBizonylatFejRemotable
        
        Public Property Msg() As String
            Get
                Return Me.msgField
            End Get
            Set
                Me.msgField = value
            End Set
        End Property
        
        Public Property Data() As TBizonylatFejRemotable
            Get
                Return Me.dataField
            End Get
            Set
                ' The setter stores the reference it is given. Assigning the same
                ' TBizonylatFejRemotable to two responses shares one instance, so a change made
                ' through one response is seen through the other.
                Me.dataField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Szamla")>  _
    Partial Public Class TGetSzallitoiBizonylatFejResponse
        Inherits TSingleResponse
        
        ''' <summary>
        ''' Each single response class here appears in the SoapInclude lists of both TSingleResponse
        ''' and TBaseResponse. A new response class added under TSingleResponse needs an entry in
        ''' both lists to be recognized where either base type is declared.
        ''' </summary>
        Private msgField As String
        
        Private dataField As TBizonylatFejRemotable
        
        Public Property Msg() As String
            Get
                Return Me.msgField
            End Get
            Set
                Me.msgField = value
            End Set
        End Property
        
        Public Property Data() As TBizonylatFejRemotable
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Szamla")>  _
    Partial Public Class TGetVevoiBizonylatFejResponse
        Inherits TSingleResponse
        
        Private msgField As String
        
        Private dataField As TBizonylatFejRemotable
        
        Public Property Msg() As String
            Get
                Return Me.msgField
            End Get
            Set
                Me.msgField = value
            End Set
        End Property
        
        Public Property Data() As TBizonylatFejRemotable
            Get
                ' This getter hands back the stored record itself, so members set on it after
                ' reading change the record held by this response.
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Szamla")>  _
    Partial Public Class TGetBizonylatCsatolmanyResponse
        Inherits TSingleResponse
        
        ''' <summary>
        ''' Data holds exactly one TBizonylatCsatolmanyRemotable, so a message carrying several such
        ''' records in this element cannot be read through this class.
        ''' </summary>
        Private msgField As String
        
        Private dataField As TBizonylatCsatolmanyRemotable
        
        Public Property Msg() As String
            Get
                Return Me.msgField
            End Get
            Set
                Me.msgField = value
            End Set
        End Property
        
        Public Property Data() As TBizonylatCsatolmanyRemotable
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:L3sInterfaceSOAPServer_Common")>  _
    Partial Public Class TTransIDResponse
        Inherits TSingleResponse
        
        ''' <summary>
        ''' Unlike the other single responses here, this class is declared in
        ''' urn:L3sInterfaceSOAPServer_Common, the namespace of its base classes. The type name and
        ''' namespace together identify it in the message, so moving it to the other namespace would
        ''' stop it from being matched.
        ''' </summary>
        Private msgField As String
        
        Private dataField As TTransIDRemotable
        
        Public Property Msg() As String
            Get
                Return Me.msgField
            End Get
            Set
                Me.msgField = value
            End Set
        End Property
        
        Public Property Data() As TTransIDRemotable
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:L3sInterfaceSOAPServer_Common"),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetKifutottListaResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetPenztarBizonylatFejekResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetBizonylatCsatolmanyokResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TInsertBizonylatResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TBizonylatSztornoResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetVevoiBizonylatFejekResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetSzallitoiBizonylatFejekResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetBankBizonylatFejekResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetNyitottListaResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetEgyediGaltenoBizonylatokResponse))>  _
    Partial Public Class TMultiResponse
        Inherits TBaseResponse
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Szamla")>  _
    Partial Public Class TGetEgyediGaltenoBizonylatokResponse
        Inherits TMultiResponse
        
        ''' <summary>
        ''' This is the array counterpart of TGetEgyediGaltenoBizonylatResponse and is listed in the
        ''' SoapInclude lists of both TMultiResponse and TBaseResponse. Callers should handle both a
        ''' Data of Nothing and a zero-length array, since For Each over Nothing throws a
        ''' NullReferenceException.
        ''' </summary>
        Private msgField As String
        
        Private dataField() As TEgyediGaltenoBizonylatRemotable
        
        Public Property Msg() As String
            Get
                Return Me.msgField
            End Get
            Set
                Me.msgField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The property returns the stored array itself, not a copy, so writing an element through
        ''' the returned array changes the array held by the response.
        ''' </summary>
        Public Property Data() As TEgyediGaltenoBizonylatRemotable()
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Szamla")>  _
    Partial Public Class TGetKifutottListaResponse
        Inherits TMultiResponse
        
        ''' <summary>
        ''' Data is an array of the same TBizonylatFejRemotable header records that the four single
        ''' header responses carry one at a time, so code written for one header record applies to
        ''' each element. For example, a Data of length 3 gives elements 0 to 2.
        ''' </summary>
        Private msgField As String
        
        Private dataField() As TBizonylatFejRemotable
        
        Public Property Msg() As String
            Get
                Return Me.msgField
            End Get
            Set
                Me.msgField = value
            End Set
        End Property
        
        Public Property Data() As TBizonylatFejRemotable()
            Get
                Return Me.dataField
            End Get
            Set
                ' Assigning Nothing clears the whole list. The class keeps no count apart from the
                ' array, so Data.Length is the only count available, and it cannot be read once
                ' Data is Nothing.
                Me.dataField = value
            End Set
        End Property
    End Class
End Namespace
