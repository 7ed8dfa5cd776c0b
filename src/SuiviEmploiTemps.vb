''' <summary>
''' Shows the timetable that EmploiDeTempsEnfant saves for the class picked.
''' </summary>
Public Class SuiviEmploiTemps

    Private Sub SuiviEmploiTemps_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Each row Lire yields is a String array; its third field (index 2) becomes a class in the
        ' Classe picker.
        For Each ligne As String() In GestionRegistre.Lire("\SYVEBEX\EmploiTemps\Classes.txt")
            Classe.Items.Add(ligne(2))
        Next
    End Sub

    Private Sub Classe_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Classe.SelectedIndexChanged
        ' Cleared first, so picking another class replaces the rows instead of adding to them.
        ListView1.Items.Clear()
        For Each ligne As String() In GestionRegistre.Lire("\SYVEBEX\EmploiTemps\EmploiTemps.txt")
            ' Keeps rows whose second field names the chosen class; fields 2 to 4 fill the three
            ' columns.
            If ligne(1) = Classe.Text Then
                Dim item As ListViewItem = ListView1.Items.Add(ligne(2))
                item.SubItems.Add(ligne(3))
                item.SubItems.Add(ligne(4))
            End If
        Next
    End Sub

End Class
