' Wraps calls to the Nutra web service behind a small progress window. The constructor reads the
' first active center row and builds the service from it. Login uses that row's credentials and
' marks the session as logged in, and Logout does anything only after a successful Login. Each
' data call shows a message on the window, pumps pending events so the window paints, and calls
' the service with values taken from a Hashtable. It then hides the window and returns the result,
' which is Nothing when no service was set up.
Imports System.Web.Services.Protocols
Imports System.Security.Cryptography

Public Class NutraComm

    Private NutraService As CaltaVik.hu.caltavik.nutra.NutraService
    Private logged_in As Boolean = False
    Private NutraCommForm As NutraCommForm = New NutraCommForm
    ''' <summary>
    ''' Active istCenter row that supplies the login, password and technician id used by Login.
    ''' </summary>
    Private CenterRow As DataRow

    Public Sub New()
        ' Get center record
        Dim sqlStr As String = "SELECT TOP 1 * FROM istCenter WHERE center_SysActive=1"
        ' Rows(0) throws if no active center exists, so construction fails instead of leaving
        ' CenterRow empty.
        CenterRow = Globals.ExecuteReader(sqlStr, Nothing, Nothing, False, Nothing, -1).Rows(0)
        ' set up 
        NutraService = Globals.SetUpNutraService(CenterRow)
    End Sub

    Public Function Login() As Boolean
        ' Login
        Dim ReturnValue As Boolean = False
        Me.NutraCommForm.MessageLabel.Text = GetMessage(361)
        Me.NutraCommForm.Show()
        Application.DoEvents()
        If Not IsNothing(NutraService) Then
            ' Login and password are stored as byte arrays in the center row and are passed on
            ' unchanged. The client id combines the IP address with the machine name in
            ' parentheses.
            If NutraService.ClientLogin(GetIPAddress() + " (" + Environment.MachineName + ")", CType(CenterRow("center_NALogin"), Byte()), CType(CenterRow("center_NAPassword"), Byte()), CType(CenterRow("center_TechId"), Integer)) Then
                logged_in = True
                ReturnValue = True
            End If
        End If
        Me.NutraCommForm.Hide()
        Return ReturnValue
    End Function

    Public Function GetCatalogProgram() As DataSet
        Me.NutraCommForm.MessageLabel.Text = "Adatok lekérése a Nutráról."
        Me.NutraCommForm.Show()
        Application.DoEvents()
        Dim ds As DataSet
        If Not IsNothing(NutraService) Then
            ds = NutraService.GetCatalogProgram()
        End If
        Me.NutraCommForm.Hide()
        Return ds
    End Function

    Public Function GetServices(ByVal args As Hashtable) As DataSet
        Me.NutraCommForm.MessageLabel.Text = "Adatok lekérése a Nutráról."
        Me.NutraCommForm.Show()
        Application.DoEvents()
        Dim ds As DataSet
        If Not IsNothing(NutraService) Then
            ' Each Hashtable key must hold a value of the cast type. A wrong type throws
            ' InvalidCastException, while a missing key gives the type's default, such as 0 or the
            ' default Date value.
            ds = NutraService.GetServices(CType(args("trag_UniId"), Integer),
                        CType(args("DateFrom"), Date),
                        CType(args("DateTo"), Date),
                        CType(args("program_UniId"), Integer),
                        CType(args("ServiceFilterType"), Short),
                        CType(args("DateFilterType"), Short))
        End If
        Me.NutraCommForm.Hide()
        Return ds
    End Function

    Public Function GetTransportStages(ByVal args As Hashtable) As DataSet
        Me.NutraCommForm.MessageLabel.Text = "Adatok lekérése a Nutráról."
        Me.NutraCommForm.Show()
        Application.DoEvents()
        Dim ds As DataSet
        If Not IsNothing(NutraService) Then
            ds = NutraService.GetTransportStages(CType(args("trag_UniId"), Integer),
                        CType(args("TurnTransGroupId"), String()),
                        CType(args("OnlyTransport"), Boolean),
                        CType(args("ReservationDS"), DataSet))
        End If
        Me.NutraCommForm.Hide()
        Return ds
    End Function

    Public Function GetAccomCont(ByVal args As Hashtable) As DataSet
        Me.NutraCommForm.MessageLabel.Text = "Adatok lekérése a Nutráról."
        Me.NutraCommForm.Show()
        Application.DoEvents()
        Dim ds As DataSet
        If Not IsNothing(NutraService) Then
            ds = NutraService.GetAccomCont(CType(args("trag_UniId"), Integer),
                        CType(args("DateFrom"), Date),
                        CType(args("DateTo"), Date),
                        CType(args("accomroomtype_UniId"), Integer))
        End If
        Me.NutraCommForm.Hide()
        Return ds
    End Function

    Public Function ReservationSending(ByVal args As Hashtable) As DataSet
        Me.NutraCommForm.MessageLabel.Text = "Foglalás mentése a Nutrára"
        Me.NutraCommForm.Show()
        Application.DoEvents()
        Dim ds As DataSet
        If Not IsNothing(NutraService) Then
            ds = NutraService.ReservationSending(CType(args("trag_UniId"), Integer),
                                               CType(args("ReservationXML"), String))
        End If
        Me.NutraCommForm.Hide()
        Return ds
    End Function

    Public Sub Logout()
        If logged_in Then
            Me.NutraCommForm.MessageLabel.Text = GetMessage(362)
            Me.NutraCommForm.Show()
            Application.DoEvents()
            ' The service's logout reply is shown in a blocking message box before the flag is
            ' cleared.
            MsgBox(NutraService.Logout())
            logged_in = False
            Me.NutraCommForm.Hide()
        End If
    End Sub

End Class
