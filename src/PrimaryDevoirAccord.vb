' Loads three text files from one folder into line arrays when an instance is created, and keeps
' the paths of five files in that same folder as strings.
Partial Public Class PrimaryDevoirAccord
    Dim chemin As String
    ''' <summary>
    ''' chemin is still Nothing here, so each path starts with \SYVEBEX at the root of the current
    ''' drive.
    ''' </summary>
    Dim textfile1 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt"
    Dim textfile2 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\Matiere.txt"
    Dim textfile3 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\Lecon.txt"
    Dim textfile4 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt"
    Dim textfile5 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionAccord.txt"
    'Liste
    Private Matiere() As String = System.IO.File.ReadAllLines(chemin + "\SYVEBEX\Questionnaire\Devoir\Matiere.txt")
    ''' <summary>
    ''' Each array is read once, in declaration order, during field initialization; a missing file
    ''' or folder makes construction throw.
    ''' </summary>
    Private Lecon() As String = System.IO.File.ReadAllLines(chemin + "\SYVEBEX\Questionnaire\Devoir\Lecon.txt")
    Private OptionResultat() As String = System.IO.File.ReadAllLines(chemin + "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")
    Private QuestionAccord As ListViewItem
    Dim i As Integer
    Private reponseCoder As String
    Private reponseOkCoder As String

    ''' <summary>
    ''' The field initializers, including the file reads above, run before InitializeComponent.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
