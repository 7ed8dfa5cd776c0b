Imports System.Diagnostics
Imports AxAcroPDFLib
Imports System.Media
Imports System.IO
Imports WMPLib
Imports System.Windows


Partial Public Class PrimaryDevoirAntoSynoHomo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Variable nécessaire au concepteur.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    Private chemin As String
    Private textfile1, textfile2, textfile3, textfile4, textfile5 As String
    Private Matiere As String()
    Private Lecon As String()
    Private OptionResultat As String()
    Private QuestionAntoSynoHomo As ListViewItem


    Public Sub New()

        ' The reads below build these same paths again by hand, so a path change must be made in
        ' both places.
        textfile1 = chemin + "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt"
        textfile2 = chemin + "\SYVEBEX\Questionnaire\Devoir\Matiere.txt"
        textfile3 = chemin + "\SYVEBEX\Questionnaire\Devoir\Lecon.txt"
        textfile4 = chemin + "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt"
        textfile5 = chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionAntoSynoHomo.txt"

        ' Read before InitializeComponent so the lists are filled when the controls are built. A
        ' missing or unreadable file throws here and the window is never created. An empty file
        ' gives an empty array.
        Matiere = IO.File.ReadAllLines(chemin + "\SYVEBEX\Questionnaire\Devoir\Matiere.txt")
        Lecon = IO.File.ReadAllLines(chemin + "\SYVEBEX\Questionnaire\Devoir\Lecon.txt")
        OptionResultat = IO.File.ReadAllLines(chemin + "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")

        ' Cet appel est requis par le concepteur.
        InitializeComponent()

        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().

    End Sub

    ''' <summary>
    ''' Nettoyage des ressources utilisées.
    ''' </summary>
    ''' <param name="disposing">true si les ressources managées doivent être supprimées ; sinon, false.</param>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally runs the base Dispose even if disposing the components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
