''' <summary>
''' Adds no members; MainFrm shows it as a modal dialog from its menu.
''' </summary>
Public Class Inscription

End Class
