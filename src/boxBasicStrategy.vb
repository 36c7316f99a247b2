''' <summary>
''' Declares the class; its body here adds no fields, methods or handlers.
''' </summary>
Public Class boxBasicStrategy

End Class
