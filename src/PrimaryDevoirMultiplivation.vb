' Builds the paths of a set of homework data files under one folder and reads three of them into
' string arrays as the form is created. The constructor then builds the controls, and Dispose
' frees the designer's component container before the base form cleans up.
Imports System.IO
Partial Public Class PrimaryDevoirMultiplivation
    Inherits System.Windows.Forms.Form

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Prefix for every path below. The initializers read it while the form is being constructed,
    ''' so assigning it later does not change the stored paths.
    ''' </summary>
    Dim chemin As String
    Dim textfile1 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt"
    Dim textfile2 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt"
    Dim textfile3 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt"
    Dim textfile4 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt"
    Dim textfile5 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionAddition.txt"
    Dim textfile6 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionAdditionN3.txt"
    Dim textfile7 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\PrimaryQuestionMultiplication.txt"
    Dim textfile8 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\PrimaryQuestionMultiplicationN3.txt"
    Dim textfile9 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionSoustraction.txt"
    Dim textfile10 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionSoustractionN3.txt"
    Dim textfile11 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionDivision.txt"
    Dim textfile12 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionDivisionN3.txt"
    Dim textfile13 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionChamp.txt"
    Dim textfile14 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionChampN3.txt"
    Dim textfile15 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionCommerce.txt"
    Dim textfile16 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\Devoir\Nom.txt"
    ''' <summary>
    ''' Field initializers run in order on each New, before InitializeComponent. If a file is
    ''' missing or unreadable, ReadAllLines throws and the form is never created. Each array holds
    ''' one element per line of the file that textfile2 to textfile4 also name.
    ''' </summary>
    Dim Matiere() As String = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt")
    Dim Lecon() As String = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt")
    Dim OptionResultat() As String = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")
    ''' <summary>
    ''' These fields start as Nothing until something assigns them.
    ''' </summary>
    Private Nom As ListViewItem
    Private QuestionAddition As ListViewItem
    Private QuestionAdditionN3 As ListViewItem
    Private QuestionSoustraction As ListViewItem
    Private QuestionSoustractionN3 As ListViewItem
    Private PrimaryQuestionMultiplication As ListViewItem
    Private PrimaryQuestionMultiplicationN3 As ListViewItem
    Private QuestionDivision As ListViewItem
    Private QuestionDivisionN3 As ListViewItem
    Private QuestionChamp As ListViewItem
    Private QuestionChampN3 As ListViewItem
    Private QuestionCommerce As ListViewItem

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The container is freed only on an explicit Dispose, not during finalization, and is
            ' skipped when there is none.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs even if disposing the container throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
