' Windows form whose constructor builds seventeen file paths under a SYVEBEX\Questionnaire\Devoir
' folder and loads three of those files into string arrays before InitializeComponent creates the
' controls. Because the reads come first, a missing file makes File.ReadAllLines throw and the
' form is never constructed. Dispose releases the designer's component container.
Imports System.IO
Partial Public Class PrimaireDevoirAnalyseGrammaticale
    Inherits System.Windows.Forms.Form

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    Dim chemin, textfile1, textfile2, textfile3, textfile4, textfile5, textfile6, textfile7, textfile8, textfile9, textfile10, textfile11, textfile12, textfile13, textfile14, textfile15, textfile16, textfile17 As String
    ''' <summary>
    ''' Each array holds one element per line of its file, so an empty file yields an empty array
    ''' rather than Nothing.
    ''' </summary>
    Dim Matiere, Lecon, OptionResultat As String()
    Dim Nom, QuestionLettreMot, QuestionArticleGenre, QuestionAntoSynoHomo, QuestionPresentFuturImparfait, QuestionPasseSimpleComposePlusque, QuestionAccord, QuestionAnalyseGrammaticale, QuestionOrthographeAdverbe, QuestionVerbe, QuestionAdjectifs, QuestionPronom As System.Windows.Forms.ListViewItem

    ''' <summary>
    ''' chemin is never assigned before these lines, so it is Nothing and every path begins with
    ''' "\SYVEBEX\", rooted at the current drive.
    ''' </summary>
    Public Sub New()
        textfile1 = chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt"
        textfile2 = chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt"
        textfile3 = chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt"
        textfile4 = chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt"
        textfile5 = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionLettreMot.txt"
        textfile6 = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionArticleGenre.txt"
        textfile7 = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionAntoSynoHomo.txt"
        textfile8 = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionPresentFuturImparfait.txt"
        textfile9 = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionPasseSimpleComposePlusque.txt"
        textfile10 = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionPronom.txt"
        textfile11 = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionAccord.txt"
        textfile12 = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionAnalyseGrammaticale.txt"
        textfile13 = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionOrthographeAdverbe.txt"
        textfile14 = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionVerbe.txt"
        textfile15 = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionAdjectifs.txt"
        ' These two paths sit one level deeper, in Devoir\Devoir, unlike textfile1 to textfile15.
        textfile16 = chemin & "\SYVEBEX\Questionnaire\Devoir\Devoir\Nom.txt"
        textfile17 = chemin & "\SYVEBEX\Questionnaire\Devoir\Devoir\Question.txt"

        ' These three reads use the same paths as textfile2, textfile3 and textfile4, building the
        ' strings again rather than reading those fields.
        Matiere = File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt")
        Lecon = File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt")
        OptionResultat = File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")
        InitializeComponent()
    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes MyBase.Dispose run even when components.Dispose throws.
        Try
            ' Managed components are released only when disposing is True and the designer
            ' actually created a container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
