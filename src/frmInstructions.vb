''' <summary>
''' Declares the form class; its body here adds no fields, methods or handlers.
''' </summary>
Public Class frmInstructions

End Class
