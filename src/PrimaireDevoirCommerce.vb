' Part of a Windows Forms class. When an instance is built, it sets up paths to the homework text
' files under a SYVEBEX folder and loads the subject, lesson and result-option lists into string
' arrays. Field initializers run in declaration order before the rest of New, so chemin is still
' Nothing when the paths are built. The three reads also happen before InitializeComponent creates
' any control. Dispose frees the designer's components container and then the base form.
Imports System.IO
Partial Public Class PrimaireDevoirCommerce
    Inherits System.Windows.Forms.Form

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    Dim chemin As String
    ''' <summary>
    ''' A Nothing operand in &amp; acts as an empty string, so each path begins with "\SYVEBEX" and
    ''' resolves from the root of the current drive.
    ''' </summary>
    Dim textfile1 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt"
    Dim textfile2 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt"
    Dim textfile3 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt"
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

    ''' <summary>
    ''' textfile15 and textfile16 resolve to the same Nom.txt path.
    ''' </summary>
    Dim textfile15 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\Nom.txt"
    Dim textfile16 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\Nom.txt"
    ''' <summary>
    ''' ReadAllLines runs each time the form is constructed and returns one element per line, so an
    ''' empty file gives an empty array. A missing folder or file throws out of New, and no form is
    ''' created.
    ''' </summary>
    Dim Matiere() As String = IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt")
    Dim Lecon() As String = IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt")
    Dim OptionResultat() As String = IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")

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
        ' The Finally block makes sure the base form is disposed even if disposing the components
        ' throws.
        Try
            ' The components are released only on an explicit Dispose call, not during
            ' finalization, and only if the designer created a container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
