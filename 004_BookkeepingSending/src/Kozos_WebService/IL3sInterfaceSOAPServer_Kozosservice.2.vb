' Client proxy for a SOAP RPC-encoded web service, built on SoapHttpClientProtocol, which
' serializes the arguments, posts them to the service and deserializes the reply. Each operation
' can be called in three ways: synchronously through Invoke, through a Begin/End pair on
' IAsyncResult, or event-based through an Async method. In the event-based path, the Async method
' lazily creates a completion delegate and hands it to InvokeAsync. The base class then calls the
' private On...OperationCompleted handler, which wraps the results in typed event args and raises
' the matching Completed event declared at the top of the class.
Option Strict Off
Option Explicit On

Imports System
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Kozos_WebService
    
    Partial Public Class IL3sInterfaceSOAPServer_Kozosservice
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        Public Event PrepareAfabevallastipusokCompleted As PrepareAfabevallastipusokCompletedEventHandler
        
        '''<remarks/>
        Public Event FetchAfabevallastipusokCompleted As FetchAfabevallastipusokCompletedEventHandler
        
        '''<remarks/>
        Public Event GetAfatipusCompleted As GetAfatipusCompletedEventHandler
        
        '''<remarks/>
        Public Event UpdateKontirozasBekinalasCompleted As UpdateKontirozasBekinalasCompletedEventHandler
        
        '''<remarks/>
        Public Event GetSzervezetiEgysegCompleted As GetSzervezetiEgysegCompletedEventHandler
        
        '''<remarks/>
        Public Event GetSzervezetiEgysegekCompleted As GetSzervezetiEgysegekCompletedEventHandler
        
        '''<remarks/>
        Public Event PrepareSzervezetiEgysegekCompleted As PrepareSzervezetiEgysegekCompletedEventHandler
        
        '''<remarks/>
        Public Event FetchSzervezetiEgysegekCompleted As FetchSzervezetiEgysegekCompletedEventHandler
        
        '''<remarks/>
        Public Event InsertSzervezetiEgysegCompleted As InsertSzervezetiEgysegCompletedEventHandler
        
        '''<remarks/>
        Public Event UpdateSzervezetiEgysegCompleted As UpdateSzervezetiEgysegCompletedEventHandler
        
        '''<remarks/>
        Public Event GetTarolohelyCompleted As GetTarolohelyCompletedEventHandler
        
        '''<remarks/>
        Public Event GetTarolohelyekCompleted As GetTarolohelyekCompletedEventHandler
        
        '''<remarks/>
        Public Event PrepareTarolohelyekCompleted As PrepareTarolohelyekCompletedEventHandler
        
        '''<remarks/>
        Public Event FetchTarolohelyekCompleted As FetchTarolohelyekCompletedEventHandler
        
        '''<remarks/>
        Public Event InsertTarolohelyCompleted As InsertTarolohelyCompletedEventHandler
        
        '''<remarks/>
        Public Event UpdateTarolohelyCompleted As UpdateTarolohelyCompletedEventHandler
        
        '''<remarks/>
        Public Event GetKod15Completed As GetKod15CompletedEventHandler
        
        '''<remarks/>
        Public Event GetKod15okCompleted As GetKod15okCompletedEventHandler
        
        '''<remarks/>
        Public Event PrepareKod15okCompleted As PrepareKod15okCompletedEventHandler
        
        '''<remarks/>
        Public Event FetchKod15okCompleted As FetchKod15okCompletedEventHandler
        
        '''<remarks/>
        Public Event InsertKod15Completed As InsertKod15CompletedEventHandler
        
        '''<remarks/>
        Public Event UpdateKod15Completed As UpdateKod15CompletedEventHandler
        
        '''<remarks/>
        Public Event GetDevizaArfolyamokCompleted As GetDevizaArfolyamokCompletedEventHandler
        
        '''<remarks/>
        Public Event PrepareDevizaArfolyamokCompleted As PrepareDevizaArfolyamokCompletedEventHandler
        
        '''<remarks/>
        Public Event FetchDevizaArfolyamokCompleted As FetchDevizaArfolyamokCompletedEventHandler
        
        '''<remarks/>
        Public Event GetValutaArfolyamokCompleted As GetValutaArfolyamokCompletedEventHandler
        
        '''<remarks/>
        Public Event PrepareValutaArfolyamokCompleted As PrepareValutaArfolyamokCompletedEventHandler
        
        '''<remarks/>
        Public Event FetchValutaArfolyamokCompleted As FetchValutaArfolyamokCompletedEventHandler
        
        '''<remarks/>
        Public Event GetPenzugyiMozgasnemCompleted As GetPenzugyiMozgasnemCompletedEventHandler
        
        '''<remarks/>
        Public Event GetPenzugyiMozgasnemekCompleted As GetPenzugyiMozgasnemekCompletedEventHandler
        
        '''<remarks/>
        Public Event PreparePenzugyiMozgasnemekCompleted As PreparePenzugyiMozgasnemekCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#GetNyelv", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")>  _
        Public Function GetNyelv(ByVal SessionID As String, ByVal Conn As TConn,  _
                    ByVal Kod As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TGetNyelvResponse
            ' Invoke finds the operation's SOAP metadata by the method name "GetNyelv", so the
            ' string must match this method's name. The object array must list the arguments in
            ' the same order as the method's parameters. The call blocks until the response
            ' arrives, and a SOAP fault is thrown as an exception.
            Dim results() As Object = Me.Invoke("GetNyelv", New Object() {SessionID, Conn, Kod})
            ' The first element of the results array holds the return value, which the
            ' SoapElementAttribute above names "return" in the response. Any later elements would
            ' hold out parameters, and this method has none.
            Return CType(results(0),TGetNyelvResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginGetNyelv(ByVal SessionID As String, ByVal Conn As TConn, ByVal Kod As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' This starts the same request without blocking. The returned IAsyncResult must later
            ' be passed to EndGetNyelv to collect the response.
            Return Me.BeginInvoke("GetNyelv", New Object() {SessionID, Conn, Kod}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetNyelv(ByVal asyncResult As System.IAsyncResult) As TGetNyelvResponse
            ' EndInvoke waits if the request is still running. Errors from the asynchronous call,
            ' such as a SOAP fault, are thrown here rather than in BeginGetNyelv.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),TGetNyelvResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetNyelvAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Kod As String)
            ' This overload passes Nothing as the user state, so its completion cannot be told
            ' apart from another call's by state.
            Me.GetNyelvAsync(SessionID, Conn, Kod, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetNyelvAsync(ByVal SessionID As String, ByVal Conn As TConn, ByVal Kod As String, ByVal userState As Object)
            ' The completion delegate is created on the first asynchronous call only and reused by
            ' every later call.
            If (Me.GetNyelvOperationCompleted Is Nothing) Then
                Me.GetNyelvOperationCompleted = AddressOf Me.OnGetNyelvOperationCompleted
            End If
            ' InvokeAsync records the caller's synchronization context. The completion delegate is
            ' therefore called back on that context, for example the UI thread, rather than on a
            ' worker thread.
            Me.InvokeAsync("GetNyelv", New Object() {SessionID, Conn, Kod}, Me.GetNyelvOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetNyelvOperationCompleted(ByVal arg As Object)
            ' GetNyelvCompletedEvent is the backing field Visual Basic creates for the
            ' GetNyelvCompleted event. It is Nothing when no handler is attached, and in that case
            ' the result is dropped without building event args.
            If (Not (Me.GetNyelvCompletedEvent) Is Nothing) Then
                ' The base class passes InvokeCompletedEventArgs as a plain Object. It carries the
                ' raw results array together with any error, the cancel flag and the user state
                ' given to GetNyelvAsync.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed args receive the raw results array. Error and Cancelled let a handler
                ' check whether the call failed or was cancelled before it reads the result.
                RaiseEvent GetNyelvCompleted(Me, New GetNyelvCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos#GetNyelvek", RequestNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos", ResponseNamespace:="urn:SOAPInterface_Kozos-IL3sInterfaceSOAPServer_Kozos")>  _
        Public Function GetNyelvek(ByVal SessionID As String, ByVal Conn As TConn,  _
                    ByVal Mezo As String, ByVal Ertek As String) As <System.Xml.Serialization.SoapElementAttribute("return")> TGetNyelvekResponse
            ' This works like GetNyelv, but sends four arguments in parameter order, with Mezo
            ' before Ertek, and returns a TGetNyelvekResponse.
            Dim results() As Object = Me.Invoke("GetNyelvek", New Object() {SessionID, Conn, Mezo, Ertek})
            Return CType(results(0),TGetNyelvekResponse)
        End Function
        
        '''<remarks/>
        Public Function BeginGetNyelvek(ByVal SessionID As String, ByVal Conn As TConn, ByVal Mezo As String, ByVal Ertek As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' This is the non-blocking start for GetNyelvek. Its IAsyncResult is meant to be
            ' finished by EndInvoke with the same array layout as the synchronous call.
            Return Me.BeginInvoke("GetNyelvek", New Object() {SessionID, Conn, Mezo, Ertek}, callback, asyncState)
        End Function
        
    End Class
    
End Namespace
