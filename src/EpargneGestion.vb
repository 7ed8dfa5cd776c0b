''' <summary>
''' Deposits and withdrawals on the accounts of ListeComptebancaire.txt: Id|Date|N°
''' compte|Versement|Retrait|Observation.
''' </summary>
Public Class EpargneGestion

    Private Sub EpargneGestion_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        textfile1 = "\SYVEBEX\ENTREPRISE\ListeOperationBancaire.txt"
        For Each ligne As String() In Lire("\SYVEBEX\ENTREPRISE\ListeComptebancaire.txt")
            Colonne3.Items.Add(ligne(1))
        Next
        Requis.Add(Colonne3)
    End Sub

End Class
