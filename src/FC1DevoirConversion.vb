' Partial form class; the designer-generated half supplies InitializeComponent. Its field
' initializers build text file paths under SYVEBEX\Questionnaire\Devoir and read three of those
' files into string arrays during construction, before the constructor body runs. Dispose frees
' the component container, then the base form.
Partial Public Class FC1DevoirConversion
    Inherits System.Windows.Forms.Form

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Nothing assigns this in the shown code, and initializers run in declaration order, so it is
    ''' still Nothing when the paths below are built; &amp; joins Nothing as empty text.
    ''' </summary>
    Private chemin As String
    Private textfile1 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirCycle1.txt"
    Private textfile2 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt"
    Private textfile3 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt"
    Private textfile4 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt"
    Private textfile5 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionAddition.txt"
    Private textfile6 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionAdditionN3.txt"
    Private textfile7 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionMultiplication.txt"
    Private textfile8 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionMultiplicationN3.txt"
    Private textfile9 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionSoustraction.txt"
    Private textfile10 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionSoustractionN3.txt"
    Private textfile11 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionDivision.txt"
    Private textfile12 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionDivisionN3.txt"
    Private textfile13 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\FQuestionChamp.txt"
    Private textfile14 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionChampN3.txt"
    Private textfile15 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionCommerce.txt"
    Private textfile16 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\Devoir\Nom.txt"
    ''' <summary>
    ''' ReadAllLines runs while the form is being constructed, one array element per line; a missing
    ''' file or folder throws here and the form is never created.
    ''' </summary>
    Private Matiere() As String = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt")
    Private Lecon() As String = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt")
    Private OptionResultat() As String = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")
    Private Nom As ListViewItem
    Private QuestionAddition As ListViewItem
    Private QuestionAdditionN3 As ListViewItem
    Private QuestionSoustraction As ListViewItem
    Private QuestionSoustractionN3 As ListViewItem
    Private QuestionMultiplication As ListViewItem
    Private QuestionMultiplicationN3 As ListViewItem
    Private QuestionDivision As ListViewItem
    Private QuestionDivisionN3 As ListViewItem
    Private QuestionChampN3 As ListViewItem
    Private QuestionCommerce As ListViewItem

    ''' <summary>
    ''' Runs after all field initializers, so the file arrays are already loaded when controls are
    ''' set up.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Frees components only on an explicit Dispose, not during finalization, and only if
            ' the container was created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Inside Finally, so the base form is disposed even if freeing components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
