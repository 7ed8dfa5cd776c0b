' Declares a Windows form that, on construction, builds fixed paths to homework text files under
' SYVEBEX\Questionnaire\Devoir and reads the subject, lesson and result-option files into string
' arrays. Field initializers run before the constructor calls InitializeComponent, so these files
' are read before any control exists. The ListViewItem fields for the name and each question type
' are declared but not assigned in this code. Dispose releases the components container before
' disposing the base form.
Imports System.IO


Partial Public Class PrimaryDevoirConversion
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The path fields below take chemin's value once, when the form is constructed, so assigning
    ''' chemin afterwards does not change the paths already built.
    ''' </summary>
    Dim chemin As String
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
    Dim textfile13 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\PrimaryQuestionChamp.txt"
    Dim textfile14 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionChampN3.txt"
    Dim textfile15 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionCommerce.txt"
    Dim textfile16 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\Devoir\Nom.txt"

    'Les tous premiers tableaux
    Dim Matiere As String() = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt")
    ''' <summary>
    ''' These reads run inside the constructor, so File.ReadAllLines throwing on a missing file or
    ''' folder stops the form from being created. Each array holds one element per line of its file.
    ''' </summary>
    Dim Lecon As String() = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt")
    Dim OptionResultat As String() = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")

    Dim Nom As System.Windows.Forms.ListViewItem

    'tableau d'initialisation
    Dim QuestionAddition As System.Windows.Forms.ListViewItem
    Dim QuestionAdditionN3 As System.Windows.Forms.ListViewItem
    Dim QuestionSoustraction As System.Windows.Forms.ListViewItem
    Dim QuestionSoustractionN3 As System.Windows.Forms.ListViewItem
    Dim QuestionMultiplication As System.Windows.Forms.ListViewItem
    Dim QuestionMultiplicationN3 As System.Windows.Forms.ListViewItem
    Dim QuestionDivision As System.Windows.Forms.ListViewItem
    Dim QuestionDivisionN3 As System.Windows.Forms.ListViewItem
    Dim PrimaryQuestionChamp As System.Windows.Forms.ListViewItem
    Dim QuestionChampN3 As System.Windows.Forms.ListViewItem
    Dim QuestionCommerce As System.Windows.Forms.ListViewItem

    ''' <summary>
    ''' By the time InitializeComponent runs, every field initializer above has already run,
    ''' including the three file reads.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form is still disposed even if disposing the
        ' components container throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
