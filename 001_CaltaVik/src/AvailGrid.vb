Imports System.Data.SqlClient

Namespace Avail

    ''' <summary>
    ''' Kind of an internet entry of objAvail.
    ''' </summary>
    Public Enum InternetType
        Mail
    End Enum

    ''' <summary>
    ''' An internet entry of objAvail (an e-mail address).
    ''' </summary>
    Public Class Internet

        Private _address As String

        Public Sub New(ByVal Address As String)
            _address = Address
        End Sub

        Public ReadOnly Property Address() As String
            Get
                Return _address
            End Get
        End Property
    End Class

End Namespace

''' <summary>
''' The availabilities (addresses, phones, internet) of the current record of a DataForm: the
''' objAvail rows whose avail_ForeignTable is the form's table and avail_ForeignId its current id.
''' The DataForm loads, saves, rejects and clears them with its own record.
''' </summary>
Public Class AvailGrid
    Inherits System.Windows.Forms.UserControl

    Private Const SQL_SELECT_AVAIL As String = "SELECT * FROM objAvail WHERE avail_ForeignTable = @foreignTable AND avail_ForeignId = @foreignId"

    Private WithEvents Grid As System.Windows.Forms.DataGridView
    Private _avail As New BaseDataSet.objAvailDataTable
    Private _parentDataForm As DataForm
    Private _foreignId As Integer

    Public Sub New()
        MyBase.New()
        Grid = New System.Windows.Forms.DataGridView
        Grid.Dock = DockStyle.Fill
        Grid.ReadOnly = True
        Grid.DataSource = _avail
        Me.Controls.Add(Grid)
    End Sub

    Public Property ParentDataForm() As DataForm
        Get
            Return _parentDataForm
        End Get
        Set(ByVal Value As DataForm)
            _parentDataForm = Value
        End Set
    End Property

    Public Property ForeignId() As Integer
        Get
            Return _foreignId
        End Get
        Set(ByVal Value As Integer)
            _foreignId = Value
        End Set
    End Property

    Public Property [ReadOnly]() As Boolean
        Get
            Return Grid.ReadOnly
        End Get
        Set(ByVal Value As Boolean)
            Grid.ReadOnly = Value
        End Set
    End Property

    Private ReadOnly Property ForeignTable() As String
        Get
            Return _parentDataForm.ParentView.Table.TableName
        End Get
    End Property

    Public Sub LoadData()
        _avail.Clear()
        Using connection As New SqlConnection(Globals.ConnectionString)
            Dim adapter As New SqlDataAdapter(SQL_SELECT_AVAIL, connection)
            adapter.SelectCommand.Parameters.AddWithValue("@foreignTable", ForeignTable)
            adapter.SelectCommand.Parameters.AddWithValue("@foreignId", _foreignId)
            adapter.Fill(_avail)
        End Using
        _avail.AcceptChanges()
    End Sub

    ''' <summary>
    ''' Writes the changed rows; new rows get the form's table and current id as their owner.
    ''' </summary>
    Public Sub UpdateData()
        For Each row As DataRow In _avail.Select("", "", DataViewRowState.Added)
            row("avail_ForeignTable") = ForeignTable
            row("avail_ForeignId") = _foreignId
        Next
        Dim initializer As New SqlCommandInitializer(_avail)
        initializer.Init()
        Using connection As New SqlConnection(Globals.ConnectionString)
            Dim adapter As New SqlDataAdapter
            adapter.InsertCommand = initializer.InsertCommand
            adapter.UpdateCommand = initializer.UpdateCommand
            adapter.DeleteCommand = initializer.DeleteCommand
            adapter.InsertCommand.Connection = connection
            adapter.UpdateCommand.Connection = connection
            adapter.DeleteCommand.Connection = connection
            adapter.Update(_avail)
        End Using
    End Sub

    Public Sub RejectChanges()
        _avail.RejectChanges()
    End Sub

    Public Sub ClearData()
        _avail.Clear()
    End Sub

    ''' <summary>
    ''' The first e-mail entry of the record itself, or with Contact of one of its contact persons;
    ''' an empty address when there is none.
    ''' </summary>
    Public Function GetInternet(ByVal Type As Avail.InternetType, Optional ByVal Contact As Boolean = False) As Avail.Internet
        For Each row As DataRow In _avail.Select("", "avail_UniId", DataViewRowState.CurrentRows)
            If Not IsDBNull(row("avail_Mail")) AndAlso CBool(row("avail_Mail")) AndAlso _
                Not IsDBNull(row("avail_Internet")) AndAlso CStr(row("avail_Internet")).Trim.Length > 0 AndAlso _
                (IsDBNull(row("avail_Contact")) OrElse CStr(row("avail_Contact")).Trim.Length = 0) <> Contact Then
                Return New Avail.Internet(CStr(row("avail_Internet")).Trim)
            End If
        Next
        Return New Avail.Internet("")
    End Function

End Class
