' Puts the quiz form in its starting state when it loads: result and solution controls are hidden,
' answer options are cleared, counters get their initial values, and the course list is filled.
Partial Public Class FAutoEcole
    Inherits System.Windows.Forms.Form

    ' Partie reservé a FAutoEcole_Load
    '--------------------------------------------------------------------------------------------------------------
    Private Sub FAutoEcole_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Everything that shows a statement, result or score stays hidden until a course is
        ' chosen.
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        gains.Visible = False
        Tampon1Solution.Visible = False
        Tampon2Solution.Visible = False
        Enonce.Visible = False
        masquer.Visible = True
        TempsCompo = 100
        TempsFini.Visible = False
        BtnOperation.Visible = True
        BtnReponse.Visible = True
        ' The three options start unchecked and enabled, so a choice can be made.
        P1.Checked = False
        P2.Checked = False
        P3.Checked = False
        P1.Enabled = True
        P2.Enabled = True
        P3.Enabled = True
        Choix.Visible = False
        Tampon1Solution.Text = ""
        Tampon2Solution.Text = ""
        PointTotal = 10
        ' Entry 0, "Choix", is a prompt rather than a course, so selecting index 0 starts the form
        ' on it.
        ChoixCours.Items.AddRange(New String() {"Choix", "L'expertise", "La circulation et ses règles", "Déplacement - arrêt et stationnement", "Avant de prendre la route", "Conduite exceptionnelle", "Astuce et conseils", "Evaluation générale sans images", "Evaluation générale avec images"})
        ChoixCours.SelectedIndex = 0
    End Sub
End Class
