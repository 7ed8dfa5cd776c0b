''' <summary>
''' The teacher's review of the nursery homework (DevoirMaternelle.txt), laid out and read as the primary one.
''' </summary>
Public Class ControleDevoirMaternelle
    Inherits ControleDevoirPrimaire

    Protected Overrides ReadOnly Property Fichier As String
        Get
            Return "DevoirMaternelle.txt"
        End Get
    End Property
End Class
