''' <summary>
''' Routes the "PrintPreview", "Print" and "Export" values of the command table's "Cmd" entry to the
''' matching methods, and returns True for any command, including unmatched ones. Each of the three
''' first calls the subclass's PrepareToPrint, then SetRefreshAfterPrintDelegate, and only then uses
''' printView. A subclass must therefore have printView ready by the time PrepareToPrint returns.
''' Preview opens printView through the MainForm that is the MDI parent of View.
''' </summary>
Public MustInherit Class BlankControl : Inherits AbstractControl

#Region "Members"
    Protected sourceForm As DataForm
    Protected printView As isfPrintView
#End Region
#Region "Methods"
    Protected MustOverride Sub SetRefreshAfterPrintDelegate()
    Protected MustOverride Sub PrepareToPrint()
#End Region

    Public Sub New(ByVal callForm As System.Windows.Forms.Form)
        MyBase.New(callForm)
    End Sub


    Protected Overrides Function BeforeDoCommand(ByVal sender As Object, ByVal args As System.Collections.Hashtable) As Boolean
        Dim cmd As String = CStr(args("Cmd"))
        If cmd = "PrintPreview" Then
            PrintPreview()
        ElseIf cmd = "Print" Then
            Print()
        ElseIf cmd = "Export" Then
            Export()
        End If
        Return True
    End Function

    Protected Shadows Overridable Sub Print()
        PrepareToPrint()
        SetRefreshAfterPrintDelegate()
        printView.Print()
    End Sub

    Protected Shadows Overridable Sub PrintPreview()
        PrepareToPrint()
        SetRefreshAfterPrintDelegate()
        CType(View.MdiParent, MainForm).FormBirth(printView, View)
    End Sub

    Protected Shadows Overridable Sub Export()
        PrepareToPrint()
        SetRefreshAfterPrintDelegate()
        printView.Export()
    End Sub

End Class
