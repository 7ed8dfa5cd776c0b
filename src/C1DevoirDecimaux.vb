' Windows Forms form whose constructor composes sixteen file paths under a
' SYVEBEX\Questionnaire\Devoir folder and reads three text files into string arrays before
' building its controls. The path fields are only assigned in New, and no file is opened for them
' there. Dispose releases the component container and then lets the base form clean up.
Partial Public Class C1DevoirDecimaux
    Inherits System.Windows.Forms.Form

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Prefix joined with + in front of every relative path built in New.
    ''' </summary>
    Dim chemin As String
    ''' <summary>
    ''' Each textfile field holds one full path into the Devoir folder; textfile16 points one level
    ''' deeper, into Devoir\Devoir.
    ''' </summary>
    Dim textfile1 As String
    Dim textfile2 As String
    Dim textfile3 As String
    Dim textfile4 As String
    Dim textfile5 As String
    Dim textfile6 As String
    Dim textfile7 As String
    Dim textfile8 As String
    Dim textfile9 As String
    Dim textfile10 As String
    Dim textfile11 As String
    Dim textfile12 As String
    Dim textfile13 As String
    Dim textfile14 As String
    Dim textfile15 As String
    Dim textfile16 As String

    ''' <summary>
    ''' Filled in New with one element per line of its file; an empty file gives a zero-length
    ''' array.
    ''' </summary>
    Dim MatiereC1() As String
    Dim LeconC1() As String
    Dim OptionResultat() As String

    ''' <summary>
    ''' Reference fields stay Nothing until something assigns them.
    ''' </summary>
    Dim Nom As ListViewItem
    Dim QuestionAddition As ListViewItem
    Dim QuestionAdditionN3 As ListViewItem
    Dim QuestionSoustraction As ListViewItem
    Dim QuestionSoustractionN3 As ListViewItem
    Dim QuestionMultiplication As ListViewItem
    Dim QuestionMultiplicationN3 As ListViewItem
    Dim QuestionDivision As ListViewItem
    Dim QuestionDivisionN3 As ListViewItem
    Dim QuestionChampN3 As ListViewItem
    Dim QuestionCommerce As ListViewItem
    Dim QuestionNombreDecimal As ListViewItem

    Public Sub New()
        textfile1 = chemin + "\SYVEBEX\Questionnaire\Devoir\GestionDevoirCycle1.txt"
        textfile2 = chemin + "\SYVEBEX\Questionnaire\Devoir\Matiere.txt"
        textfile3 = chemin + "\SYVEBEX\Questionnaire\Devoir\Lecon.txt"
        textfile4 = chemin + "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt"
        textfile5 = chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionAddition.txt"
        textfile6 = chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionAdditionN3.txt"
        textfile7 = chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionMultiplication.txt"
        textfile8 = chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionMultiplicationN3.txt"
        textfile9 = chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionSoustraction.txt"
        textfile10 = chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionSoustractionN3.txt"
        textfile11 = chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionDivision.txt"
        textfile12 = chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionDivisionN3.txt"
        textfile13 = chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionNombreDecimal.txt"
        textfile14 = chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionChampN3.txt"
        textfile15 = chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionCommerce.txt"
        textfile16 = chemin + "\SYVEBEX\Questionnaire\Devoir\Devoir\Nom.txt"

        'Lecture du contenu du fichier et mis dans un tableau
        MatiereC1 = IO.File.ReadAllLines(chemin + "\SYVEBEX\Questionnaire\Devoir\MatiereC1.txt")
        ' OptionResultat.txt is the same file textfile4 names, while MatiereC1.txt and LeconC1.txt
        ' differ from the Matiere.txt and Lecon.txt paths above.
        LeconC1 = IO.File.ReadAllLines(chemin + "\SYVEBEX\Questionnaire\Devoir\LeconC1.txt")
        ' If any read throws, for example on a missing file, New exits before InitializeComponent
        ' runs, so the form's controls are never created.
        OptionResultat = IO.File.ReadAllLines(chemin + "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")
        InitializeComponent()
    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes MyBase.Dispose run even if components.Dispose throws; components is
        ' touched only when disposing is True.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
