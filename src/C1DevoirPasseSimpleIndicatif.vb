Imports System.IO
Partial Public Class C1DevoirPasseSimpleIndicatif
    Inherits Form

    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' chemin is never assigned before these initializers run, so it is Nothing here and each path
    ''' starts with "\SYVEBEX", relative to the current drive's root.
    ''' </summary>
    Dim chemin As String
    'declaration des variables de fonctionnement

    'fichier qui contient les resultats
    Dim textfile1 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\GestionDevoirCycle1.txt"

    'fichier de matiere
    Dim textfile2 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\Matiere.txt"

    'fichier leçon
    Dim textfile3 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\Lecon.txt"

    'fichier reponse
    Dim textfile4 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt"

    'fichier histo
    Dim textfile5 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionPasseSimpleIndicatif.txt"

    'structure pour l'ensemble de matiere(Charger une fois )
    Dim Matiere As String() = File.ReadAllLines(chemin + "\SYVEBEX\Questionnaire\Devoir\Matiere.txt")
    'structure pour l'ensemble des leçons(Charger une fois )
    Dim Lecon As String() = File.ReadAllLines(chemin + "\SYVEBEX\Questionnaire\Devoir\Lecon.txt")

    'structure pour l'ensemble des reponses(Charger une fois )
    Dim OptionResultat As String() = File.ReadAllLines(chemin + "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")
    Dim QuestionPasseSimpleIndicatif As ListViewItem

    ''' <summary>
    ''' Field initializers run before this body, so the three lists are read during construction; a
    ''' missing file throws and no form is created.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' In Finally so the base form is still disposed if disposing components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
