' Sets up the evaluation form each time it loads: result images and texts, the statement and the
' solution buffers are hidden and cleared, the three answer options are unchecked and re-enabled,
' TempsCompo and PointTotal get their starting values, and ChoixCours is filled with nine entries
' with the first one selected.
Imports System.Media
Imports System.Drawing.Imaging

Partial Public Class AutoEcoleEvaluation
    Inherits System.Windows.Forms.Form

#Region "Chargement_Truitement"
    Private Sub AutoEcoleEvaluation_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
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
        P1.Checked = False
        P2.Checked = False
        P3.Checked = False
        P1.Enabled = True
        P2.Enabled = True
        P3.Enabled = True
        Choix.Visible = False
        ' Both solution buffers are emptied so no text from an earlier answer stays on the form.
        Tampon1Solution.Text = ""
        Tampon2Solution.Text = ""
        PointTotal = 10

        ' The first entry, "Choix", is not a course title, so the default selection shows no
        ' course; six themes and two general evaluations follow.
        Dim x1 As String = "Choix"
        Dim x2 As String = "L'expertise"
        Dim x3 As String = "La circulation et ses règles"
        Dim x4 As String = "Déplacement - arrêt et stationnement"
        Dim x5 As String = "Avant de prendre la route"
        Dim x6 As String = "Conduite exceptionnelle"
        Dim x7 As String = "Astuce et conseils"

        Dim x8 As String = "Evaluation générale sans images"
        Dim x9 As String = "Evaluation générale avec images"
        ' AddRange appends, so all nine entries go after anything already in the list.
        ChoixCours.Items.AddRange(New String() {x1, x2, x3, x4, x5, x6, x7, x8, x9}) 'Ajoute une liste de modèles
        ChoixCours.SelectedIndex = 0
    End Sub
#End Region
End Class
