Imports System.Windows.Forms
Imports System.Data
Imports System.ComponentModel

Public Class NuSQLConfig
    ''' <summary>
    ''' Holds the shared configuration; every property reads and writes the first row of its
    ''' "konfigT" table, so that table must always hold at least one row.
    ''' </summary>
    Private ds As DataSet
    ''' <summary>
    ''' Cleared by every property setter and set again only at the end of CreateNew. FromString
    ''' leaves it as it was.
    ''' </summary>
    Public saved As Boolean = False

    ''' <summary>
    ''' Raised by FromString when the input does not begin with the "NUSQL" marker.
    ''' </summary>
    Public Class ConfigfileFormatException
        Inherits ApplicationException

        Public Sub New(ByVal msg As String)
            MyBase.New(msg)
        End Sub
    End Class


#Region "AutoLogin"

    ''' <summary>
    ''' Category and Description group and label the property when the object is shown in a property
    ''' grid, as are all the properties below.
    ''' </summary>
    <Category("AutoLogin"), Description("Felhasználónév automatikus belépéshez")> _
    Public Property autologin_Login() As String
        Get
            ' A null column reads back as an empty string rather than as DBNull.
            If IsDBNull(ds.Tables("konfigT").Rows(0)("autologin_login")) = True Then
                Return ""
            Else
                Return ds.Tables("konfigT").Rows(0)("autologin_login")
            End If
        End Get
        Set(ByVal Value As String)
            ds.Tables("konfigT").Rows(0)("autologin_login") = Value
            saved = False
        End Set
    End Property


    <Category("AutoLogin"), Description("Jelszó automatikus belépéshez")> _
    Public Property autologin_Password() As String
        Get
            ' Returns one asterisk per character of the stored password, so "abc" reads back as
            ' "***". The setter stores the real text, and GetAutologinPassword is the way to read
            ' it.
            Dim tmpstr As String = ""
            For i As Integer = 1 To GetAutologinPassword().Length
                tmpstr &= "*"
            Next
            Return tmpstr
        End Get
        Set(ByVal Value As String)
            ds.Tables("konfigT").Rows(0)("autologin_password") = Value
            saved = False
        End Set
    End Property

    ''' <summary>
    ''' Returns the unmasked autologin password, or an empty string when the column is null.
    ''' </summary>
    Public Function GetAutologinPassword() As String

        If IsDBNull(ds.Tables("konfigT").Rows(0)("autologin_password")) = True Then
            Return ""
        Else
            Return ds.Tables("konfigT").Rows(0)("autologin_password")
        End If
    End Function
#End Region

#Region "Konfig"
    <Category("Általános"), Description("Az iroda azonosítója")> _
    Public Property OfficeID() As Integer
        Get
            ' Unlike most getters here, there is no DBNull fallback, so the row must hold a value.
            ' The constructor and CreateNew both set it to 0.
            Return ds.Tables("konfigT").Rows(0)("office_id")
        End Get
        Set(ByVal Value As Integer)
            ds.Tables("konfigT").Rows(0)("office_id") = Value
            saved = False
        End Set
    End Property

    <Category("Általános"), Description("Nyelv")> _
    Public Property Language() As Enums.Langs
        Get
            ' A null column falls back to Hungarian.
            If IsDBNull(ds.Tables("konfigT").Rows(0)("client_language")) = True Then
                Return Enums.Langs.Hungarian
            Else
                Return ds.Tables("konfigT").Rows(0)("client_language")
            End If
        End Get
        Set(ByVal value As Enums.Langs)
            ds.Tables("konfigT").Rows(0)("client_language") = value
            saved = False
        End Set
    End Property

    <Category("Általános"), Description("Egyidejűleg megnyitható Formok maximális száma")> _
    Public Property MultiForm() As Integer
        Get
            ' A null column yields 1.
            If IsDBNull(ds.Tables("konfigT").Rows(0)("nusql_multiform")) = True Then
                Return 1
            Else
                Return ds.Tables("konfigT").Rows(0)("nusql_multiform")
            End If
        End Get
        Set(ByVal value As Integer)
            ds.Tables("konfigT").Rows(0)("nusql_multiform") = value
            saved = False
        End Set
    End Property

#End Region

