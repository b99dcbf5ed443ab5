' The event handler delegates of the web service proxies (MNBWebService, NuObtevioService, hu.caltavik.nutra).

Namespace MNBWebService

    ''' <summary>
    ''' Sets the signature a handler needs to receive the end of the GetInfo asynchronous call:
    ''' sender is the object that raised the event and e carries the outcome. The
    ''' GeneratedCodeAttribute only records the producing tool and its version as metadata and
    ''' changes nothing about how the delegate is invoked.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.0.0")>  _
    Public Delegate Sub GetInfoCompletedEventHandler(ByVal sender As Object, ByVal e As GetInfoCompletedEventArgs)

    ''' <summary>
    ''' Has the same (Object, args) shape as the GetInfo handler, but the args type alone ties a
    ''' handler to this operation, so a GetInfo handler cannot be attached here even though both
    ''' take two parameters.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.0.0")>  _
    Public Delegate Sub GetCurrentExchangeRatesCompletedEventHandler(ByVal sender As Object, ByVal e As GetCurrentExchangeRatesCompletedEventArgs)

    ''' <summary>
    ''' A Delegate Sub returns nothing, so whatever the exchange-rate call produced reaches a
    ''' handler only through the members of e.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.0.0")>  _
    Public Delegate Sub GetExchangeRatesCompletedEventHandler(ByVal sender As Object, ByVal e As GetExchangeRatesCompletedEventArgs)

End Namespace

Namespace NuObtevioService

    ''' <summary>
    ''' The NuObtevioService group repeats the pattern: one delegate per operation, each bound to
    ''' that operation's own completed-args type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.0.0")>  _
    Public Delegate Sub ObtevioTesztCompletedEventHandler(ByVal sender As Object, ByVal e As ObtevioTesztCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.0.0")>  _
    Public Delegate Sub ObtevioElozetesCompletedEventHandler(ByVal sender As Object, ByVal e As ObtevioElozetesCompletedEventArgs)

    ''' <summary>
    ''' Attaching several handlers to one event of this type gives a multicast delegate, and they
    ''' run one after another in the order they were added.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.0.0")>  _
    Public Delegate Sub ObtevioKotvenyesitCompletedEventHandler(ByVal sender As Object, ByVal e As ObtevioKotvenyesitCompletedEventArgs)

End Namespace

