' A Windows form whose fields locate the homework data files under a SYVEBEX\Questionnaire\Devoir
' folder and read the subject, lesson and result-option lists when an instance is created. Field
' initializers run in declaration order before the constructor body calls InitializeComponent, so
' the three lists are read from disk before any control exists. The ListViewItem fields start as
' Nothing and are not set here. Dispose releases the designer's components container, then the
' base form.
Partial Public Class PrimaireDevoirAddition
    Inherits System.Windows.Forms.Form

    'Il est nécessaire au Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each path field below copies chemin's value once, at initialization, so changing chemin
    ''' later leaves those paths unchanged.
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
    Dim textfile13 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionChamp.txt"
    Dim textfile14 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionChampN3.txt"
    Dim textfile15 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionCommerce.txt"
    Dim textfile16 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\Devoir\Nom.txt"
    ''' <summary>
    ''' ReadAllLines runs during construction, one array element per file line; a missing file or
    ''' folder throws out of New, so the form is never created.
    ''' </summary>
    Dim Matiere() As String = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt")
    Dim Lecon() As String = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt")
    Dim OptionResultat() As String = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")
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

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes sure the base form is disposed even if disposing the components throws.
        Try
            ' The components are released only on explicit disposal, not from finalization, and
            ' only when the designer created the container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
