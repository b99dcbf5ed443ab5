Partial Public Class AgentService

    Private Sub RunBookkeepingSending()
        RunJob("BookkeepingSending", Function() CaltaVik.Globals.IsLibraBookkeepingEnabledByTravelAgency(), Sub() Call New BookkeepingSender(conn).SendBookkeeping(logger))
    End Sub

End Class
