''' <summary>
''' DB mentések kezelése
''' </summary>
Public Class DBBackupControl
  Inherits AbstractControl
  ''' <summary>
  ''' Kosruktor
  ''' </summary>
  Public Sub New(ByVal callForm As Form)
    MyBase.New(callForm)
    View = New isfDBBackup(callForm, Me)
  End Sub

  ''' <summary>
  ''' Szerver oldali parancsok feldolgozása
  ''' </summary>
  ''' <param name="sender">Küldő</param>
  ''' <param name="args">Parancs paraméterek</param>
  ''' <returns>Mindig HAMIS</returns>
  Protected Overrides Function BeforeDoCommand(ByVal sender As Object, ByVal args As System.Collections.Hashtable) As Boolean
    ' The base result is kept but not used, and the method always returns False after acting on
    ' the Cmd entry.
    Dim _stop As Boolean = MyBase.BeforeDoCommand(sender, args)


    Select Case CStr(args("Cmd"))
      Case "Backup", "IsFileExists"
        Model.DoCommand(Me, args)
      Case "Init"
        ' Init must run before Backup, IsFileExists, Load and Save, because those use the Model
        ' created here from the given connection and table.
        Model = New DBBackupModel(CType(args("Connection"), SqlClient.SqlConnection))
        Model.Table = CType(args("Table"), DataTable)
        Model.Init()
      Case "Load"
        Model.Load()
      Case "Show"
        CType(CallForm, MainForm).FormBirth(View, Nothing)
        Me.View.Show()
      Case "Save"
        ' Save runs between BeginTransaction and Commit on the model, so an exception from Save
        ' skips Commit.
        Model.BeginTransaction()
        Model.Save()
        Model.Commit()
    End Select

    Return False

  End Function

End Class
