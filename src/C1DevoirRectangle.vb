' Declares a Windows form that, when constructed, builds paths to the assignment questionnaire
' text files under the SYVEBEX\Questionnaire\Devoir folder and reads the subject, lesson and
' result-option files into string arrays. It also holds one ListViewItem per question kind, and
' its Dispose releases the designer's components before the base form cleans up.
Imports System.IO

Partial Public Class C1DevoirRectangle
    Inherits System.Windows.Forms.Form

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Base folder put in front of every path below; each path is built once, when its field
    ''' initializer runs as the form is created.
    ''' </summary>
    Dim chemin As String
    'Variables pour l'ouverture et la lecture des textfile 
    Dim textfile1 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\GestionDevoirCycle1.txt"
    Dim textfile2 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\Matiere.txt"
    Dim textfile3 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\Lecon.txt"
    Dim textfile4 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt"
    Dim textfile5 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionRectangle.txt"
   

    Dim textfile6 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionCercle.txt"
    Dim textfile7 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionTrapeze.txt"
    Dim textfile8 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionPave.txt"
    Dim textfile9 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionLosange.txt"
    Dim textfile10 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionTriangle.txt"


    Dim textfile11 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionSphere.txt"
    Dim textfile12 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionCylindre.txt"
    Dim textfile13 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionChamp.txt"
    Dim textfile14 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionCommerce.txt"
  

    Dim textfile15 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\Nom.txt"
    Dim textfile16 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\Nom.txt"

    ''' <summary>
    ''' ReadAllLines runs during construction, before InitializeComponent; a missing or unreadable
    ''' file throws, so the form is never created. Each array element holds one line of the file.
    ''' </summary>
    Dim Matiere() As String = IO.File.ReadAllLines(chemin + "\SYVEBEX\Questionnaire\Devoir\Matiere.txt")
    Dim Lecon() As String = IO.File.ReadAllLines(chemin + "\SYVEBEX\Questionnaire\Devoir\Lecon.txt")
    Dim OptionResultat() As String = IO.File.ReadAllLines(chemin + "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")
    ''' <summary>
    ''' One list item slot per question kind, matching the question files above.
    ''' </summary>
    Dim Nom As ListViewItem
    Dim QuestionChamp As ListViewItem
    Dim QuestionRectangle As ListViewItem

    Dim QuestionCercle As ListViewItem
    Dim QuestionTrapeze As ListViewItem
    Dim QuestionPave As ListViewItem
    Dim QuestionLosange As ListViewItem
    Dim QuestionTriangle As ListViewItem

    Dim QuestionSphere As ListViewItem
    Dim QuestionCylindre As ListViewItem
    Dim QuestionCommerce As ListViewItem

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes sure the base form is disposed even if disposing the components throws.
        Try
            ' Components are released only on an explicit Dispose call (disposing True), not when
            ' the finalizer calls with False.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
