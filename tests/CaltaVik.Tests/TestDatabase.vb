Imports System.Data.SqlClient

''' <summary>
''' The database that .ci/start-db starts (the SQL Server stand-in over PostgreSQL with db/ loaded), set
''' into Globals (connection, timeout, version, error-mail text) as the program's start sets them.
''' </summary>
Public Module TestDatabase

    Public ReadOnly Property ConnectionString As String
        Get
            Dim port As String = If(Environment.GetEnvironmentVariable("SQLSERVER_STANDIN_PORT"), "14330")
            Dim db As String = If(Environment.GetEnvironmentVariable("CALTAVIK_DB"), "caltavik")
            Dim user As String = If(Environment.GetEnvironmentVariable("CALTAVIK_DB_USER"), "caltavik")
            Dim password As String = If(Environment.GetEnvironmentVariable("CALTAVIK_DB_PASSWORD"), "caltavik")
            Return "Data Source=127.0.0.1," & port & ";Initial Catalog=" & db & ";User ID=" & user &
                   ";Password=" & password & ";Encrypt=False;Persist Security Info=True"
        End Get
    End Property

    Public Function Connect() As SqlConnection
        CaltaVik.Globals.ConnectionString = ConnectionString
        CaltaVik.Globals.DataAdapterTimeout = 30
        CaltaVik.Globals.Version = GetType(CaltaVik.Globals).Assembly.GetName().Version
        CaltaVik.Globals.emailmsg = ""
        Return New SqlConnection(ConnectionString)
    End Function

    ''' <summary>Closes the modal form of type T that the call opens, and hands it to the check first.</summary>
    Public Sub WhenShown(Of T As Form)(ByVal check As Action(Of T))
        Dim timer As New Timer() With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   For Each f As Form In Application.OpenForms
                                       If TypeOf f Is T Then
                                           timer.Stop()
                                           check(CType(f, T))
                                           f.Close()
                                           Exit For
                                       End If
                                   Next
                               End Sub
        timer.Start()
    End Sub

    ''' <summary>
    ''' Answers the message boxes the call shows, in order, and gives back the text of each.
    ''' </summary>
    Public Function Answering(ByVal answers() As DialogResult, ByVal action As Action) As List(Of String)
        Dim shown As New List(Of String)
        Dim timer As New Timer() With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   For Each f As Form In Application.OpenForms
                                       If f.GetType().Name = "MessageBoxForm" AndAlso f.Visible Then
                                           Dim text As Reflection.FieldInfo = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
                                           shown.Add(If(text Is Nothing, f.Text, CStr(text.GetValue(f))))
                                           f.DialogResult = answers(Math.Min(shown.Count, answers.Length) - 1)
                                           Exit For
                                       End If
                                   Next
                               End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Stop()
        End Try
        Return shown
    End Function

    ''' <summary>A NUSQL config file of the desktop program for this database, logging in as TESZT.</summary>
    Public Function DesktopConfigFile() As String
        Dim builder As New SqlConnectionStringBuilder(ConnectionString)
        Dim config As New CaltaVik.NuSQLConfig(New CaltaVik.NuSQLConfigDS())
        config.SQLHostname = builder.DataSource.Split(","c)(0)
        config.SQLPort = CInt(builder.DataSource.Split(","c)(1))
        config.SQLDatabase = builder.InitialCatalog
        config.SQLLogin = builder.UserID
        config.SQLPassword = builder.Password
        config.SQLEncryption = False
        config.OfficeID = 1
        config.MultiForm = 0
        config.autologin_Login = "TESZT"
        config.autologin_Password = "teszt"
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), "caltavik-test-" & Guid.NewGuid().ToString("N") & ".cfg")
        IO.File.WriteAllText(file, config.ToString())
        Return file
    End Function

    ''' <summary>Runs one statement with its values as @p0, @p1, … on a connection of its own; the first column of the first row.</summary>
    Public Function Scalar(ByVal sql As String, ParamArray values() As Object) As Object
        Return Execute(New SqlConnection(ConnectionString), sql, values)
    End Function

    ''' <summary>Runs one statement with its values as @p0, @p1, … on the given connection, opened and closed again.</summary>
    Public Function Execute(ByVal conn As SqlConnection, ByVal sql As String, ParamArray values() As Object) As Object
        Using cmd As New SqlCommand(sql, conn)
            For i As Integer = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, values(i))
            Next
            conn.Open()
            Try
                Return cmd.ExecuteScalar()
            Finally
                conn.Close()
            End Try
        End Using
    End Function

End Module
