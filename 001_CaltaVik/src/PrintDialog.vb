' Shows a print dialog that lets the user pick a printer, paper tray, copy count and optional page
' range, then prints a Crystal Reports document that was passed in through the constructor. On
' load, the installed printers fill the printer list. Choosing a printer points the shared
' PrinterSettings at it and refills the tray list from it. On OK, the chosen printer name and the
' matching tray's RawKind are copied into the report's print options before PrintToPrinter runs.
' DialogResult tells the caller whether printing went through.
Option Explicit On

Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports CrystalDecisions.CrystalReports.Engine

Public Class PrintDialog
    Private ReportDocument As ReportDocument
    Private objPrint As New PrinterSettings
    ''' <summary>
    ''' Both defaults are read from a fresh PrinterSettings before the user changes
    ''' objPrint.PrinterName, so they hold the system default printer and its default tray.
    ''' </summary>
    Private DefaultPrinter As String = objPrint.PrinterName, DefaultTray As PaperSource = objPrint.DefaultPageSettings.PaperSource
    Public Sub New(ByVal ReportDocument As ReportDocument)
        MyBase.New()
        Me.ReportDocument = ReportDocument
        InitializeComponent()
    End Sub

    Private Sub PrintDialog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        For Each thisPrinter As String In PrinterSettings.InstalledPrinters
            PrintersCB.Items.Add(thisPrinter)
        Next
        ' The count is checked after the loop, so with no printers the list stays empty and the
        ' default printer and tray are never shown.
        If PrinterSettings.InstalledPrinters.Count = 0 Then
            MsgBox("Nincs nyomtató telepítve! Kérem ellenőrizze!", MsgBoxStyle.Exclamation, "Hiba")
            Exit Sub
        End If

        PrintersCB.Text = DefaultPrinter
        ' This runs after the printer text is set, so the default tray name is written after any
        ' tray refill that setting the printer may trigger.
        SourcesCB.Text = DefaultTray.SourceName
    End Sub


    Private Sub ThisPages_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ThisPages.CheckedChanged
        ' The page bounds can only be edited while the page-range option is chosen.
        PageFrom.Enabled = ThisPages.Checked
        PageTo.Enabled = ThisPages.Checked
    End Sub


    Private Sub OKBTN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKBTN.Click
        ' ************************************************
        '     Tálca adatok beállítása
        ' ************************************************

        Try
            If ThisPages.Checked Then
                ' An empty or zero bound keeps the dialog open without printing, so CInt below
                ' always gets digit-only text.
                If PageFrom.Text = "" Or PageTo.Text = "" Then
                    MsgBox("Kérem adja meg a nyomtatási tartományt!", MsgBoxStyle.Exclamation, "Hiba")
                    Exit Sub
                ElseIf CInt(PageFrom.Text) = 0 Or CInt(PageTo.Text) = 0 Then
                    MsgBox("Kérem adja meg a nyomtatási tartományt!", MsgBoxStyle.Exclamation, "Hiba")
                    Exit Sub
                End If

                ' ********************************************
                '         Nyomtató beállítása oldal szinten
                ' ********************************************

            End If

            ReportDocument.PrintOptions.PrinterName = PrintersCB.Text

            ' Trays are matched by display name against objPrint, which holds the printer last
            ' chosen in the list. If no name matches, the report's paper source is left as it was.
            For Each papSource As PaperSource In objPrint.PaperSources
                If papSource.SourceName = SourcesCB.Text Then
                    ReportDocument.PrintOptions.PaperSource = papSource.RawKind
                    Exit For
                End If
            Next
        Catch ex As Exception
            MsgBox("Hiba nyomtatás közben!", MsgBoxStyle.Exclamation, "Hiba")
            DialogResult = DialogResult.Cancel
            Me.Close()
            Exit Sub
        End Try

        ' ****************************************************************
        '                           Nyomtatás
        ' ****************************************************************

        Try
            If AllPages.Checked Then
                ' A start and end page of 0, 0 prints the whole report. Copies are collated.
                ReportDocument.PrintToPrinter(Convert.ToInt32(Issues.Value), True, 0, 0)
            Else
                ' For example, From 2 and To 5 prints pages 2 through 5 in each copy.
                ReportDocument.PrintToPrinter(Convert.ToInt32(Issues.Value), True, CInt(PageFrom.Text), CInt(PageTo.Text))
            End If
            DialogResult = DialogResult.OK
        Catch ex As Exception
            MsgBox("Hiba nyomtatás közben!", MsgBoxStyle.Exclamation, "Hiba")
            DialogResult = DialogResult.Cancel
        End Try

        Me.Close()
    End Sub

    Private Sub PageFrom_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PageFrom.KeyPress
        ' Only digits and control keys such as Backspace get through. Any other key is swallowed.
        If Not Char.IsDigit(e.KeyChar) And Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    Private Sub PageTo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PageTo.KeyPress
        If Not Char.IsDigit(e.KeyChar) And Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    Private Sub CancelBTN_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CancelBTN.Click
        DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub PrintersCB_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintersCB.SelectedIndexChanged
        objPrint.PrinterName = PrintersCB.SelectedItem
        SourcesCB.Items.Clear()
        For Each papSource As PaperSource In objPrint.PaperSources
            SourcesCB.Items.Add(papSource.SourceName)
        Next
        ' The first tray is preselected when the printer reports any, so the tray box is never
        ' left blank after a switch.
        If objPrint.PaperSources.Count > 0 Then SourcesCB.SelectedIndex = 0

    End Sub

End Class
