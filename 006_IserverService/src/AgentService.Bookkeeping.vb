Partial Public Class AgentService

    Private Sub RunBookkeepingSending()
        RunJob("BookkeepingSending", centerRow("center_LibraServerNameLive").ToString() & centerRow("center_LibraServerNameTest").ToString() <> "", Sub() Call New BookkeepingSender(conn).SendBookkeeping(logger))
    End Sub

End Class
