' Hands SMS and calendar work to external executables through pipe-separated parameter files in a
' given directory. SMSSender writes smsdata.txt and then calls SMSSender.exe through ProcessCall,
' returning its Boolean result. GoogleCalendarSender fills a CalendarFileParam, writes
' calendardata.txt, calls CalendarSender.exe and, on success, reads that same file back (which
' deletes it) for the event id. The file must always be written and closed before the process is
' called, and read only after it returns.
Imports CaltaVik

Public Class SMSSender
    Private logname As String = ""
    Private logsource As String = ""
    Private port As String = ""
    Private execpath As String = ""

    Private Const SEPARATOR As Char = "|"
    Private Const PARAMFILENAME As String = "smsdata.txt"

    ''' <summary>
    ''' Stores the values written to every parameter file; path is the directory that receives
    ''' smsdata.txt.
    ''' </summary>
    Public Sub New(ByVal lname As String, ByVal lsource As String, ByVal sport As String, ByVal path As String)
        logname = lname
        logsource = lsource
        port = sport
        execpath = path
    End Sub

    Public Function SendSMS(ByVal phonenumber As String, ByVal message As String) As Boolean
        Try
            'create param file

            Dim fs As System.IO.FileStream = Nothing
            Dim sw As System.IO.StreamWriter = Nothing

            Try
                ' FileMode.Create overwrites any earlier smsdata.txt, so each call starts from an
                ' empty file.
                fs = New System.IO.FileStream(execpath + "\" + PARAMFILENAME, IO.FileMode.Create)
                sw = New System.IO.StreamWriter(fs)

                ' Fields are written in a fixed order with a trailing separator, so they must not
                ' contain "|" or the positions shift for the reader.
                sw.Write(logname)
                sw.Write(SEPARATOR)
                sw.Write(logsource)
                sw.Write(SEPARATOR)
                sw.Write(port)
                sw.Write(SEPARATOR)
                sw.Write(phonenumber)
                sw.Write(SEPARATOR)
                sw.Write(message)
                sw.Write(SEPARATOR)

            Catch ex As Exception
                Throw
            Finally
                ' Closing the writer flushes its buffer; this must finish before the process call
                ' below, or the executable could see an empty or partial file.
                If sw IsNot Nothing Then sw.Close()
                If fs IsNot Nothing Then fs.Close()
            End Try

            'call SMSSender
            Return ProcessCall.CallProcess("SMSSender.exe", 30000)

        Catch ex As Exception
            Throw
        End Try

    End Function


End Class

Public Class GoogleCalendarSender

    Private configfilename As String = ""
    Private logname As String = ""
    Private logsource As String = ""
    Private execpath As String = ""
    ''' <summary>
    ''' _config is a file name that CreateParams joins to _execpath; the other values are copied
    ''' into each parameter file.
    ''' </summary>
    Public Sub New(ByVal _config As String, ByVal _logname As String, ByVal _logsource As String, ByVal _execpath As String)
        configfilename = _config
        logname = _logname
        logsource = _logsource
        execpath = _execpath
    End Sub

    ''' <summary>
    ''' Builds the shared field set for all three commands; callers then set command themselves.
    ''' </summary>
    Private Function CreateParams(ByVal eventsummary As String, ByVal eventdate As Date, ByVal eventid As String) As CalendarFileParam
        Dim param As New CalendarFileParam(execpath)
        param.configfilename = execpath + "\" + configfilename
        param.logname = logname
        param.logsource = logsource
        param.eventsummary = eventsummary
        param.eventdate = eventdate
        param.eventid = eventid
        Return param
    End Function

    Public Function CreateEvent(ByVal _eventsummary As String, ByVal _eventdate As Date) As String
        Dim param As CalendarFileParam = CreateParams(_eventsummary, _eventdate, "")
        ' The command travels as the enum member's name, such as "INSERT".
        param.command = CalendarSendingtype.INSERT.tostring
        'create paramfile
        param.WriteParamFile()

        'call process
        If ProcessCall.CallProcess("CalendarSender.exe", 0) Then
            ' A fresh instance reads calendardata.txt as it stands after the process ran and
            ' returns its eventid field.
            Dim param2 As CalendarFileParam = New CalendarFileParam(execpath)
            param2.ReadParamFile()
            Return param2.eventid
        Else
            Throw New Exception("Error in called process.")
        End If

    End Function

    Public Function ModifyEvent(ByVal _eventsummary As String, ByVal _eventdate As Date, ByVal _eventid As String) As String
        Dim param As CalendarFileParam = CreateParams(_eventsummary, _eventdate, _eventid)
        param.command = CalendarSendingtype.UPDATE.tostring
        'create paramfile
        param.WriteParamFile()

        'call process
        If ProcessCall.CallProcess("CalendarSender.exe", 0) Then
            Dim param2 As CalendarFileParam = New CalendarFileParam(execpath)
            param2.ReadParamFile()
            Return param2.eventid
        Else
            Throw New Exception("Error in called process.")
        End If

    End Function

    Public Function DeleteEvent(ByVal _eventid As String) As Boolean
        ' Nothing as a Date becomes the default Date value, which still formats under DATEFORMAT,
        ' so the file keeps all seven fields.
        Dim param As CalendarFileParam = CreateParams("", Nothing, _eventid)
        param.command = CalendarSendingtype.DELETE.tostring
        'create paramfile
        param.WriteParamFile()

        'call process
        If ProcessCall.CallProcess("CalendarSender.exe", 0) Then
            Dim param2 As CalendarFileParam = New CalendarFileParam(execpath)
            ' The values read are discarded, but reading still deletes the file and throws if it
            ' is malformed.
            param2.ReadParamFile()
            Return True
        Else
            Throw New Exception("Error in called process.")
        End If

    End Function

End Class

''' <summary>
''' Member names, not numeric values, are what end up in the parameter file.
''' </summary>
Public Enum CalendarSendingtype
    INSERT
    UPDATE
    DELETE
End Enum

Public Class CalendarFileParam
    Private Const SEPARATOR As Char = "|"
    ''' <summary>
    ''' The invariant culture is used on both read and write, so the text round-trips whatever the
    ''' machine locale; milliseconds follow a comma.
    ''' </summary>
    Private Const DATEFORMAT As String = "yyyy-MM-dd HH:mm:ss,fff"
    Private Const PARAMFILENAME As String = "calendardata.txt"
    ''' <summary>
    ''' Every instance built with the same directory points at the same calendardata.txt, which is
    ''' how writer, executable and reader share data.
    ''' </summary>
    Private paramfilefullpath As String = ""

    Public configfilename As String = ""
    Public logname As String = ""
    Public logsource As String = ""
    Public eventsummary As String = ""
    Public eventdate As Date
    Public command As String = ""
    Public eventid As String = ""
    
    Public Sub New(ByVal directory As String)
        paramfilefullpath = directory + "\" + PARAMFILENAME
    End Sub

    Public Sub ReadParamFile()
        Dim fs As System.IO.FileStream = Nothing
        Dim sr As System.IO.StreamReader = Nothing
        Try
            fs = New System.IO.FileStream(paramfilefullpath, IO.FileMode.Open)
            sr = New System.IO.StreamReader(fs)

            Dim fulltext As String = sr.ReadToEnd()
            ' A file written by WriteParamFile ends with "|", so Split yields eight parts; only
            ' indexes 0 to 6 are used. A file with fewer than seven parts throws
            ' IndexOutOfRangeException.
            Dim parameters() As String = fulltext.Split(SEPARATOR)

            configfilename = parameters(0)
            logname = parameters(1)
            logsource = parameters(2)
            eventsummary = parameters(3)
            ' ParseExact throws FormatException unless the text matches DATEFORMAT exactly.
            eventdate = Date.ParseExact(parameters(4), DATEFORMAT, System.Globalization.CultureInfo.InvariantCulture)
            command = parameters(5)
            eventid = parameters(6)

        Catch ex As Exception
            Throw ex
        Finally
            If sr IsNot Nothing Then sr.Close()
            If fs IsNot Nothing Then fs.Close()
            ' Runs even when parsing failed, so the file is removed after every read attempt;
            ' File.Delete does not throw when the file is already absent.
            System.IO.File.Delete(paramfilefullpath)
        End Try
    End Sub

    Public Sub WriteParamFile()
        Dim fs As System.IO.FileStream = Nothing
        Dim sw As System.IO.StreamWriter = Nothing
        Try
            fs = New System.IO.FileStream(paramfilefullpath, IO.FileMode.Create)
            sw = New System.IO.StreamWriter(fs)

            sw.Write(configfilename)
            sw.Write(SEPARATOR)
            sw.Write(logname)
            sw.Write(SEPARATOR)
            sw.Write(logsource)
            sw.Write(SEPARATOR)
            sw.Write(eventsummary)
            sw.Write(SEPARATOR)
            ' Must use the same format and culture as ReadParamFile's ParseExact.
            sw.Write(eventdate.ToString(DATEFORMAT, System.Globalization.CultureInfo.InvariantCulture))
            sw.Write(SEPARATOR)
            sw.Write(command)
            sw.Write(SEPARATOR)
            sw.Write(eventid)
            sw.Write(SEPARATOR)

        Catch ex As Exception
            Throw ex
        Finally
            If sw IsNot Nothing Then sw.Close()
            If fs IsNot Nothing Then fs.Close()

        End Try

    End Sub

End Class
