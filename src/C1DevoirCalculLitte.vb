' A Windows Forms window whose constructor builds sixteen path strings under a SYVEBEX
' questionnaire folder and reads three of those files into string arrays before calling the
' designer's InitializeComponent. Dispose releases the designer's component container and then the
' base form.
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports System.IO
Imports System.IO.File
Imports Microsoft.VisualBasic
Imports System.Drawing.Imaging
Imports System.Drawing.Printing
Imports System.Math
Imports System.Media.SoundPlayer
Imports System
Imports System.Security.AccessControl
Imports System.Diagnostics
Imports Microsoft.Win32

Partial Public Class C1DevoirCalculLitte
    Inherits System.Windows.Forms.Form

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Prefix joined to every path built in the constructor.
    ''' </summary>
    Dim chemin As String
    ''' <summary>
    ''' textfile15 and textfile16 receive the same Nom.txt path.
    ''' </summary>
    Dim textfile1, textfile2, textfile3, textfile4, textfile5, textfile6, textfile7, textfile8, textfile9, textfile10, textfile11, textfile12, textfile13, textfile14, textfile15, textfile16 As String
    ''' <summary>
    ''' Each array holds one element per line of its file, with line breaks removed.
    ''' </summary>
    Dim MatiereC1, LeconC1, OptionResultat As String()
    Dim Nom, QuestionChamp, QuestionRectangulaire, QuestionCercle, QuestionTrapeze, QuestionPave, QuestionLosange, QuestionTriangle, QuestionSphere, QuestionCylindre, QuestionCommerce As ListViewItem

    Public Sub New()
        ' chemin is not assigned before this point, so it is Nothing and each path reduces to the
        ' suffix alone, beginning with "\SYVEBEX" at the root of the current drive.
        textfile1 = chemin + "\SYVEBEX\Questionnaire\Devoir\GestionDevoirCycle1.txt"
        textfile2 = chemin + "\SYVEBEX\Questionnaire\Devoir\MatiereC1.txt"
        textfile3 = chemin + "\SYVEBEX\Questionnaire\Devoir\LeconC1.txt"
        textfile4 = chemin + "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt"
        textfile5 = chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionRectangulaire.txt"
        textfile6 = chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionCercle.txt"
        textfile7 = chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionTrapeze.txt"
        textfile8 = chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionPave.txt"
        textfile9 = chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionLosange.txt"
        textfile10 = chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionTriangle.txt"
        textfile11 = chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionSphere.txt"
        textfile12 = chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionCylindre.txt"
        textfile13 = chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionChamp.txt"
        textfile14 = chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionCommerce.txt"
        textfile15 = chemin + "\SYVEBEX\Questionnaire\Devoir\Nom.txt"
        textfile16 = chemin + "\SYVEBEX\Questionnaire\Devoir\Nom.txt"
        ' ReadAllLines throws if the file or its folder does not exist, so the form cannot be
        ' constructed without these three files. Each read builds its path again rather than
        ' reusing textfile2 to textfile4.
        MatiereC1 = File.ReadAllLines(chemin + "\SYVEBEX\Questionnaire\Devoir\MatiereC1.txt")
        LeconC1 = File.ReadAllLines(chemin + "\SYVEBEX\Questionnaire\Devoir\LeconC1.txt")
        ' All reads run before InitializeComponent, so a failed read stops the constructor before
        ' any control is created.
        OptionResultat = File.ReadAllLines(chemin + "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")
        ' Cet appel est requis par le concepteur.
        InitializeComponent()

    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' disposing is True only for an explicit Dispose call. The Nothing check covers a form
            ' whose designer created no container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Placed in Finally so the base form's cleanup still runs if disposing the container
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
