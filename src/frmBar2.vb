''' <summary>
''' Declares a form class that adds no members or event handlers.
''' </summary>
Public Class frmBar2

End Class
