Imports System.Data.SqlClient

''' <summary>
''' Loads a template text row by id from istTemplateText into a DataTable, or returns only its value
''' text. The query maps a NULL value to an empty string.
''' </summary>
Public Class TemplateTextFiller

  Const SQL_GET_TEMPLATETEXT_VALUE As String = "SELECT templtext_UniId, templtext_Name, ISNULL(templtext_Value, '') AS templtext_Value,  templtext_Length FROM istTemplateText WHERE templtext_UniId=@templtext_UniId"


  Public Shared Sub FillTemplateText(ByVal templtext_id As Integer, ByRef dt As DataTable, ByRef conn As SqlConnection)
    ' An id of 0 skips the query and just empties the table, so GetTemplateText returns "".
    If templtext_id <> 0 Then
      Dim da As New SqlDataAdapter(SQL_GET_TEMPLATETEXT_VALUE, conn)
      da.SelectCommand.Parameters.AddWithValue("@templtext_UniId", templtext_id)
      dt.Clear()
      da.Fill(dt)
    Else
      dt.Clear()
    End If
  End Sub

  Public Shared Function GetTemplateText(ByVal templtext_id As Integer, ByRef conn As SqlConnection) As String
    Dim dt As New DataTable
    FillTemplateText(templtext_id, dt, conn)
    If dt.Rows.Count > 0 Then
      Return CStr(dt.Rows(0)("templtext_Value"))
    Else
      Return ""
    End If
  End Function

End Class
