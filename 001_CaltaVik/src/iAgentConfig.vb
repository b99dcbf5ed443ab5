Option Strict On
Option Explicit On 

Imports System.IO

''' <summary>
''' Exposes the first row of the 'konfigT' table in a caller-supplied DataSet as typed settings.
''' Every setter writes that row and clears saved.
''' </summary>
Public Class iAgentConfig
    ''' <summary>
    ''' The DataSet is shared with the caller, and every property reads row 0 of its 'konfigT'
    ''' table, which the constructor guarantees exists.
    ''' </summary>
    Private ds As DataSet

    ''' <summary>
    ''' Each setter sets this to False, and CreateNew sets it to True; nothing shown here sets it
    ''' after writing the settings out.
    ''' </summary>
    Public saved As Boolean = False

#Region "Serialziálhatóvá alakítás"

    <System.ComponentModel.Description("Az SQL szerver címe"), System.ComponentModel.Category("SQL")> _
Public Property SQLHostname() As String
        Get
            ' Unlike the guarded getters, this casts directly and relies on the column holding a
            ' string, such as the '' that CreateNew writes.
            Return CStr(ds.Tables("konfigT").Rows(0)("sql_hostname"))
        End Get
        Set(ByVal Value As String)
            ds.Tables("konfigT").Rows(0)("sql_hostname") = Value
            saved = False
        End Set
    End Property

    <System.ComponentModel.Description("Az SQL adatbázis neve"), System.ComponentModel.Category("SQL")> _
    Public Property SQLDatabase() As String
        Get
            If Not IsDBNull(ds.Tables("konfigT").Rows(0)("sql_database")) Then
                Return CStr(ds.Tables("konfigT").Rows(0)("sql_database"))
            End If
            Return ""
        End Get
        Set(ByVal Value As String)
            ds.Tables("konfigT").Rows(0)("sql_database") = Value
            saved = False
        End Set
    End Property

    <System.ComponentModel.Description("Az SQL szerver belépési neve"), System.ComponentModel.Category("SQL")> _
    Public Property SQLLogin() As String
        Get
            Return CStr(ds.Tables("konfigT").Rows(0)("sql_login"))
        End Get
        Set(ByVal Value As String)
            ds.Tables("konfigT").Rows(0)("sql_login") = Value
            saved = False
        End Set
    End Property

    <System.ComponentModel.Description("Az SQL szerver jelszava"), System.ComponentModel.Category("SQL")> _
Public Property SQLPassword() As String
        Get
            ' Returns one asterisk per character, so a six-character password reads as '******';
            ' GetSQLpassword returns the real value.
            Dim ret As String = ""
            For i As Integer = 1 To GetSQLpassword.Length
                ret &= "*"
            Next
            Return ret
        End Get
        Set(ByVal Value As String)
            ds.Tables("konfigT").Rows(0)("sql_password") = Value
            saved = False
        End Set
    End Property

    <System.ComponentModel.Description("Titkosított kapcsolat az SQL szerverhez."), System.ComponentModel.Category("SQL")> _
Public Property SQLEncryption() As Boolean
        Get
            ' A missing value reads as True; the packet size and timeout read as 0, and the debug
            ' flag as False.
            If IsDBNull(ds.Tables("konfigT").Rows(0)("sql_encryption")) Then
                Return True
            Else
                Return CBool(ds.Tables("konfigT").Rows(0)("sql_encryption"))
            End If
        End Get
        Set(ByVal Value As Boolean)
            ds.Tables("konfigT").Rows(0)("sql_encryption") = Value
            saved = False
        End Set
    End Property

    <System.ComponentModel.Description("SQL kapcsolat csomagmérete."), System.ComponentModel.Category("SQL")> _
    Public Property SQLPacketSize() As Integer
        Get
            If IsDBNull(ds.Tables("konfigT").Rows(0)("sql_packetsize")) Then
                Return 0
            Else
                Return CInt(ds.Tables("konfigT").Rows(0)("sql_packetsize"))
            End If
        End Get
        Set(ByVal Value As Integer)
            ds.Tables("konfigT").Rows(0)("sql_packetsize") = Value
            saved = False
        End Set
    End Property

    <System.ComponentModel.Description("Időkorlát mérete."), System.ComponentModel.Category("SQL")> _
    Public Property SQLTimeOut() As Integer
        Get
            If IsDBNull(ds.Tables("konfigT").Rows(0)("sql_timeout")) Then
                Return 0
            Else
                Return CInt(ds.Tables("konfigT").Rows(0)("sql_timeout"))
            End If
        End Get
        Set(ByVal Value As Integer)
            ds.Tables("konfigT").Rows(0)("sql_timeout") = Value
            saved = False
        End Set
    End Property

    <System.ComponentModel.Description("Osql.Exe elérési útvonal. Ha nem jó a default: c:\Program Files\Microsoft SQL Server\80\Tools\Binn\osql.exe"), System.ComponentModel.Category("SQL")> _
