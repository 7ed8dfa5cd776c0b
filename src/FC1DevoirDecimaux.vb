' Builds paths to text files under SYVEBEX\Questionnaire\Devoir and reads three of them into
' string arrays while the form is constructed. The constructor then lays out the controls, and
' Dispose later releases the designer's components. Each ListViewItem field starts as Nothing.
Partial Public Class FC1DevoirDecimaux
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' This field has no initializer, so it is Nothing when the paths below are built. The &amp;
    ''' operator treats Nothing as an empty string, so each path begins at "\SYVEBEX", the root of
    ''' the current drive.
    ''' </summary>
    Dim chemin As String
    Dim textfile1 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirCycle1.txt"
    Dim textfile2 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt"
    Dim textfile3 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt"
    Dim textfile4 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt"
    Dim textfile5 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionAddition.txt"
    Dim textfile6 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionAdditionN3.txt"
    Dim textfile7 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionMultiplication.txt"
    Dim textfile8 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionMultiplicationN3.txt"
    Dim textfile9 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionSoustraction.txt"
    Dim textfile10 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionSoustractionN3.txt"
    Dim textfile11 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionDivision.txt"
    Dim textfile12 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionDivisionN3.txt"
    Dim textfile13 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\PrimaryQuestionNombreDecimal.txt"
    Dim textfile14 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionChampn3.txt"
    Dim textfile15 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionCommerce.txt"
    Dim textfile16 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\Devoir\Nom.txt"

    ''' <summary>
    ''' These reads are field initializers, so they run in declaration order before
    ''' InitializeComponent. A missing file or folder makes the constructor throw, and the form is
    ''' never created. Each array gets one element per line of its file.
    ''' </summary>
    Dim MatiereC1() As String = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\MatiereC1.txt")
    Dim LeconC1() As String = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\LeconC1.txt")
    Dim OptionResultat() As String = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")

    'Nom, et Prenom brute du chaque Eleve
    Dim Nom As ListViewItem

    Dim QuestionAddition As ListViewItem
    Dim QuestionAdditionN3 As ListViewItem

    Dim QuestionSoustraction As ListViewItem
    Dim QuestionSoustractionN3 As ListViewItem

    Dim QuestionMultiplication As ListViewItem
    Dim QuestionMultiplicationN3 As ListViewItem

    Dim QuestionDivision As ListViewItem
    Dim QuestionDivisionN3 As ListViewItem

    Dim QuestionCommerce As ListViewItem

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
            ' The Finally block makes the base form release its own resources even if disposing
            ' the components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

End Class
