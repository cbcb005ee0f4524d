''' <summary>
''' Plain base form of the suite's dialogs.
''' </summary>
Public Class DialogBase
    Inherits Form
End Class
