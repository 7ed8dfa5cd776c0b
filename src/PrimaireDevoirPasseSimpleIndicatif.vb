' A Windows Forms form that, on construction, reads the subject, lesson and result-option lists
' from text files under a SYVEBEX questionnaire folder, then builds its designer controls.
Partial Public Class PrimaireDevoirPasseSimpleIndicatif
    Inherits System.Windows.Forms.Form

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    Private chemin As String
    ''' <summary>
    ''' Field initializers run before the constructor body, so each path takes whatever value chemin
    ''' holds at that moment.
    ''' </summary>
    Private textfile1 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt"
    Private textfile2 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\Matiere.txt"
    Private textfile3 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\Lecon.txt"
    Private textfile4 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt"
    Private textfile5 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionPasseSimpleIndicatif.txt"
    Private Matiere As String()
        Private Lecon As String()
    Private OptionResultat() As String
        Private QuestionPasseSimpleIndicatif As ListViewItem

#Region "Initialisation des variables"
    Public Sub New()
        ' Each line of the file becomes one array element; a missing file throws, and the form is
        ' never created.
        Matiere = System.IO.File.ReadAllLines(chemin + "\SYVEBEX\Questionnaire\Devoir\Matiere.txt")
        Lecon = System.IO.File.ReadAllLines(chemin + "\SYVEBEX\Questionnaire\Devoir\Lecon.txt")
        OptionResultat = System.IO.File.ReadAllLines(chemin + "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")

        ' Cet appel est requis par le concepteur.
        InitializeComponent()

    End Sub

#End Region

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are released only on an explicit dispose, not during finalization.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The Finally block ensures base cleanup runs even if the components fail to dispose.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
