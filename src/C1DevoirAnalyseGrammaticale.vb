' A Windows Forms form that builds paths to the devoir text files under chemin and loads three of
' them as line arrays each time an instance is created. Field initializers run before the
' constructor body, so the reads happen before InitializeComponent sets up the controls.
Partial Public Class C1DevoirAnalyseGrammaticale
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Private textfile1 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\GestionDevoirCycle1.txt"
    Private textfile2 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\Matiere.txt"
    Private textfile3 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\Lecon.txt"
    Private textfile4 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt"
    Private textfile5 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionLettreMot.txt"
    Private textfile6 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionArticleGenre.txt"
    Private textfile7 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionAntoSynoHomo.txt"
    Private textfile8 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionPresentFuturImparfait.txt"
    Private textfile9 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionPasseSimpleComposePlusque.txt"
    Private textfile10 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionPronom.txt"
    Private textfile11 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionAccord.txt"
    Private textfile12 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionAnalyseGrammaticale.txt"
    Private textfile13 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionOrthographeAdverbe.txt"
    Private textfile14 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionVerbe.txt"
    Private textfile15 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionAdjectifs.txt"
    Private textfile16 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\Devoir\Nom.txt"
    Private textfile17 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\Devoir\Question.txt"

    ''' <summary>
    ''' ReadAllLines gives one array element per line, and an empty file gives an empty array; a
    ''' missing file throws, so the form cannot be constructed at all.
    ''' </summary>
    Private Matiere() As String = System.IO.File.ReadAllLines(chemin + "\SYVEBEX\Questionnaire\Devoir\Matiere.txt")
    Private Lecon() As String = System.IO.File.ReadAllLines(chemin + "\SYVEBEX\Questionnaire\Devoir\Lecon.txt")
    Private OptionResultat() As String = System.IO.File.ReadAllLines(chemin + "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' components is Nothing when no designer component needs disposal, so the check avoids
            ' a null call.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Being in Finally, base disposal still runs even if components.Dispose throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
