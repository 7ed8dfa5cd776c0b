' Builds the file paths for a homework questionnaire, loads subject, lesson and result-option
' lists into string arrays when the form is created, and then lets the designer build the
' controls.
Imports System.IO
Partial Public Class C1DevoirArticle
    Inherits System.Windows.Forms.Form

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    Dim chemin As String
    Dim textfile1 As String
    Dim textfile2 As String
    Dim textfile3 As String
    Dim textfile4 As String
    Dim textfile5 As String
    Dim Matiere() As String
    Dim Lecon() As String
    Dim OptionResultat() As String
    Dim EnglishQuestionDevoirArticle As System.Windows.Forms.ListViewItem
    Dim i As Integer
    Dim reponseCoder As String
    Dim reponseOkCoder As String

    Sub New()
        ' Only the paths are stored here; the constructor does not read textfile1 or textfile5.
        textfile1 = chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirCycle1.txt"
        textfile2 = chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt"
        textfile3 = chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt"
        textfile4 = chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt"
        textfile5 = chemin & "\SYVEBEX\Questionnaire\Devoir\EnglishQuestionDevoirArticle.txt"

        ' ReadAllLines gives one array element per line, in file order; a missing file throws and
        ' stops construction before InitializeComponent runs.
        Matiere = File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt")
        Lecon = File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt")

        OptionResultat = File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")
        InitializeComponent()
    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base form release its resources even if disposing the
        ' components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
