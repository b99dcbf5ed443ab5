' Passes a SQL connection to AbstractModel's constructor and adds no members of its own.
Imports System.Data.SqlClient

Public Class ErrorMailCenter
    Inherits AbstractModel

#Region "Constructors"
    Public Sub New(ByVal Connection As SqlClient.SqlConnection)
        MyBase.New(Connection)
    End Sub
#End Region

#Region "DB Methods"

#End Region

End Class
