'A window with one Visual Basic editor, opened beside the main window from Code Environment.
Public Class codingEnvironment
End Class
