''' <summary>
''' The teacher's review of the secondary homework (GestionDevoirCycle1.txt), laid out and read as the primary one.
''' </summary>
Public Class ControleDevoirCycle1
    Inherits ControleDevoirPrimaire

    Protected Overrides ReadOnly Property Fichier As String
        Get
            Return "GestionDevoirCycle1.txt"
        End Get
    End Property
End Class
