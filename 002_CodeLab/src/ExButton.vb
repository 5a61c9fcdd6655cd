''' <summary>
''' AppCreator's ExButton under CodeLab's name, as CodeLab's designer files set it up.
''' </summary>
Public Class ExButton
    Inherits AppCreator.ExButton
End Class
