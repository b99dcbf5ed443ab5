Imports System.IO

' The outside programs' stand-ins share the test folder (the program's own folder), so these run one at a time.
<Collection("outside programs")>
Public Class SenderTests

    ''' <summary>
    ''' BaseDirectory usually ends with a separator, so trimming it gives the bare folder path that
    ''' the senders and Path.Combine receive.
    ''' </summary>
    Private ReadOnly folder As String = AppDomain.CurrentDomain.BaseDirectory.TrimEnd("/"c, "\"c)

    <Fact>
    Public Sub SmsReachesTheSendersRecord()
        Dim record As String = Path.Combine(folder, "smssent.txt")
        ' File.Delete does nothing when the file is missing, and clearing it here means the later
        ' read sees only this send's line.
        File.Delete(record)
        Dim sender As New SMSSender("IserverLog", "IserverSource", "COM3", folder)

        Assert.True(sender.SendSMS("+36301234567", "Indulás holnap 8:00"))

        Assert.Equal({"+36301234567|Indulás holnap 8:00"}, File.ReadAllLines(record))
        ' The test expects the smsdata.txt exchange file not to remain after the send.
        Assert.False(File.Exists(Path.Combine(folder, "smsdata.txt")))
    End Sub

    <Fact>
    Public Sub CalendarEventIsCreatedModifiedAndDeletedByItsId()
        Dim store As String = Path.Combine(folder, "calendarevents.txt")
        File.Delete(store)
        Dim calendar As New GoogleCalendarSender("calendar.cfg", "IserverLog", "IserverSource", folder)

        Dim id As String = calendar.CreateEvent("Kovács utazás", New Date(2027, 3, 1, 8, 30, 0))
        Assert.False(String.IsNullOrEmpty(id))
        Assert.Equal(id, calendar.ModifyEvent("Kovács utazás (módosítva)", New Date(2027, 3, 2, 9, 0, 0), id))
        ' The expected line is the id, subject and date joined by "|", so 2 March 2027 9:00 is
        ' written as 2027-03-02 09:00:00,000.
        Assert.Equal({id & "|Kovács utazás (módosítva)|2027-03-02 09:00:00,000"}, File.ReadAllLines(store))

        Assert.True(calendar.DeleteEvent(id))
        ' After deletion the store file still exists but holds no lines.
        Assert.Empty(File.ReadAllLines(store))
        Assert.False(File.Exists(Path.Combine(folder, "calendardata.txt")))
    End Sub

    <Fact>
    Public Sub ModifyOfAnUnknownEventIsAFailure()
        Dim calendar As New GoogleCalendarSender("calendar.cfg", "IserverLog", "IserverSource", folder)
        ' Assert.Throws passes only for exactly Exception, not for a derived type.
        Assert.Throws(Of Exception)(Function() calendar.ModifyEvent("x", Date.Today, "no-such-id"))
    End Sub

    <Fact>
    Public Sub MissingOrOverdueProgramIsAFailure()
        ' A program that cannot be found must give False rather than throw.
        Assert.False(ProcessCall.CallProcess("NoSuchSender.exe", 1000))

        Dim slow As String = Path.Combine(folder, "slow.sh")
        File.WriteAllText(slow, "#!/bin/sh" & vbLf & "sleep 10" & vbLf)
        ' chmod needs a Unix-like host to make the script runnable.
        Process.Start("chmod", "+x " & slow).WaitForExit()
        Dim watch As Stopwatch = Stopwatch.StartNew()
        Assert.False(ProcessCall.CallProcess("slow.sh", 500))
        ' The script sleeps 10 s, so finishing well under 5 s shows the 500 ms limit ended the
        ' wait.
        Assert.True(watch.ElapsedMilliseconds < 5000)
    End Sub

End Class
