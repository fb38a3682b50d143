''' <summary>
''' Has no members of its own; MainFrm shows it as a modal dialog.
''' </summary>
Public Class Finkel

End Class