Public Property OsqlURL() As String
        Get
            If IsDBNull(ds.Tables("konfigT").Rows(0)("osql_url")) Then
                Return ""
            Else
                Return CStr(ds.Tables("konfigT").Rows(0)("osql_url"))
            End If
        End Get
        Set(ByVal Value As String)
            ds.Tables("konfigT").Rows(0)("osql_url") = Value
            saved = False
        End Set
    End Property

    <System.ComponentModel.Description("Debug mód."), System.ComponentModel.Category("Debug")> _
Public Property DebugMode() As Boolean
        Get
            If IsDBNull(ds.Tables("konfigT").Rows(0)("debug")) Then
                Return False
            Else
                Return CBool(ds.Tables("konfigT").Rows(0)("debug"))
            End If
        End Get
        Set(ByVal Value As Boolean)
            ds.Tables("konfigT").Rows(0)("debug") = Value
            saved = False
        End Set
    End Property

    <System.ComponentModel.Description("Nutra kontrol csatorna elérése."), _
    System.ComponentModel.Category("Nutra")> _
    Public Property ControlChannel() As String
        Get
            If IsDBNull(ds.Tables("konfigT").Rows(0)("control_channel")) Then
                Return ""
            End If
            Return CStr(ds.Tables("konfigT").Rows(0)("control_channel"))
        End Get
        Set(ByVal Value As String)
            ds.Tables("konfigT").Rows(0)("control_channel") = Value
            saved = False
        End Set
    End Property

#End Region

    ''' <summary>
    ''' This is the only accessor for the real password, and it casts without a DBNull check.
    ''' </summary>
    Public Function GetSQLpassword() As String
        Return CStr(ds.Tables("konfigT").Rows(0)("sql_password"))
    End Function

    ''' <summary>
    ''' Appends an empty row, so the 'konfigT' table must exist with the columns used above.
    ''' CreateNew then blanks the credentials. If the table already had rows, the properties keep
    ''' using the first one.
    ''' </summary>
    Public Sub New(ByRef newds As DataSet)
        ds = newds
        Dim newrow As DataRow = ds.Tables("konfigT").NewRow
        ds.Tables("konfigT").Rows.Add(newrow)
        CreateNew()
    End Sub

    Public Function ToXml() As String
        Return ds.GetXml()
    End Function

    ''' <summary>
    ''' Encodes the whole DataSet as XML. After the 'NUSQL' marker, each character becomes two: its
    ''' code XORed with a random key from 1 to 100, followed by the key. 'A' (65) with key 3 yields
    ''' Chr(66) then Chr(3). Because of Randomize, each call produces different output.
    ''' </summary>
    Public Overrides Function ToString() As String
        Dim asc, temp As Integer, c As Char, m As String
        Dim str As String = "NUSQL"
        Randomize()
        Dim instr As String = ds.GetXml()
        For Each c In instr
            temp = CInt(Int(100 * Rnd() + 1))
            asc = Strings.Asc(c)
            m = CStr(Chr(asc Xor temp)) & CStr(Chr(temp))
            str &= m
        Next
        Return str
    End Function

    ''' <summary>
    ''' Reverses ToString. XOR is symmetric, so treating the first character of each pair as the key
    ''' still recovers the code: 3 Xor 66 gives 65. A trailing unpaired character is ignored.
    ''' </summary>
    Public Sub FromString(ByVal str As String)
        If Not str.StartsWith("NUSQL") Then
            Throw New ConfigfileFormatException("Wrong init string")
        End If

        Dim temp As Integer
        Dim m As Integer
        Dim i As Boolean = True
        Dim out As String
        Dim c As Char
        For Each c In str.Substring(5)
            temp = Strings.Asc(c)
            If i Then
                m = temp
                i = False
            Else
                out &= CStr(Chr(temp Xor m))
                i = True
            End If
        Next

        Dim sr As New StringReader(out)
        ' Only the konfigT rows are cleared before ReadXml, so the loaded row becomes row 0 again.
        ds.Tables("konfigT").Rows.Clear()
        ds.ReadXml(sr)
    End Sub


    ''' <summary>
    ''' The setters clear saved, and the final line sets it again, so a fresh configuration counts
    ''' as unchanged.
    ''' </summary>
    Public Sub CreateNew()

        SQLHostname = ""
        SQLLogin = ""
        SQLPassword = ""
        saved = True

    End Sub

    ''' <summary>
    ''' FromString throws this when the input does not start with the 'NUSQL' marker.
    ''' </summary>
    Public Class ConfigfileFormatException
        Inherits ApplicationException
        Public Sub New(ByVal msg As String)
            MyBase.New(msg)
        End Sub
    End Class


End Class
