''' <summary>
''' Help dialog. It shows how to use the main window, in German and in English, and its OK button
''' closes it.
''' </summary>
Public Class Help

End Class
