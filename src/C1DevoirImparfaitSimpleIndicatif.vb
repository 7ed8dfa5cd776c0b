' Holds paths to the quiz text files and loads three of them into string arrays as each instance
' is built, before the designer controls are created.
Partial Public Class C1DevoirImparfaitSimpleIndicatif
    Dim chemin As String
    ''' <summary>
    ''' chemin is still Nothing when field initializers run, so every path starts with "\SYVEBEX" on
    ''' the current drive.
    ''' </summary>
    Dim textfile1 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirCycle1.txt"
    Dim textfile2 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt"
    Dim textfile3 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt"
    Dim textfile4 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt"
    Dim textfile5 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionImparfaitSimpleIndicatif.txt"
    ''' <summary>
    ''' ReadAllLines runs during construction, so a missing file throws and no instance is made;
    ''' each array element is one line of the file.
    ''' </summary>
    Dim Matiere() As String = IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt")
    Dim Lecon() As String = IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt")
    Dim OptionResultat() As String = IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")
    Dim QuestionImparfaitSimpleIndicatif As ListViewItem

    ''' <summary>
    ''' Field initializers have already run here, so the arrays are loaded before
    ''' InitializeComponent builds the controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
