''' <summary>
''' One row per account: the sums of the operations that EpargneGestion saves on it.
''' </summary>
Public Class EpargneRecapitulatif

    Private Sub EpargneRecapitulatif_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim operations As List(Of String()) = GestionRegistre.Lire("\SYVEBEX\ENTREPRISE\ListeOperationBancaire.txt")
        For Each compte As String() In GestionRegistre.Lire("\SYVEBEX\ENTREPRISE\ListeComptebancaire.txt")
            Dim versements As Double = 0
            Dim retraits As Double = 0
            For Each operation As String() In operations
                ' Operations are matched to an account by the exact text of its number. Val reads
                ' a field's leading number and gives 0 when there is none.
                If operation(2) = compte(1) Then
                    versements += Val(operation(3))
                    retraits += Val(operation(4))
                End If
            Next
            Dim item As ListViewItem = ListView1.Items.Add(compte(1))
            item.SubItems.Add(compte(2))
            item.SubItems.Add(compte(5))
            item.SubItems.Add(versements)
            item.SubItems.Add(retraits)
            ' Deposits of 500 and 200 with one withdrawal of 100 show 700, 100 and 600 in the last
            ' three columns.
            item.SubItems.Add(versements - retraits)
        Next
    End Sub

End Class