#Region "SQL"
    <Category("SQL"), Description("Az SQL szerver címe")> _
    Public Property SQLHostname() As String
        Get
            ' There is no DBNull check here, so this depends on the column having been filled, as
            ' CreateNew does with "".
            Return ds.Tables("konfigT").Rows(0)("sql_hostname")
        End Get
        Set(ByVal Value As String)
            ds.Tables("konfigT").Rows(0)("sql_hostname") = Value
            saved = False
        End Set
    End Property

    <Category("SQL"), Description("Az SQL szerver portja")> _
    Public Property SQLPort() As Integer
        Get
            ' A null column yields the default 1433.
            If IsDBNull(ds.Tables("konfigT").Rows(0)("sql_port")) = False Then
                Return ds.Tables("konfigT").Rows(0)("sql_port")
            Else
                Return 1433
            End If
        End Get
        Set(ByVal Value As Integer)
            ds.Tables("konfigT").Rows(0)("sql_port") = Value
            saved = False
        End Set
    End Property

    <Category("SQL"), Description("Az SQL adatbázis neve")> _
    Public Property SQLDatabase() As String
        Get
            If IsDBNull(ds.Tables("konfigT").Rows(0)("sql_database")) = False Then
                Return ds.Tables("konfigT").Rows(0)("sql_database")
            Else
                Return ""
            End If
        End Get
        Set(ByVal Value As String)
            ds.Tables("konfigT").Rows(0)("sql_database") = Value
            saved = False
        End Set
    End Property

    <Category("SQL"), Description("Az SQL szerver belépési neve")> _
    Public Property SQLLogin() As String
        Get
            ' Like SQLHostname, this has no DBNull fallback. It relies on the constructor and
            ' CreateNew writing "".
            Return ds.Tables("konfigT").Rows(0)("sql_login")
        End Get
        Set(ByVal Value As String)
            ds.Tables("konfigT").Rows(0)("sql_login") = Value
            saved = False
        End Set
    End Property

    <Category("SQL"), Description("Az SQL szerver jelszava")> _
    Public Property SQLPassword() As String
        Get
            Dim tmpstr As String = ""
            ' Shows the length of the real password as asterisks, never its text. Callers that
            ' need the value use GetSQLpassword.
            For i As Integer = 1 To GetSQLpassword().Length
                tmpstr = tmpstr & "*"
            Next
            Return tmpstr
        End Get
        Set(ByVal Value As String)

            ds.Tables("konfigT").Rows(0)("sql_password") = Value
            saved = False
        End Set
    End Property

    <Category("SQL"), Description("Titkosított kapcsolat az SQL szerverhez.")> _
    Public Property SQLEncryption() As Boolean
        Get
            ' A null column defaults to True.
            If IsDBNull(ds.Tables("konfigT").Rows(0)("sql_encryption")) = True Then
                Return True
            Else
                Return ds.Tables("konfigT").Rows(0)("sql_encryption")
            End If
        End Get
        Set(ByVal Value As Boolean)
            ds.Tables("konfigT").Rows(0)("sql_encryption") = Value
            saved = False
        End Set
    End Property

    <Category("SQL"), Description("SQL kapcsolat csomagmérete.")> _
    Public Property SQLPacketSize() As Integer
        Get
            ' A null column yields 0, and so does SQLTimeOut.
            If IsDBNull(ds.Tables("konfigT").Rows(0)("sql_packetsize")) = True Then
                Return 0
            Else
                Return ds.Tables("konfigT").Rows(0)("sql_packetsize")
            End If
        End Get
        Set(ByVal Value As Integer)
            ds.Tables("konfigT").Rows(0)("sql_packetsize") = Value
            saved = False
        End Set
    End Property

    <Category("SQL"), Description("Időkorlát mérete.")> _
    Public Property SQLTimeOut() As Integer
        Get
            If IsDBNull(ds.Tables("konfigT").Rows(0)("sql_timeout")) = True Then
                Return 0
            Else
                Return ds.Tables("konfigT").Rows(0)("sql_timeout")
            End If
        End Get
        Set(ByVal Value As Integer)
            ds.Tables("konfigT").Rows(0)("sql_timeout") = Value
            saved = False
        End Set
    End Property

    <Category("SQL"), Description("DataAdapter időkorlát mérete.")> _
    Public Property DATimeOut() As Integer
        Get
            ' A null column defaults to 60.
            If IsDBNull(ds.Tables("konfigT").Rows(0)("da_timeout")) = True Then
                Return 60
            Else
                Return ds.Tables("konfigT").Rows(0)("da_timeout")
            End If
        End Get
        Set(ByVal Value As Integer)
            ds.Tables("konfigT").Rows(0)("da_timeout") = Value
            saved = False
        End Set
    End Property

    ''' <summary>
    ''' Returns the stored SQL password unmasked. It has no DBNull check, so the column must hold a
    ''' string.
    ''' </summary>
    Public Function GetSQLpassword() As String
        Return ds.Tables("konfigT").Rows(0)("sql_password")
    End Function
