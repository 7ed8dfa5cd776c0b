' Sets up a Windows Forms window that builds the paths of its homework text files from the prefix
' chemin and reads three of those files into arrays when it is constructed. Field initializers run
' before the body of New, so these reads happen before InitializeComponent creates the controls.
Imports System.IO

Partial Public Class PrimaireDevoirRectangle
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes sure the base Dispose still runs if disposing components throws;
        ' components is disposed only when disposing is True.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' chemin is the prefix for every path below, and it is joined only once, at construction, so
    ''' changing it later neither updates the textfile fields nor reloads the arrays.
    ''' </summary>
    Private chemin As String
    Dim textfile1 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt"
    Dim textfile2 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt"
    Dim textfile3 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt"
    Dim textfile4 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt"
    Dim textfile5 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionRectangle.txt"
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
    ''' ReadAllLines gives one element per line and an empty array for an empty file, and a missing
    ''' file or folder throws out of New.
    ''' </summary>
    Dim Matiere() As String = File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt")
    Dim Lecon() As String = File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt")
    Dim OptionResultat() As String = File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")
    ''' <summary>
    ''' The ListViewItem fields stay Nothing until they are assigned.
    ''' </summary>
    Private Nom As ListViewItem
    Private QuestionChamp As ListViewItem
    Private QuestionRectangle As ListViewItem
    Private QuestionCercle As ListViewItem
    Private QuestionTrapeze As ListViewItem
    Private QuestionPave As ListViewItem
    Private QuestionLosange As ListViewItem
    Private QuestionTriangle As ListViewItem
    Private QuestionSphere As ListViewItem
    Private QuestionCylindre As ListViewItem
    Private QuestionCommerce As ListViewItem
End Class
