' Builds a Windows form whose constructor sets the paths of seventeen text files under the SYVEBEX
' questionnaire folder and loads three of them line by line into arrays before the designer
' controls are created. Disposal releases the designer's component container and then the base
' form.
Imports System.IO
Partial Public Class PrimaireDevoirLettreMot
    Inherits System.Windows.Forms.Form

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' chemin has no value when the constructor runs, so every path below starts with "\SYVEBEX\" and
    ''' resolves from the root of the current drive.
    ''' </summary>
    Dim chemin As String
    ''' <summary>
    ''' textfile2 to textfile4 name the same files that the constructor reads into Matiere, Lecon
    ''' and OptionResultat; textfile16 and textfile17 point into a nested Devoir\Devoir folder
    ''' rather than Devoir.
    ''' </summary>
    Dim textfile1, textfile2, textfile3, textfile4, textfile5, textfile6, textfile7, textfile8, textfile9, textfile10,
    textfile11, textfile12, textfile13, textfile14, textfile15, textfile16, textfile17 As String

    ''' <summary>
    ''' Each array holds one element per line of its file, in file order, and an empty file gives a
    ''' zero-length array.
    ''' </summary>
    Dim Matiere() As String
    Dim Lecon(), OptionResultat() As String
    ''' <summary>
    ''' None of these items is assigned in the constructor, so each is Nothing after construction
    ''' until given a value.
    ''' </summary>
    Dim Nom, QuestionLettreMot, QuestionArticleGenre, QuestionAntoSynoHomo, QuestionPresentFuturImparfait, QuestionPasseSimpleComposePlusque,
    QuestionAccord, QuestionAnalyseGrammaticale, QuestionOrthographeAdverbe, QuestionVerbe, QuestionAdjectifs, QuestionPronom As ListViewItem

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
        textfile16 = chemin & "\SYVEBEX\Questionnaire\Devoir\Devoir\Nom.txt"
        textfile17 = chemin & "\SYVEBEX\Questionnaire\Devoir\Devoir\Question.txt"
        ' These reads run before InitializeComponent, so a missing file or folder throws out of
        ' New and no form is built; they rebuild the paths instead of reusing textfile2 to
        ' textfile4.
        Matiere = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt")
        Lecon = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt")
        OptionResultat = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")

        InitializeComponent()
    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Dispose run even if disposing the container throws, and
        ' components is checked because it may be Nothing.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
