' A Windows Forms form whose constructor builds seventeen file paths under the
' SYVEBEX\Questionnaire\Devoir folder. It reads the Matiere, Lecon and OptionResultat files into
' string arrays held as instance fields. These reads finish before InitializeComponent creates the
' designer controls.
Partial Public Class PrimaireDevoirAdjectifs
    Inherits System.Windows.Forms.Form

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

#Region "Déclaration de variable"
    ''' <summary>
    ''' chemin is never assigned before New reads it, so it is Nothing there. VB's &amp; operator
    ''' treats Nothing as an empty string, so every path begins with \SYVEBEX and resolves from the
    ''' root of the current drive.
    ''' </summary>
    Dim chemin As String
    Dim textfile1, textfile2, textfile3, textfile4, textfile5, textfile6, textfile7, textfile8, textfile9, textfile10, textfile11, textfile12, textfile13, textfile14, textfile15, textfile16, textfile17 As String
    Dim Matiere() As String
    Dim Lecon() As String
    Dim OptionResultat() As String

    Dim Nom As ListViewItem
    Dim QuestionLettreMot, QuestionArticleGenre, QuestionAntoSynoHomo, QuestionPresentFuturImparfait, QuestionPasseSimpleComposePlusque, QuestionAccord, QuestionAnalyseGrammaticale, QuestionOrthographeAdverbe, QuestionVerbe, QuestionAdjectifs, QuestionPronom As ListViewItem

#End Region

    Sub New()
        ' Only the path strings are built here and no file is opened. textfile16 and textfile17
        ' point one level deeper, into Devoir\Devoir.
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
        textfile16 = chemin & "\SYVEBEX\Questionnaire\Devoir\Devoir\Nom.txt"
        textfile17 = chemin & "\SYVEBEX\Questionnaire\Devoir\Devoir\Question.txt"

        ' ReadAllLines loads each whole file, with one array element per line. An empty file gives
        ' an empty array, and a missing file or folder throws, so the form is never constructed.
        Matiere = IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt")
        Lecon = IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt")
        OptionResultat = IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")

        ' Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()

    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally ensures the base Form still releases its handle and controls even if disposing
        ' the designer components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
