''' <summary>
''' On load, sets textfile1 to the timetable subjects file path.
''' </summary>
Public Class MatiereEmploiTemps

    Private Sub MatiereEmploiTemps_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        textfile1 = "\SYVEBEX\EmploiTemps\Matieres.txt"
    End Sub

End Class
