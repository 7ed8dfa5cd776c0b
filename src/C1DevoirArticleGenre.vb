' Windows form that, while it is being constructed, builds paths to text files under a
' SYVEBEX\Questionnaire\Devoir folder from chemin and loads three of those files into arrays of
' lines. Field initializers run in declaration order before the constructor body, so the paths and
' arrays are fixed from whatever chemin holds at that moment. The ListViewItem fields start as
' Nothing, and Dispose releases the component container.
Partial Public Class C1DevoirArticleGenre
    Inherits System.Windows.Forms.Form

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    Private chemin As String

    ''' <summary>
    ''' Each textfile path is computed once, at construction, so a later change to chemin does not
    ''' update it.
    ''' </summary>
    Dim textfile1 As String = (chemin + "\SYVEBEX\Questionnaire\Devoir\GestionDevoirCycle1.txt")
    Dim textfile2 As String = (chemin + "\SYVEBEX\Questionnaire\Devoir\Matiere.txt")
    Dim textfile3 As String = (chemin + "\SYVEBEX\Questionnaire\Devoir\Lecon.txt")
    Dim textfile4 As String = (chemin + "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")
    Dim textfile5 As String = (chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionLettreMot.txt")
    Dim textfile6 As String = (chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionArticleGenre.txt")
    Dim textfile7 As String = (chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionAntoSynoHomo.txt")
    Dim textfile8 As String = (chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionPresentFuturImparfait.txt")
    Dim textfile9 As String = (chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionPasseSimpleComposePlusque.txt")
    Dim textfile10 As String = (chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionPronom.txt")
    Dim textfile11 As String = (chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionAccord.txt")
    Dim textfile12 As String = (chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionAnalyseGrammaticale.txt")
    Dim textfile13 As String = (chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionOrthographeAdverbe.txt")
    Dim textfile14 As String = (chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionVerbe.txt")
    Dim textfile15 As String = (chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionAdjectifs.txt")
    Dim textfile16 As String = (chemin + "\SYVEBEX\Questionnaire\Devoir\Devoir\Nom.txt")
    Dim textfile17 As String = (chemin + "\SYVEBEX\Questionnaire\Devoir\Devoir\QuestionPluriels.txt")
    ''' <summary>
    ''' ReadAllLines runs during construction and turns each line of the file into one array
    ''' element, so a missing or unreadable file throws before the constructor body runs and no form
    ''' is created. These reads rebuild the same paths as textfile2 to textfile4 rather than using
    ''' those fields.
    ''' </summary>
    Private Matiere() As String = IO.File.ReadAllLines(chemin + "\SYVEBEX\Questionnaire\Devoir\Matiere.txt")
    Private Lecon() As String = IO.File.ReadAllLines(chemin + "\SYVEBEX\Questionnaire\Devoir\Lecon.txt")
    Private OptionResultat() As String = IO.File.ReadAllLines(chemin + "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")
    ''' <summary>
    ''' These items stay Nothing until they are assigned, and using one before then raises
    ''' NullReferenceException.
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
        InitializeComponent()
    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes sure the base form is disposed even if releasing the components throws.
        Try
            ' disposing is False when the call comes from the finalizer, and in that case the
            ' managed components are left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
