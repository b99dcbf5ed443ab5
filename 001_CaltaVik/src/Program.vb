''' <summary>
''' The desktop program's start: CaltaVik.exe [config file] [screen]. Reads the NUSQL config file (or
''' makes one), logs the user in, starts the session and shows MainForm with the named screen.
''' </summary>
Public Module Program

    Public Const CONFIG_FILE As String = "CaltaVik.cfg"

    Public Sub Main(ByVal args() As String)
        Application.EnableVisualStyles()
        ' an exception no screen catches is shown in the error form, as the screens' own are
        AddHandler Application.ThreadException, Sub(sender, e) Globals.Log(e.Exception)
        Dim main As MainForm = Start(args)
        If main Is Nothing Then Return
        Application.Run(main)
        Globals.Session.Kill()
    End Sub

    ''' <summary>
    ''' Everything up to the shown MainForm. Nothing when no config is made, the login is given up
    ''' or the session limit refuses it.
    ''' </summary>
    Public Function Start(ByVal args() As String) As MainForm
        Globals.MyParams = args
        ' the code joins MyDir and a name directly (MyDir & "Reports\..."), so it ends with the separator
        Globals.MyDir = AppDomain.CurrentDomain.BaseDirectory.TrimEnd(IO.Path.DirectorySeparatorChar) & IO.Path.DirectorySeparatorChar
        Globals.Version = GetType(Program).Assembly.GetName().Version
        Globals.VersionInReport = Globals.Version.ToString()
        Globals.ConfigFileName = If(args.Length > 0, args(0), IO.Path.Combine(Globals.MyDir, CONFIG_FILE))

        Dim config As NuSQLConfig = ReadConfig(Globals.ConfigFileName)
        If config Is Nothing Then Return Nothing
        Globals.ConnectionString = GetConnectionString(config)
        Globals.DataAdapterTimeout = config.DATimeOut
        Globals.OfficeTechID_Client = config.OfficeID
        Globals.emailmsg = "CaltaVik " & Globals.Version.ToString() & Environment.NewLine & "%DETAILS%"
        Dim connection As New SqlClient.SqlConnection(Globals.ConnectionString)

        ' the config's autologin first; a wrong login is told and asked for again until given up
        Dim login As String = config.autologin_Login
        Dim password As String = config.GetAutologinPassword()
        Do
            If login = "" Then
                login = InputDialog.ShowInputDialog("Felhasználónév:", "Belépés", "", Nothing)
                If login = "" Then Return Nothing
                Dim passwordDialog As New InputDialog()
                passwordDialog.Text = "Belépés"
                passwordDialog.InputPrompt = "Jelszó:"
                passwordDialog.tbxInputText.UseSystemPasswordChar = True
                If passwordDialog.ShowDialog() <> DialogResult.OK Then Return Nothing
                password = passwordDialog.InputText
            End If
            Globals.UserTechIdLogged = CheckLogin(login, password, connection)
            If Globals.UserTechIdLogged > 0 Then Exit Do
            MsgBox("Hibás felhasználónév vagy jelszó!", MsgBoxStyle.Exclamation, "Belépés")
            login = ""
        Loop

        ' a connection not opened yet: an opened one no longer shows its password to the models' copies
        connection = New SqlClient.SqlConnection(Globals.ConnectionString)
        Globals.Session = New SessionControl(connection, Globals.UserTechIdLogged)
        If Not Globals.Session.AllowToLogin() Then
            MsgBox("A felhasználó már be van lépve, vagy elérte a munkamenetek számának korlátját.", MsgBoxStyle.Exclamation, "Belépés")
            Return Nothing
        End If
        Globals.LoadPermissions(Globals.UserTechIdLogged)
        Globals.RunTime = True

        Dim main As New MainForm()
        main.MultiFormHandling = CByte(config.MultiForm)
        Globals.MainForm = main
        Globals.LoadMessages(main.Name, connection)
        main.Show()
        If args.Length > 1 Then OpenScreen(main, args(1))
        Return main
    End Function

    ''' <summary>
    ''' The user's TechId when login and password fit an active istUser row, else 0.
    ''' </summary>
    Public Function CheckLogin(ByVal login As String, ByVal password As String, ByVal connection As SqlClient.SqlConnection) As Integer
        Dim cmd As New SqlClient.SqlCommand("SELECT user_TechId FROM istUser WHERE user_SysActive = 1 AND user_Code = @user_Code AND user_Password = @user_Password", connection)
        cmd.Parameters.Add("@user_Code", SqlDbType.VarChar).Value = login
        cmd.Parameters.Add("@user_Password", SqlDbType.VarBinary).Value = Globals.GetDolphyHash(password)
        connection.Open()
        Try
            Dim techId As Object = cmd.ExecuteScalar()
            If techId Is Nothing OrElse IsDBNull(techId) Then Return 0
            Return CInt(techId)
        Finally
            connection.Close()
        End Try
    End Function

    ''' <summary>
    ''' Opens a screen by its form's name through its control, which hands it to MainForm.FormBirth.
    ''' </summary>
    Public Sub OpenScreen(ByVal main As MainForm, ByVal screen As String)
        Dim control As AbstractControl
        Select Case screen
            Case "isfDBBackup"
                control = New DBBackupControl(main)
            Case "nufErrorMailSettings"
                control = New ErrorMailControl(main)
            Case Else
                MsgBox("Ismeretlen képernyő: " & screen, MsgBoxStyle.Exclamation, "CaltaVik")
                Return
        End Select
        Dim args As New Hashtable()
        args.Add("Cmd", "Show")
        Try
            control.DoCommand(main, args)
        Catch ex As Exception
            Globals.Log(ex, "A képernyő nem nyitható meg: " & screen, screen)
        End Try
    End Sub

    ''' <summary>
    ''' The connection string from the config's SQL settings, built as 007's MailSender builds it.
    ''' </summary>
    Public Function GetConnectionString(ByVal config As NuSQLConfig) As String
        Dim builder As New SqlClient.SqlConnectionStringBuilder()
        If config.SQLPort <> 0 Then
            builder.DataSource = config.SQLHostname & "," & config.SQLPort.ToString()
        Else
            builder.DataSource = config.SQLHostname
        End If
        builder.InitialCatalog = config.SQLDatabase
        builder.IntegratedSecurity = False
        builder.UserID = config.SQLLogin
        builder.Password = config.GetSQLpassword()
        builder.Encrypt = config.SQLEncryption
        If config.SQLPacketSize > 0 Then builder.PacketSize = config.SQLPacketSize
        builder.ConnectTimeout = config.SQLTimeOut
        Return builder.ToString()
    End Function

    ''' <summary>
    ''' Reads the NUSQL file; where there is none, a new config is edited in a PropertyGrid and saved
    ''' there. Nothing when the editing is cancelled.
    ''' </summary>
    Public Function ReadConfig(ByVal fileName As String) As NuSQLConfig
        Dim config As New NuSQLConfig(New NuSQLConfigDS())
        If IO.File.Exists(fileName) Then
            config.FromString(IO.File.ReadAllText(fileName))
            Return config
        End If

        Dim editor As New Form()
        editor.Text = fileName
        editor.Size = New Size(480, 520)
        editor.StartPosition = FormStartPosition.CenterScreen
        Dim grid As New PropertyGrid()
        grid.Dock = DockStyle.Fill
        grid.SelectedObject = config
        Dim save As New Button()
        save.Text = "Mentés"
        save.Dock = DockStyle.Bottom
        save.DialogResult = DialogResult.OK
        editor.Controls.Add(grid)
        editor.Controls.Add(save)
        editor.AcceptButton = save
        If editor.ShowDialog() <> DialogResult.OK Then Return Nothing
        IO.File.WriteAllText(fileName, config.ToString())
        config.saved = True
        Return config
    End Function

End Module
