Imports WMPLib 'importation de la bibliotheque des fichiers audio pdf. NE PAS OUBLIER
Imports System.IO
Partial Public Class FC1DevoirCultureGenerale
    Inherits System.Windows.Forms.Form

    Public Sub New()
        ' Each path is chemin followed by a fixed subfolder, so all five files must sit under the
        ' same base folder.
        textfile1 = chemin + "\SYVEBEX\Questionnaire\Devoir\GestionDevoirCycle1.txt"
        textfile2 = chemin + "\SYVEBEX\Questionnaire\Devoir\Matiere.txt"
        textfile3 = chemin + "\SYVEBEX\Questionnaire\Devoir\Lecon.txt"
        textfile4 = chemin + "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt"
        textfile5 = chemin + "\SYVEBEX\Questionnaire\Devoir\FQuestionCultureGenerale.txt"

        ' ReadAllLines throws if a file is missing, so a missing file stops the form from being
        ' created. Controls do not exist yet here.
        Matiere = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt")
        Lecon = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt")
        OptionResultat = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")
        ' Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()

    End Sub
    Dim chemin As String
    Dim textfile1, textfile2, textfile3, textfile4, textfile5 As String 'VARIABLE ET DECLARATION DES FICHIERS TEXTE
    Dim Matiere(), Lecon(), OptionResultat() As String
    Dim FQuestionCultureGenerale As ListViewItem

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Finally runs the base Dispose even if disposing the components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

End Class
