Public Class StatusWindow
    Inherits AbstractForm

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub


End Class
