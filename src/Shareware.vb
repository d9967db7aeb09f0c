''' <summary>
''' Form with no members declared; tests expect main's shareware button to open it.
''' </summary>
Public Class Shareware

End Class
