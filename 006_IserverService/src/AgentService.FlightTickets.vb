Partial Public Class AgentService

    Private Sub RunFlightTicketImport(ByVal conn As Data.SqlClient.SqlConnection)
        RunJob("FlightTicketImport", Function() centerRow("center_FlightTicketImport").Equals(True), Sub() Call New FlightTicketController(centerRow, conn, jobTimer, logger).ImportTickets())
    End Sub

End Class
