''' <summary>
''' A command target: DoCommand runs BeforeDoCommand and AfterDoCommand with the same arguments
''' (a Hashtable whose "Cmd" entry names the command).
''' </summary>
Public Interface ICommand
    Function DoCommand(ByVal Sender As Object, ByVal Args As Hashtable) As Object
    Function BeforeDoCommand(ByVal sender As Object, ByVal args As Hashtable) As Boolean
    Function AfterDoCommand(ByVal sender As Object, ByVal args As Hashtable) As Boolean
End Interface

''' <summary>
''' Builds the SELECT, paging, INSERT, UPDATE and DELETE commands of one table for AbstractModel.
''' </summary>
Public Interface IDbCommandInitializer
    Inherits System.ICloneable

    Sub Init()
    ReadOnly Property SelectCommand() As IDbCommand
    ReadOnly Property SelectPageCommand() As IDbCommand
    ReadOnly Property SelectRowsCountCommand() As IDbCommand
    ReadOnly Property InsertCommand() As IDbCommand
    ReadOnly Property UpdateCommand() As IDbCommand
    ReadOnly Property DeleteCommand() As IDbCommand
    Property Table() As DataTable
    ReadOnly Property IdColumn() As DataColumn
    Property FilterExpr() As String
    Property SortExpr() As String
    Property RowsInPage() As Integer
    Property PageCount() As Integer
End Interface

''' <summary>
''' Fills the text and data tables of a printable document (BlankModel.DataInitializer).
''' </summary>
Public Interface IDataInitializer
    Sub InitTextAndData()
End Interface

''' <summary>
''' A view that a model (Observerable) notifies when it has changed.
''' </summary>
Public Interface IObserver
    Sub Update()
    Sub Update(ByVal args As Object)
End Interface

Namespace Xml.Builder
    ''' <summary>
    ''' Builds one XML document.
    ''' </summary>
    Public Interface IXmlBuilder
        Function Build() As System.Xml.XmlDocument
    End Interface
End Namespace
