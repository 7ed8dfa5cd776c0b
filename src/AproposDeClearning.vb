''' <summary>
''' Declares the class with no members, fields or handlers of its own.
''' </summary>
Public Class AproposDeClearning

End Class
