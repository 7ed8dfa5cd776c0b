' Windows Forms form for primary-level homework. Its constructor builds the paths of the homework
' questionnaire text files under a SYVEBEX folder and loads three of those files into string
' arrays before the designer creates the controls. The path strings and arrays are instance
' fields, so other members of this partial class can read them once construction is done. Disposal
' frees the designer components first, then the base form.
Partial Public Class PrimaryDevoirArticleGenre
    Inherits System.Windows.Forms.Form

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer
    Dim chemin As String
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
    Dim textfile17 As String
    ''' <summary>
    ''' Each array holds one entry per line of its text file and is filled in the constructor; an
    ''' empty file gives an empty array.
    ''' </summary>
    Dim Matiere() As String
    Dim Lecon() As String
    Dim OptionResultat() As String
    ''' <summary>
    ''' These ListViewItem fields are not set by the constructor.
    ''' </summary>
    Dim Nom As ListViewItem
    Dim QuestionLettreMot As ListViewItem
    Dim QuestionArticleGenre As ListViewItem
    Dim QuestionAntoSynoHomo As ListViewItem
    Dim QuestionPresentFuturImparfait As ListViewItem
    Dim QuestionPasseSimpleComposePlusque As ListViewItem
    Dim QuestionAccord As ListViewItem
    Dim QuestionAnalyseGrammaticale As ListViewItem
    Dim QuestionOrthographeAdverbe As ListViewItem
    Dim QuestionVerbe As ListViewItem
    Dim QuestionAdjectifs As ListViewItem
    Dim QuestionPronom As ListViewItem

    Public Sub New()
        ' chemin is not assigned before this point, so it is Nothing here; in VB, Nothing & text
        ' gives just the text, so each path begins with "\SYVEBEX".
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
        textfile17 = chemin & "\SYVEBEX\Questionnaire\Devoir\Devoir\QuestionPluriels.txt"
        ' A path that begins with a backslash resolves from the root of the current drive, so on
        ' drive C: this reads C:\SYVEBEX\Questionnaire\Devoir\Matiere.txt. A missing file raises
        ' FileNotFoundException here, and the form is never created. The arrays are loaded before
        ' InitializeComponent, so their data is ready as soon as the controls exist.
        Matiere = IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt")
        Lecon = IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt")
        OptionResultat = IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")
        ' Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()

    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes sure the base Dispose still runs if disposing the components throws.
        Try
            ' The components are released only on explicit disposal, when disposing is True.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
