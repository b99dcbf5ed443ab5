Option Strict Off
Option Explicit On

Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Kozos_WebService
    
    Partial Public Class IL3sInterfaceSOAPServer_Kozosservice
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        Public Event InsertFizetesiModCompleted As InsertFizetesiModCompletedEventHandler
        
        '''<remarks/>
        Public Event UpdateFizetesiModCompleted As UpdateFizetesiModCompletedEventHandler
        
        '''<remarks/>
        Public Event GetAfakulcsCompleted As GetAfakulcsCompletedEventHandler
        
        '''<remarks/>
        Public Event GetAfakulcsokCompleted As GetAfakulcsokCompletedEventHandler
        
        '''<remarks/>
        Public Event PrepareAfakulcsokCompleted As PrepareAfakulcsokCompletedEventHandler
        
        '''<remarks/>
        Public Event FetchAfakulcsokCompleted As FetchAfakulcsokCompletedEventHandler
        
        '''<remarks/>
        Public Event GetDevizaCompleted As GetDevizaCompletedEventHandler
        
        '''<remarks/>
        Public Event GetDevizakCompleted As GetDevizakCompletedEventHandler
        
        '''<remarks/>
        Public Event PrepareDevizakCompleted As PrepareDevizakCompletedEventHandler
        
        '''<remarks/>
        Public Event FetchDevizakCompleted As FetchDevizakCompletedEventHandler
        
        '''<remarks/>
        Public Event GetIdoszakCompleted As GetIdoszakCompletedEventHandler
        
        '''<remarks/>
        Public Event GetIdoszakokCompleted As GetIdoszakokCompletedEventHandler
        
        '''<remarks/>
        Public Event PrepareIdoszakokCompleted As PrepareIdoszakokCompletedEventHandler
        
        '''<remarks/>
        Public Event FetchIdoszakokCompleted As FetchIdoszakokCompletedEventHandler
        
        '''<remarks/>
        Public Event GetSzamlaCompleted As GetSzamlaCompletedEventHandler
        
        '''<remarks/>
        Public Event GetSzamlakCompleted As GetSzamlakCompletedEventHandler
        
        '''<remarks/>
        Public Event PrepareSzamlakCompleted As PrepareSzamlakCompletedEventHandler
        
        '''<remarks/>
        Public Event FetchSzamlakCompleted As FetchSzamlakCompletedEventHandler
        
        '''<remarks/>
        Public Event GetMinositesCompleted As GetMinositesCompletedEventHandler
        
        '''<remarks/>
        Public Event GetMinositesekCompleted As GetMinositesekCompletedEventHandler
        
        '''<remarks/>
        Public Event PrepareMinositesekCompleted As PrepareMinositesekCompletedEventHandler
        
        '''<remarks/>
        Public Event FetchMinositesekCompleted As FetchMinositesekCompletedEventHandler
        
        '''<remarks/>
        Public Event InsertMinositesCompleted As InsertMinositesCompletedEventHandler
        
        '''<remarks/>
        Public Event UpdateMinositesCompleted As UpdateMinositesCompletedEventHandler
        
        '''<remarks/>
        Public Event GetIktatokonyvCompleted As GetIktatokonyvCompletedEventHandler
        
        '''<remarks/>
        Public Event GetIktatokonyvekCompleted As GetIktatokonyvekCompletedEventHandler
        
        '''<remarks/>
        Public Event PrepareIktatokonyvekCompleted As PrepareIktatokonyvekCompletedEventHandler
        
        '''<remarks/>
        Public Event FetchIktatokonyvekCompleted As FetchIktatokonyvekCompletedEventHandler
        
        '''<remarks/>
        Public Event GetTermekjegyzekCompleted As GetTermekjegyzekCompletedEventHandler
        
        '''<remarks/>
        Public Event GetTermekjegyzekekCompleted As GetTermekjegyzekekCompletedEventHandler
        
        '''<remarks/>
        Public Event PrepareTermekjegyzekekCompleted As PrepareTermekjegyzekekCompletedEventHandler
        
        '''<remarks/>
        Public Event FetchTermekjegyzekekCompleted As FetchTermekjegyzekekCompletedEventHandler
        
        '''<remarks/>
        Public Event InsertTermekjegyzekCompleted As InsertTermekjegyzekCompletedEventHandler
        
        '''<remarks/>
        Public Event UpdateTermekjegyzekCompleted As UpdateTermekjegyzekCompletedEventHandler
        
        '''<remarks/>
        Public Event GetTermekjegyzekAfaCompleted As GetTermekjegyzekAfaCompletedEventHandler
        
        '''<remarks/>
        Public Event GetTermekjegyzekAfakCompleted As GetTermekjegyzekAfakCompletedEventHandler
        
        '''<remarks/>
        Public Event PrepareTermekjegyzekAfakCompleted As PrepareTermekjegyzekAfakCompletedEventHandler
        
        '''<remarks/>
        Public Event FetchTermekjegyzekAfakCompleted As FetchTermekjegyzekAfakCompletedEventHandler
        
        '''<remarks/>
        Public Event InsertTermekjegyzekAfaCompleted As InsertTermekjegyzekAfaCompletedEventHandler
        
        '''<remarks/>
        Public Event UpdateTermekjegyzekAfaCompleted As UpdateTermekjegyzekAfaCompletedEventHandler
        
        '''<remarks/>
        Public Event GetIktatokonyvtipusCompleted As GetIktatokonyvtipusCompletedEventHandler
        
        '''<remarks/>
        Public Event GetIktatokonyvtipusokCompleted As GetIktatokonyvtipusokCompletedEventHandler
        
        '''<remarks/>
        Public Event PrepareIktatokonyvtipusokCompleted As PrepareIktatokonyvtipusokCompletedEventHandler
        
        '''<remarks/>
        Public Event FetchIktatokonyvtipusokCompleted As FetchIktatokonyvtipusokCompletedEventHandler
        
        '''<remarks/>
        Public Event GetKontirozastipusCompleted As GetKontirozastipusCompletedEventHandler
        
        '''<remarks/>
        Public Event GetKontirozastipusokCompleted As GetKontirozastipusokCompletedEventHandler
        
        '''<remarks/>
        Public Event PrepareKontirozastipusokCompleted As PrepareKontirozastipusokCompletedEventHandler
        
        '''<remarks/>
        Public Event FetchKontirozastipusokCompleted As FetchKontirozastipusokCompletedEventHandler
        
        '''<remarks/>
        Public Event GetAfabevallastipusCompleted As GetAfabevallastipusCompletedEventHandler
        
        '''<remarks/>
        Public Event GetAfabevallastipusokCompleted As GetAfabevallastipusokCompletedEventHandler
        
    End Class
    
End Namespace
