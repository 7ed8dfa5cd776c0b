' A form that builds the paths of its homework text files from one root folder and, when
' constructed, loads three of those files into line arrays before its designer controls are
' created. File paths are kept in string fields and loaded lines in string arrays. Dispose
' releases the designer container first and then the base form.
Partial Public Class FC1DevoirDevelop
    Inherits System.Windows.Forms.Form

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Root folder that each path below is appended to with +.
    ''' </summary>
    Private chemin As String
    Private textfile1 As String
    Private textfile2 As String
    Private textfile3 As String
    Private textfile4 As String
    Private textfile5 As String
    Private textfile6 As String
    Private textfile7 As String
    Private textfile8 As String
    Private textfile9 As String
    Private textfile10 As String
    Private textfile11 As String
    Private textfile12 As String
    Private textfile13 As String
    Private textfile14 As String
    Private textfile15 As String
    Private textfile16 As String
    ''' <summary>
    ''' Each array holds one element per line of its file and is filled by the constructor; an empty
    ''' file gives an empty array, not Nothing.
    ''' </summary>
    Private MatiereC1() As String
    Private LeconC1() As String
    Private OptionResultat() As String
    Private Nom As ListViewItem
    Private QuestionChamp As ListViewItem
    Private QuestionRectangulaire As ListViewItem
    Private QuestionCercle As ListViewItem
    Private QuestionTrapeze As ListViewItem
    Private QuestionPave As ListViewItem
    Private QuestionLosange As ListViewItem
    Private QuestionTriangle As ListViewItem
    Private QuestionSphere As ListViewItem
    Private QuestionCylindre As ListViewItem
    Private QuestionCommerce As ListViewItem

    Sub New()
        ' Each path is the shared root plus a fixed part under SYVEBEX\Questionnaire\Devoir; building
        ' the string opens no file.
        textfile1 = chemin + "\SYVEBEX\Questionnaire\Devoir\GestionDevoirCycle1.txt"
        textfile2 = chemin + "\SYVEBEX\Questionnaire\Devoir\MatiereC1.txt"
        textfile3 = chemin + "\SYVEBEX\Questionnaire\Devoir\LeconC1.txt"
        textfile4 = chemin + "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt"
        textfile5 = chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionRectangulaire.txt"
        textfile6 = chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionCercle.txt"
        textfile7 = chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionTrapeze.txt"
        textfile8 = chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionPave.txt"
        textfile9 = chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionLosange.txt"
        textfile10 = chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionTriangle.txt"
        textfile11 = chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionSphere.txt"
        textfile12 = chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionCylindre.txt"
        textfile13 = chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionChamp.txt"
        textfile14 = chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionCommerce.txt"
        textfile15 = chemin + "\SYVEBEX\Questionnaire\Devoir\Nom.txt"
        textfile16 = chemin + "\SYVEBEX\Questionnaire\Devoir\Nom.txt"

        ' These reads rebuild the paths inline instead of using the textfile fields. A missing
        ' file or folder throws here, so the form is never constructed and InitializeComponent is
        ' never reached.
        MatiereC1 = System.IO.File.ReadAllLines(chemin + "\SYVEBEX\Questionnaire\Devoir\MatiereC1.txt")
        LeconC1 = System.IO.File.ReadAllLines(chemin + "\SYVEBEX\Questionnaire\Devoir\LeconC1.txt")
        OptionResultat = System.IO.File.ReadAllLines(chemin + "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")
        InitializeComponent()

    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Designer components are released only on an explicit Dispose call, not when
            ' disposing is False.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Because this sits in Finally, base disposal runs even if releasing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
