Partial Public Class AgentService

    Private Sub RunBookkeepingSending(ByVal conn As Data.SqlClient.SqlConnection)
        RunJob("BookkeepingSending", Function() CaltaVik.Globals.IsLibraBookkeepingEnabledByTravelAgency(), Sub() Call New BookkeepingSender(conn).SendBookkeeping(logger))
    End Sub

End Class
