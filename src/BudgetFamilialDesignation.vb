''' <summary>
''' The designations that BudgetFamilialGestion offers.
''' </summary>
Public Class BudgetFamilialDesignation

    Private Sub BudgetFamilialDesignation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        textfile1 = "\SYVEBEX\Gestion\BudgetFamilialDesignation.txt"
    End Sub

End Class
