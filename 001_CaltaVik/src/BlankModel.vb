' Abstract base for models built around one reservation. It keeps the reservation id, a DataSet
' with that reservation's tables and a language id. It also offers helpers that fill the data,
' list the active languages and fetch template texts over the base class's connection. Filling the
' data is handed off to the IDataInitializer assigned to DataInitializer.
Imports System.Data
Imports System.Data.SqlClient

Public MustInherit Class BlankModel
    Inherits AbstractModel

#Region "Class specific constants"

    Private Const SQL_LANGUAGE_SELECT As String = "SELECT lang_UniId, lang_Name FROM istLanguage WHERE lang_SysActive=1"

#End Region

#Region "Class specific variables"

    Private _dataInitializer As IDataInitializer
    Private _res_TechId As Integer
    Private _reservationDS As DataSet
    ''' <summary>
    ''' Only the constructors set this; Lang_UniId exposes it read-only.
    ''' </summary>
    Private _lang_UniId As Integer


#End Region

#Region "Properties"
    Public Property DataInitializer() As IDataInitializer
        Get
            Return _dataInitializer
        End Get
        Set(ByVal Value As IDataInitializer)
            _dataInitializer = Value
        End Set
    End Property

    Public Property Res_TechId() As Integer
        Get
            Return _res_TechId
        End Get
        Set(ByVal Value As Integer)
            _res_TechId = Value
        End Set
    End Property

    Public Property ReservationDS() As DataSet
        Get
            Return _reservationDS
        End Get
        Set(ByVal Value As DataSet)
            _reservationDS = Value
        End Set
    End Property


    Public ReadOnly Property Lang_UniId() As Integer
        Get
            Return _lang_UniId
        End Get
    End Property
#End Region

#Region "Constructors"
    ''' <summary>
    ''' Passes only the connection to the base class and keeps the other three values here.
    ''' </summary>
    Public Sub New(ByVal connection As SqlConnection, ByVal res_TechId As Integer, ByVal reservationDS As DataSet, ByVal lang_UniId As Integer)
        MyBase.New(connection)
        _res_TechId = res_TechId
        _reservationDS = reservationDS
        _lang_UniId = lang_UniId
    End Sub

    Public Sub New(ByVal connection As SqlConnection, ByVal res_TechId As Integer, ByVal reservationDS As DataSet)
        Me.New(connection, res_TechId, reservationDS, Enums.Langs.Hungarian) 'Default is hungarian (lang_UniId=1). Used for common doc.
    End Sub
#End Region


#Region " Class specific data handling functions "

    'Feltölti a reservationDS táblákat
    Protected Overridable Sub InitTextAndData()
        ' DataInitializer must be assigned before this runs, or the call throws a
        ' NullReferenceException.
        DataInitializer.InitTextAndData()
    End Sub


    'Feltölti a nyelveket.
    Protected Overridable Sub InitLanguageTable(ByVal languageTable As DataTable)
        ' Rows are appended to the table the caller passes in. SqlDataAdapter.Fill opens and
        ' closes the connection itself if it is closed.
        Dim adapter As New SqlDataAdapter(SQL_LANGUAGE_SELECT, Me.Connection)
        adapter.Fill(languageTable)
    End Sub

    Public Overridable Function GetTemplateText(ByVal uniid As Integer) As String
        ' Looks up the text by its unique id using this model's connection. Subclasses can
        ' override this to use another source.
        Return TemplateTextFiller.GetTemplateText(uniid, Connection)
    End Function

#End Region

End Class
