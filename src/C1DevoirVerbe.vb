' Loads the subject, lesson and result-option lists from text files into arrays when the object is
' built, then runs InitializeComponent.
Imports System.IO
Partial Public Class C1DevoirVerbe

    Private chemin, textfile1, textfile2, textfile3, textfile4, textfile5 As String
    Private Matiere(), Lecon(), OptionResultat() As String
    Private QuestionVerbe As ListViewItem

    ''' <summary>
    ''' The file reads come before InitializeComponent, so a missing or unreadable file throws and
    ''' the components are never set up.
    ''' </summary>
    Public Sub New()

        textfile1 = chemin + "\SYVEBEX\Questionnaire\Devoir\GestionDevoirCycle1.txt"
        textfile2 = chemin + "\SYVEBEX\Questionnaire\Devoir\Matiere.txt"
        textfile3 = chemin + "\SYVEBEX\Questionnaire\Devoir\Lecon.txt"
        textfile4 = chemin + "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt"
        textfile5 = chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionVerbe.txt"

        'initialisation des tableaux
        Matiere = File.ReadAllLines(chemin + "\SYVEBEX\Questionnaire\Devoir\Matiere.txt")
        ' ReadAllLines returns one entry per line, so an empty file gives an empty array.
        Lecon = File.ReadAllLines(chemin + "\SYVEBEX\Questionnaire\Devoir\Lecon.txt")
        OptionResultat = File.ReadAllLines(chemin + "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")

        InitializeComponent()

    End Sub


End Class
