' A form that, when constructed, builds the paths of its homework question text files from a base
' folder and loads the subject, lesson and result-option files into string arrays before creating
' its controls. The path strings and arrays are instance state set once in the constructor.
' Dispose frees the designer components, then always hands off to the base form.
Partial Public Class PrimaryDevoirCercle
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The files are read before InitializeComponent, so the arrays are already filled when the
    ''' controls are built.
    ''' </summary>
    Public Sub New()
        textfile1 = chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt"
        textfile2 = chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt"
        textfile3 = chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt"
        textfile4 = chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt"
        textfile5 = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionRectangulaire.txt"
        textfile6 = chemin & "\SYVEBEX\Questionnaire\Devoir\PrimaryQuestionCercle.txt"
        textfile7 = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionTrapeze.txt"
        textfile8 = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionPave.txt"
        textfile9 = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionLosange.txt"
        textfile10 = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionTriangle.txt"
        textfile11 = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionSphere.txt"
        textfile12 = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionCylindre.txt"
        textfile13 = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionChamp.txt"
        textfile14 = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionCommerce.txt"
        textfile15 = chemin & "\SYVEBEX\Questionnaire\Devoir\Nom.txt"
        textfile16 = chemin & "\SYVEBEX\Questionnaire\Devoir\Nom.txt"

        ' ReadAllLines throws if a file or folder is missing, and the exception leaves New, so the
        ' form is never created.
        Matiere = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt")
        Lecon = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt")
        OptionResultat = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")

        InitializeComponent()
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every path is plain concatenation onto this prefix, so it must not end with a backslash;
    ''' "C:\Data" gives "C:\Data\SYVEBEX\Questionnaire\Devoir\Matiere.txt".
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
    ''' Each element is one line of the matching file, with line breaks removed; an empty file gives
    ''' a zero-length array.
    ''' </summary>
    Private Matiere As String()
    Private Lecon As String()
    Private OptionResultat As String()
    Private Nom As ListViewItem
    Private QuestionChamp As ListViewItem
    Private QuestionRectangulaire As ListViewItem
    Private PrimaryQuestionCercle As ListViewItem
    Private QuestionTrapeze As ListViewItem
    Private QuestionPave As ListViewItem
    Private QuestionLosange As ListViewItem
    Private QuestionTriangle As ListViewItem
    Private QuestionSphere As ListViewItem
    Private QuestionCylindre As ListViewItem
    Private QuestionCommerce As ListViewItem

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' components is Nothing when the designer added no components, so the check avoids a
            ' null call.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Inside Finally, the base form is disposed even if components.Dispose throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
