''' <summary>
''' Reports exceptions by showing them in a modal ErrorForm, along with a ready e-mail body for an
''' error report. Each Log overload first passes the exception message to Write. It then sets the
''' affected form name, fills an e-mail template with ex.ToString in place of %DETAILS%, and sets a
''' user-facing message and a detail text. Finally it shows the dialog and disposes it once the
''' dialog closes. The overloads differ in the template source, the user message and whether SQL
''' text is included.
''' </summary>
Public Class LogClass
    Public emailsubj As String = "NuSQL Error Report"
    ''' <summary>
    ''' Each Log overload replaces the %DETAILS% placeholder with the exception's full text.
    ''' </summary>
    Public emailmsg As String = "==================" & Environment.NewLine & _
                                "NuSQL hibajelentés" & Environment.NewLine & _
                                "==================" & Environment.NewLine & Environment.NewLine & _
                                "Részletek:" & Environment.NewLine & "%DETAILS%" & Environment.NewLine
    Public Sub Log(ByVal ex As Exceptions.CaltaVikException)
        Me.Write(ex.Message)
        Dim ef As New ErrorForm
        ef.affected_form = CStr(ex.AffectedForm)
        ' This overload uses the exception's own Email text as the template instead of emailmsg.
        ' The details are inserted only if that text contains %DETAILS%.
        ef.emailmsg = CStr(ex.Email)
        ef.emailmsg = ef.emailmsg.Replace("%DETAILS%", ex.ToString)
        ef.MsgL.Text = CStr(ex.UserMessage)
        ef.DetailTB.Text = ex.ToString
        ef.ShowDialog()
        ef.Dispose()
    End Sub

    Public Sub Log(ByVal ex As Exception, ByVal afrm As String, ByVal sql As String)
        Me.Write(ex.Message)
        Dim ef As New ErrorForm
        ef.affected_form = afrm
        ef.emailmsg = emailmsg
        ef.emailmsg = ef.emailmsg.Replace("%DETAILS%", ex.ToString)
        ' The SQL text goes after the filled-in template, so it follows the exception details in
        ' the e-mail.
        ef.emailmsg += Environment.NewLine & "Az utolsó SQL parancs:" & Environment.NewLine & sql
        ef.MsgL.Text = Ex2Msg(ex)
        ef.DetailTB.Text = sql & Environment.NewLine & ex.ToString
        ef.ShowDialog()
        ef.Dispose()
    End Sub

    Public Sub Log(ByVal ex As Exception, ByVal afrm As String)
        Me.Write(ex.Message)
        Dim ef As New ErrorForm
        ef.affected_form = afrm
        ef.emailmsg = emailmsg
        ef.emailmsg = ef.emailmsg.Replace("%DETAILS%", ex.ToString)
        ef.MsgL.Text = "Hiba történt!"
        ef.DetailTB.Text = Environment.NewLine & ex.ToString
        ef.ShowDialog()
        ef.Dispose()
    End Sub

    Public Sub Log(ByVal ex As Exception)
        Me.Write(ex.Message)
        Dim ef As New ErrorForm
        ' No affected form is known here, so an empty name is passed to the form.
        ef.affected_form = ""
        ef.emailmsg = emailmsg
        ef.emailmsg = ef.emailmsg.Replace("%DETAILS%", ex.ToString)
        ef.MsgL.Text = "Hiba történt!"
        ef.DetailTB.Text = Environment.NewLine & ex.ToString
        ef.ShowDialog()
        ef.Dispose()
    End Sub

    Public Sub New()
        Write("NuSQL logger started")
    End Sub

    Private Function Ex2Msg(ByVal ex As Exception) As String
        ' The check matches the exact runtime type name string, so only SqlException instances get
        ' the SQL-specific message.
        If ex.GetType.ToString.Equals("System.Data.SqlClient.SqlException") Then
            Return "SQL hiba."
        Else
            Return "Ismeretlen hiba történt."
        End If
    End Function

    Public Sub Write(ByVal msg As String)
    End Sub

End Class
