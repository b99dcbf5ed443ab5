''' <summary>
''' Checks that the two config classes keep their connection settings through a ToString/FromString
''' round trip, and that iAgentConfig rejects text lacking the NUSQL header with
''' ConfigfileFormatException; iAgentConfig is the class the agent service uses to read its config
''' file. Each test builds its configs over a fresh dataset, so no state passes between tests. The
''' password is read back through GetSQLpassword rather than the property it was set through. The
''' agent config carries the port inside SQLHostname after a comma, while NuSQLConfig keeps it in a
''' separate SQLPort.
''' </summary>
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

    <Fact>
    Public Sub DesktopConfigRoundTripsThroughItsNusqlString()
        Dim cfg As New NuSQLConfig(New NuSQLConfigDS())
        cfg.SQLHostname = "127.0.0.1"
        cfg.SQLPort = 14330
        cfg.SQLDatabase = "caltavik"
        cfg.SQLLogin = "caltavik"
        cfg.SQLPassword = "jelszó"
        cfg.OfficeID = 7
        cfg.autologin_Login = "admin"

        Dim back As New NuSQLConfig(New NuSQLConfigDS())
        back.FromString(cfg.ToString())
        Assert.Equal("127.0.0.1", back.SQLHostname)
        Assert.Equal(14330, back.SQLPort)
        Assert.Equal("caltavik", back.SQLDatabase)
        Assert.Equal("jelszó", back.GetSQLpassword())
        Assert.Equal(7, back.OfficeID)
        Assert.Equal("admin", back.autologin_Login)
    End Sub

End Class
