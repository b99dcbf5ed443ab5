' Splits a street address into a street name and a street type by looking for one of four type
' words preceded by a space.
Option Explicit On
Option Strict On

Public Class Address

    Private _fullAddress As String

    Private addressTypes As String() = {"utca", "tér", "köz", "park"}

    Public Sub New(ByVal fullAddress As String)
        _fullAddress = fullAddress
    End Sub

    Public ReadOnly Property FullAddress() As String
        Get
            Return _fullAddress
        End Get
    End Property

    Public ReadOnly Property Streetname() As String
        Get
            ' Types are tried in array order and the first hit wins. Replace drops every
            ' occurrence, so "Kossuth utca" yields "Kossuth" here and "utca" from AddressType.
            For Each str As String In addressTypes
                If FullAddress.IndexOf(" " & str) >= 0 Then
                    Return FullAddress.Replace(" " & str, "")
                End If
            Next
            Return _fullAddress
        End Get
    End Property

    Public ReadOnly Property AddressType() As String
        Get
            For Each str As String In addressTypes
                If FullAddress.IndexOf(" " & str) >= 0 Then
                    Return str
                End If
            Next
            Return ""
        End Get
    End Property

End Class
