''' <summary>
''' Holds the UTF-8 charset name and four error texts, one naming a charset error for each of the
''' Base, Kozos, Szamla and Ugyfel web services.
''' </summary>
Friend Class My_Constants
    Public Const ContentCharSet As String = "utf-8"

    Public Const ExceptionMessageBase As String = "Base webservice charset error!"
    Public Const ExceptionMessageKozos As String = "Kozos webservice charset error!"
    Public Const ExceptionMessageSzamla As String = "Szamla webservice charset error!"
    Public Const ExceptionMessageUgyfel As String = "Ugyfel webservice charset error!"
End Class
