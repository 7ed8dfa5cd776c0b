' Sets up a Windows form that, as it is constructed, builds sixteen file paths under
' \SYVEBEX\Questionnaire\Devoir and loads three of those files into string arrays. Field
' initializers run first, in declaration order, so the paths and arrays exist before New calls
' InitializeComponent. Twelve ListViewItem fields are declared and begin as Nothing. Dispose
' releases the designer's component container and then hands off to the base form.
Imports System.IO
Partial Public Class PrimaryDevoirAddition
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Field initializers run in declaration order before New, and nothing assigns this first, so
    ''' it is Nothing when the paths below are built. &amp; treats Nothing as an empty string,
    ''' giving paths such as "\SYVEBEX\Questionnaire\Devoir\Matiere.txt", rooted at the current
    ''' drive.
    ''' </summary>
    Dim chemin As String

    ''' <summary>
    ''' Each of these is only a path string; building it does not open or check the file.
    ''' </summary>
    Dim textfile1 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt"
    Dim textfile2 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt"
    Dim textfile3 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt"
    Dim textfile4 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt"
    Dim textfile5 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\PrimaryQuestionAddition.txt"
    Dim textfile6 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\PrimaryQuestionAdditionN3.txt"
    Dim textfile7 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionMultiplication.txt"
    Dim textfile8 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionMultiplicationN3.txt"
    Dim textfile9 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionSoustraction.txt"
    Dim textfile10 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionSoustractionN3.txt"
    Dim textfile11 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionDivision.txt"
    Dim textfile12 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionDivisionN3.txt"
    Dim textfile13 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionChamp.txt"
    Dim textfile14 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionChampN3.txt"
    Dim textfile15 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionCommerce.txt"
    Dim textfile16 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\Devoir\Nom.txt"

    ''' <summary>
    ''' ReadAllLines runs during construction, so a missing file or folder throws and New never
    ''' completes. Each array holds one element per line, and an empty file gives a zero-length
    ''' array. Later edits to a file are not seen by this form instance.
    ''' </summary>
    Dim Matiere As String() = File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt")
    Dim Lecon As String() = File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt")
    Dim OptionResultat As String() = File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")

   Private Nom As ListViewItem
   Private PrimaryQuestionAddition As ListViewItem
   Private PrimaryQuestionAdditionN3 As ListViewItem
   Private QuestionSoustraction As ListViewItem
   Private QuestionSoustractionN3 As ListViewItem
   Private QuestionMultiplication As ListViewItem
   Private QuestionMultiplicationN3 As ListViewItem
   Private QuestionDivision As ListViewItem
   Private QuestionDivisionN3 As ListViewItem
   Private QuestionChamp As ListViewItem
   Private QuestionChampN3 As ListViewItem
   Private QuestionCommerce As ListViewItem

    ''' <summary>
    ''' InitializeComponent runs only after every field initializer above, so the three arrays are
    ''' already filled when the controls are built.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes the base Dispose run even if disposing the container throws.
        Try
            ' When disposing is False the call comes from finalization, so the managed container
            ' is left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
