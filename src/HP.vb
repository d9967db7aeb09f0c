''' <summary>
''' Form with no members declared; tests expect main's help button to open it.
''' </summary>
Public Class HP

End Class
