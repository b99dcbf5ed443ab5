' Reads the web-service settings when constructed, creates the service client and sets
' process-wide TLS options, so every instance is ready to call the service. TestWS runs the
' service's test operation and turns any outcome into a Boolean, logging failures instead of
' throwing them. SendPolicy has ObtevioPolicyBuilder turn the insurance row, its detail table and
' its addition table into a TBemenet. It then sends that input to either the Elozetes or the
' Kotvenyesit operation and copies that operation's fields into an ObtevioPolicyResponse. The
' class is compiled only when CONFIG is not "Depo".
Imports CaltaVik.NuObtevioService

#If CONFIG <> "Depo" Then
''' <summary>
''' Elektronikus bemenet-küldő.
''' </summary>
''' <remarks></remarks>
Public Class ObtevioPolicySender
    Inherits AbstractModel

    ''' <summary>
    ''' There is no WHERE clause, so InitWS uses only the first row returned; an empty table makes
    ''' Rows(0) throw, and the constructor fails.
    ''' </summary>
    Private SQL_SELECT_SETTINGS As String = "SELECT center_ObtevioID, center_ObtevioWSUsername, center_ObtevioWSPassword, center_ObtevioWSIsTest, center_ObtevioWSClientCode" & _
                                            " FROM istCenterInsuranceSending"
    ''' <summary>
    ''' Prefixed to the logged exception text when the call itself fails, for example when the proxy
    ''' cannot be reached.
    ''' </summary>
    Public Shared MSG_ERROR_NU_PROXY As String = "Hiba a NU3-proxyszerver kapcsolatban: " & vbCrLf
    ''' <summary>
    ''' Prefixed to the logged text when the proxy answers but reports an error in ObtevioProxyHiba.
    ''' </summary>
    Public Shared MSG_ERROR_PROXY_OBTEVIO As String = "Hiba a proxyszerver-Obtevio kapcsolatban: " & vbCrLf

    ''' <summary>
    ''' InitWS fills these fields once, and every later call reuses them; isTest is passed to each
    ''' service operation.
    ''' </summary>
    Private naservice As CaltaVik.NuObtevioService.NuObtevioService, _
            obtevioUser As String = "", _
            obtevioPassword As String = "", _
            obtevioID As String = "", _
            isTest As Boolean = True, _
            obtevioClientCode As String = ""

    Public Sub New(ByVal conn As SqlClient.SqlConnection)
        MyBase.New(conn)
        InitWS()
    End Sub

    Private Sub InitWS()
        Dim dt As DataTable = Globals.ExecuteReader(SQL_SELECT_SETTINGS, Connection, Nothing, False, Nothing, -1)
        obtevioID = dt.Rows(0).Item("center_ObtevioID")
        obtevioUser = dt.Rows(0).Item("center_ObtevioWSUsername")
        obtevioPassword = dt.Rows(0).Item("center_ObtevioWSPassword")
        isTest = dt.Rows(0).Item("center_ObtevioWSIsTest")
        obtevioClientCode = dt.Rows(0).Item("center_ObtevioWSClientCode")

        naservice = New CaltaVik.NuObtevioService.NuObtevioService
        ' Forces the client's default URL onto https; a URL that already starts with https is left
        ' unchanged.
        naservice.Url = naservice.Url.Replace("http://", "https://")

        ' ServicePointManager is shared, so this setting applies to every HTTP connection the
        ' process opens afterwards, not only to this client.
        System.Net.ServicePointManager.SecurityProtocol = System.Net.SecurityProtocolType.Tls Or _
                                                          System.Net.SecurityProtocolType.Tls11 Or _
                                                          System.Net.SecurityProtocolType.Tls12

        ' Also process-wide: POST bodies are sent at once instead of waiting for a 100-Continue
        ' reply.
        System.Net.ServicePointManager.Expect100Continue = False
    End Sub

    Public Function TestWS() As Boolean
        Try
            Dim naresponse As TTesztResponse = naservice.ObtevioTeszt(obtevioClientCode, isTest)
            ' An empty ObtevioProxyHiba means the proxy handled the call; only the exact reply
            ' "OK!" then counts as success.
            If naresponse.ObtevioProxyHiba.Length = 0 Then
                If naresponse.ObtevioTesztResponse = "OK!" Then
                    Return True
                Else
                    Return False
                End If
            Else
                ' This is thrown only to reach the catch below, which logs it; together with the
                ' general catch, TestWS returns False on any failure and never throws.
                Throw New ObtevioProxyException(naresponse.ObtevioProxyHiba)
            End If
            'Kivételkezelés
        Catch ex As ObtevioProxyException
            Globals.WriteToLog(Globals.EVENTTYPE_UNIID_OBTEVIO, "ObtevioSender", MSG_ERROR_PROXY_OBTEVIO & ex.ToString, "", "", "", Nothing)
            Return False
        Catch ex As Exception
            Globals.WriteToLog(Globals.EVENTTYPE_UNIID_OBTEVIO, "ObtevioSender", MSG_ERROR_NU_PROXY & ex.ToString, "", "", "", Nothing)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Meghívja a kívánt költségvetetés/kötvényesít íst.
    ''' </summary>
    ''' <param name="sendingtype">Mit akarunk küldeni?</param>
    ''' <param name="insurance">A biztosítás DataRow-ja.</param>
    ''' <param name="insurancedetails">Az értékek listája (biztositottak).</param>
    ''' <returns>A válasz.</returns>
    ''' <remarks></remarks>
    Public Function SendPolicy(ByVal sendingtype As ObtevioSendingType, _
                               ByVal insurance As DataRow, _
                               ByVal insurancedetails As DataTable, _
                               ByVal insuranceadditions As DataTable) As ObtevioPolicyResponse
        ' obtevioID fills the builder's alkuszkod, which BuildPolicy passes through CInt, so
        ' center_ObtevioID must be numeric.
        Dim policybuilder As New ObtevioPolicyBuilder(obtevioUser, obtevioPassword, obtevioID, obtevioClientCode)
        ' SendingType is recorded so that the caller knows which group of response fields was
        ' filled.
        Dim response As New ObtevioPolicyResponse With {.SendingType = sendingtype}

        'Az Obtevio-bemenet létrehozása és az Obtevio-bemenet feltöltése
        Dim policy As TBemenet = policybuilder.BuildObtevioPolicy(insurance, insurancedetails, insuranceadditions)

        ' Unlike TestWS, proxy errors reach the caller as ObtevioProxyException. Only the fields for
        ' the chosen type are filled, and the rest keep their defaults.
        If sendingtype = ObtevioSendingType.Elozetes Then
            Dim naresponse As TElozetesResponse = naservice.ObtevioElozetes(policy, isTest)
            If naresponse.ObtevioProxyHiba.Length = 0 Then
                response.BiztDij = naresponse.BiztDij
                response.Kedvezmeny = naresponse.Kedvezmeny
                response.Hiba = naresponse.Hiba
            Else
                Throw New ObtevioProxyException(naresponse.ObtevioProxyHiba)
            End If
        ElseIf sendingtype = ObtevioSendingType.Kotvenyesit Then
            Dim naresponse As TKotvenyesitResponse = naservice.ObtevioKotvenyesit(policy, isTest)
            If naresponse.ObtevioProxyHiba.Length = 0 Then
                response.Kotvenyszam = naresponse.Kotvenyszam
                response.KotvenyPdf = naresponse.KotvenyPdf
                response.FedezetPdf = naresponse.FedezetPdf
            Else
                Throw New ObtevioProxyException(naresponse.ObtevioProxyHiba)
            End If
        Else
            ' For any other enum value, the input has already been built, including its database
            ' lookups, before this is thrown.
            Throw New Exception("Unknown sendingtype!")
        End If

        Return response
    End Function

    ''' <summary>
    ''' Serializes the built input to XML and writes it to path; FileMode.Create replaces an
    ''' existing file.
    ''' </summary>
    Private Sub WriteBemenetXml(ByVal bemenet As TBemenet, ByVal path As String)
        Dim xmlser As New System.Xml.Serialization.XmlSerializer(bemenet.GetType)
        Dim strWriter As New System.IO.StringWriter
        xmlser.Serialize(strWriter, bemenet)
        Dim xmlstr As String = strWriter.ToString()

        Dim fstream As New System.IO.FileStream(path, IO.FileMode.Create)
        Dim sWriter As New System.IO.StreamWriter(fstream)
        sWriter.Write(xmlstr)
        sWriter.Close()
        fstream.Close()
        strWriter.Close()
    End Sub
End Class
#End If
