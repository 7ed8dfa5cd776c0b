Imports System
Partial Public Class C1DevoirDroiteSegment
    Inherits System.Windows.Forms.Form

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'création des variables contenant respectivement l'emplacement des fichiers texte
    Dim chemin As String

    'variable indiquant l'emplacement des fichiers existant dans le répertoire questionnaire
    Dim textfile1 As String
    Dim textfile2 As String
    Dim textfile3 As String
    Dim textfile4 As String
    Dim textfile5 As String
    Dim textfile6 As String

    'tableau permettant de stocker l'ensemble des contenues des fichiers textes
    Dim MatiereC1() As String
    Dim LeconC1() As String
    Dim OptionResultat() As String

    'variable donnant l'accès aux différentes composantes de chaque éléments de la listeview
    Dim C1QuestionDroiteSegment As System.Windows.Forms.ListViewItem


    Public Sub New()

        textfile1 = chemin + "\SYVEBEX\Questionnaire\Devoir\GestionDevoirCycle1.txt"
        textfile2 = chemin + "\SYVEBEX\Questionnaire\Devoir\MatiereC1.txt"
        textfile3 = chemin + "\SYVEBEX\Questionnaire\Devoir\LeconC1.txt"
        textfile4 = chemin + "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt"
        textfile5 = chemin + "\SYVEBEX\Questionnaire\Devoir\C1QuestionDroiteSegment.txt"
        textfile6 = chemin + "\SYVEBEX\Questionnaire\Devoir\ImageDevoir.txt"

        ' Each file is read whole, one array element per line, and an empty file gives an empty
        ' array. A missing file or folder throws here, so the form is never built.
        MatiereC1 = IO.File.ReadAllLines(chemin + "\SYVEBEX\Questionnaire\Devoir\MatiereC1.txt")
        LeconC1 = IO.File.ReadAllLines(chemin + "\SYVEBEX\Questionnaire\Devoir\LeconC1.txt")
        OptionResultat = IO.File.ReadAllLines(chemin + "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")

        ' Cet appel est requis par le concepteur.
        InitializeComponent()

    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Finally runs the base cleanup even when disposing the components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
