' Builds a Windows form that, when constructed, loads the primary-level homework subject, lesson,
' result-option and questionnaire lists from text files under a fixed folder below chemin, then
' lays out its controls.
Partial Public Class DevoirQuestionnairePrimaire
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Dim chemin As String
    Dim textfile1, textfile2, textfile3, textfile4, textfile5, textfile6 As String

    Dim MatiereQuestionnaire(), Lecon(), OptionResultat(), Questionnaire1() As String
    Dim Questionnaire As ListViewItem
    Public Sub New()
        ' Each path appends a fixed relative location to chemin, so all files must sit in the same
        ' folder tree.
        textfile1 = chemin + "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt"
        textfile2 = chemin + "\SYVEBEX\Questionnaire\Devoir\MatiereQuestionnairePrimaire.txt"
        textfile3 = chemin + "\SYVEBEX\Questionnaire\Devoir\Lecon.txt"
        textfile4 = chemin + "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt"
        textfile5 = chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionnairePrimaire.txt"
        textfile6 = chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionnairePrimaire.txt"
        ' ReadAllLines gives one array entry per line and throws if a file is missing, which stops
        ' construction before InitializeComponent runs.
        MatiereQuestionnaire = IO.File.ReadAllLines(chemin + "\SYVEBEX\Questionnaire\Devoir\MatiereQuestionnairePrimaire.txt")
        Lecon = IO.File.ReadAllLines(chemin + "\SYVEBEX\Questionnaire\Devoir\Lecon.txt")
        OptionResultat = IO.File.ReadAllLines(chemin + "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")
        Questionnaire1 = IO.File.ReadAllLines(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionnairePrimaire.txt")
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' components is released only on explicit disposal, not during finalization.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Because this sits in Finally, the base cleanup still runs when components.Dispose
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
