' Reads VAT data through the Connection inherited from AbstractModel. GetVatUniId and GetVatTechId
' each pass an id and a fulfilment date to a database scalar function. Both share GetVatId, which
' reads the first cell and returns 0 when no row comes back. GetVatMultiply first resolves the
' tech id valid at the fulfilment date through GetVatTechId. It then reads vat_Multiply for that
' id from active istVAT rows and returns 0 when there is no match.
Imports System.Data.SqlClient

Public Class VatModel

    Inherits AbstractModel

#Region "Constructor(s)"

    Public Sub New(ByVal Connection As SqlConnection)
        MyBase.New(Connection)
    End Sub

#End Region 'Constructor(s)

#Region "Constants"
    Const SQL_SELECT_VAT_MULTIPLY As String = "SELECT vat_Multiply FROM istVAT WHERE vat_SysActive = 1 AND vat_TechId = @vat_TechId "
#End Region 'Constants

#Region "Read(s)"

    'Sélect UniId tekintetbe véve, hogy id rekord vagy szabálytípuscserét leíró rekord)
    Public Function GetVatUniId(ByVal vat_UniId As Integer, ByVal fulfilmentDate As Date) As Integer
        Dim da As New SqlDataAdapter("SELECT dbo.GetVatUniId(@vat_UniId, @FulFilmentDate)", Connection)
        da.SelectCommand.Parameters.Add("@vat_UniId", vat_UniId)
        da.SelectCommand.Parameters.Add("@FulFilmentDate", fulfilmentDate)
        Return GetVatId(da)
    End Function

    'Sélect TechId tekintetbe véve, hogy id rekord vagy szabálytípuscserét leíró rekord)
    Public Function GetVatTechId(ByVal vat_TechId As Integer, ByVal fulfilmentDate As Date) As Integer
        Dim da As New SqlDataAdapter("SELECT dbo.GetVatTechId(@vat_TechId, @FulFilmentDate)", Connection)
        da.SelectCommand.Parameters.Add("@vat_TechId", vat_TechId)
        da.SelectCommand.Parameters.Add("@FulFilmentDate", fulfilmentDate)
        Return GetVatId(da)
    End Function

    ''' <summary>
    ''' Only the first column of the first row is read, which fits the single scalar value each
    ''' caller's SELECT returns.
    ''' </summary>
    Private Function GetVatId(ByVal da As sqlClient.SqlDataAdapter) As Integer
        Dim dt As New DataTable
        da.Fill(dt)

        If dt.Rows.Count = 0 Then
            Return 0
        End If

        Return CType(dt.Rows(0).Item(0), Integer)
    End Function

    'Visszaaidja egy vat Multiplyját
    Public Function GetVatMultiply(ByVal vat_TechId As Integer, ByVal fulfilmentDate As Date) As Decimal
        Dim vatTechIdNow As Integer = Me.GetVatTechId(vat_TechId, fulfilmentDate)
        ' For a resolved id of 7, the query text ends in "vat_TechId = 7 ".
        Dim da As New SqlDataAdapter(SQL_SELECT_VAT_MULTIPLY.Replace("@vat_TechId", vatTechIdNow.ToString), Connection)
        Dim dt As New DataTable
        da.Fill(dt)

        ' This also covers a resolved tech id of 0 from GetVatTechId, which normally matches no
        ' istVAT row.
        If dt.Rows.Count = 0 Then
            Return 0
        End If

        Return CType(dt.Rows(0).Item(0), Decimal)
    End Function

#End Region 'Read(s)

End Class
