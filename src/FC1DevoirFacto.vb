' A Windows Forms form whose constructor builds sixteen paths under a SYVEBEX\Questionnaire\Devoir
' folder and loads three of those files into string arrays before the designer creates the
' controls. Dispose then frees the designer's component container and hands off to the base form.
Imports System.IO

Partial Public Class FC1DevoirFacto
    Inherits System.Windows.Forms.Form

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer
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
    ''' Each array gets one element per line of its file, and an empty file gives a zero-length
    ''' array.
    ''' </summary>
    Private MatiereC1() As String
    Private LeconC1() As String
    Private OptionResultat() As String
    ''' <summary>
    ''' The constructor sets none of these items, so each is Nothing once the form is built.
    ''' </summary>
    Private Nom As System.Windows.Forms.ListViewItem
    Private QuestionChamp As System.Windows.Forms.ListViewItem
    Private QuestionRectangulaire As System.Windows.Forms.ListViewItem
    Private QuestionCercle As System.Windows.Forms.ListViewItem
    Private QuestionTrapeze As System.Windows.Forms.ListViewItem
    Private QuestionPave As System.Windows.Forms.ListViewItem
    Private QuestionLosange As System.Windows.Forms.ListViewItem
    Private QuestionTriangle As System.Windows.Forms.ListViewItem
    Private QuestionSphere As System.Windows.Forms.ListViewItem
    Private QuestionCylindre As System.Windows.Forms.ListViewItem
    Private QuestionCommerce As System.Windows.Forms.ListViewItem

    Public Sub New()
        ' chemin is not assigned before this point, so it adds nothing and every path begins with
        ' \SYVEBEX, resolving from the root of the current drive.
        textfile1 = chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirCycle1.txt"
        ' textfile2 to textfile4 name the same files that are read below, but those reads build
        ' the path again rather than using these fields.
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
        ' textfile15 and textfile16 hold the same path.
        textfile16 = chemin & "\SYVEBEX\Questionnaire\Devoir\Nom.txt"
        ' ReadAllLines throws if the folder or file is missing. Since the reads come before
        ' InitializeComponent, that exception escapes New and no form instance is returned.
        MatiereC1 = IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\MatiereC1.txt")
        LeconC1 = IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\LeconC1.txt")
        OptionResultat = IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")
        ' Cet appel est requis par le concepteur.
        InitializeComponent()
    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base Dispose runs even when disposing the components
        ' throws.
        Try
            ' When disposing is False, the components container is left alone and only the base
            ' form's cleanup runs.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
