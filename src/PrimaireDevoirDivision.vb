Partial Public Class PrimaireDevoirDivision
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Prefix placed before every data-file path built in the constructor.
    ''' </summary>
    Dim chemin As String
    ''' <summary>
    ''' textfile1 is the history file that the scoring handlers rewrite; the others point to the
    ''' lists and question banks loaded into the form.
    ''' </summary>
    Dim textfile1, textfile2, textfile3, textfile4, textfile5, textfile6, textfile7, textfile8, textfile9, textfile10, textfile11, textfile12, textfile13, textfile14, textfile15, textfile16 As String
    Dim Matiere(), Lecon(), OptionResultat() As String
    ''' <summary>
    ''' Each ListViewItem field holds the question row in use for its operation and level; the timer
    ''' handler reads text columns from QuestionDivision and QuestionDivisionN3.
    ''' </summary>
    Dim Nom, QuestionAddition, QuestionAdditionN3, QuestionSoustraction, QuestionSoustractionN3, QuestionMultiplication, QuestionMultiplicationN3, QuestionDivision, QuestionDivisionN3, QuestionChamp, QuestionChampN3, QuestionCommerce As ListViewItem

    ''' <summary>
    ''' Builds the data-file paths and reads three lists before InitializeComponent creates the
    ''' controls; these reads need no controls.
    ''' </summary>
    Sub New()
        textfile1 = chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt"
        textfile2 = chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt"
        textfile3 = chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt"
        textfile4 = chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt"
        textfile5 = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionAddition.txt"
        textfile6 = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionAdditionN3.txt"
        textfile7 = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionMultiplication.txt"
        textfile8 = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionMultiplicationN3.txt"
        textfile9 = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionSoustraction.txt"
        textfile10 = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionSoustractionN3.txt"
        textfile11 = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionDivision.txt"
        textfile12 = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionDivisionN3.txt"
        textfile13 = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionChamp.txt"
        textfile14 = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionChampN3.txt"
        textfile15 = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionCommerce.txt"
        textfile16 = chemin & "\SYVEBEX\Questionnaire\Devoir\Devoir\Nom.txt"
        ' ReadAllLines throws if any of these three files is missing, so the form cannot be
        ' constructed without them.
        Matiere = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt")
        Lecon = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt")
        OptionResultat = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")

        InitializeComponent()


    End Sub

    ''' <summary>
    ''' Disposes the designer component container, then lets the base Form release the rest; the
    ''' Finally makes the base call run even if the first step throws.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

End Class