Namespace hu.caltavik.nutra

    ''' <summary>
    ''' In hu.caltavik.nutra most delegates take an operation-specific args type; the few that take
    ''' the base AsyncCompletedEventArgs are marked where they appear.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.0.0")>  _
    Public Delegate Sub GetFileSHA1HashCompletedEventHandler(ByVal sender As Object, ByVal e As GetFileSHA1HashCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.0.0")>  _
    Public Delegate Sub GetUploadedFilesCompletedEventHandler(ByVal sender As Object, ByVal e As GetUploadedFilesCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.0.0")>  _
    Public Delegate Sub UploadFileChunkCompletedEventHandler(ByVal sender As Object, ByVal e As UploadFileChunkCompletedEventArgs)

    ''' <summary>
    ''' Takes System.ComponentModel.AsyncCompletedEventArgs itself, which has no Result member: a
    ''' handler learns only Error, Cancelled and UserState, so this operation hands back no value
    ''' through its completion event.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.0.0")>  _
    Public Delegate Sub DeleteUpdateFileCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.0.0")>  _
    Public Delegate Sub UploadUpdateFileCompletedEventHandler(ByVal sender As Object, ByVal e As UploadUpdateFileCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.0.0")>  _
    Public Delegate Sub NotifyActiveAgentsCompletedEventHandler(ByVal sender As Object, ByVal e As NotifyActiveAgentsCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.0.0")>  _
    Public Delegate Sub GetUpdateFileCompletedEventHandler(ByVal sender As Object, ByVal e As GetUpdateFileCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.0.0")>  _
    Public Delegate Sub GetUpdatesStartCompletedEventHandler(ByVal sender As Object, ByVal e As GetUpdatesStartCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.0.0")>  _
    Public Delegate Sub SyncTableStartCompletedEventHandler(ByVal sender As Object, ByVal e As SyncTableStartCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.0.0")>  _
    Public Delegate Sub SyncTableEndCompletedEventHandler(ByVal sender As Object, ByVal e As SyncTableEndCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.0.0")>  _
    Public Delegate Sub LogEventCompletedEventHandler(ByVal sender As Object, ByVal e As LogEventCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.0.0")>  _
    Public Delegate Sub UploadTableCompletedEventHandler(ByVal sender As Object, ByVal e As UploadTableCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.0.0")>  _
    Public Delegate Sub GetUploadedUniIdsCompletedEventHandler(ByVal sender As Object, ByVal e As GetUploadedUniIdsCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.0.0")>  _
    Public Delegate Sub GenerateServicesCompletedEventHandler(ByVal sender As Object, ByVal e As GenerateServicesCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.0.0")>  _
    Public Delegate Sub RegisterOnlinerCompletedEventHandler(ByVal sender As Object, ByVal e As RegisterOnlinerCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.0.0")>  _
    Public Delegate Sub LogoutCompletedEventHandler(ByVal sender As Object, ByVal e As LogoutCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.0.0")>  _
    Public Delegate Sub ClientLoginCompletedEventHandler(ByVal sender As Object, ByVal e As ClientLoginCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.0.0")>  _
    Public Delegate Sub UpdateTimerCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateTimerCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.0.0")>  _
    Public Delegate Sub UpdateSyncDSCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateSyncDSCompletedEventArgs)

    ''' <summary>
    ''' Has exactly the same signature as DeleteUpdateFileCompletedEventHandler, so one method
    ''' taking (Object, AsyncCompletedEventArgs) can be attached to both events with AddressOf,
    ''' although the two delegate types cannot be assigned to each other.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.0.0")>  _
    Public Delegate Sub PostIserverCommandAndNotifyCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    ''' <summary>
    ''' Also completion-only; here UserState is the one way a handler can match this completion to
    ''' the call that started it when several calls are in flight.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.0.0")>  _
    Public Delegate Sub NotifyNutraServerCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.0.0")>  _
    Public Delegate Sub GenerateControlChannelPasswordCompletedEventHandler(ByVal sender As Object, ByVal e As GenerateControlChannelPasswordCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.0.0")>  _
    Public Delegate Sub Netbook_ImportXMLCompletedEventHandler(ByVal sender As Object, ByVal e As Netbook_ImportXMLCompletedEventArgs)

    ''' <summary>
    ''' This is the fourth and last delegate in this namespace that takes plain
    ''' AsyncCompletedEventArgs; every other one passes a type of its own.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.0.0")>  _
    Public Delegate Sub CreateXmlMailRemoteCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.0.0")>  _
    Public Delegate Sub GetNutraDateCompletedEventHandler(ByVal sender As Object, ByVal e As GetNutraDateCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.0.0")>  _
    Public Delegate Sub GetServicesCompletedEventHandler(ByVal sender As Object, ByVal e As GetServicesCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.0.0")>  _
    Public Delegate Sub GetCatalogProgramCompletedEventHandler(ByVal sender As Object, ByVal e As GetCatalogProgramCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.0.0")>  _
    Public Delegate Sub GetTransportStagesCompletedEventHandler(ByVal sender As Object, ByVal e As GetTransportStagesCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.0.0")>  _
    Public Delegate Sub GetAccomContCompletedEventHandler(ByVal sender As Object, ByVal e As GetAccomContCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.0.0")>  _
    Public Delegate Sub ReservationSendingCompletedEventHandler(ByVal sender As Object, ByVal e As ReservationSendingCompletedEventArgs)

    ''' <summary>
    ''' Handlers receive e typed as the declared args class, so any handler code that reads e's
    ''' members compiles against that exact type and has to change if the delegate's args type
    ''' changes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.0.0")>  _
    Public Delegate Sub UnsuccessfulReservationMessageCompletedEventHandler(ByVal sender As Object, ByVal e As UnsuccessfulReservationMessageCompletedEventArgs)

End Namespace
