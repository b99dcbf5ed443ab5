' Dispatches the string command in args("Cmd") to an ErrorMailSettingsModel and the
' nufErrorMailSettings view, after the base handling has run. "Init" must come first, because it
' creates the Model that Load, Save and Cancel use.
Imports System.Data
Imports System.Data.SqlClient

Public Class ErrorMailControl
    Inherits AbstractControl

    Public Sub New(ByVal callForm As Windows.Forms.Form)
        MyBase.New(callForm)
        Me.View = New nufErrorMailSettings(callForm, Me)
    End Sub

    Protected Overrides Function BeforeDoCommand(ByVal sender As Object, ByVal args As Hashtable) As Boolean
        ' The base result is computed before any command runs and is returned unchanged whatever
        ' the command does.
        Dim baseResult As Boolean = MyBase.BeforeDoCommand(sender, args)
        Dim Cmd As String = CType(args("Cmd"), String)
        Dim lineargs As New Hashtable()

        If Cmd = "Load" Then

            ' Clearing first stops Load from appending duplicate rows to an already filled table.
            Model.Table.Clear()
            Model.Load()

        End If

        If Cmd = "Cancel" Then

            Model.Revert()

        ElseIf Cmd = "Save" Then

            ' Commit is reached only if Save does not throw.
            Model.BeginTransaction()
            Model.Save()
            Model.Commit()
        ElseIf Cmd = "Init" Then

            ' args must hold "Connection" and "Table". The same DataTable drives both the command
            ' initializer and the model.
            Model = New ErrorMailSettingsModel(CType(args("Connection"), System.Data.SqlClient.SqlConnection))
            Model.DbCommandInitializer = New SqlCommandInitializer(CType(args("Table"), System.Data.DataTable))
            Model.Table = CType(args("Table"), System.Data.DataTable)
            Model.Init()
        ElseIf Cmd = "Show" Then
            CType(CallForm, MainForm).FormBirth(View, Nothing)
            View.Show()
        End If

        Return baseResult
    End Function

End Class
