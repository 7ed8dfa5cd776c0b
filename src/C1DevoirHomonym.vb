Imports System.IO
Partial Public Class C1DevoirHomonym
    Inherits System.Windows.Forms.Form

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    Dim chemin As String
    ''' <summary>
    ''' Field initializers run before New, so chemin is still Nothing here and each path begins at
    ''' "\SYVEBEX".
    ''' </summary>
    Dim textfile1 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\GestionDevoirCycle1.txt"
    Dim textfile2 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\Matiere.txt"
    Dim textfile3 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\Lecon.txt"
    Dim textfile4 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt"
    Dim textfile5 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\EnglishQuestionDevoirHomonym.txt"

    ''' <summary>
    ''' These reads run when the form is constructed, before InitializeComponent; a missing file
    ''' throws out of New and no form is created.
    ''' </summary>
    Dim Matiere As String() = System.IO.File.ReadAllLines(chemin + "\SYVEBEX\Questionnaire\Devoir\Matiere.txt")
    Dim Lecon As String() = System.IO.File.ReadAllLines(chemin + "\SYVEBEX\Questionnaire\Devoir\Lecon.txt")
    Dim OptionResultat As String() = System.IO.File.ReadAllLines(chemin + "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")

    Dim EnglishQuestionDevoirHomonym As ListViewItem
    Dim i As Integer
    Dim reponseCoder As String
    Dim reponseOkCoder As String

    Public Sub New()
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
            ' Runs even if components.Dispose throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
