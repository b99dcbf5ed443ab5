Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Kozos_WebService
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:L3sInterfaceSOAPServer_Common"),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetNyelvekResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetMertekegysegekResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetFizetesiModokResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetAfaKulcsokResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetDevizakResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetIdoszakokResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetSzamlakResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetMinositesekResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetIktatokonyvekResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetTermekjegyzekekResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetTermekjegyzekAfakResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetIktatokonyvtipusokResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetKontirozastipusokResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetAfabevallastipusokResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetAfatipusokResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetKontirozasbekinalasokResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetSzervezetiEgysegekResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetTarolohelyekResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetKod15okResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetArfolyamokResponse)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(TGetPenzugyiMozgasnemekResponse))>  _
    Public Class TMultiResponse
        Inherits TBaseResponse
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:L3sInterfaceSOAPServer_Common")>  _
    Public Class TIDkResponse
        Inherits TBaseResponse
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:L3sInterfaceSOAPServer_Common")>  _
    Public Class TTransIDResponse
        Inherits TSingleResponse
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Kozos")>  _
    Public Class TGetNyelvResponse
        Inherits TSingleResponse
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Kozos")>  _
    Public Class TGetMertekegysegResponse
        Inherits TSingleResponse
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Kozos")>  _
    Public Class TGetFizetesiModResponse
        Inherits TSingleResponse
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Kozos")>  _
    Public Class TGetAfaKulcsResponse
        Inherits TSingleResponse
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Kozos")>  _
    Public Class TGetDevizaResponse
        Inherits TSingleResponse
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Kozos")>  _
    Public Class TGetNyelvekResponse
        Inherits TMultiResponse
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Kozos")>  _
    Public Class TGetMertekegysegekResponse
        Inherits TMultiResponse
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Kozos")>  _
    Public Class TGetFizetesiModokResponse
        Inherits TMultiResponse
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Kozos")>  _
    Public Class TGetAfaKulcsokResponse
        Inherits TMultiResponse
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Kozos")>  _
    Public Class TGetDevizakResponse
        Inherits TMultiResponse
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Kozos")>  _
    Public Class TGetIdoszakokResponse
        Inherits TMultiResponse
        
        ''' <summary>
        ''' Backing store for Data. An array field starts as Nothing, so until something assigns it,
        ''' Data reads Nothing rather than an empty array. Code that looks up a period in it must
        ''' test for both Nothing and Length = 0 before indexing. Among the response classes
        ''' declared here, this is the only one that adds a member of its own. Every other one
        ''' carries nothing beyond its base type.
        ''' </summary>
        Private dataField As TIdoszakRemotable()
        
        '''<remarks/>
        Public Property Data() As TIdoszakRemotable()
            Get
                ' Returns the stored array itself, not a copy. Writing an element through the
                ' returned array changes what every other holder of this response object sees.
                Return Me.dataField
            End Get
            Set
                ' Keeps the assigned array by reference. If the assigning code later changes
                ' elements of that array, Data reflects the change. Assigning Nothing is accepted,
                ' and the next Get then returns Nothing.
                Me.dataField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Kozos")>  _
    Public Class TGetSzamlakResponse
        Inherits TMultiResponse
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Kozos")>  _
    Public Class TGetMinositesekResponse
        Inherits TMultiResponse
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Kozos")>  _
    Public Class TGetIktatokonyvekResponse
        Inherits TMultiResponse
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Kozos")>  _
    Public Class TGetTermekjegyzekekResponse
        Inherits TMultiResponse
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Kozos")>  _
    Public Class TGetTermekjegyzekAfakResponse
        Inherits TMultiResponse
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Kozos")>  _
    Public Class TGetIktatokonyvtipusokResponse
        Inherits TMultiResponse
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Kozos")>  _
    Public Class TGetKontirozastipusokResponse
        Inherits TMultiResponse
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Kozos")>  _
    Public Class TGetAfabevallastipusokResponse
        Inherits TMultiResponse
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Kozos")>  _
    Public Class TGetAfatipusokResponse
        Inherits TMultiResponse
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Kozos")>  _
    Public Class TGetKontirozasbekinalasokResponse
        Inherits TMultiResponse
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Kozos")>  _
    Public Class TGetSzervezetiEgysegekResponse
        Inherits TMultiResponse
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Kozos")>  _
    Public Class TGetTarolohelyekResponse
        Inherits TMultiResponse
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Kozos")>  _
    Public Class TGetKod15okResponse
        Inherits TMultiResponse
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Kozos")>  _
    Public Class TGetArfolyamokResponse
        Inherits TMultiResponse
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2114.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Remotable_Kozos")>  _
    Public Class TGetPenzugyiMozgasnemekResponse
        Inherits TMultiResponse
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub GetKontirozastipusCompletedEventHandler(ByVal sender As Object, ByVal e As GetKontirozastipusCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetKontirozastipusCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw result slots from the completed GetKontirozastipus call. Result reads only index 0;
        ''' any further elements are kept but never looked at by this class.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Declared Friend, so only code inside this assembly can build one. Outside code receives
        ''' instances as the e argument of GetKontirozastipusCompletedEventHandler, the delegate
        ''' declared just above.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Hands the failure, the cancel flag and the caller's state object to
            ' AsyncCompletedEventArgs, which exposes them as Error, Cancelled and UserState.
            ' Result relies on the first two being set here, because its guard reads them.
            MyBase.New(exception, cancelled, userState)
            ' Stores the array by reference, without copying it, so the code that built it still
            ' shares the same slots.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TGetKontirozastipusResponse
            Get
                ' Throws before the cast when the call did not finish normally. A non-Nothing
                ' Error surfaces as TargetInvocationException with the original exception as
                ' InnerException, and Cancelled = True surfaces as InvalidOperationException.
                ' Handlers should check e.Error and e.Cancelled first, or wrap the Result read in
                ' Try.
                Me.RaiseExceptionIfNecessary
                ' Casts slot 0 to TGetKontirozastipusResponse. A Nothing element comes back as
                ' Nothing, and an object of an unrelated class throws InvalidCastException. A
                ' Nothing results array fails with NullReferenceException and an empty one with
                ' IndexOutOfRangeException.
                Return CType(Me.results(0),TGetKontirozastipusResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub GetKontirozastipusokCompletedEventHandler(ByVal sender As Object, ByVal e As GetKontirozastipusokCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetKontirozastipusokCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds what the completed GetKontirozastipusok call produced. Slot 0 must contain a
        ''' TGetKontirozastipusokResponse, or Nothing, for Result to succeed.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Built only within this assembly and delivered as e to
        ''' GetKontirozastipusokCompletedEventHandler subscribers. The three trailing arguments
        ''' decide whether Result later throws.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TGetKontirozastipusokResponse
            Get
                ' Reading Result on a failed or cancelled call throws here, so the list-typed
                ' result is only returned for a call that completed without error.
                Me.RaiseExceptionIfNecessary
                ' The result type is one of those listed in the SoapInclude attributes on
                ' TMultiResponse. It can therefore also be handled through a TMultiResponse or
                ' TBaseResponse variable. FetchKontirozastipusokCompletedEventArgs returns this
                ' same type, so one handler routine can serve both events.
                Return CType(Me.results(0),TGetKontirozastipusokResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub PrepareKontirozastipusokCompletedEventHandler(ByVal sender As Object, ByVal e As PrepareKontirozastipusokCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PrepareKontirozastipusokCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Results of PrepareKontirozastipusok. Unlike the Get and Fetch variants for the same
        ''' data, slot 0 here holds a TTransIDResponse.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor: subscribers to PrepareKontirozastipusokCompletedEventHandler never
        ''' create this object themselves. They only read it.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TTransIDResponse
            Get
                ' Guards the cast, so a TTransIDResponse is returned only for a call that neither
                ' failed nor was cancelled. In those cases TargetInvocationException or
                ' InvalidOperationException is thrown instead.
                Me.RaiseExceptionIfNecessary
                ' TTransIDResponse derives from TSingleResponse, not TMultiResponse. Code written
                ' for the list results of GetKontirozastipusok cannot take this value. Every
                ' Prepare...CompletedEventArgs class in this namespace returns this same type.
                Return CType(Me.results(0),TTransIDResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub FetchKontirozastipusokCompletedEventHandler(ByVal sender As Object, ByVal e As FetchKontirozastipusokCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class FetchKontirozastipusokCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 0 of this array carries the FetchKontirozastipusok outcome. The element type is
        ''' Object, so nothing is checked until Result casts it.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Only this assembly constructs it. The exception and cancelled arguments are what Result
        ''' later inspects.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Keeps the caller's array instance rather than a copy.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TGetKontirozastipusokResponse
            Get
                ' Stops here with an exception when Error is set or Cancelled is True. Error is
                ' checked first, so a call that both failed and was cancelled reports the failure.
                Me.RaiseExceptionIfNecessary
                ' Same result type as GetKontirozastipusokCompletedEventArgs.Result, a
                ' TGetKontirozastipusokResponse. Handlers written for one can be reused for the
                ' other. A mismatched object in slot 0 throws InvalidCastException.
                Return CType(Me.results(0),TGetKontirozastipusokResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub GetAfabevallastipusCompletedEventHandler(ByVal sender As Object, ByVal e As GetAfabevallastipusCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetAfabevallastipusCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw results of GetAfabevallastipus; only the first element is ever read.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Receives the outcome of the call. exception and cancelled go to the base class, and
        ''' results stays here for Result.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TGetAfabevallastipusResponse
            Get
                ' A handler that reads Result without first checking e.Error gets a
                ' TargetInvocationException here whenever the service call failed. The original
                ' error is in InnerException.
                Me.RaiseExceptionIfNecessary
                ' Converts slot 0 to TGetAfabevallastipusResponse. Because Option Strict is Off,
                ' the late conversion is allowed to compile. It still fails at run time with
                ' InvalidCastException if slot 0 holds some other class.
                Return CType(Me.results(0),TGetAfabevallastipusResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub GetAfabevallastipusokCompletedEventHandler(ByVal sender As Object, ByVal e As GetAfabevallastipusokCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetAfabevallastipusokCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Storage for the GetAfabevallastipusok result, indexed by Result at 0.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend: instances arrive through GetAfabevallastipusokCompletedEventHandler rather than
        ''' being created by consumers.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TGetAfabevallastipusokResponse
            Get
                ' Cancelled calls throw InvalidOperationException at this point, and failed calls
                ' throw TargetInvocationException, before any cast is attempted.
                Me.RaiseExceptionIfNecessary
                ' Returns a TGetAfabevallastipusokResponse, a TMultiResponse subtype.
                ' FetchAfabevallastipusokCompletedEventArgs yields the same type.
                Return CType(Me.results(0),TGetAfabevallastipusokResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub PrepareAfabevallastipusokCompletedEventHandler(ByVal sender As Object, ByVal e As PrepareAfabevallastipusokCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PrepareAfabevallastipusokCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Result slots for PrepareAfabevallastipusok.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Base-class arguments feed Error, Cancelled and UserState. UserState lets a handler tell
        ''' apart several outstanding calls that share this event.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TTransIDResponse
            Get
                ' Read Result only after ruling out e.Error and e.Cancelled; otherwise this line
                ' throws.
                Me.RaiseExceptionIfNecessary
                ' Yields a TTransIDResponse, a TSingleResponse subtype, matching the other Prepare
                ' result classes here. An empty results array would throw IndexOutOfRangeException
                ' on the index.
                Return CType(Me.results(0),TTransIDResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub FetchAfabevallastipusokCompletedEventHandler(ByVal sender As Object, ByVal e As FetchAfabevallastipusokCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class FetchAfabevallastipusokCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Keeps the FetchAfabevallastipusok results; element 0 is the one Result returns.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Only constructed inside this assembly. Subscribers obtain it from
        ''' FetchAfabevallastipusokCompletedEventHandler.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TGetAfabevallastipusokResponse
            Get
                ' Turns a recorded failure or cancellation into an exception at the moment Result
                ' is read, not when the object is built.
                Me.RaiseExceptionIfNecessary
                ' Same TGetAfabevallastipusokResponse type as the GetAfabevallastipusok result, so
                ' both events can feed the same list-handling code.
                Return CType(Me.results(0),TGetAfabevallastipusokResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub GetAfatipusCompletedEventHandler(ByVal sender As Object, ByVal e As GetAfatipusCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetAfatipusCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Results of GetAfatipus, read at index 0 only.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor for GetAfatipusCompletedEventHandler arguments. The exception passed
        ''' here, if any, makes every later Result read throw.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TGetAfatipusResponse
            Get
                ' Raises TargetInvocationException wrapping Error, or InvalidOperationException
                ' when Cancelled, so e.Result is not usable inside a handler for a failed call.
                Me.RaiseExceptionIfNecessary
                ' Casts to TGetAfatipusResponse. Nothing in slot 0 is returned as Nothing without
                ' error, so a successful call can still yield no object.
                Return CType(Me.results(0),TGetAfatipusResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub PrepareNyelvekCompletedEventHandler(ByVal sender As Object, ByVal e As PrepareNyelvekCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PrepareNyelvekCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot storage for PrepareNyelvek.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Reached only from this assembly. Handlers of PrepareNyelvekCompletedEventHandler receive
        ''' the finished object.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TTransIDResponse
            Get
                ' A failed or cancelled PrepareNyelvek call throws here instead of returning a
                ' partial result.
                Me.RaiseExceptionIfNecessary
                ' Gives back a TTransIDResponse rather than a language list. The list type,
                ' TGetNyelvekResponse, comes from FetchNyelvek and GetNyelvek instead.
                Return CType(Me.results(0),TTransIDResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub FetchNyelvekCompletedEventHandler(ByVal sender As Object, ByVal e As FetchNyelvekCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class FetchNyelvekCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Results of FetchNyelvek, with the response in element 0.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Constructed internally. userState is passed through untouched to the base class's
        ''' UserState.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TGetNyelvekResponse
            Get
                ' Exceptions are raised lazily on Result access. Code that only inspects Error or
                ' Cancelled never triggers them.
                Me.RaiseExceptionIfNecessary
                ' Returns TGetNyelvekResponse, the same type GetNyelvekCompletedEventArgs.Result
                ' returns. TGetNyelvekResponse derives from TMultiResponse and appears in its
                ' SoapInclude list.
                Return CType(Me.results(0),TGetNyelvekResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub GetMertekegysegCompletedEventHandler(ByVal sender As Object, ByVal e As GetMertekegysegCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetMertekegysegCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw results of GetMertekegyseg.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor; GetMertekegysegCompletedEventHandler is the only public route to an
        ''' instance.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TGetMertekegysegResponse
            Get
                ' Guard: a non-Nothing Error or a True Cancelled makes this Get throw rather than
                ' return.
                Me.RaiseExceptionIfNecessary
                ' TGetMertekegysegResponse is declared in this namespace as a TSingleResponse
                ' subtype. It can be treated as TSingleResponse or TBaseResponse, but not as
                ' TMultiResponse.
                Return CType(Me.results(0),TGetMertekegysegResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub GetMertekegysegekCompletedEventHandler(ByVal sender As Object, ByVal e As GetMertekegysegekCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetMertekegysegekCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the GetMertekegysegek result; Result uses only position 0.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend: built in this assembly and delivered through
        ''' GetMertekegysegekCompletedEventHandler.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TGetMertekegysegekResponse
            Get
                ' Must pass before the cast; on failure it throws TargetInvocationException with
                ' the service error inside.
                Me.RaiseExceptionIfNecessary
                ' TGetMertekegysegekResponse is a TMultiResponse subtype with no members of its
                ' own in this namespace. Anything beyond the base-type members comes from
                ' TMultiResponse or TBaseResponse.
                Return CType(Me.results(0),TGetMertekegysegekResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub PrepareMertekegysegekCompletedEventHandler(ByVal sender As Object, ByVal e As PrepareMertekegysegekCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PrepareMertekegysegekCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Results of PrepareMertekegysegek.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Stores completion state; the cancelled flag set here later turns a Result read into
        ''' InvalidOperationException.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TTransIDResponse
            Get
                ' Ensures a TTransIDResponse is only handed out after a clean completion.
                Me.RaiseExceptionIfNecessary
                ' Result is TTransIDResponse, as for every Prepare call here, not the
                ' TGetMertekegysegekResponse list type.
                Return CType(Me.results(0),TTransIDResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub FetchMertekegysegekCompletedEventHandler(ByVal sender As Object, ByVal e As FetchMertekegysegekCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class FetchMertekegysegekCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Response storage for FetchMertekegysegek.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Built inside this assembly for FetchMertekegysegekCompletedEventHandler subscribers.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TGetMertekegysegekResponse
            Get
                ' Throws for failed or cancelled calls; handlers that want to log instead of throw
                ' should read e.Error first.
                Me.RaiseExceptionIfNecessary
                ' Same TGetMertekegysegekResponse type as GetMertekegysegek, so both paths yield
                ' one TMultiResponse subtype.
                Return CType(Me.results(0),TGetMertekegysegekResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub InsertMertekegysegCompletedEventHandler(ByVal sender As Object, ByVal e As InsertMertekegysegCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class InsertMertekegysegCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Results of InsertMertekegyseg.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor used for InsertMertekegysegCompletedEventHandler arguments.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TIDkResponse
            Get
                ' Reading Result for an insert that failed throws TargetInvocationException here.
                ' The service's exception is reachable through InnerException or directly through
                ' e.Error.
                Me.RaiseExceptionIfNecessary
                ' Insert and Update result classes in this namespace return TIDkResponse. That
                ' type derives directly from TBaseResponse, so it is neither a TSingleResponse nor
                ' a TMultiResponse and cannot share handlers typed for those.
                Return CType(Me.results(0),TIDkResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub UpdateMertekegysegCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateMertekegysegCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub GetFizetesiModCompletedEventHandler(ByVal sender As Object, ByVal e As GetFizetesiModCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub GetFizetesiModokCompletedEventHandler(ByVal sender As Object, ByVal e As GetFizetesiModokCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub PrepareFizetesiModokCompletedEventHandler(ByVal sender As Object, ByVal e As PrepareFizetesiModokCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub FetchFizetesiModokCompletedEventHandler(ByVal sender As Object, ByVal e As FetchFizetesiModokCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub InsertFizetesiModCompletedEventHandler(ByVal sender As Object, ByVal e As InsertFizetesiModCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub UpdateFizetesiModCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateFizetesiModCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub GetAfakulcsCompletedEventHandler(ByVal sender As Object, ByVal e As GetAfakulcsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub GetAfakulcsokCompletedEventHandler(ByVal sender As Object, ByVal e As GetAfakulcsokCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub PrepareAfakulcsokCompletedEventHandler(ByVal sender As Object, ByVal e As PrepareAfakulcsokCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub FetchAfakulcsokCompletedEventHandler(ByVal sender As Object, ByVal e As FetchAfakulcsokCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub GetDevizaCompletedEventHandler(ByVal sender As Object, ByVal e As GetDevizaCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub GetSzervezetiEgysegCompletedEventHandler(ByVal sender As Object, ByVal e As GetSzervezetiEgysegCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetSzervezetiEgysegCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Results of GetSzervezetiEgyseg, read at index 0.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend: only this assembly creates these; subscribers of
        ''' GetSzervezetiEgysegCompletedEventHandler receive them.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TGetSzervezetiEgysegResponse
            Get
                ' Failure and cancellation are reported by throwing at this point, Error taking
                ' precedence over Cancelled.
                Me.RaiseExceptionIfNecessary
                ' Casts to TGetSzervezetiEgysegResponse. A Nothing or empty results array fails on
                ' the index before the cast is reached.
                Return CType(Me.results(0),TGetSzervezetiEgysegResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub GetSzervezetiEgysegekCompletedEventHandler(ByVal sender As Object, ByVal e As GetSzervezetiEgysegekCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetSzervezetiEgysegekCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' GetSzervezetiEgysegek results.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Passes completion status to the base class and keeps the results array for Result.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TGetSzervezetiEgysegekResponse
            Get
                ' Throws instead of returning when the GetSzervezetiEgysegek call failed or was
                ' cancelled.
                Me.RaiseExceptionIfNecessary
                ' TGetSzervezetiEgysegekResponse is listed on TMultiResponse.
                ' FetchSzervezetiEgysegekCompletedEventArgs returns the same type.
                Return CType(Me.results(0),TGetSzervezetiEgysegekResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub PrepareSzervezetiEgysegekCompletedEventHandler(ByVal sender As Object, ByVal e As PrepareSzervezetiEgysegekCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PrepareSzervezetiEgysegekCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Results of PrepareSzervezetiEgysegek.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor for PrepareSzervezetiEgysegekCompletedEventHandler.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TTransIDResponse
            Get
                ' Same guard as the other Result getters: a failed or cancelled call throws here
                ' rather than reaching the cast.
                Me.RaiseExceptionIfNecessary
                ' Returns TTransIDResponse, not the organisational-unit list type that Get and
                ' Fetch return.
                Return CType(Me.results(0),TTransIDResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub FetchSzervezetiEgysegekCompletedEventHandler(ByVal sender As Object, ByVal e As FetchSzervezetiEgysegekCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class FetchSzervezetiEgysegekCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' FetchSzervezetiEgysegek results; element 0 holds the response.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Created only inside this assembly; the trailing arguments fix Error, Cancelled and
        ''' UserState for the object's lifetime.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TGetSzervezetiEgysegekResponse
            Get
                ' Throws on a recorded error or cancellation before touching the array.
                Me.RaiseExceptionIfNecessary
                ' Yields TGetSzervezetiEgysegekResponse, identical to the GetSzervezetiEgysegek
                ' result type.
                Return CType(Me.results(0),TGetSzervezetiEgysegekResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub InsertSzervezetiEgysegCompletedEventHandler(ByVal sender As Object, ByVal e As InsertSzervezetiEgysegCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class InsertSzervezetiEgysegCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Results of InsertSzervezetiEgyseg.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend; delivered through InsertSzervezetiEgysegCompletedEventHandler.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TIDkResponse
            Get
                ' An insert that was cancelled throws InvalidOperationException here. Callers must
                ' not read that as success or as a service error.
                Me.RaiseExceptionIfNecessary
                ' TIDkResponse, shared with UpdateSzervezetiEgysegCompletedEventArgs, so insert
                ' and update completions can go through one routine.
                Return CType(Me.results(0),TIDkResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub UpdateSzervezetiEgysegCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateSzervezetiEgysegCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdateSzervezetiEgysegCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Results of UpdateSzervezetiEgyseg.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Internal constructor; handlers receive the finished object through
        ''' UpdateSzervezetiEgysegCompletedEventHandler.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TIDkResponse
            Get
                ' A failed update surfaces here as TargetInvocationException when Result is read
                ' without checking e.Error.
                Me.RaiseExceptionIfNecessary
                ' Returns the same TIDkResponse type as the matching insert. An unexpected class
                ' in slot 0 throws InvalidCastException.
                Return CType(Me.results(0),TIDkResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub GetTarolohelyCompletedEventHandler(ByVal sender As Object, ByVal e As GetTarolohelyCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetTarolohelyCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' GetTarolohely results.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor for GetTarolohelyCompletedEventHandler arguments.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TGetTarolohelyResponse
            Get
                ' Checks Error, then Cancelled, throwing on the first that applies.
                Me.RaiseExceptionIfNecessary
                ' Converts slot 0 to TGetTarolohelyResponse. Nothing in that slot yields Nothing,
                ' so callers should test the value before use.
                Return CType(Me.results(0),TGetTarolohelyResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub GetTarolohelyekCompletedEventHandler(ByVal sender As Object, ByVal e As GetTarolohelyekCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetTarolohelyekCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' GetTarolohelyek results, slot 0 used.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Built inside this assembly for GetTarolohelyekCompletedEventHandler.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TGetTarolohelyekResponse
            Get
                ' Result cannot be read for a failed or cancelled call; this line throws first.
                Me.RaiseExceptionIfNecessary
                ' TGetTarolohelyekResponse is a TMultiResponse subtype.
                ' FetchTarolohelyekCompletedEventArgs returns the same type.
                Return CType(Me.results(0),TGetTarolohelyekResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub PrepareTarolohelyekCompletedEventHandler(ByVal sender As Object, ByVal e As PrepareTarolohelyekCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PrepareTarolohelyekCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' PrepareTarolohelyek results.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor; the results array is kept as passed.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TTransIDResponse
            Get
                ' Throws for a failed or cancelled call before returning anything.
                Me.RaiseExceptionIfNecessary
                ' A TTransIDResponse, the type every Prepare result class here returns.
                Return CType(Me.results(0),TTransIDResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub PrepareIktatokonyvekCompletedEventHandler(ByVal sender As Object, ByVal e As PrepareIktatokonyvekCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub FetchIktatokonyvekCompletedEventHandler(ByVal sender As Object, ByVal e As FetchIktatokonyvekCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub GetTermekjegyzekCompletedEventHandler(ByVal sender As Object, ByVal e As GetTermekjegyzekCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub GetTermekjegyzekekCompletedEventHandler(ByVal sender As Object, ByVal e As GetTermekjegyzekekCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub PrepareTermekjegyzekekCompletedEventHandler(ByVal sender As Object, ByVal e As PrepareTermekjegyzekekCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub FetchTermekjegyzekekCompletedEventHandler(ByVal sender As Object, ByVal e As FetchTermekjegyzekekCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub InsertTermekjegyzekCompletedEventHandler(ByVal sender As Object, ByVal e As InsertTermekjegyzekCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub UpdateTermekjegyzekCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateTermekjegyzekCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub GetTermekjegyzekAfaCompletedEventHandler(ByVal sender As Object, ByVal e As GetTermekjegyzekAfaCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub FetchTarolohelyekCompletedEventHandler(ByVal sender As Object, ByVal e As FetchTarolohelyekCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class FetchTarolohelyekCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' FetchTarolohelyek results.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Created in this assembly and delivered through FetchTarolohelyekCompletedEventHandler.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TGetTarolohelyekResponse
            Get
                ' Error wins over Cancelled when both are set, because it is checked first.
                Me.RaiseExceptionIfNecessary
                ' Same TGetTarolohelyekResponse as GetTarolohelyek, so list handling can be shared
                ' between the two events.
                Return CType(Me.results(0),TGetTarolohelyekResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub InsertTarolohelyCompletedEventHandler(ByVal sender As Object, ByVal e As InsertTarolohelyCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class InsertTarolohelyCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' InsertTarolohely results.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor for InsertTarolohelyCompletedEventHandler.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TIDkResponse
            Get
                ' Rejects failed or cancelled inserts by throwing on Result access.
                Me.RaiseExceptionIfNecessary
                ' Returns TIDkResponse, a direct TBaseResponse subtype also used by
                ' UpdateTarolohely.
                Return CType(Me.results(0),TIDkResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub UpdateTarolohelyCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateTarolohelyCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdateTarolohelyCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' UpdateTarolohely results.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Internal construction only; exception and cancelled determine whether Result throws.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TIDkResponse
            Get
                ' Throws TargetInvocationException or InvalidOperationException before any cast
                ' for a failed or cancelled update.
                Me.RaiseExceptionIfNecessary
                ' TIDkResponse, like every other Insert and Update result here.
                Return CType(Me.results(0),TIDkResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub GetKod15CompletedEventHandler(ByVal sender As Object, ByVal e As GetKod15CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetKod15CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' GetKod15 results.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor used for GetKod15CompletedEventHandler arguments.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TGetKod15Response
            Get
                ' Reading Result of a failed GetKod15 call throws here; e.Error holds the original
                ' exception without wrapping.
                Me.RaiseExceptionIfNecessary
                ' Casts slot 0 to TGetKod15Response; a different class in that slot throws
                ' InvalidCastException.
                Return CType(Me.results(0),TGetKod15Response)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub GetKod15okCompletedEventHandler(ByVal sender As Object, ByVal e As GetKod15okCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetKod15okCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' GetKod15ok results.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Built only inside this assembly for GetKod15okCompletedEventHandler.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TGetKod15okResponse
            Get
                ' Throws for failure or cancellation; otherwise falls through to the cast.
                Me.RaiseExceptionIfNecessary
                ' TGetKod15okResponse is one of the TMultiResponse subtypes.
                ' FetchKod15okCompletedEventArgs returns the same type.
                Return CType(Me.results(0),TGetKod15okResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub PrepareKod15okCompletedEventHandler(ByVal sender As Object, ByVal e As PrepareKod15okCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PrepareKod15okCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' PrepareKod15ok results.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor; userState is passed on so a handler can match this completion to its
        ''' request.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TTransIDResponse
            Get
                ' No TTransIDResponse is returned for a failed or cancelled call; this line throws
                ' instead.
                Me.RaiseExceptionIfNecessary
                ' TTransIDResponse rather than the TGetKod15okResponse list.
                Return CType(Me.results(0),TTransIDResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub FetchKod15okCompletedEventHandler(ByVal sender As Object, ByVal e As FetchKod15okCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class FetchKod15okCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' FetchKod15ok results.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Internal constructor for FetchKod15okCompletedEventHandler arguments.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TGetKod15okResponse
            Get
                ' Raises the stored error or cancellation as an exception on access.
                Me.RaiseExceptionIfNecessary
                ' Same TGetKod15okResponse type as GetKod15ok.
                Return CType(Me.results(0),TGetKod15okResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub InsertKod15CompletedEventHandler(ByVal sender As Object, ByVal e As InsertKod15CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class InsertKod15CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' InsertKod15 results.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend; subscribers of InsertKod15CompletedEventHandler receive but never build these.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TIDkResponse
            Get
                ' Throws rather than returning for a failed or cancelled insert.
                Me.RaiseExceptionIfNecessary
                ' TIDkResponse, the type shared by Insert and Update results.
                Return CType(Me.results(0),TIDkResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub UpdateKod15CompletedEventHandler(ByVal sender As Object, ByVal e As UpdateKod15CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdateKod15CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' UpdateKod15 results.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Internal constructor; the array reference is kept, not copied.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TIDkResponse
            Get
                ' Throws on a recorded error or cancellation.
                Me.RaiseExceptionIfNecessary
                ' Returns TIDkResponse, the same type as InsertKod15.
                Return CType(Me.results(0),TIDkResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub GetDevizaArfolyamokCompletedEventHandler(ByVal sender As Object, ByVal e As GetDevizaArfolyamokCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetDevizaArfolyamokCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' GetDevizaArfolyamok results.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor for GetDevizaArfolyamokCompletedEventHandler.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TGetArfolyamokResponse
            Get
                ' Result for a failed or cancelled call throws here, before the cast.
                Me.RaiseExceptionIfNecessary
                ' No separate rate type exists for this call: GetDevizaArfolyamok,
                ' FetchDevizaArfolyamok, GetValutaArfolyamok and FetchValutaArfolyamok all return
                ' TGetArfolyamokResponse, a TMultiResponse subtype. One handler body can therefore
                ' process all four.
                Return CType(Me.results(0),TGetArfolyamokResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub FetchSzamlakCompletedEventHandler(ByVal sender As Object, ByVal e As FetchSzamlakCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub GetMinositesCompletedEventHandler(ByVal sender As Object, ByVal e As GetMinositesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub GetMinositesekCompletedEventHandler(ByVal sender As Object, ByVal e As GetMinositesekCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub PrepareMinositesekCompletedEventHandler(ByVal sender As Object, ByVal e As PrepareMinositesekCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub FetchMinositesekCompletedEventHandler(ByVal sender As Object, ByVal e As FetchMinositesekCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub InsertMinositesCompletedEventHandler(ByVal sender As Object, ByVal e As InsertMinositesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub UpdateMinositesCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateMinositesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub GetIktatokonyvCompletedEventHandler(ByVal sender As Object, ByVal e As GetIktatokonyvCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub GetIktatokonyvekCompletedEventHandler(ByVal sender As Object, ByVal e As GetIktatokonyvekCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub GetDevizakCompletedEventHandler(ByVal sender As Object, ByVal e As GetDevizakCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub PrepareDevizakCompletedEventHandler(ByVal sender As Object, ByVal e As PrepareDevizakCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub FetchDevizakCompletedEventHandler(ByVal sender As Object, ByVal e As FetchDevizakCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub GetIdoszakCompletedEventHandler(ByVal sender As Object, ByVal e As GetIdoszakCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub GetIdoszakokCompletedEventHandler(ByVal sender As Object, ByVal e As GetIdoszakokCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub PrepareIdoszakokCompletedEventHandler(ByVal sender As Object, ByVal e As PrepareIdoszakokCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub FetchIdoszakokCompletedEventHandler(ByVal sender As Object, ByVal e As FetchIdoszakokCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub GetSzamlaCompletedEventHandler(ByVal sender As Object, ByVal e As GetSzamlaCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub GetSzamlakCompletedEventHandler(ByVal sender As Object, ByVal e As GetSzamlakCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub PrepareSzamlakCompletedEventHandler(ByVal sender As Object, ByVal e As PrepareSzamlakCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub GetAfatipusokCompletedEventHandler(ByVal sender As Object, ByVal e As GetAfatipusokCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetAfatipusokCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' GetAfatipusok results.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Built inside this assembly for GetAfatipusokCompletedEventHandler.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TGetAfatipusokResponse
            Get
                ' Throws when Error is set or the call was cancelled.
                Me.RaiseExceptionIfNecessary
                ' TGetAfatipusokResponse, a TMultiResponse subtype, shared with
                ' FetchAfatipusokCompletedEventArgs.
                Return CType(Me.results(0),TGetAfatipusokResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub PrepareAfatipusokCompletedEventHandler(ByVal sender As Object, ByVal e As PrepareAfatipusokCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PrepareAfatipusokCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' PrepareAfatipusok results.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor; Error, Cancelled and UserState come from these arguments.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TTransIDResponse
            Get
                ' Throws for failed or cancelled calls before the cast.
                Me.RaiseExceptionIfNecessary
                ' TTransIDResponse, as for the other Prepare calls.
                Return CType(Me.results(0),TTransIDResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub FetchAfatipusokCompletedEventHandler(ByVal sender As Object, ByVal e As FetchAfatipusokCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class FetchAfatipusokCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' FetchAfatipusok results.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Internal constructor for FetchAfatipusokCompletedEventHandler.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TGetAfatipusokResponse
            Get
                ' Throws on error or cancellation when Result is read.
                Me.RaiseExceptionIfNecessary
                ' Same TGetAfatipusokResponse type as GetAfatipusok.
                Return CType(Me.results(0),TGetAfatipusokResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub GetKontirozasBekinalasCompletedEventHandler(ByVal sender As Object, ByVal e As GetKontirozasBekinalasCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetKontirozasBekinalasCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' GetKontirozasBekinalas results.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor for GetKontirozasBekinalasCompletedEventHandler arguments.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TGetKontirozasbekinalasResponse
            Get
                ' Throws for a failed or cancelled call before the conversion.
                Me.RaiseExceptionIfNecessary
                ' The type name spells the segment with a lower-case b while the call name uses a
                ' capital B. Visual Basic identifiers ignore case, so both refer to one type,
                ' TGetKontirozasbekinalasResponse.
                Return CType(Me.results(0),TGetKontirozasbekinalasResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub GetKontirozasBekinalasokCompletedEventHandler(ByVal sender As Object, ByVal e As GetKontirozasBekinalasokCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetKontirozasBekinalasokCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' GetKontirozasBekinalasok results.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Built internally for GetKontirozasBekinalasokCompletedEventHandler.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TGetKontirozasbekinalasokResponse
            Get
                ' Raises the stored failure or cancellation when Result is read.
                Me.RaiseExceptionIfNecessary
                ' TGetKontirozasbekinalasokResponse appears in the TMultiResponse SoapInclude
                ' list. FetchKontirozasBekinalasokCompletedEventArgs returns the same type.
                Return CType(Me.results(0),TGetKontirozasbekinalasokResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub PrepareKontirozasBekinalasokCompletedEventHandler(ByVal sender As Object, ByVal e As PrepareKontirozasBekinalasokCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PrepareKontirozasBekinalasokCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' PrepareKontirozasBekinalasok results.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor; the results reference is stored unchanged.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TTransIDResponse
            Get
                ' Throws before the cast for a failed or cancelled call.
                Me.RaiseExceptionIfNecessary
                ' TTransIDResponse, not the list type used by the Get and Fetch variants.
                Return CType(Me.results(0),TTransIDResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub FetchKontirozasBekinalasokCompletedEventHandler(ByVal sender As Object, ByVal e As FetchKontirozasBekinalasokCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class FetchKontirozasBekinalasokCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' FetchKontirozasBekinalasok results.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Internal construction for FetchKontirozasBekinalasokCompletedEventHandler.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TGetKontirozasbekinalasokResponse
            Get
                ' Failure or cancellation becomes an exception here.
                Me.RaiseExceptionIfNecessary
                ' Same list type as GetKontirozasBekinalasok.
                Return CType(Me.results(0),TGetKontirozasbekinalasokResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub InsertKontirozasBekinalasCompletedEventHandler(ByVal sender As Object, ByVal e As InsertKontirozasBekinalasCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class InsertKontirozasBekinalasCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' InsertKontirozasBekinalas results.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor for InsertKontirozasBekinalasCompletedEventHandler.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TIDkResponse
            Get
                ' Throws on access if the insert failed or was cancelled.
                Me.RaiseExceptionIfNecessary
                ' TIDkResponse, shared with UpdateKontirozasBekinalas.
                Return CType(Me.results(0),TIDkResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub UpdateKontirozasBekinalasCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateKontirozasBekinalasCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdateKontirozasBekinalasCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' UpdateKontirozasBekinalas results.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Internal constructor; exception and cancelled decide whether Result throws.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TIDkResponse
            Get
                ' Throws for a failed or cancelled update.
                Me.RaiseExceptionIfNecessary
                ' TIDkResponse; a mismatched slot 0 throws InvalidCastException.
                Return CType(Me.results(0),TIDkResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub GetTermekjegyzekAfakCompletedEventHandler(ByVal sender As Object, ByVal e As GetTermekjegyzekAfakCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub PrepareTermekjegyzekAfakCompletedEventHandler(ByVal sender As Object, ByVal e As PrepareTermekjegyzekAfakCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub FetchTermekjegyzekAfakCompletedEventHandler(ByVal sender As Object, ByVal e As FetchTermekjegyzekAfakCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class FetchTermekjegyzekAfakCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' FetchTermekjegyzekAfak results.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor for FetchTermekjegyzekAfakCompletedEventHandler.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TGetTermekjegyzekAfakResponse
            Get
                ' Throws when the fetch failed or was cancelled.
                Me.RaiseExceptionIfNecessary
                ' TGetTermekjegyzekAfakResponse, a TMultiResponse subtype listed in that class's
                ' SoapInclude attributes.
                Return CType(Me.results(0),TGetTermekjegyzekAfakResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub InsertTermekjegyzekAfaCompletedEventHandler(ByVal sender As Object, ByVal e As InsertTermekjegyzekAfaCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class InsertTermekjegyzekAfaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' InsertTermekjegyzekAfa results.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Built only inside this assembly for InsertTermekjegyzekAfaCompletedEventHandler.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TIDkResponse
            Get
                ' Throws for a failed or cancelled insert before the cast.
                Me.RaiseExceptionIfNecessary
                ' TIDkResponse, like the matching update.
                Return CType(Me.results(0),TIDkResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub UpdateTermekjegyzekAfaCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateTermekjegyzekAfaCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdateTermekjegyzekAfaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' UpdateTermekjegyzekAfa results.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor; the array is shared with its creator.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TIDkResponse
            Get
                ' Throws on error or cancellation.
                Me.RaiseExceptionIfNecessary
                ' TIDkResponse, the Insert and Update result type.
                Return CType(Me.results(0),TIDkResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub GetIktatokonyvtipusCompletedEventHandler(ByVal sender As Object, ByVal e As GetIktatokonyvtipusCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetIktatokonyvtipusCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' GetIktatokonyvtipus results.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Internal constructor for GetIktatokonyvtipusCompletedEventHandler.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TGetIktatokonyvtipusResponse
            Get
                ' Throws for a failed or cancelled call.
                Me.RaiseExceptionIfNecessary
                ' Casts to TGetIktatokonyvtipusResponse; Nothing in slot 0 is returned as Nothing.
                Return CType(Me.results(0),TGetIktatokonyvtipusResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub GetIktatokonyvtipusokCompletedEventHandler(ByVal sender As Object, ByVal e As GetIktatokonyvtipusokCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetIktatokonyvtipusokCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' GetIktatokonyvtipusok results.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor for GetIktatokonyvtipusokCompletedEventHandler.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TGetIktatokonyvtipusokResponse
            Get
                ' Throws when Error is set or Cancelled is True.
                Me.RaiseExceptionIfNecessary
                ' TGetIktatokonyvtipusokResponse, a TMultiResponse subtype shared with
                ' FetchIktatokonyvtipusok.
                Return CType(Me.results(0),TGetIktatokonyvtipusokResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub PrepareIktatokonyvtipusokCompletedEventHandler(ByVal sender As Object, ByVal e As PrepareIktatokonyvtipusokCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PrepareIktatokonyvtipusokCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' PrepareIktatokonyvtipusok results.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Internal construction; userState passes through to UserState.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TTransIDResponse
            Get
                ' Throws before the cast on failure or cancellation.
                Me.RaiseExceptionIfNecessary
                ' TTransIDResponse, as for every Prepare call here.
                Return CType(Me.results(0),TTransIDResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub FetchIktatokonyvtipusokCompletedEventHandler(ByVal sender As Object, ByVal e As FetchIktatokonyvtipusokCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class FetchIktatokonyvtipusokCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' FetchIktatokonyvtipusok results.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor for FetchIktatokonyvtipusokCompletedEventHandler.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TGetIktatokonyvtipusokResponse
            Get
                ' Throws for a failed or cancelled fetch.
                Me.RaiseExceptionIfNecessary
                ' Same type as the GetIktatokonyvtipusok result.
                Return CType(Me.results(0),TGetIktatokonyvtipusokResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub PrepareDevizaArfolyamokCompletedEventHandler(ByVal sender As Object, ByVal e As PrepareDevizaArfolyamokCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PrepareDevizaArfolyamokCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' PrepareDevizaArfolyamok results.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor for PrepareDevizaArfolyamokCompletedEventHandler.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TTransIDResponse
            Get
                ' Throws on error or cancellation.
                Me.RaiseExceptionIfNecessary
                ' TTransIDResponse, not the TGetArfolyamokResponse rate list.
                Return CType(Me.results(0),TTransIDResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub FetchDevizaArfolyamokCompletedEventHandler(ByVal sender As Object, ByVal e As FetchDevizaArfolyamokCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class FetchDevizaArfolyamokCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' FetchDevizaArfolyamok results.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Internal constructor; the results array is kept by reference.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TGetArfolyamokResponse
            Get
                ' Throws for a failed or cancelled fetch before any cast.
                Me.RaiseExceptionIfNecessary
                ' TGetArfolyamokResponse, the same type that the GetDevizaArfolyamok and both
                ' Valuta result classes return.
                Return CType(Me.results(0),TGetArfolyamokResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub GetValutaArfolyamokCompletedEventHandler(ByVal sender As Object, ByVal e As GetValutaArfolyamokCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetValutaArfolyamokCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' GetValutaArfolyamok results.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor for GetValutaArfolyamokCompletedEventHandler.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TGetArfolyamokResponse
            Get
                ' Throws when the call failed or was cancelled.
                Me.RaiseExceptionIfNecessary
                ' Returns TGetArfolyamokResponse, the type the Deviza rate calls also return. The
                ' result type alone does not show which of those calls produced it; UserState or
                ' the event subscribed to must tell.
                Return CType(Me.results(0),TGetArfolyamokResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub PrepareValutaArfolyamokCompletedEventHandler(ByVal sender As Object, ByVal e As PrepareValutaArfolyamokCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PrepareValutaArfolyamokCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' PrepareValutaArfolyamok results.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Internal constructor for PrepareValutaArfolyamokCompletedEventHandler.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TTransIDResponse
            Get
                ' Throws on failure or cancellation.
                Me.RaiseExceptionIfNecessary
                ' TTransIDResponse, as for PrepareDevizaArfolyamok.
                Return CType(Me.results(0),TTransIDResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub FetchValutaArfolyamokCompletedEventHandler(ByVal sender As Object, ByVal e As FetchValutaArfolyamokCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class FetchValutaArfolyamokCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' FetchValutaArfolyamok results.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor; completion state goes to the base class.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TGetArfolyamokResponse
            Get
                ' Throws for a failed or cancelled fetch.
                Me.RaiseExceptionIfNecessary
                ' TGetArfolyamokResponse, identical to the other three rate result classes.
                Return CType(Me.results(0),TGetArfolyamokResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub GetPenzugyiMozgasnemCompletedEventHandler(ByVal sender As Object, ByVal e As GetPenzugyiMozgasnemCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetPenzugyiMozgasnemCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' GetPenzugyiMozgasnem results.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor for GetPenzugyiMozgasnemCompletedEventHandler.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TGetPenzugyiMozgasnemResponse
            Get
                ' Throws before the cast on error or cancellation.
                Me.RaiseExceptionIfNecessary
                ' Casts slot 0 to TGetPenzugyiMozgasnemResponse.
                Return CType(Me.results(0),TGetPenzugyiMozgasnemResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub GetPenzugyiMozgasnemekCompletedEventHandler(ByVal sender As Object, ByVal e As GetPenzugyiMozgasnemekCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetPenzugyiMozgasnemekCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' GetPenzugyiMozgasnemek results.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Internal constructor for GetPenzugyiMozgasnemekCompletedEventHandler.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TGetPenzugyiMozgasnemekResponse
            Get
                ' Throws when Error is set or Cancelled is True.
                Me.RaiseExceptionIfNecessary
                ' TGetPenzugyiMozgasnemekResponse, the last entry in the TMultiResponse
                ' SoapInclude list, shared with FetchPenzugyiMozgasnemek.
                Return CType(Me.results(0),TGetPenzugyiMozgasnemekResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub PreparePenzugyiMozgasnemekCompletedEventHandler(ByVal sender As Object, ByVal e As PreparePenzugyiMozgasnemekCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PreparePenzugyiMozgasnemekCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' PreparePenzugyiMozgasnemek results.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor; the array is stored as given.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TTransIDResponse
            Get
                ' Throws for a failed or cancelled call.
                Me.RaiseExceptionIfNecessary
                ' TTransIDResponse, consistent with the other Prepare result classes.
                Return CType(Me.results(0),TTransIDResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub FetchPenzugyiMozgasnemekCompletedEventHandler(ByVal sender As Object, ByVal e As FetchPenzugyiMozgasnemekCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class FetchPenzugyiMozgasnemekCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' FetchPenzugyiMozgasnemek results.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Built only in this assembly for FetchPenzugyiMozgasnemekCompletedEventHandler.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TGetPenzugyiMozgasnemekResponse
            Get
                ' Throws on error or cancellation when Result is read.
                Me.RaiseExceptionIfNecessary
                ' Same type as the GetPenzugyiMozgasnemek result.
                Return CType(Me.results(0),TGetPenzugyiMozgasnemekResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub GetNyelvCompletedEventHandler(ByVal sender As Object, ByVal e As GetNyelvCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetNyelvCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' GetNyelv results.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor for GetNyelvCompletedEventHandler.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TGetNyelvResponse
            Get
                ' Throws for a failed or cancelled call.
                Me.RaiseExceptionIfNecessary
                ' TGetNyelvResponse derives from TSingleResponse in this namespace, so it fits
                ' TSingleResponse-typed code but not TMultiResponse-typed code.
                Return CType(Me.results(0),TGetNyelvResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub GetNyelvekCompletedEventHandler(ByVal sender As Object, ByVal e As GetNyelvekCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetNyelvekCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' GetNyelvek results.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Internal constructor for GetNyelvekCompletedEventHandler.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TGetNyelvekResponse
            Get
                ' Throws when Error is set or the call was cancelled.
                Me.RaiseExceptionIfNecessary
                ' TGetNyelvekResponse, the same type as the FetchNyelvek result.
                Return CType(Me.results(0),TGetNyelvekResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub InsertPenzugyiMozgasnemCompletedEventHandler(ByVal sender As Object, ByVal e As InsertPenzugyiMozgasnemCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class InsertPenzugyiMozgasnemCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' InsertPenzugyiMozgasnem results.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor for InsertPenzugyiMozgasnemCompletedEventHandler.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TIDkResponse
            Get
                ' Throws for a failed or cancelled insert.
                Me.RaiseExceptionIfNecessary
                ' TIDkResponse, shared with UpdatePenzugyiMozgasnem.
                Return CType(Me.results(0),TIDkResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub UpdatePenzugyiMozgasnemCompletedEventHandler(ByVal sender As Object, ByVal e As UpdatePenzugyiMozgasnemCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdatePenzugyiMozgasnemCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' UpdatePenzugyiMozgasnem results.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Internal constructor; exception and cancelled control whether Result throws.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TIDkResponse
            Get
                ' Throws on error or cancellation before the cast.
                Me.RaiseExceptionIfNecessary
                ' TIDkResponse, a direct TBaseResponse subtype, as for every Insert and Update
                ' result here.
                Return CType(Me.results(0),TIDkResponse)
            End Get
        End Property
    End Class
    End Namespace
