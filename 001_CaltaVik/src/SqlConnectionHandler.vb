Imports System.Data.SqlClient

''' <summary>
''' Opens a shared connection only when it is not already open, and closes it only if it was closed
''' before Open, so nested use keeps an already open connection open.
''' </summary>
Public Class SqlConnectionHandler
  Dim conn As SqlConnection
  Private oldstate As ConnectionState = ConnectionState.Closed

  Public Sub New(ByVal connection As SqlConnection)
    conn = connection
  End Sub

  Public Sub Open()
    oldstate = conn.State
    If (conn.State <> ConnectionState.Open) Then conn.Open()
  End Sub

  Public Sub Close()
    If (oldstate = ConnectionState.Closed) Then conn.Close()
    oldstate = ConnectionState.Closed
  End Sub
End Class
