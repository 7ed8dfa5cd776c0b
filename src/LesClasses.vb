''' <summary>
''' Sets textfile1 to the classes file when the form loads.
''' </summary>
Public Class LesClasses

    Private Sub LesClasses_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        textfile1 = "\SYVEBEX\EmploiTemps\Classes.txt"
    End Sub

End Class
