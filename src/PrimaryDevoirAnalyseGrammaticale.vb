' Holds the file paths and the loaded list data for a Windows Forms screen, and disposes its
' designer components when it closes. All paths and arrays are set by field initializers, which
' run while the form is being built and before InitializeComponent.
Imports System.IO

Partial Public Class PrimaryDevoirAnalyseGrammaticale
    Inherits System.Windows.Forms.Form

    Dim chemin As String

    ''' <summary>
    ''' Field initializers run in declaration order before the constructor body, so chemin has not
    ''' been assigned yet when these paths are built; assigning chemin later does not change them.
    ''' </summary>
    Dim textfile1 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt"
    Dim textfile2 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\Matiere.txt"
    Dim textfile3 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\Lecon.txt"
    Dim textfile4 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt"

    Dim textfile5 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionLettreMot.txt"
    Dim textfile6 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionArticleGenre.txt"
    Dim textfile7 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionAntoSynoHomo.txt"
    Dim textfile8 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionPresentFuturImparfait.txt"
    Dim textfile9 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionPasseSimpleComposePlusque.txt"
    Dim textfile10 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionPronom.txt"
    Dim textfile11 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionAccord.txt"
    Dim textfile12 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionAnalyseGrammaticale.txt"
    Dim textfile13 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionOrthographeAdverbe.txt"
    Dim textfile14 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionVerbe.txt"
    Dim textfile15 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionAdjectifs.txt"


    ''' <summary>
    ''' These two paths go one folder deeper, into a nested Devoir folder.
    ''' </summary>
    Dim textfile16 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\Devoir\Nom.txt"
    Dim textfile17 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\Devoir\Question.txt"

    ''' <summary>
    ''' ReadAllLines runs as soon as the form is created; if any of these three files is missing or
    ''' unreadable, it throws and the form is never built.
    ''' </summary>
    Dim Matiere() As String = File.ReadAllLines(chemin + "\SYVEBEX\Questionnaire\Devoir\Matiere.txt")
    Dim Lecon() As String = File.ReadAllLines(chemin + "\SYVEBEX\Questionnaire\Devoir\Lecon.txt")
    Dim OptionResultat() As String = File.ReadAllLines(chemin + "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")

    ''' <summary>
    ''' These ListViewItem fields start as Nothing until they are assigned.
    ''' </summary>
    Dim Nom, QuestionLettreMot, QuestionArticleGenre, QuestionAntoSynoHomo, QuestionPresentFuturImparfait, QuestionPasseSimpleComposePlusque, QuestionAccord, QuestionAnalyseGrammaticale, QuestionOrthographeAdverbe, QuestionVerbe, QuestionAdjectifs, QuestionPronom As ListViewItem

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base Dispose runs even if disposing the components
        ' throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer
End Class
