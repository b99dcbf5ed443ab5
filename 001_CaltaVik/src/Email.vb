''' <summary>
''' Holds the details of one e-mail message (sender, subject, body, To, CC and BCC recipients and an
''' attachment path) as plain string properties, each backed by a field that starts as an empty
''' string, so a new instance never returns Nothing unless Nothing is assigned.
''' </summary>
Public Class Email
    Dim _emailfrom As String = ""
    Dim _emailsubject As String = ""
    Dim _emailbody As String = ""
    Dim _emailto As String = ""
    Dim _emailcc As String = ""
    Dim _emailbcc As String = ""
    Dim _attachmentpath As String = ""

    Public Property EmailFrom() As String
        Get
            Return _emailfrom
        End Get
        Set(ByVal value As String)
            _emailfrom = value
        End Set
    End Property

    Public Property EmailSubject() As String
        Get
            Return _emailsubject
        End Get
        Set(ByVal value As String)
            _emailsubject = value
        End Set
    End Property

    Public Property EmailBody() As String
        Get
            Return _emailbody
        End Get
        Set(ByVal value As String)
            _emailbody = value
        End Set
    End Property

    Public Property EmailTo() As String
        Get
            Return _emailto
        End Get
        Set(ByVal value As String)
            _emailto = value
        End Set
    End Property

    Public Property EmailCC() As String
        Get
            Return _emailcc
        End Get
        Set(ByVal value As String)
            _emailcc = value
        End Set
    End Property

    Public Property EmailBCC() As String
        Get
            Return _emailbcc
        End Get
        Set(ByVal value As String)
            _emailbcc = value
        End Set
    End Property

    Public Property AttachmentPath() As String
        Get
            Return _attachmentpath
        End Get
        Set(ByVal value As String)
            _attachmentpath = value
        End Set
    End Property

    Public Sub New()

    End Sub
End Class
