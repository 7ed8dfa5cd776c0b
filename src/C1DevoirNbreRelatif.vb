' Defines file paths for a form and loads three of those text files into string arrays when an
' instance is created, alongside the designer-required construction and disposal.
Imports System.IO

Partial Public Class C1DevoirNbreRelatif
    Inherits System.Windows.Forms.Form

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    Private chemin As String

    ''' <summary>
    ''' Each path is concatenated from chemin during field initialization, before the constructor
    ''' body runs, so changing chemin afterwards does not update these strings.
    ''' </summary>
    Private textfile1 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirCycle1.txt"
    Private textfile2 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\MatiereC1.txt"
    Private textfile3 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\LeconC1.txt"
    Private textfile4 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt"
    Private textfile5 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\C1QuestionNbreRelatif.txt"

    ''' <summary>
    ''' ReadAllLines runs during construction, before InitializeComponent; a missing or unreadable
    ''' file makes the constructor throw, and each array holds one element per line.
    ''' </summary>
    Private MatiereC1 As String() = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\MatiereC1.txt")
    Private LeconC1 As String() = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\LeconC1.txt")
    Private OptionResultat As String() = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")
    Private C1QuestionNbreRelatif As ListViewItem
    ''' <summary>
    ''' An upper bound of 2 gives each array three elements.
    ''' </summary>
    Private signe1(2) As String
    Private signe2(2) As String

    Public Sub New()

        ' Cet appel est requis par le concepteur.
        InitializeComponent()

    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally ensures the base form is disposed even if disposing the components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
