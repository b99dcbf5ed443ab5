' Holds string settings in a NameValueCollection and loads or saves them as key=value text lines
' in the system default encoding. ReadFromFile clears all current entries first, so values added
' before a load are lost. WriteToFile overwrites the target file with whatever the collection
' holds.
Option Strict Off
Option Explicit On 
Imports System.IO
Imports System.Collections.Specialized

Public Class Properties

    Private Coll As NameValueCollection

    Public Sub New()

        ' init
        Coll = New NameValueCollection
    End Sub

    Default Public ReadOnly Property Item(ByVal Index) As Object
        Get
            Item = Coll(Index)
        End Get
    End Property

    ''' <summary>
    ''' The value comes first and the key second, the reverse of the collection's own Add. A
    ''' repeated key gains an extra value instead of replacing the old one.
    ''' </summary>
    Public Sub Add(ByVal Item As String, ByVal Key As String)
        Coll.Add(Key, Item)
    End Sub

    Public Sub Remove(ByVal Key As String)
        Coll.Remove(Key)
    End Sub

    Public Sub ReadFromFile(ByVal FileName As String)
        Dim File As System.IO.StreamReader
        Dim Line As String, key As String, value As String
        Dim TabLine() As String

        File = New StreamReader(FileName, Text.Encoding.Default, False)

        Coll.Clear()
        Do While File.Peek > -1
            Line = File.ReadLine
            ' est-ce une ligne de commentaire ou une ligne vide ?
            If Not Line.StartsWith("#") AndAlso Line.IndexOf("=") >= 0 Then
                TabLine = New String() {"="}
                ' Splitting with a limit of 2 keeps any later = signs inside the value. Only the
                ' key is trimmed, of spaces first and then tabs, while the value keeps its
                ' whitespace.
                key = Line.Split(TabLine, 2, StringSplitOptions.None)(0)
                value = Line.Split(TabLine, 2, StringSplitOptions.None)(1)
                key = key.Trim(" ")
                key = key.Trim(Chr(9))
                Coll.Add(key, value)
            End If
        Loop
        File.Close()
    End Sub

    Public Sub WriteToFile(ByVal FileName As String)
        Dim File As System.IO.StreamWriter
        Dim Key As String, Value As String
        File = New StreamWriter(FileName, False, Text.Encoding.Default)

        For Each Key In Coll.Keys
            ' For a key with several values the indexer returns them joined by commas, so they are
            ' written back as a single line.
            Value = Coll(Key)
            File.WriteLine(Key & "=" & Value)
        Next
        File.Close()
    End Sub
End Class
