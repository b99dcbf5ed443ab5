' Shows a modal prompt that collects one line of text and enables OK only while the text box is
' non-empty. ShowInputDialog sets the caption, prompt and starting text, shows the form over the
' owner, and returns the typed text on OK or an empty string otherwise, disposing the form through
' Using.
Option Strict On
Public Class InputDialog

    Public Property InputPrompt() As String
        Get
            Return lblInputPrompt.Text
        End Get
        Set(ByVal Value As String)
            lblInputPrompt.Text = Value
        End Set
    End Property

    Public Property InputText() As String
        Get
            Return tbxInputText.Text
        End Get
        Set(ByVal Value As String)
            tbxInputText.Text = Value
        End Set
    End Property

    Private Sub InputDialog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetButtonsState()
    End Sub

    Private Sub tbxInput_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbxInputText.TextChanged
        SetButtonsState()
    End Sub

    Private Sub SetButtonsState()
        ' Load and TextChanged both call this, so a starting text of "" leaves OK disabled before
        ' the user types anything.
        btnOk.Enabled = (tbxInputText.Text <> "")
    End Sub

    Public Shared Function ShowInputDialog( _
            ByVal inputPrompt As String, ByVal text As String, _
            ByVal inputText As String, ByVal owner As System.Windows.Forms.Form) _
            As String
        Using inputDlg As New InputDialog()
            inputDlg.Text = text
            inputDlg.InputPrompt = inputPrompt
            inputDlg.InputText = inputText

            If inputDlg.ShowDialog(owner) = Windows.Forms.DialogResult.OK Then
                Return inputDlg.InputText
            End If
        End Using

        ' Reached on any result other than OK, so callers cannot tell a cancel from an empty
        ' answer.
        Return ""
    End Function

End Class
