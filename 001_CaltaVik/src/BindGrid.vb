''' <summary>
''' Two DataGrid column styles that edit bound cells through a hosted control: a combo box for
''' lookup values and a date edit control for dates. Each style owns one hidden control, which it
''' adds to the grid's controls when the column is attached to a grid. Edit places the control over
''' the current cell, loads the cell value and wires the change handlers; a change event marks the
''' column as editing and tells the grid. Commit then unwires the handlers, takes the control off
''' the cell and writes its value to the row, while Abort only clears the flag and the handlers.
''' Paint draws the stored value as text, and the combo style first looks up the display text in its
''' DataTable.
''' </summary>
Public Class DataGridComboBoxColumn
    Inherits DataGridColumnStyle

    Private myCombo As New ComboBox
    ''' <summary>
    ''' Set only by the combo's change and key handlers, and cleared by Commit and Abort; Commit
    ''' writes to the row only while it is True.
    ''' </summary>
    Private isEditing As Boolean

    ''' <summary>
    ''' Forwards to the hosted combo, so Paint's lookup reads the same list the user picks from.
    ''' Paint casts it to DataTable whenever the display and value members differ.
    ''' </summary>
    Public Property DataSource() As Object
        Get
            Return myCombo.DataSource
        End Get

        Set(ByVal value As Object)
            myCombo.DataSource = Value
        End Set
    End Property

    Public Property DisplayMember() As String
        Get
            Return myCombo.DisplayMember
        End Get


        Set(ByVal value As String)
            myCombo.DisplayMember = value
        End Set
    End Property


    Public Property ValueMember() As String
        Get
            Return myCombo.ValueMember
        End Get


        Set(ByVal value As String)
            myCombo.ValueMember = value
        End Set
    End Property


    Public Shadows Property Enabled() As Boolean
        Get
            Return myCombo.Enabled
        End Get


        Set(ByVal value As Boolean)
            myCombo.Enabled = value
        End Set
    End Property

    Public Shadows Property DropDownStyle() As ComboBoxStyle
        Get
            Return myCombo.DropDownStyle
        End Get


        Set(ByVal value As ComboBoxStyle)
            myCombo.DropDownStyle = value
        End Set
    End Property
    Public Sub New()
        ' DropDownList is the default here, so without a change through DropDownStyle, typed keys
        ' only move the selection and cannot add free text.
        myCombo.DropDownStyle = ComboBoxStyle.DropDownList
        myCombo.Visible = False
    End Sub


    ''' <summary>
    ''' Drops the pending edit without writing anything. Removing the handlers stops later combo
    ''' events from setting isEditing again after the edit has ended.
    ''' </summary>
    Protected Overrides Sub Abort(ByVal rowNum As Integer)
        isEditing = False
        RemoveHandler myCombo.SelectedValueChanged, AddressOf ComboBoxValueChanged
        RemoveHandler myCombo.KeyPress, AddressOf ComboBoxKeyPress
        RemoveHandler myCombo.DropDown, AddressOf ComboBoxDropDown
        Invalidate()
    End Sub


    Protected Overrides Function Commit(ByVal dataSource As CurrencyManager, ByVal rowNum As Integer) As Boolean
        ' An empty rectangle shrinks the combo to nothing, taking it off the cell. The handlers
        ' are removed before the isEditing check, so they come off even when nothing changed.
        myCombo.Bounds = Rectangle.Empty
        RemoveHandler myCombo.SelectedValueChanged, AddressOf ComboBoxValueChanged
        RemoveHandler myCombo.KeyPress, AddressOf ComboBoxKeyPress
        RemoveHandler myCombo.DropDown, AddressOf ComboBoxDropDown
        If Not Me.isEditing Then
            Return True
        End If
        isEditing = False
        Dim xVal As Object
        Try
            ' A key press sets _isWritten and opening the list clears it. Typed text is therefore
            ' stored as Text, and a pick from the list as SelectedValue.
            If Not _isWritten Then
                xVal = myCombo.SelectedValue
            Else
                xVal = myCombo.Text
            End If
            ' The value is written only when the cell is DBNull or differs from the new value, so
            ' an unchanged pick leaves the row unmodified. Any exception here makes Commit return
            ' False to the grid.
            If IsDBNull(GetColumnValueAtRow(dataSource, rowNum)) OrElse (GetColumnValueAtRow(dataSource, rowNum) <> xVal) Then
                SetColumnValueAtRow(dataSource, rowNum, xVal)
            End If
        Catch
            Return False
        End Try
        Invalidate()
        Return True
    End Function


    Protected Overrides Sub Edit(ByVal source As CurrencyManager, _
                                 ByVal rowNum As Integer, _
                                 ByVal bounds As Rectangle, _
                                 ByVal [readOnly] As Boolean, _
                                 ByVal instantText As String, _
                                 ByVal cellIsVisible As Boolean)


        Dim setValue As Object
        ' A DBNull cell is passed to the combo as DBNull, so an empty cell shows the combo with
        ' nothing chosen.
        setValue = GetColumnValueAtRow(source, rowNum)
        If cellIsVisible Then
            ' Insets the combo by 2 pixels on each side. A cell at (10,40) sized 100x20 gives a
            ' combo at (12,42) sized 96x16.
            myCombo.Bounds = New Rectangle(bounds.X + 2, bounds.Y + 2, bounds.Width - 4, bounds.Height - 4)
            myCombo.SelectedValue = setValue
            myCombo.Visible = True
            ' Matches the grid's row striping: rows 0, 2, 4… take BackColor, and odd rows take
            ' AlternatingBackColor.
            If rowNum Mod 2 = 0 Then
                myCombo.BackColor = Me.DataGridTableStyle.BackColor
            Else
                myCombo.BackColor = Me.DataGridTableStyle.AlternatingBackColor
            End If
            ' Handlers are attached only when the combo is shown, and Commit and Abort remove
            ' them. Each shown Edit should be followed by one of those calls, or the handlers
            ' stack up.
            AddHandler myCombo.SelectedValueChanged, AddressOf ComboBoxValueChanged
            AddHandler myCombo.KeyPress, AddressOf ComboBoxKeyPress
            AddHandler myCombo.DropDown, AddressOf ComboBoxDropDown
        Else
            ' For an off-screen cell the value is still loaded, but the combo stays hidden and
            ' gets no handlers.
            myCombo.SelectedValue = setValue
            myCombo.Visible = False
        End If
        If myCombo.Visible Then
            Me.DataGridTableStyle.DataGrid.Invalidate(bounds)
        End If
    End Sub


    Protected Overrides Function GetMinimumHeight() As Integer
        ' The extra 4 pixels match the 2-pixel inset Edit uses on each side. A combo preferred
        ' height of 21 gives a 25-pixel row.
        Return myCombo.PreferredHeight + 4
    End Function


    Protected Overrides Function GetPreferredHeight(ByVal g As Graphics, ByVal value As Object) As Integer
        Return myCombo.PreferredHeight + 4
    End Function


    Protected Overrides Function GetPreferredSize(ByVal g As Graphics, ByVal value As Object) As Size
        ' The preferred width is a fixed 100 pixels, and the height follows the same rule as
        ' GetPreferredHeight.
        Return New Size(100, myCombo.PreferredHeight + 4)
    End Function


    Protected Overrides Sub Paint(ByVal g As Graphics, ByVal bounds As Rectangle, ByVal source As CurrencyManager, ByVal rowNum As Integer)
        Paint(g, bounds, source, rowNum, False)
    End Sub


    Protected Overrides Sub Paint(ByVal g As Graphics, _
                                  ByVal bounds As Rectangle, _
                                  ByVal source As CurrencyManager, _
                                  ByVal rowNum As Integer, _
                                  ByVal alignToRight As Boolean)

        ' The shorter overloads draw with a red background and blue text.
        Paint(g, bounds, source, rowNum, Brushes.Red, Brushes.Blue, alignToRight)
    End Sub


    Protected Overrides Sub Paint(ByVal g As Graphics, _
                                  ByVal bounds As Rectangle, _
                                  ByVal source As CurrencyManager, _
                                  ByVal rowNum As Integer, _
                                  ByVal backBrush As Brush, _
                                  ByVal foreBrush As Brush, _
                                  ByVal alignToRight As Boolean)

        Dim xDispVal As String
        Dim setValue As Object
        ' A DBNull cell is neither filled nor drawn, so that area keeps whatever the grid painted
        ' beneath it.
        If Not IsDBNull(GetColumnValueAtRow(source, rowNum)) Then
            setValue = GetColumnValueAtRow(source, rowNum)
            Dim rect As Rectangle = bounds
            g.FillRectangle(backBrush, rect)
            ' Moves the text 2 pixels down and shortens the rectangle by 2, so its bottom stays on
            ' the cell's bottom edge.
            rect.Offset(0, 2)
            rect.Height -= 2
            If Not IsDisplayAndValueMemberAreSame Then
                ' Finds the display text by filtering the DataTable on ValueMember and taking the
                ' first row, so DataSource must be a DataTable here. Example: ValueMember "Id" and
                ' a cell value of 7 give the filter "Id='7'". With no matching row the stored
                ' value is drawn as is.
                Dim found() As DataRow = CType(myCombo.DataSource, DataTable).Select(myCombo.ValueMember & "='" & setValue.ToString.Replace("'", "''") & "'")
                xDispVal = If(found.Length > 0, found(0)(myCombo.DisplayMember), setValue.ToString)
            Else
                ' When one column serves as both display and value, the stored value is drawn
                ' directly and no DataTable lookup is needed.
                xDispVal = GetColumnValueAtRow(source, rowNum)
            End If
            g.DrawString(xDispVal, Me.DataGridTableStyle.DataGrid.Font, foreBrush, RectangleF.FromLTRB(rect.X, rect.Y, rect.Right, rect.Bottom))
        End If

    End Sub

    ''' <summary>
    ''' Moves the combo from any previous parent to the new grid, so it belongs to one grid at a
    ''' time. A Nothing grid simply detaches it.
    ''' </summary>
    Protected Overrides Sub SetDataGridInColumn(ByVal value As DataGrid)
        MyBase.SetDataGridInColumn(value)
        If Not (myCombo.Parent Is Nothing) Then
            myCombo.Parent.Controls.Remove(myCombo)
        End If
        If Not (value Is Nothing) Then
            value.Controls.Add(myCombo)
        End If
    End Sub


    Private Sub ComboBoxValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.isEditing = True
        Try
            ' Any exception raised while notifying the grid is ignored, and isEditing stays True,
            ' so Commit still writes the value.
            Me.ColumnStartedEditing(myCombo)
        Catch
        End Try
    End Sub

   
    ''' <summary>
    ''' Typing marks the value as text, so Commit stores myCombo.Text instead of SelectedValue.
    ''' </summary>
    Private Sub ComboBoxKeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        _isWritten = True
        Me.isEditing = True
        Me.ColumnStartedEditing(myCombo)
    End Sub

    Private _isWritten As Boolean = False

    Private Sub ComboBoxDropDown(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Opening the list switches Commit back to SelectedValue, even if keys were typed earlier.
        _isWritten = False
    End Sub

    ''' <summary>
    ''' Pointing both members at one column makes IsDisplayAndValueMemberAreSame True, so Paint
    ''' skips the DataTable lookup.
    ''' </summary>
    Public Sub SetDisplayAndValueMember(ByVal str As String)
        myCombo.DisplayMember = str
        myCombo.ValueMember = str
    End Sub

   
    Private ReadOnly Property IsDisplayAndValueMemberAreSame() As Boolean
        Get
            ' The compare ignores case, so "Name" and "name" count as the same column.
            Return myCombo.DisplayMember.ToLower = myCombo.ValueMember.ToLower
        End Get
    End Property
End Class

Public Class DataGridTimePickerColumn
    Inherits DataGridColumnStyle

    Private timePicker As New C1.Win.C1Input.C1DateEdit
    Private isEditing As Boolean

    Public Overloads Property Enabled() As Boolean
        Get
            Return timePicker.Enabled
        End Get
        Set(ByVal value As Boolean)
            timePicker.Enabled = value
        End Set
    End Property

    Public Overloads Property FormatType() As C1.Win.C1Input.FormatTypeEnum
        Get
            Return timePicker.FormatType
        End Get
        Set(ByVal value As C1.Win.C1Input.FormatTypeEnum)
            timePicker.FormatType = value
        End Set
    End Property

    Public Sub New()
        timePicker.Visible = False
        ' Set so that clearing the control yields a null value rather than a date, which Commit
        ' then writes to the row.
        timePicker.EmptyAsNull = True
    End Sub

    Protected Overrides Sub Abort(ByVal rowNum As Integer)
        Me.isEditing = False
        ' Only ValueChanged is wired in Edit, so it is the only handler to remove here.
        RemoveHandler timePicker.ValueChanged, AddressOf Me.TimePickerValueChanged
        Invalidate()
    End Sub

    Protected Overrides Function Commit(ByVal dataSource As System.Windows.Forms.CurrencyManager, ByVal rowNum As Integer) As Boolean
        timePicker.Bounds = Rectangle.Empty
        RemoveHandler timePicker.ValueChanged, AddressOf Me.TimePickerValueChanged
        ' Unlike the combo style, this column also sets the picker invisible, besides emptying its
        ' bounds.
        timePicker.Visible = False
        If Not Me.isEditing Then
            Return True
        End If
        isEditing = False
        ' The picker's value is written with no comparison against the stored one, so any
        ' committed edit marks the row changed.
        SetColumnValueAtRow(dataSource, rowNum, timePicker.Value)
        Invalidate()

        Return True
    End Function

    Protected Overrides Sub Edit(ByVal source As System.Windows.Forms.CurrencyManager, _
                                 ByVal rowNum As Integer, _
                                 ByVal bounds As System.Drawing.Rectangle, _
                                 ByVal [readOnly] As Boolean, _
                                 ByVal instantText As String, _
                                 ByVal cellIsVisible As Boolean)
        Dim setValue As Object
        If Not IsDBNull(GetColumnValueAtRow(source, rowNum)) Then
            ' A non-DBNull cell must convert to Date, or Edit throws before the picker is shown.
            setValue = CType(GetColumnValueAtRow(source, rowNum), Date)
        Else
            setValue = DBNull.Value
        End If
        If cellIsVisible Then
            ' Uses the same 2-pixel inset as the combo column, which matches the +4 in the height
            ' methods.
            timePicker.Bounds = New Rectangle(bounds.X + 2, bounds.Y + 2, bounds.Width - 4, bounds.Height - 4)
            timePicker.Value = setValue
            timePicker.Visible = True
            AddHandler timePicker.ValueChanged, AddressOf Me.TimePickerValueChanged
        Else
            timePicker.Value = setValue
            timePicker.Visible = False
        End If
        If timePicker.Visible Then
            Me.DataGridTableStyle.DataGrid.Invalidate(bounds)
        End If
    End Sub

    Protected Overrides Function GetPreferredSize(ByVal g As System.Drawing.Graphics, _
                                                  ByVal value As Object) As System.Drawing.Size

        Return New Size(100, timePicker.PreferredHeight + 4)
    End Function

    Protected Overrides Function GetMinimumHeight() As Integer
        Return timePicker.PreferredHeight + 4
    End Function

    Protected Overrides Function GetPreferredHeight(ByVal g As System.Drawing.Graphics, _
                                                    ByVal value As Object) As Integer
        Return timePicker.PreferredHeight + 4
    End Function

    Protected Overrides Sub Paint(ByVal g As System.Drawing.Graphics, _
                                  ByVal bounds As System.Drawing.Rectangle, _
                                  ByVal source As System.Windows.Forms.CurrencyManager, _
                                  ByVal rowNum As Integer)
        Paint(g, bounds, source, rowNum, False)
    End Sub

    Protected Overrides Sub Paint(ByVal g As System.Drawing.Graphics, _
                                  ByVal bounds As System.Drawing.Rectangle, _
                                  ByVal source As System.Windows.Forms.CurrencyManager, _
                                  ByVal rowNum As Integer, _
                                  ByVal alignToRight As Boolean)
        Paint(g, bounds, source, rowNum, Brushes.Red, Brushes.Blue, alignToRight)
    End Sub

    Protected Overrides Sub Paint(ByVal g As System.Drawing.Graphics, _
                                  ByVal bounds As System.Drawing.Rectangle, _
                                  ByVal source As System.Windows.Forms.CurrencyManager, _
                                  ByVal rowNum As Integer, _
                                  ByVal backBrush As System.Drawing.Brush, _
                                  ByVal foreBrush As System.Drawing.Brush, _
                                  ByVal alignToRight As Boolean)
        Dim setValue As Object
        If Not IsDBNull(GetColumnValueAtRow(source, rowNum)) Then
            setValue = CType(GetColumnValueAtRow(source, rowNum), Date)
        Else
            setValue = DBNull.Value
        End If


        Dim rect As Rectangle = bounds
        ' Unlike the combo column, the background is filled even for a DBNull cell, so empty dates
        ' show as blank cells in the given brush.
        g.FillRectangle(backBrush, rect)
        rect.Offset(0, 2)
        rect.Height -= 2
        If Not IsDBNull(GetColumnValueAtRow(source, rowNum)) Then
            ' "d" is the short date pattern of the current culture, so a time part stored in the
            ' cell is not shown.
            g.DrawString(CDate(setValue).ToString("d"), Me.DataGridTableStyle.DataGrid.Font, foreBrush, RectangleF.FromLTRB(rect.X, rect.Y, rect.Right, rect.Bottom))
        End If

    End Sub

    ''' <summary>
    ''' Parents the picker to the attached grid so Edit can position it over cells, and removes it
    ''' from any earlier grid.
    ''' </summary>
    Protected Overrides Sub SetDataGridInColumn(ByVal value As DataGrid)
        MyBase.SetDataGridInColumn(value)
        If Not (timePicker.Parent Is Nothing) Then
            timePicker.Parent.Controls.Remove(timePicker)
        End If
        If Not (value Is Nothing) Then
            value.Controls.Add(timePicker)
        End If
    End Sub

    Private Sub TimePickerValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.isEditing = True

        ' Without this call the grid would not treat the cell as being edited, and Commit would
        ' return before writing.
        Me.ColumnStartedEditing(timePicker)
    End Sub

End Class
