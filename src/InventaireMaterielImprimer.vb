''' <summary>
''' Summary of the inventory that InventaireMateriel saves: its rows and the totals of the initial
''' value, the final value and the loss.
''' </summary>
Public Class InventaireMaterielImprimer

    Protected textfile1 As String = "\SYVEBEX\Gestion\InventaireMateriel.txt"

    Private Sub InventaireMaterielImprimer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim initial, final, perte As Double
        For Each ligne As String() In GestionRegistre.Lire(textfile1)
            ListView1.Items.Add(New ListViewItem(ligne))
            initial += Val(ligne(4))
            final += Val(ligne(7))
            perte += Val(ligne(11))
        Next
        TotalInitial.Text = initial
        TotalFinal.Text = final
        TotalPerte.Text = perte
    End Sub

End Class
