Imports System.Collections

''' Az összes model típusonál alapművelet...legalább is gondoltam rá!
Public MustInherit Class Observerable

    Private Observers As ArrayList

    Protected Sub New()
        Me.Observers = New ArrayList
    End Sub

    ' 1. model->view kapcsolat nyilvántartása
    Public Sub AddObserver(ByVal Observer As IObserver)
        Me.Observers.Add(Observer)
    End Sub

    Public Sub RemoveObserver(ByVal Observer As IObserver)
        Me.Observers.Remove(Observer)
    End Sub

    Public Sub RemoveAllObservers()
        Me.Observers.Clear()
    End Sub

    ' ha a modell változott a update-et meghívja sorban mindegyik View-on....
    Protected Sub NotifyAll()
        Dim Observer As IObserver
        For Each Observer In Me.Observers
            Observer.Update()
        Next
    End Sub
    Protected Sub NotifyAll(ByVal args As Object)
        Dim Observer As IObserver
        For Each Observer In Me.Observers
            Observer.Update(args)
        Next
    End Sub

End Class
