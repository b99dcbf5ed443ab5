''' <summary>
''' 2015.09.22
''' Hibaüzenetküldés beállítások - modell
''' </summary>
Public Class ErrorMailSettingsModel
    Inherits AbstractModel

    ''' <summary>
    ''' Holds the child model that Init creates; it is Nothing until Init runs, and Load
    ''' dereferences it, so Init must be called before Load.
    ''' </summary>
    Private _errorMailCenter As ErrorMailCenter
    Public ReadOnly Property ErrorMailCenter As ErrorMailCenter
        Get
            Return _errorMailCenter
        End Get
    End Property

    Public Sub New(ByVal Connection As SqlClient.SqlConnection)
        MyBase.New(Connection)
    End Sub

    Public Overrides Sub Init()
        MyBase.Init()

        Dim ErrorMailCenterInit As IDbCommandInitializer = DbCommandInitializer.Clone
        ' The child's table comes from the same DataSet as this model's table, by the name
        ' nutErrorMailCenter.
        ErrorMailCenterInit.Table = Table.DataSet.Tables("nutErrorMailCenter")
        _errorMailCenter = New ErrorMailCenter(Connection)
        _errorMailCenter.DbCommandInitializer = ErrorMailCenterInit
        _errorMailCenter.Table = ErrorMailCenterInit.Table
        _errorMailCenter.Init()
        ' Links the child to this model: the parent's ems_UniId column corresponds to the child's
        ' emc_ems_UniId column.
        Children.Add(_errorMailCenter, New ChildMapping("ems_UniId", "emc_ems_UniId"))
    End Sub

    Public Overrides Sub Load()
        MyBase.Load()
        ' Only the first current row is used. For example, if its ems_UniId is 5, the child loads
        ' with the filter "emc_ems_UniId=5". With no rows, the child is not loaded.
        Dim row() As DataRow = Table.Select("", "", DataViewRowState.CurrentRows)
        If row.Length > 0 Then
            _errorMailCenter.FilteredLoad("emc_ems_UniId=" & CStr(row(0)("ems_UniId")))
        End If
    End Sub

End Class
