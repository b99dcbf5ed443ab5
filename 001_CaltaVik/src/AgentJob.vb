''' <summary>
''' Helferklasse im AgentJob-Kontext
''' </summary>
Public Class AgentJob
    ''' <summary>
    ''' The placeholder sits inside single quotes, so callers double any quote in the job code
    ''' before substituting it into this literal.
    ''' </summary>
    Private Const SQL_GET_LASTRUN As String = "SELECT job_LastRun FROM istAgentJob WHERE job_Code='@jobcode'"
    ''' <summary>
    ''' Passes name, code and last-run text, with 0 as the fourth argument, whereas the value update
    ''' passes NULL in the last-run slot.
    ''' </summary>
    Private Const SQL_UPDATE_LASTRUN As String = "[dbo].[istAgentJobSP_Update] '@jobname','@jobcode','@lastRun',0"

    Private Const SQL_GET_VALUE As String = "SELECT job_Value FROM istAgentJob WHERE job_Code='@jobcode'"
    Private Const SQL_UPDATE_VALUE As String = "[dbo].[istAgentJobSP_Update] '@jobname','@jobcode',NULL,@jobvalue"

    Public Shared Sub UpdateAgentJobLastRun(ByVal conn As SqlClient.SqlConnection, ByVal jobname As String, _
                                            ByVal jobcode As String, ByVal lastRun As Date)

        Dim sql As String = SQL_UPDATE_LASTRUN
        ' Doubling single quotes keeps the text inside its quoted literal, e.g. a'b becomes a''b.
        sql = sql.Replace("@jobname", Replace(jobname, "'", "''"))
        sql = sql.Replace("@jobcode", Replace(jobcode, "'", "''"))
        ' The date text from Globals.DateTime2SQL goes between the quotes without quote doubling.
        sql = sql.Replace("@lastRun", Globals.DateTime2SQL(lastRun))

        Globals.ExecuteNonQurey(sql, conn, False)
    End Sub

    Public Shared Function GetAgentJobLastRun(ByVal conn As SqlClient.SqlConnection, ByVal jobcode As String) As Date
        ' A missing result or a NULL column yields 1 Jan 1900, so callers always get a Date back.
        Dim result As Object = Globals.ExecuteScalar(SQL_GET_LASTRUN.Replace("@jobcode", Replace(jobcode, "'", "''")), conn, False, -1)
        If IsNothing(result) OrElse IsDBNull(result) Then Return New Date(1900, 1, 1)
        Return CDate(result)
    End Function

    Public Shared Sub UpdateAgentJobValue(ByVal conn As SqlClient.SqlConnection, ByVal jobname As String, _
                                            ByVal jobcode As String, ByVal value As Integer)

        Dim sql As String = SQL_UPDATE_VALUE
        sql = sql.Replace("@jobname", Replace(jobname, "'", "''"))
        sql = sql.Replace("@jobcode", Replace(jobcode, "'", "''"))
        ' Value is an Integer, so CStr gives only digits and an optional minus sign, and it is
        ' inserted unquoted.
        sql = sql.Replace("@jobvalue", CStr(value))

        Globals.ExecuteNonQurey(sql, conn, False)
    End Sub

    Public Shared Function GetAgentJobValue(ByVal conn As SqlClient.SqlConnection, ByVal jobcode As String) As Integer
        Dim result As Object = Globals.ExecuteScalar(SQL_GET_VALUE.Replace("@jobcode", Replace(jobcode, "'", "''")), conn, False, -1)
        ' A missing or NULL value reads as 0.
        If IsNothing(result) OrElse IsDBNull(result) Then Return 0
        Return CInt(result)
    End Function

End Class
