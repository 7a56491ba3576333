''' <summary>
''' Holds the program's title text as one shared constant for other code.
''' </summary>
Public Class Class1
    Public Const CON_PROG_TITLE_NAME As String = "Hindi English Typing Tool"
End Class
