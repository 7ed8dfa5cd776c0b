' Defines a Windows Forms form whose constructor builds full paths to sixteen text files under one
' base folder and loads three of them into string arrays before the designer controls are created.
' These paths and arrays are kept as fields for the rest of the class. Dispose releases the
' designer's component container.
Imports System.IO
Partial Public Class C1DevoirFacto
    Inherits System.Windows.Forms.Form

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Base folder put in front of every path. The &amp; operator treats a Nothing string as empty,
    ''' so if this is unset the paths start with "\SYVEBEX" and resolve from the root of the current
    ''' drive.
    ''' </summary>
    Private chemin As String
    ''' <summary>
    ''' The textfileN fields only hold paths; the constructor reads none of them. textfile2 to
    ''' textfile4 name the same files that are loaded into the arrays below.
    ''' </summary>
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
    ''' Filled in the constructor with one element per line of the matching file; an empty file
    ''' gives an empty array.
    ''' </summary>
    Private MatiereC1 As String()
    Private LeconC1 As String()
    Private OptionResultat As String()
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

    Public Sub New()
        textfile1 = chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirCycle1.txt"
        textfile2 = chemin & "\SYVEBEX\Questionnaire\Devoir\MatiereC1.txt"
        textfile3 = chemin & "\SYVEBEX\Questionnaire\Devoir\LeconC1.txt"
        textfile4 = chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt"
        textfile5 = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionRectangulaire.txt"
        textfile6 = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionCercle.txt"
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
        ' ReadAllLines throws if the file or folder is missing. New then fails before
        ' InitializeComponent runs, so the form is never created.
        MatiereC1 = File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\MatiereC1.txt")
        LeconC1 = File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\LeconC1.txt")
        OptionResultat = File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")
        InitializeComponent()
    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes sure the base Dispose still runs if disposing the components throws.
        Try
            ' components stays Nothing when the designer added no components. A False disposing
            ' flag skips the managed cleanup.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
