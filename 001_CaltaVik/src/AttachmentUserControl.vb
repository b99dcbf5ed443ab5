' Manages a folder of attachment files through a data grid: it lists the files in the folder at
' FullPath, copies user-chosen files into it, opens a file on double-click and deletes the
' selected file. Every change goes through RefreshFiles, which rebuilds the Files table of
' AttachmentDataset1 from the disk; AttachmentDataView and the grid read from that table.
' Successful and failed copies are logged with LogNumber. FullPath must be set before uploading or
' refreshing, because both read _path.
Imports System.Data.OleDb
Imports System.IO
Public Class AttachmentUserControl
    Inherits System.Windows.Forms.UserControl

    Private _path As String
    Private _logNumber As String

    Private Const ERROR_FILE_COPY_FAILED As String = "Fájl másolás sikertelen!"
    Private Const ERROR_FILE_COPY_SUCCES As String = "Fájl másolás sikeres!"
    Private Const EVENTTYPEID_FILECOPY As Integer = 138


#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#End Region

    Public Property FullPath() As String
        Get
            Return _path
        End Get
        Set(ByVal path As String)
            ' Setting a new folder only empties the list. Files appear once RefreshFiles runs,
            ' from the refresh button or after an upload.
            Me.AttachmentDataset1.Files.Clear()
            _path = path
        End Set
    End Property
    'A logoláshoz a lognumber kell egyébként minek?
    Public Property LogNumber() As String
        Get
            Return _logNumber
        End Get
        Set(ByVal value As String)
            _logNumber = value
        End Set
    End Property
    Private Sub RefreshButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshButton.Click
        RefreshFiles()
    End Sub

    Private Sub UploadFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UploadFile.Click

        OpenFileDialog.Reset()
        OpenFileDialog.Multiselect = True
        OpenFileDialog.RestoreDirectory = True
        If OpenFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim fileNames As String() = OpenFileDialog.FileNames
            For Each fileName As String In fileNames
                Dim currpath As String = fileName
                Dim newfilename As String
                ' The separator is added only when missing, so "C:\att" and "C:\att\" both give
                ' "C:\att\a.pdf" for "a.pdf".
                If Strings.Right(_path, 1) = "\" Then
                    newfilename = _path & System.IO.Path.GetFileName(fileName)
                Else
                    newfilename = _path & "\" & System.IO.Path.GetFileName(fileName)
                End If
                Try
                    If Not Directory.Exists(_path) Then
                        Directory.CreateDirectory(_path)
                    End If
                    If System.IO.File.Exists(newfilename) Then
                        Dim yesno As MsgBoxResult
                        yesno = MsgBox("A célkönyvtrában már van ilyen nevű fájl. Biztosan felülírja?", _
                        MsgBoxStyle.YesNo, _
                        "Figyelmeztetés")
                        ' Answering No skips this file without a log entry.
                        If yesno = MsgBoxResult.Yes Then
                            System.IO.File.Copy(currpath, newfilename, True)
                            WriteToLog(EVENTTYPEID_FILECOPY, Me.Text, ERROR_FILE_COPY_SUCCES, _logNumber, System.IO.Path.GetFileName(fileName), "", Nothing)
                        End If
                    Else
                        System.IO.File.Copy(currpath, newfilename, True)
                        WriteToLog(EVENTTYPEID_FILECOPY, Me.Text, ERROR_FILE_COPY_SUCCES, _logNumber, System.IO.Path.GetFileName(fileName), "", Nothing)
                    End If
                Catch ex As Exception
                    WriteToLog(EVENTTYPEID_FILECOPY, Me.Text, ERROR_FILE_COPY_FAILED, _logNumber, ex.ToString, "", Nothing)
                    Throw
                End Try
            Next
            RefreshFiles()
        End If
    End Sub
    Private Sub AttachmentDataGrid_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AttachmentDataGrid.DoubleClick
        ' This turns the screen mouse position into an offset from the grid's top-left corner.
        ' Location is relative to this control, so Me.PointToScreen gives the grid's screen
        ' origin.
        Dim contX As Integer = MousePosition.X - Me.PointToScreen(AttachmentDataGrid.Location).X
        Dim contY As Integer = MousePosition.Y - Me.PointToScreen(AttachmentDataGrid.Location).Y
        ' Double-clicks within the first 15 pixels from the left or 40 pixels from the top are
        ' ignored. A click 10 pixels right of the grid's edge does nothing.
        If contX > 15 And contY > 40 And Me.AttachmentDataView.Count > 0 Then
            ' Column 0 of the row holds the full path, the first value RefreshFiles passes to
            ' AddFilesRow.
            Dim fnev As String = CStr(Me.AttachmentDataView.Item(Me.AttachmentDataGrid.CurrentRowIndex)(0))
            If System.IO.File.Exists(fnev) Then
                ' Process.Start with a file path opens it in the application associated with its
                ' type.
                System.Diagnostics.Process.Start(fnev)
            Else
                MessageBox.Show("A(z) " & fnev & " helyen lévő fájl nem elérhető!")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Every child control except the scroll bars is removed from the grid, so no cell editing
    ''' control is left inside it.
    ''' </summary>
    Private Sub InitDataGridForRowSelect()
        Dim ctrls As Control
        ' The controls are collected first because removing items while enumerating the same
        ' Controls collection would change it mid-loop.
        Dim ctrlList As New ArrayList
        For Each ctrls In AttachmentDataGrid.Controls
            If Not (ctrls.GetType Is GetType(System.Windows.Forms.VScrollBar) Or ctrls.GetType Is GetType(HScrollBar)) Then
                ctrlList.Add(ctrls)
            End If
        Next
        ' Removed one by one: Mono's Clear never ends on a grid, whose scroll bars it cannot remove.
        For Each ctrls In ctrlList
            Me.AttachmentDataGrid.Controls.Remove(ctrls)
        Next
    End Sub
    Private Sub AttachmentUserControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        InitDataGridForRowSelect()
    End Sub

    Private Sub AttachmentDataGrid_CurrentCellChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AttachmentDataGrid.CurrentCellChanged
        ' The count check prevents a row selection on an empty view. When there are rows, the
        ' whole current row is highlighted instead of one cell.
        If Me.AttachmentDataView.Count > 0 Then
            Me.AttachmentDataGrid.Select(Me.AttachmentDataGrid.CurrentRowIndex)
        End If
    End Sub

    Private Sub RefreshFiles()
        Me.AttachmentDataset1.Files.Clear()
        ' The folder is read only if it exists. A missing or empty path leaves the table empty
        ' without raising an error.
        If _path.Length > 0 AndAlso System.IO.Directory.Exists(_path) Then
            Dim fileNames As String() = System.IO.Directory.GetFiles(_path)
            For Each fileName As String In fileNames
                ' Thumbs.db is left out of the list. Each row stores the full path, the file name
                ' and the creation time.
                If System.IO.Path.GetFileName(fileName) <> "Thumbs.db" Then
                    Me.AttachmentDataset1.Files.AddFilesRow(fileName, System.IO.Path.GetFileName(fileName), System.IO.File.GetCreationTime(fileName))
                End If
            Next
        End If
        ' AcceptChanges marks the freshly added rows as unchanged, so the table holds no pending
        ' additions.
        Me.AttachmentDataset1.Files.AcceptChanges()
        If Me.AttachmentDataView.Count > 0 Then
            Me.AttachmentDataGrid.Select(0)
        End If

    End Sub

    Private Sub btn_delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_delete.Click
        If Me.AttachmentDataView.Count > 0 Then
            ' The path comes from the current row. If the file is already gone, no prompt appears,
            ' but the list is still reloaded.
            Dim fnev As String = CStr(Me.AttachmentDataView.Item(Me.AttachmentDataGrid.CurrentRowIndex)(0))
            If System.IO.File.Exists(fnev) Then
                Dim Response As MsgBoxResult
                Response = MsgBox("Biztosan törli a kiválasztott állományt?", _
                     MsgBoxStyle.YesNo, _
                     "Figyelmeztetés")
                If Response = MsgBoxResult.Yes Then
                    System.IO.File.Delete(fnev)
                End If
            End If
            ' The list is refreshed whether the deletion was confirmed or cancelled.
            RefreshFiles()
        End If
    End Sub
End Class
