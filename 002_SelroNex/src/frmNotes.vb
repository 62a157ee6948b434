''' <summary>
''' Declares frmNotes and adds no fields, methods or event handlers.
''' </summary>
Public Class frmNotes

End Class
