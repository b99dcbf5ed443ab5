''' <summary>
''' Scrolls lines of text upward through a docked panel, one Label per line. Load supplies default
''' text when none was set, has Loadtext build the labels below the panel, and starts the timer.
''' Each tick re-splits the text on Chr(13), moves every label up a pixel, returns a label that has
''' left the top to the panel bottom, and shades labels near either edge. Hovering over the panel or
''' a label stops the timer. Resize only recomputes MaxLines, which is used the next time Loadtext
''' runs.
''' </summary>
Public Class ScrollText
    Private _Text As String
    Private TextToScroll(1) As Lines

    Private Enum Pos
        X
        Y
    End Enum

    Private Structure Lines
        Dim Label As Label
        Dim PosInArray As Byte
    End Structure

    ''' <summary>
    ''' Field initializers run before the constructor, so this uses the height the control has
    ''' before the designer sizes it; Resize recomputes it. A height of 150 gives 150/15+2 = 12, and
    ''' the Byte overflows for heights above roughly 3800.
    ''' </summary>
    Private MaxLines As Byte = Me.Height / 15 + 2 '...fix for displaying extra gap under last line when set to autoresize
    Private _Delay As Integer = 20
    Private _BorderStyle As BorderStyle = BorderStyle.None
    Private _TextAlign As ContentAlignment = ContentAlignment.MiddleCenter
    Private _OffSet As Integer = 5
    Private FontSize As Integer = 15

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call.

    End Sub
    Protected Sub ScrollingText_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Panel.Dock = DockStyle.Fill
        ' Load fills in this text unless SetText gave one earlier. Lines are split on Chr(13)
        ' alone.
        If _Text Is Nothing Then _Text = "Közreműködtek:" & Chr(13) & Chr(13) & _
                "Példa Gergely" & Chr(13) & _
                "Minta Katalin" & Chr(13) & _
                "Teszt Bence" & Chr(13) & _
                "Próba Dóra" & Chr(13) & _
                "Kovács Ádám" & Chr(13) & _
                "Szabó Réka" & Chr(13) & _
                "Tóth Márton" & Chr(13) & _
                "Horváth Eszter" & Chr(13) & _
                "Varga Csaba" & Chr(13) & _
                "Kiss Noémi" & Chr(13) & _
                "Fekete Gábor"
        Loadtext()

        tmrScroll.Interval = _Delay
        tmrScroll.Enabled = True
    End Sub

    ''' <summary>
    ''' Builds one label per text line, with the top index capped at MaxLines: 5 lines give indices
    ''' 0 to 4, while 40 lines with MaxLines 12 give 0 to 12.
    ''' </summary>
    Private Sub Loadtext()
        Dim i As Byte
        Dim MaxUBOund As Byte


        If MaxLines > UBound(_Text.Split(Chr(13))) Then
            MaxUBOund = UBound(_Text.Split(Chr(13)))
        Else
            MaxUBOund = MaxLines
        End If

        ' ReDim without Preserve drops the earlier entries, so their labels are disposed first,
        ' which takes them out of the panel.
        For Each T As Lines In TextToScroll
            If T.Label IsNot Nothing Then T.Label.Dispose()
        Next
        ReDim TextToScroll(MaxUBOund)

        For i = 0 To MaxUBOund
            Dim NewLabel As New Label
            With NewLabel
                ' Labels start stacked just below the visible area so they enter from the bottom;
                ' FixFontSize then respaces them.
                .Location = New Point(0, _
                Panel.Height + i * 15)
                .Size = New Size(Panel.Width, 15)
                .TextAlign = ContentAlignment.MiddleCenter
                .ForeColor = Color.Black
                .Tag = i
                .TextAlign = _TextAlign
                ' Labels cover the panel, so they share its pause and resume handlers.
                AddHandler .MouseEnter, AddressOf Panel_MouseEnter
                AddHandler .MouseLeave, AddressOf Panel_MouseLeave

                Panel.Controls.Add(NewLabel)
            End With
            TextToScroll(i) = Nothing
            TextToScroll(i).Label = NewLabel
            TextToScroll(i).PosInArray = i
        Next

        'Fix font and offset 
        FixFontSize()
    End Sub

    ''' <summary>
    ''' A font change restacks all labels under the panel, so the roll starts over.
    ''' </summary>
    Private Sub ScrollText_FontChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.FontChanged
        FixFontSize()
    End Sub

    ''' <summary>
    ''' Sizes each label to the font height and stacks them from Panel.Height at that spacing; both
    ''' branches give a multiplier of 1. A Panel.Height of 100 and a Font.Height of 13 put label 2
    ''' at Top 126.
    ''' </summary>
    Private Sub FixFontSize()
        Dim i, multiplier As Byte
        Select Case Me.Font.Size
            Case 12 To 15
                multiplier = 1
            Case Else
                multiplier = 1
        End Select
        For i = 0 To UBound(TextToScroll)
            Try
                TextToScroll(i).Label.Height = Me.Font.Height * multiplier
                TextToScroll(i).Label.Top = Panel.Height + i * (Me.Font.Height * multiplier)
            Catch ex As Exception
                'Do nothing as caused by closing control
            End Try
        Next
    End Sub

    <System.ComponentModel.Description("Gets/Sets the text to be Scrolled Up, split lines with VbCrLf")> _
    Public Property SetText() As String
        Set(ByVal value As String)
            ' The tick re-splits this text on every pass, so new text shows at once in the
            ' existing labels, whose count stays as Loadtext last built it.
            _Text = value
        End Set
        Get
            Return _Text
        End Get
    End Property

    <System.ComponentModel.Description("Gets/Sets the speed of the scrolling text")> _
    Public Property SetDelay() As String
        Set(ByVal value As String)
            tmrScroll.Enabled = False
            _Delay = CInt(value)
            tmrScroll.Enabled = True
        End Set
        Get
            Return CStr(_Delay)
        End Get
    End Property

    <System.ComponentModel.Description("Gets/Sets the Outside border of the control")> _
    Shadows Property BorderStyle() As BorderStyle
        Set(ByVal value As BorderStyle)
            _BorderStyle = value
            ' Shadows the inherited property so that the border is drawn on the inner panel.
            Me.Panel.BorderStyle = value
        End Set
        Get
            Return _BorderStyle
        End Get
    End Property

    <System.ComponentModel.Description("Determines the position of the Text within the Label")> _
    Public Property TextAlign() As System.Drawing.ContentAlignment
        Set(ByVal value As System.Drawing.ContentAlignment)
            _TextAlign = value
        End Set
        Get
            Return _TextAlign
        End Get
    End Property

    <System.ComponentModel.Description("Determines the position of the Text within the Label")> _
    Public Property OffSet() As Integer
        Set(ByVal value As Integer)
            _OffSet = value
        End Set
        Get
            Return _OffSet
        End Get
    End Property

    Private _AutoSize As Boolean
    Public Property AutosizeLabels() As Boolean
        Set(ByVal value As Boolean)
            _AutoSize = value
        End Set
        Get
            Return _AutoSize
        End Get
    End Property

    ''' <summary>
    ''' Rebuilds the labels from the current text and MaxLines, which restarts the roll below the
    ''' panel.
    ''' </summary>
    Sub scroll()
        'Scroll up
        Loadtext()
        'Fix font and offset 
        FixFontSize()

        tmrScroll.Interval = _Delay
        tmrScroll.Enabled = True
    End Sub

    Private Sub tmrScroll_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrScroll.Tick
        Dim Counter As Byte = 0

        ' Each T is a copy of the structure, but its Label is the same control, so the changes
        ' below reach the panel.
        For Each T As Lines In TextToScroll

            Application.DoEvents()

            T.Label.Text = _Text.Split(Chr(13))(Counter).Trim 'remove trailing and proceeding whitespaces

            If Counter > UBound((_Text.Split(Chr(13)))) Then
                Counter = 0
            Else
                Counter += 1
            End If

            'Change Appearence
            If T.Label.Top > T.Label.Height - 35 Then
                T.Label.Top -= 1
            Else
                T.Label.Top = Panel.Height
            End If

            Application.DoEvents()

            T.Label.TextAlign = _TextAlign
            T.Label.AutoSize = _AutoSize
            T.Label.BackColor = BackColor
            T.Label.Left = _OffSet

            ' Shades from Gainsboro at the very edges to DimGray further in, over the top dozen
            ' pixels and the bottom 31; everywhere else ForeColor applies. With a Panel.Height of
            ' 150, Top 125 lies in 123 to 126 and turns Gray. On a short panel where the ranges
            ' overlap, the earlier cases win.
            Select Case T.Label.Top
                Case -15 To -7
                    T.Label.ForeColor = Color.Gainsboro
                Case -6 To -3
                    T.Label.ForeColor = Color.LightGray
                Case -2 To 0
                    T.Label.ForeColor = Color.Silver
                Case 1 To 3
                    T.Label.ForeColor = Color.DarkGray
                Case 4 To 7
                    T.Label.ForeColor = Color.Gray
                Case 8 To 11
                    T.Label.ForeColor = Color.DimGray
                Case Panel.Height - 31 To Panel.Height - 28
                    T.Label.ForeColor = Color.DimGray
                Case Panel.Height - 27 To Panel.Height - 24
                    T.Label.ForeColor = Color.Gray
                Case Panel.Height - 23 To Panel.Height - 20
                    T.Label.ForeColor = Color.DarkGray
                Case Panel.Height - 19 To Panel.Height - 17
                    T.Label.ForeColor = Color.Silver
                Case Panel.Height - 16 To Panel.Height - 13
                    T.Label.ForeColor = Color.LightGray
                Case Panel.Height - 12 To Panel.Height
                    T.Label.ForeColor = Color.Gainsboro
                Case Else
                    T.Label.ForeColor = ForeColor
            End Select
        Next
        tmrScroll.Interval = _Delay
    End Sub

    ''' <summary>
    ''' Existing labels keep their count until Loadtext runs again, and re-enabling the timer also
    ''' resumes a scroll that hovering had paused.
    ''' </summary>
    Private Sub ScrollText_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        tmrScroll.Enabled = False
        MaxLines = Me.Height / 15 + 2 '...fix for displaying extra gap under last line when set to autoresize
        tmrScroll.Enabled = True
    End Sub

    Private Sub Panel_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel.Paint

    End Sub

    ''' <summary>
    ''' Stops scrolling while the pointer rests on the panel or a label.
    ''' </summary>
    Private Sub Panel_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel.MouseEnter
        tmrScroll.Enabled = False
    End Sub

    Private Sub Panel_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel.MouseLeave
        tmrScroll.Enabled = True
    End Sub
End Class
