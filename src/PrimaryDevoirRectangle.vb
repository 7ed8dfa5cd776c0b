' Builds a Windows form whose fields name a set of homework text files (subjects, lessons, result
' options, names and one question file per shape or topic) and read three of them into string
' arrays when the form is created. Control runs field initializers first, then the constructor
' builds the controls, and disposal releases the designer's components before the base form.
Imports System.Data.OleDb
Imports System.IO
Imports System.Drawing.Printing
Imports System.Windows.Forms
Partial Public Class PrimaryDevoirRectangle
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

#Region " Variables "
    Dim chemin As String
    ''' <summary>
    ''' chemin is still Nothing when these initializers run, and &amp; treats Nothing as an empty
    ''' string, so each path begins with the backslash before SYVEBEX.
    ''' </summary>
    Dim textfile1 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt", textfile2 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt" _
, textfile3 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt", textfile4 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt" _
, textfile5 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\PrimaryQuestionRectangle.txt", textfile6 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionCercle.txt" _
, textfile7 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionTrapeze.txt", textfile8 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionPave.txt" _
, textfile9 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionLosange.txt", textfile10 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionTriangle.txt" _
, textfile11 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionSphere.txt", textfile12 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionCylindre.txt" _
, textfile13 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionChamp.txt", textfile14 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionCommerce.txt" _
, textfile15 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\Nom.txt", textfile16 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\Nom.txt"
    ''' <summary>
    ''' These reads run as part of construction, so a missing or unreadable file makes ReadAllLines
    ''' throw and the form is never created; each array holds one element per line of its file.
    ''' </summary>
    Dim Matiere() As String = File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt")
    Dim Lecon() As String = File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt")
    Dim OptionResultat() As String = File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")

    Dim Nom As ListViewItem
    Dim QuestionChamp As ListViewItem
    Dim PrimaryQuestionRectangle As ListViewItem
    Dim QuestionCercle As ListViewItem
    Dim QuestionTrapeze As ListViewItem
    Dim QuestionPave As ListViewItem
    Dim QuestionLosange As ListViewItem
    Dim QuestionTriangle As ListViewItem
    Dim QuestionSphere As ListViewItem
    Dim QuestionCylindre As ListViewItem
    Dim QuestionCommerce As ListViewItem
#End Region

    ''' <summary>
    ''' By the time InitializeComponent runs, all field initializers, including the three file
    ''' reads, have already completed.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base form dispose itself even if disposing the components
        ' throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
