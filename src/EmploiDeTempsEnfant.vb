''' <summary>
''' The timetable of each class: Id|Classe|Jour|Heure|Matière, classes and subjects taken from
''' LesClasses and MatiereEmploiTemps.
''' </summary>
Public Class EmploiDeTempsEnfant

    Private Sub EmploiDeTempsEnfant_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        textfile1 = "\SYVEBEX\EmploiTemps\EmploiTemps.txt"
        ColonneDate = 0
        For Each ligne As String() In Lire("\SYVEBEX\EmploiTemps\Classes.txt")
            Colonne2.Items.Add(ligne(2))
        Next
        For Each ligne As String() In Lire("\SYVEBEX\EmploiTemps\Matieres.txt")
            Colonne5.Items.Add(ligne(2))
        Next
    End Sub

End Class
