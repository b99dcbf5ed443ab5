Public Class ConfigTests

    <Fact>
    Public Sub AgentConfigRoundTripsThroughItsNusqlString()
        Dim cfg As New iAgentConfig(New iAgentConfigDS())
        cfg.SQLHostname = "127.0.0.1,14330"
        cfg.SQLDatabase = "caltavik"
        cfg.SQLLogin = "agent"
        cfg.SQLPassword = "titok"
        Dim text As String = cfg.ToString()
        Assert.StartsWith("NUSQL", text)

        Dim back As New iAgentConfig(New iAgentConfigDS())
        back.FromString(text)
        Assert.Equal("127.0.0.1,14330", back.SQLHostname)
        Assert.Equal("caltavik", back.SQLDatabase)
        Assert.Equal("agent", back.SQLLogin)
        Assert.Equal("titok", back.GetSQLpassword())
    End Sub

    <Fact>
    Public Sub AgentConfigRefusesAStringWithoutItsHeader()
        Dim cfg As New iAgentConfig(New iAgentConfigDS())
        Assert.Throws(Of iAgentConfig.ConfigfileFormatException)(Sub() cfg.FromString("<konfig/>"))
    End Sub

End Class
