''' <summary>
''' Loads the default sender and blind-copy addresses for a free-form email from the office record
''' and, when ActualUserToo is set, from the current user's record, then holds the message fields
''' that the form fills in before sending. Set ActualUserToo after construction and before Init,
''' because Init reads it while building the BCC list. The office and user ids are passed on to the
''' base class, and the base class's OfficeTechId and UserTechId are used in the queries.
''' </summary>
Public Class BlankEmail
    Inherits AbstractModel

    Private Const SQL_SELECT_OFFICEMAIL As String = "SELECT ISNULL(office_Email, '') AS office_Email, ISNULL(office_BCCEmail, '') AS office_BCCEmail, ISNULL(office_BCCEmailAsSender, 0) AS office_BCCEmailAsSender FROM istOffice WHERE office_SysActive = 1 AND office_TechId = @office_TechId "
    Private Const SQL_SELECT_USERMAIL As String = "SELECT ISNULL(user_EmailAddress, '') AS user_EmailAddress FROM istUser WHERE user_SysActive = 1 AND user_TechId = @user_TechId "
    Public Const EVENTTYPE_ID_SUCCESS As Integer = 136
    ''' <summary>
    ''' The form passes this id and EVENT_FUNCTIONNAME to Globals.WriteToLog when sending fails.
    ''' </summary>
    Public Const EVENTTYPE_ID_ERROR As Integer = 137
    Public Const EVENT_FUNCTIONNAME As String = "BlankEmailSender"


    Private _emailfrom As String = ""
    Private _emailto As String = ""
    Private _emailbcc As String = ""

    Private _emailsubject As String = ""

    Private _emailtext As String = ""

    Private _emailattachmentpath As String = ""

    Private _office_TechId As Integer = 0

    Private _user_TechId As Integer = 0


    Public Property BlankEmailFrom() As String
        Get
            Return _emailfrom
        End Get
        Set(ByVal Value As String)
            _emailfrom = Value
        End Set
    End Property

    Public Property BlankEmailTo() As String
        Get
            Return _emailto
        End Get
        Set(ByVal Value As String)
            _emailto = Value
        End Set
    End Property

    Public Property BlankEmailBCC() As String
        Get
            Return _emailbcc
        End Get
        Set(ByVal Value As String)
            _emailbcc = Value
        End Set
    End Property

    Public Property BlankEmailSubject() As String
        Get
            Return _emailsubject
        End Get
        Set(ByVal Value As String)
            _emailsubject = Value
        End Set
    End Property

    Public Property BlankEmailText() As String
        Get
            Return _emailtext
        End Get
        Set(ByVal Value As String)
            _emailtext = Value
        End Set
    End Property

    Public Property BlankEmailAttachmentPath() As String
        Get
            Return _emailattachmentpath
        End Get
        Set(ByVal Value As String)
            _emailattachmentpath = Value
        End Set
    End Property
    ''' <summary>
    ''' Only InitOtherEmailRec reads this, so changing it after Init has no effect on BlankEmailBCC.
    ''' </summary>
    Private _actualusertoo As Boolean = False
    Public Property ActualUserToo() As Boolean
        Get
            Return _actualusertoo
        End Get
        Set(ByVal value As Boolean)
            _actualusertoo = value
        End Set
    End Property
    ''' <summary>
    ''' The base class gets the office id, 0 as its third argument, and the user id. No data is
    ''' loaded until Init is called.
    ''' </summary>
    Public Sub New(ByVal conn As SqlClient.SqlConnection, ByVal office_TechId As Integer, ByVal user_TechId As Integer)
        MyBase.New(conn, office_TechId, 0, user_TechId)
    End Sub

    Public Overrides Sub Init()
        ' A new DataTable is created on each Init. InitOtherEmailRec then reuses this one table
        ' for both of its queries.
        Table = New DataTable("OfficeUser")

        MyBase.Init()
        InitOtherEmailRec()
    End Sub

    Private Sub InitOtherEmailRec()
        DataAdapter.SelectCommand.CommandText = SQL_SELECT_OFFICEMAIL.Replace("@office_TechId", Convert.ToString(OfficeTechId))

        ' Clearing first makes sure Rows(0) below is the row returned by this query.
        Table.Clear()
        DataAdapter.Fill(Table)

        Dim sBCCMail As String = ""
        ' With no office row, BlankEmailFrom keeps its current value and the BCC list starts
        ' empty.
        If Table.Rows.Count() > 0 Then 'If no data... It may happen during data transfer tests............
            sBCCMail = Convert.ToString(Table.Rows(0)("office_Email"))
            BlankEmailFrom = Convert.ToString(Table.Rows(0)("office_Email"))
            ' Example: office_Email a@x, office_BCCEmail b@x and the flag set gives From b@x and
            ' BCC b@x. With the flag at 0, From stays a@x and BCC is still b@x.
            If Convert.ToString(Table.Rows(0)("office_BCCEmail")).Length > 0 Then
                sBCCMail = Convert.ToString(Table.Rows(0)("office_BCCEmail"))
                If Convert.ToBoolean(Table.Rows(0)("office_BCCEmailAsSender")) Then
                    BlankEmailFrom = Convert.ToString(Table.Rows(0)("office_BCCEmail"))
                End If
            End If
        End If
        If ActualUserToo Then
            DataAdapter.SelectCommand.CommandText = SQL_SELECT_USERMAIL.Replace("@user_TechId", Convert.ToString(UserTechId))
            ' Clearing removes the office row, so Rows(0) is the user's row. The office columns
            ' stay in the table but are not read.
            Table.Clear()
            DataAdapter.Fill(Table)
            If Table.Rows.Count() > 0 Then
                ' Example: BCC b@x plus user u@x gives "b@x;u@x". With an empty BCC it is just
                ' "u@x", with no leading separator.
                If sBCCMail.Length > 0 Then
                    sBCCMail &= ";"
                End If
                sBCCMail &= Convert.ToString(Table.Rows(0)("user_EmailAddress"))
            End If
        End If
        ' The built list replaces any earlier BCC value. The form copies it into its BCC box.
        BlankEmailBCC = sBCCMail
    End Sub
End Class
