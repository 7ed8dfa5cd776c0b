' Windows Forms window that builds the paths of homework text files and reads the subject, lesson
' and result-option files into line arrays before InitializeComponent runs. Field initializers run
' in declaration order ahead of the constructor body, so chemin is still Nothing when the paths
' are built. The ListViewItem fields start as Nothing. Dispose releases the designer's component
' container and then the base form.
Partial Public Class PrimaireDevoirConversion
    Inherits System.Windows.Forms.Form

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'On appel dans le dossier le fichier texte
    Dim chemin As String
    ''' <summary>
    ''' chemin is Nothing here, and VB concatenation treats Nothing as an empty string, so each path
    ''' starts at the root of the current drive, e.g. \SYVEBEX\Questionnaire\Devoir\Matiere.txt.
    ''' </summary>
    Dim textfile1 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt"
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
    Dim textfile13 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionChamp.txt"
    Dim textfile14 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionChampN3.txt"
    Dim textfile15 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionCommerce.txt"
    Dim textfile16 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\Devoir\Nom.txt" 'textfile de gestion de noms des élèves
    ''' <summary>
    ''' These reads run while the form is being constructed, so a missing file or folder makes New
    ''' throw before any control exists; each array element is one line of the file.
    ''' </summary>
    Dim Matiere As String() = IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt")
    Dim Lecon As String() = IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt")
    Dim OptionResultat As String() = IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")
    Dim Nom As ListViewItem
    Dim QuestionAddition As ListViewItem
    Dim QuestionAdditionN3 As ListViewItem
    Dim QuestionSoustraction As ListViewItem
    Dim QuestionSoustractionN3 As ListViewItem
    Dim QuestionMultiplication As ListViewItem
    Dim QuestionMultiplicationN3 As ListViewItem
    Dim QuestionDivision As ListViewItem

    Dim QuestionDivisionN3 As ListViewItem
    Dim QuestionChamp As ListViewItem
    Dim QuestionChampN3 As ListViewItem
    Dim QuestionCommerce As ListViewItem

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' components is only released on explicit disposal, not from the finalizer, and is
            ' Nothing if the designer created no components.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' In Finally so the base form is disposed even if releasing components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
