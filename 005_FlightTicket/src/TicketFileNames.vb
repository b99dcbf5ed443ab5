' Lists the ticket files in a CRS directory, searching the top level only. Galileo files are every
' .mir file. Amadeus files are every .air and .txt file except the fixed mirfile.txt. The result
' is a plain string array of full paths.
Imports System.IO
Imports System.Collections.Specialized


Public Class TicketFileNames
    Public Const FILENAME_FILTER As String = "*"
    Public Const AIR_EXT As String = ".air"
    Public Const MIR_EXT As String = ".mir"
    Public Const TXT_EXT As String = ".txt" 'amadeus-nál a .txt a mir

    Public Const MIRFILENAME As String = "mirfile.txt" 'amadeus-nál csak <PATH><MIRFILENAME>

    Public Shared Function GetTicketNames(ByVal crspath As String, ByVal tickettype As FlightTicket.TicketEnums.SupportedTickets) As String()


        Select Case tickettype

            Case FlightTicket.TicketEnums.SupportedTickets.Amadeus
                ' A three-letter extension pattern also matches longer extensions that begin with
                ' it, such as .airx.
                Dim air_res As String() = Directory.GetFiles(crspath, "*" & TicketFileNames.AIR_EXT)
                Dim txt_res As String() = Directory.GetFiles(crspath, "*" & TicketFileNames.TXT_EXT)
                Dim sc As New StringCollection()
                sc.AddRange(air_res)
                sc.AddRange(txt_res)

                'kiveszem a MIRFILENAME-et,
                For i As Integer = sc.Count - 1 To 0 Step -1
                    ' The backward loop keeps RemoveAt from shifting indices not yet visited. The
                    ' comparison ignores case and joins crspath and the name directly, so crspath
                    ' must end with a separator: "C:\crs\" matches c:\crs\mirfile.txt.
                    If sc(i).ToLower() = (crspath & MIRFILENAME).ToLower() Then
                        sc.RemoveAt(i)
                    End If
                Next

                ' The upper bound is Count - 1, so an empty collection gives a zero-length array.
                Dim filesarray(sc.Count - 1) As String
                sc.CopyTo(filesarray, 0)
                Return filesarray

            Case FlightTicket.TicketEnums.SupportedTickets.Galileo
                Return Directory.GetFiles(crspath, "*" & TicketFileNames.MIR_EXT)

        End Select
    End Function

End Class