#End Region
#Region "Frissítési beállítások"

    <Category("Frissítés"), Description("A frissítések eléréséhez szükséges URL.")> _
    Public Property iServer_UpdateURL() As String
        Get
            ' A null column reads as an empty string.
            If IsDBNull(ds.Tables("konfigT").Rows(0)("iserver_UpdateURL")) = False Then
                Return ds.Tables("konfigT").Rows(0)("iserver_UpdateURL")
            Else
                Return ""
            End If
        End Get
        Set(ByVal Value As String)
            ds.Tables("konfigT").Rows(0)("iserver_UpdateURL") = Value
            saved = False
        End Set
    End Property

    <Category("Frissítés"), Description("A kliens időbeállításainak ellenőrzése internetes (NIST, 13/tcp) daytime szerverek segítségével.")> _
    Public Property Internet_Time() As Boolean
        Get
            ' A null column defaults to True.
            If IsDBNull(ds.Tables("konfigT").Rows(0)("nist_time")) = False Then
                Return ds.Tables("konfigT").Rows(0)("nist_time")
            Else
                Return True
            End If
        End Get
        Set(ByVal value As Boolean)
            ds.Tables("konfigT").Rows(0)("nist_time") = value
            saved = False
        End Set
    End Property

#End Region


    ''' <summary>
    ''' Keeps a reference to the caller's DataSet, so changes made here are visible through it. The
    ''' "konfigT" table must already exist with all the columns used by the properties.
    ''' </summary>
    Public Sub New(ByRef newds As DataSet)
        ds = newds
        ' Adds the single row that every property indexes as Rows(0). The login and password
        ' columns get empty strings first.
        Dim row As DataRow = ds.Tables("konfigT").NewRow()
        row("sql_login") = ""
        row("sql_password") = ""
        row("autologin_login") = ""
        row("autologin_password") = ""
        ds.Tables("konfigT").Rows.Add(row)
        ' Fills the remaining defaults through the setters, then marks the object as saved.
        CreateNew()
    End Sub

    ''' <summary>
    ''' Returns the dataset XML as is, with no masking, unlike ToString.
    ''' </summary>
    Public Function ToXml() As String
        ToXml = ds.GetXml
    End Function

    ''' <summary>
    ''' Produces "NUSQL" followed by two characters for every XML character: that character Xor a
    ''' random value, then the random value itself. For 'A' (65) with random value 3, it emits
    ''' Chr(66) then Chr(3). FromString reverses this.
    ''' </summary>
    Public Overrides Function ToString() As String
        Dim retval As String = ("NUSQL")
        Dim num, randnum, randchar As Integer
        Dim test As Char
        ' Seeds Rnd from the system timer, so each call gives different output for the same data.
        Randomize()
        For Each test In ds.GetXml

            ' Rnd is in [0,1), so randnum is between 1 and 100.
            randnum = Int(100 * Rnd() + 1)
            num = Asc(test)
            randchar = num Xor randnum
            retval &= Chr(randchar) & Chr(randnum)
        Next
        Return retval
    End Function

    ''' <summary>
    ''' Reverses ToString and replaces the table rows with the XML that results. The input must have
    ''' the "NUSQL" prefix and then an even number of characters after it.
    ''' </summary>
    Public Sub FromString(ByVal str As String)
        If Not str.StartsWith("NUSQL") Then
            Throw New ConfigfileFormatException("Wrong init string")
        End If
        Dim xmlcontent As String
        Dim randnum, randchar, num As Integer
        Dim test As Char
        Dim isfirst As Boolean = True
        ' Skips the five-character prefix and walks the rest in pairs.
        For Each test In str.Substring(5)
            num = Asc(test)
            ' The first character of each pair is taken as the value to Xor with. Because Xor is
            ' symmetric, the pair Chr(66), Chr(3) decodes as 3 Xor 66 = 65, which is 'A'.
            If isfirst = True Then
                randnum = num
                isfirst = False
            Else
                xmlcontent = xmlcontent & Chr(num Xor randnum)
                isfirst = True
            End If

        Next

        Dim buffer As New System.IO.StringReader(xmlcontent)
        ' Removes the existing rows so that ReadXml does not append a second row after the current
        ' one. The XML must supply a "konfigT" row, or every property's Rows(0) lookup will fail.
        ds.Tables("konfigT").Rows.Clear()
        ds.ReadXml(buffer)


    End Sub


    ''' <summary>
    ''' Resets the main fields through their setters. The password setters store empty strings here,
    ''' not asterisks.
    ''' </summary>
    Public Sub CreateNew()
        autologin_Login = ""
        autologin_Password = ""
        OfficeID = 0
        SQLHostname = ""
        SQLLogin = ""
        SQLPassword = ""
        ' Set last because each setter call above has just cleared the flag.
        saved = True
    End Sub

End Class
