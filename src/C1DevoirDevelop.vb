' Builds fixed paths to cycle-one homework text files and, while the form is being constructed,
' loads the subject, lesson and result-option lists from three of them into string arrays. Field
' initializers run in declaration order before the constructor body, so these files are read
' before InitializeComponent creates the controls.
Imports System.IO

Partial Public Class C1DevoirDevelop
    Inherits System.Windows.Forms.Form

    'Requise par le Concepteur Windows Form 
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Has no initializer, so it is still Nothing when the path fields below are built; VB
    ''' concatenation treats Nothing as no text, so every path begins at the \SYVEBEX segment.
    ''' </summary>
    Dim chemin As String

    Dim textfile1 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirCycle1.txt"
    Dim textfile2 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\MatiereC1.txt"
    Dim textfile3 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\LeconC1.txt"
    Dim textfile4 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt"
    Dim textfile5 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionRectangulaire.txt"
    Dim textfile6 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionCercle.txt"
    Dim textfile7 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionTrapeze.txt"
    Dim textfile8 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionPave.txt"
    Dim textfile9 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionLosange.txt"
    Dim textfile10 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionTriangle.txt"
    Dim textfile11 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionSphere.txt"
    Dim textfile12 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionCylindre.txt"
    Dim textfile13 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionChamp.txt"
    Dim textfile14 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionCommerce.txt"
    Dim textfile15 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\Nom.txt"
    Dim textfile16 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\Nom.txt"

    ''' <summary>
    ''' Read during construction, one array entry per file line; if any of these three files is
    ''' missing or unreadable, ReadAllLines throws and the form is never created.
    ''' </summary>
    Dim MatiereC1 As String() = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\MatiereC1.txt")
    Dim LeconC1 As String() = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\LeconC1.txt")
    Dim OptionResultat As String() = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")
    ''' <summary>
    ''' Declared without a value, so each of these items starts as Nothing.
    ''' </summary>
    Dim Nom As ListViewItem
    Dim QuestionChamp As ListViewItem
    Dim QuestionRectangulaire As ListViewItem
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
        Try
            ' When disposing is False, as from a finalizer, only the base cleanup runs.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Placed in Finally so the base form is disposed even if releasing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
