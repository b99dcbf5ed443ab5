Imports System.Collections.Specialized
Imports System.Data.SqlClient
Imports System.IO
Imports System.Windows.Forms

''' <summary>
''' The report preview (isfPrintView) on the Crystal Reports stand-in, opened in the desktop start's
''' MainForm (DesktopStartTests.WithStart) over the screen that opens it (the toolbar keeps that screen's
''' allowed commands for a print view): paging from the toolbar, export, sending the PDF through
''' BlankEmailSenderForm to the SMTP server of .ci/start-mail-servers, and the invoice's concurrency check.
''' </summary>
Public Class PrintViewTests

    ''' <summary>
    ''' An environment variable that is missing or empty gives the fallback.
    ''' </summary>
    Private Shared Function Env(ByVal name As String, ByVal fallback As String) As String
        Dim value As String = Environment.GetEnvironmentVariable(name)
        Return If(String.IsNullOrEmpty(value), fallback, value)
    End Function

    ''' <summary>
    ''' Depth-first search through the Controls tree. Each control is tested before its children,
    ''' and siblings in Controls order. It returns the first control of type T whose Name matches,
    ''' or the first of type T at all when name is Nothing. It returns Nothing when no control fits.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(ByVal parent As Control, ByVal name As String) As T
        For Each c As Control In parent.Controls
            If TypeOf c Is T AndAlso (name Is Nothing OrElse c.Name = name) Then Return CType(c, T)
            Dim found As T = Find(Of T)(c, name)
            If found IsNot Nothing Then Return found
        Next
        Return Nothing
    End Function

    ''' <summary>The page the viewer shows, ending with "page / pages".</summary>
    Private Shared Function PageText(ByVal view As isfPrintView) As String
        ' The page text is the first TextBox found inside the viewer named ReportViewer. Trailing
        ' whitespace is trimmed so the EndsWith checks on "page / pages" hold.
        Return Find(Of TextBox)(Find(Of CrystalDecisions.Windows.Forms.CrystalReportViewer)(view, "ReportViewer"), Nothing).Text.TrimEnd()
    End Function

    ''' <summary>An invoice as the invoice screens hand it to the report: its row and its lines.</summary>
    Private Shared Function InvoiceData(ByVal id As Integer, ByVal lines As Integer) As DataSet
        ' Rows.Add gets three values for four columns, so inv_ts stays DBNull in each set built
        ' here. inv_Package is always True, and each detail line is named by its index, 1 to
        ' lines.
        Dim ds As New DataSet()
        Dim inv As DataTable = ds.Tables.Add("istInvoice")
        inv.Columns.Add("inv_UniId", GetType(Integer))
        inv.Columns.Add("inv_Number", GetType(String))
        inv.Columns.Add("inv_Package", GetType(Boolean))
        inv.Columns.Add("inv_ts", GetType(Byte()))
        inv.Rows.Add(id, "SZ-" & id, True)
        Dim det As DataTable = ds.Tables.Add("istInvoiceDetail")
        det.Columns.Add("invdet_inv_UniId", GetType(Integer))
        det.Columns.Add("invdet_Name", GetType(String))
        For i As Integer = 1 To lines
            det.Rows.Add(id, "Tétel " & i)
        Next
        Return ds
    End Function

    ''' <summary>A new invoice row of the test's own.</summary>
    Private Shared Function NewInvoice() As Integer
        ' "P" plus 12 hex digits gives a number unique to this call. The new row's id is found by
        ' that number.
        Dim number As String = "P" & Guid.NewGuid().ToString("N").Substring(0, 12)
        Scalar("INSERT INTO istInvoice (inv_Number, inv_Name) VALUES (@p0, 'Teszt')", number)
        Return CInt(Scalar("SELECT inv_UniId FROM istInvoice WHERE inv_Number = @p0", number))
    End Function

    <Fact>
    Public Sub APreviewPagesForwardAndBackFromTheToolbar()
        DesktopStartTests.WithStart("nufErrorMailSettings",
            Sub(main)
                ' With 130 detail lines the viewer shows "1 / 3", so the lines fill three pages.
                Dim view As New isfPrintView("Szamla.rpt", InvoiceData(5, 130), "{istInvoice.inv_UniId}=5", New String() {"Nyelv"}, New String() {"HU"}, "")
                main.FormBirth(view, Nothing)
                Application.DoEvents()
                ' The parameter text shows that the sub-report Szamlaelemek.rpt received Csomagos
                ' from the invoice's inv_Package value True.
                Assert.Contains("Parameter Szamlaelemek.rpt/Csomagos: True", PageText(view))
                Assert.EndsWith("1 / 3", PageText(view))
                ' From page 1, two Down clicks reach page 3. Up gives 2, Top gives 1 and Bottom
                ' gives 3 again.
                DesktopStartTests.Click(main, "Down_Command")
                DesktopStartTests.Click(main, "Down_Command")
                Assert.EndsWith("3 / 3", PageText(view))
                DesktopStartTests.Click(main, "Up_Command")
                Assert.EndsWith("2 / 3", PageText(view))
                DesktopStartTests.Click(main, "Top_Command")
                Assert.EndsWith("1 / 3", PageText(view))
                DesktopStartTests.Click(main, "Bottom_Command")
                Assert.EndsWith("3 / 3", PageText(view))

                ' An empty file is enough for the report to be found. With the HU_ prefix on the
                ' main report, the assertion below expects the sub-report to carry the same
                ' prefix.
                File.WriteAllText(Path.Combine(Globals.MyDir, "Reports", "HU_SzamlaCsekk.rpt"), "")
                Dim cheque As New isfPrintView("HU_SzamlaCsekk.rpt", InvoiceData(5, 1), "{istInvoice.inv_UniId}=5", New String() {"Nyelv"}, New String() {"HU"}, "")
                main.FormBirth(cheque, Nothing)
                Application.DoEvents()
                Assert.Contains("Parameter HU_Szamlaelemek.rpt/Csomagos: True", PageText(cheque))

                ' a missing report is told, and its view still opens
                Dim missing As isfPrintView = Nothing
                ' The message about the missing report comes up while the constructor runs, so the
                ' construction itself is wrapped in Answering, which answers OK and collects the
                ' texts shown.
                Dim told As List(Of String) = Answering({DialogResult.OK}, Sub() missing = New isfPrintView("Nincs.rpt", InvoiceData(5, 1), "", New String() {}, New String() {}, ""))
                Assert.Equal(New String() {"Nem találom a következő nyomtatványt: Nincs.rpt"}, told.ToArray())
                ' Opening the view after the message must not throw.
                main.FormBirth(missing, Nothing)
                Application.DoEvents()
            End Sub)
    End Sub

    <Fact>
    Public Sub ExportWritesEachFormatWithTheSortAndParameters()
        DesktopStartTests.WithStart("nufErrorMailSettings",
            Sub(main)
                ' An empty file is enough for the report to be found.
                File.WriteAllText(Path.Combine(Globals.MyDir, "Reports", "utaslista.rpt"), "")
                Dim ds As New DataSet()
                Dim t As DataTable = ds.Tables.Add("Utasok")
                t.Columns.Add("utas_Name", GetType(String))
                ' Zoltán is added before Aladár, so only the ascending sort on utas_Name can put
                ' Aladár first, as the IndexOf check below requires.
                t.Rows.Add("Zoltán")
                t.Rows.Add("Aladár")
                Dim token As String = Guid.NewGuid().ToString("N")
                ' The expected file name is the given base plus the extension. "R12" and 720 come
                ' back in the exported text as "(ID:R12)" and "top 720,".
                Dim view As New isfPrintView("utaslista.rpt", ds, New String() {}, New String() {}, New String() {"utas_Name"}, New String() {"Növekvő"}, New String() {"Utasok"},
                                             "", New NameValueCollection() From {{"Cim", "Utaslista"}}, "utaslista-" & token, "R12", 720)
                main.FormBirth(view, Nothing)
                Application.DoEvents()
                Dim dir As String = Path.GetTempPath()
                ' "pdf" and "PDF" are both tried. The file is looked for with the extension
                ' exactly as given, so an uppercase extension must export too.
                For Each ext As String In New String() {"pdf", "doc", "xls", "rtf", "PDF"}
                    Dim info As New ExportFileInfo() With {.DirectoryName = dir, .Extension = "." & ext}
                    view.Export(info)
                    Dim file As String = Path.Combine(dir, "utaslista-" & token & "." & ext)
                    ' IO.File is written out in full because the local variable named file hides
                    ' File inside the loop.
                    Dim text As String = IO.File.ReadAllText(file)
                    IO.File.Delete(file)
                    ' Each format gets a new ExportFileInfo, so a count of 1 means this one export
                    ' succeeded.
                    Assert.Equal(1, info.ExportedCount)
                    Assert.Contains("Parameter Cim: Utaslista", text)
                    Assert.Contains("(ID:R12)", text)
                    Assert.Contains("top 720,", text)
                    Assert.True(text.IndexOf("Aladár") < text.IndexOf("Zoltán"))
                Next
                ' a name of no export format is told as a failure and not counted
                Dim other As New ExportFileInfo() With {.DirectoryName = dir, .Extension = ".txt"}
                Dim told As String = Nothing
                ' The handler is registered before Export so the ErrorForm's text is captured when
                ' the form appears.
                TestDatabase.WhenShown(Of ErrorForm)(Sub(f) told = f.MsgL.Text)
                view.Export(other)
                Assert.Equal("A mentés sikertelen.", told)
                Assert.Equal(0, other.ExportedCount)
            End Sub)
    End Sub

    <Fact>
    Public Sub SendMailsThePdfToTheSmtpServer()
        TestDatabase.Connect()
        ' The default SMTP server is set before the start, so the send form that opens from the
        ' view uses it.
        Scalar("UPDATE istBlankMail SET blankmail_SMTPServer = '127.0.0.1', blankmail_SMTPPort = @p0", CInt(Env("CALTAVIK_SMTP_PORT", "2525")))
        Dim token As String = Guid.NewGuid().ToString("N")
        DesktopStartTests.WithStart("nufErrorMailSettings",
            Sub(main)
                ' The file name base "szamla-" plus the token names both the mailed PDF and the
                ' later export.
                Dim view As New isfPrintView("Szamla.rpt", InvoiceData(7, 3), "{istInvoice.inv_UniId}=7", New String() {}, New String() {}, "", 7, "szamla-" & token)
                view.ShowEmailPanel = True
                view.EmailSubject = "Szamla " & token
                view.EmailText = "A számla mellékelve."
                Dim sent As Boolean = False
                view.RefreshAfterMailSent = Sub() sent = True
                main.FormBirth(view, Nothing)
                Application.DoEvents()
                view.tbTo.Text = "utas@example.com"
                ' The checked cbMeToo box matches the extra recipients in the X-RcptTo assertion
                ' at the end, beside the To address.
                Find(Of CheckBox)(view, "cbMeToo").Checked = True
                Dim shown As List(Of String) = Nothing
                Dim dialog As Form = Nothing
                ' When the view's send button opens BlankEmailSenderForm, this handler clicks the
                ' form's own send button and answers OK to the message that follows.
                TestDatabase.WhenShown(Of BlankEmailSenderForm)(Sub(f)
                                                                    dialog = f
                                                                    shown = Answering({DialogResult.OK}, Sub() Find(Of Button)(f, "btSend").PerformClick())
                                                                End Sub)
                Find(Of Button)(view, "btSend").PerformClick()
                Assert.Equal(New String() {"Emailküldés sikeres!"}, shown.ToArray())
                Assert.True(sent)
                ' The PDF written for the mail is gone once the send is done.
                Assert.False(File.Exists(Path.Combine(Path.GetTempPath(), "szamla-" & token & ".pdf")))
                ' the send form goes with its return; no finalizer lays it out once the view is gone
                Assert.True(dialog.IsDisposed)
                ' the preview still saves the invoice after the send
                view.Export(New ExportFileInfo() With {.DirectoryName = Path.GetTempPath(), .Extension = ".pdf"})
                Dim saved As String = Path.Combine(Path.GetTempPath(), "szamla-" & token & ".pdf")
                Assert.Contains("Tétel 3", File.ReadAllText(saved))
                File.Delete(saved)
                view.Close()
                ' Forcing collection and finalizers after Close runs any finalizer of the closed
                ' forms while WithStart's UI is still alive.
                GC.Collect()
                GC.WaitForPendingFinalizers()
            End Sub)
        ' The mail is read after WithStart returns. Single throws if no mail or more than one mail
        ' carries the token.
        Dim received As String = Directory.GetFiles(Path.Combine(Env("CALTAVIK_SERVERS_DIR", "/tmp/caltavik-servers"), "maildir", "new")).
            Select(Function(f) File.ReadAllText(f)).Single(Function(m) m.Contains(token))
        Assert.Contains("From: kozpont@example.com", received)
        Assert.Contains("X-RcptTo: utas@example.com, kozpont@example.com, teszt@example.com", received)
        Assert.Contains("filename=szamla-" & token & ".pdf", received)
    End Sub

    <Fact>
    Public Sub AFailedSendIsToldAndLoggedAsEvent137()
        TestDatabase.Connect()
        ' Counts event 137 rows from the BlankEmailSender form for user TechId 2. Comparing the
        ' count before and after makes rows from earlier runs irrelevant.
        Const Logged As String = "SELECT COUNT(*) FROM istEventLog WHERE eventlog_eventtype_UniId = 137 AND eventlog_Form = 'BlankEmailSender' AND eventlog_user_TechId = 2"
        Dim loggedBefore As Integer = CInt(Scalar(Logged))
        ' no SMTP server listens on port 1
        Scalar("UPDATE istBlankMail SET blankmail_SMTPServer = '127.0.0.1', blankmail_SMTPPort = 1")
        ' The Finally restores the default port even if the view or an assertion throws, so later
        ' tests reach the SMTP server again.
        Try
            DesktopStartTests.WithStart("nufErrorMailSettings",
                Sub(main)
                    Dim view As New isfPrintView("Szamla.rpt", InvoiceData(8, 3), "{istInvoice.inv_UniId}=8", New String() {}, New String() {}, "", 8, "szamla-hiba")
                    view.ShowEmailPanel = True
                    Dim sent As Boolean = False
                    view.RefreshAfterMailSent = Sub() sent = True
                    main.FormBirth(view, Nothing)
                    Application.DoEvents()
                    view.tbTo.Text = "utas@example.com"
                    Dim shown As List(Of String) = Nothing
                    TestDatabase.WhenShown(Of BlankEmailSenderForm)(Sub(f) shown = Answering({DialogResult.OK}, Sub() Find(Of Button)(f, "btSend").PerformClick()))
                    Find(Of Button)(view, "btSend").PerformClick()
                    Assert.Equal(New String() {"Email küldés sikertelen! " & vbCrLf & " További információkat az eseménynaplóban talál."}, shown.ToArray())
                    ' On a failed send, the RefreshAfterMailSent callback must not run.
                    Assert.False(sent)
                End Sub)
        Finally
            Scalar("UPDATE istBlankMail SET blankmail_SMTPPort = @p0", CInt(Env("CALTAVIK_SMTP_PORT", "2525")))
        End Try
        ' Exactly one log row is added by the failed send.
        Assert.Equal(loggedBefore + 1, CInt(Scalar(Logged)))
    End Sub

    <Fact>
    Public Sub PrintingAnInvoiceRunsTheUpdateAndSavesTheReportIntoIstInvoice()
        TestDatabase.Connect()
        Dim id As Integer = NewInvoice()
        ' inv_ts is the row version read now. The view gets it below so it can tell whether the
        ' invoice changed before printing.
        Dim ts As Byte() = CType(Scalar("SELECT inv_ts FROM istInvoice WHERE inv_UniId = @p0", id), Byte())
        Dim fresh As DataSet = Nothing
        DesktopStartTests.WithStart("nufErrorMailSettings",
            Sub(main)
                Dim view As New isfPrintView("Szamla.rpt", InvoiceData(id, 3), "{istInvoice.inv_UniId}=" & id, New String() {}, New String() {},
                                             "UPDATE istInvoice SET inv_Printed = 1 WHERE inv_UniId = " & id, id, "szamla")
                view.Set_isInvoice = True
                view.Set_inv_UniIdData = id
                view.Set_inv_tsData = ts
                ' The sets built by InvoiceData carry no inv_ts. The last assertion expects the
                ' view to have filled the database's current row version into the set this
                ' function returns.
                view.RefreshAfterPrintFunc = Function()
                                                 fresh = InvoiceData(id, 3)
                                                 Return fresh
                                             End Function
                main.FormBirth(view, Nothing)
                Application.DoEvents()
                ' two copies on the printer of .ci/start-printer
                Dim dialog As Form = Nothing
                ' The handler sets two copies in the Issues box and confirms with OKBTN. The
                ' assertion after the click checks that the dialog is disposed afterwards.
                TestDatabase.WhenShown(Of PrintDialog)(Sub(f)
                                                           dialog = f
                                                           Find(Of NumericUpDown)(f, "Issues").Value = 2
                                                           Find(Of Button)(f, "OKBTN").PerformClick()
                                                       End Sub)
                DesktopStartTests.Click(main, "Print_Command")
                Assert.True(dialog.IsDisposed)
            End Sub)
        ' inv_Printed is 1 only if the update text given to the view ran.
        Assert.True(CBool(Scalar("SELECT inv_Printed FROM istInvoice WHERE inv_UniId = @p0", id)))
        ' The saved report is read back as UTF-8 text and must start with the report's listing and
        ' hold the invoice's last line.
        Dim report As String = Text.Encoding.UTF8.GetString(CType(Scalar("SELECT inv_Report FROM istInvoice WHERE inv_UniId = @p0", id), Byte()))
        Assert.StartsWith("Report listing: Szamla.rpt", report)
        Assert.Contains("Tétel 3", report)
        ' the caller's fresh row holds the invoice's row version after both updates
        Assert.Equal(CType(Scalar("SELECT inv_ts FROM istInvoice WHERE inv_UniId = @p0", id), Byte()), CType(fresh.Tables("istInvoice").Rows(0)("inv_ts"), Byte()))
    End Sub

    <Fact>
    Public Sub PrintingAnInvoiceChangedByOthersIsRefused()
        TestDatabase.Connect()
        Dim id As Integer = NewInvoice()
        Dim ts As Byte() = CType(Scalar("SELECT inv_ts FROM istInvoice WHERE inv_UniId = @p0", id), Byte())
        ' someone else changes the invoice after it was read
        Scalar("UPDATE istInvoice SET inv_Name = 'Más' WHERE inv_UniId = @p0", id)
        DesktopStartTests.WithStart("nufErrorMailSettings",
            Sub(main)
                Dim view As New isfPrintView("Szamla.rpt", InvoiceData(id, 3), "{istInvoice.inv_UniId}=" & id, New String() {}, New String() {},
                                             "UPDATE istInvoice SET inv_Printed = 1 WHERE inv_UniId = " & id, id, "szamla")
                view.Set_isInvoice = True
                view.Set_inv_UniIdData = id
                view.Set_inv_tsData = ts
                view.RefreshAfterPrintFunc = Function() InvoiceData(id, 3)
                main.FormBirth(view, Nothing)
                Application.DoEvents()
                ' The refusal comes up as a message box when Print_Command is clicked. Answering
                ' answers it with OK and collects its text.
                Dim shown As List(Of String) = Answering({DialogResult.OK}, Sub() DesktopStartTests.Click(main, "Print_Command"))
                Assert.Equal(New String() {"A számlát időközben más módosította!" & vbCrLf & "Kérem, nyissa meg újra a számlát!"}, shown.ToArray())
                ' After the refusal, no PrintDialog may be left open.
                Assert.DoesNotContain(Application.OpenForms.Cast(Of Form)(), Function(f) TypeOf f Is PrintDialog)
            End Sub)
        ' Neither the update ran nor a report was saved for the changed invoice.
        Assert.Equal(0, CInt(Scalar("SELECT inv_Printed FROM istInvoice WHERE inv_UniId = @p0", id)))
        Assert.True(IsDBNull(Scalar("SELECT inv_Report FROM istInvoice WHERE inv_UniId = @p0", id)))
    End Sub

End Class
