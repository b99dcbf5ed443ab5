' Error dialog that opens collapsed at 144 pixels and expands to MAX_HEIGHT to show DetailTB,
' whose text can be copied. OK closes the dialog. Quit ends the session, if there is one, and then
' kills the whole process.
Imports System.windows.forms

Public Class ErrorForm
    Inherits System.Windows.Forms.Form

    Public affected_form As String
    Public emailmsg As String
#Region "Constants"
    Private Const MAX_HEIGHT As Integer = 360
#End Region

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        Me.Height = 144

    End Sub

    Private Sub OkButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OkButton.Click
        Try
        Catch ex As Exception
        Finally
            Me.Close()
        End Try

    End Sub

    Private Sub DetailButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DetailButton.Click

        ' The toggle is keyed on height. Any height other than 360, including one the user
        ' resized, expands the form. ImageIndex 1 marks the expanded state and 0 the collapsed
        ' one.
        If Not Me.Height.Equals(MAX_HEIGHT) Then
            Me.Height = MAX_HEIGHT
            ToolTip1.SetToolTip(DetailButton, "Részletek elrejtése")
            DetailButton.ImageIndex = 1
        Else
            Me.Height = 144
            ToolTip1.SetToolTip(DetailButton, "Részletek mutatása")
            DetailButton.ImageIndex = 0
        End If
    End Sub

    Private Sub QuitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QuitButton.Click
        If Not Session Is Nothing Then
            Session.Kill()
        End If
        Dim currentProcess As New Process
        currentProcess = Process.GetCurrentProcess()
        ' Kill ends the process immediately, so no form closing events or Finally blocks run after
        ' this line.
        currentProcess.Kill()
    End Sub

    Private Sub CopyButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyButton.Click
        ' Passing True keeps the copied text on the clipboard after the application exits,
        ' including after Quit kills the process.
        Clipboard.SetDataObject(Me.DetailTB.Text, True)
    End Sub

End Class
