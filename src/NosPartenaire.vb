''' <summary>
''' Declares the class with an empty body: no fields, handlers or methods.
''' </summary>
Public Class NosPartenaire

End Class
