' Form whose constructor builds seventeen text-file paths under the folder in chemin and reads
' three of those files into line arrays before the designer layout is created. Of the other paths,
' the constructor only stores them. Dispose frees the designer components and then the base form.
Partial Public Class C1DevoirOrthographeAdverbe
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Root folder that every questionnaire path is built on, by appending a relative folder to it.
    ''' </summary>
    Dim chemin As String
    Dim textfile1, textfile2, textfile3, textfile4, textfile5, textfile6, textfile7, textfile8, textfile9, textfile10, textfile11, textfile12, textfile13, textfile14, textfile15, textfile16, textfile17 As String
    Dim Matiere(), Lecon(), OptionResultat() As String
    Dim Nom, QuestionLettreMot, QuestionArticleGenre, QuestionAntoSynoHomo, QuestionPresentFuturImparfait, QuestionPasseSimpleComposePlusque, QuestionAccord, QuestionAnalyseGrammaticale, QuestionOrthographeAdverbe, QuestionVerbe, QuestionAdjectifs, QuestionPronom As ListViewItem
    Sub New()

        ' Cet appel est requis par le concepteur.
        textfile1 = chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirCycle1.txt"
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
        ' These two paths sit in a nested Devoir\Devoir folder, unlike the others.
        textfile16 = chemin & "\SYVEBEX\Questionnaire\Devoir\Devoir\Nom.txt"
        textfile17 = chemin & "\SYVEBEX\Questionnaire\Devoir\Devoir\Question.txt"
        ' ReadAllLines returns one array entry per line. If a file is missing or unreadable it
        ' throws here, before InitializeComponent runs, so the form is never built.
        Matiere = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt")
        Lecon = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt")
        OptionResultat = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")
        InitializeComponent()

    End Sub

    'Form remplace la méthode Dispose for clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base Dispose run even if releasing the components throws.
        Try
            ' components stays Nothing when the designer created no components, so it is checked
            ' before use.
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
