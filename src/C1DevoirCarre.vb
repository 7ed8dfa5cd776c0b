' Builds a Windows form whose constructor composes sixteen file paths under a
' SYVEBEX\Questionnaire\Devoir folder, each prefixed by chemin. It then reads three of those
' files, the subject, lesson and result-option lists, into string arrays. The paths, arrays and
' ListViewItem fields are kept as instance fields. Disposal releases the designer's component
' container and then the base form.
Imports System.IO
Imports System.Windows.Forms
Partial Public Class C1DevoirCarre
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Prefix joined to every path in the constructor; the constructor never sets it, so each path
    ''' uses whatever value it holds when construction runs.
    ''' </summary>
    Dim chemin As String
    Dim textfile1 As String
    Dim textfile2 As String
    Dim textfile3 As String
    Dim textfile4 As String
    Dim textfile5 As String
    Dim textfile6 As String
    Dim textfile7 As String
    Dim textfile8 As String
    Dim textfile9 As String
    Dim textfile10 As String
    Dim textfile11 As String
    Dim textfile12 As String
    Dim textfile13 As String
    Dim textfile14 As String
    Dim textfile15 As String
    Dim textfile16 As String


    ''' <summary>
    ''' Filled by the constructor with one element per line of Matiere.txt; Lecon and OptionResultat
    ''' follow the same rule for their own files.
    ''' </summary>
    Dim Matiere() As String
    Dim Lecon() As String
    Dim OptionResultat() As String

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


        ' Only path strings are built here; the constructor opens none of these files apart from
        ' the three read below.
        textfile1 = chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirCycle1.txt"
        textfile2 = chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt"
        textfile3 = chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt"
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


        ' ReadAllLines throws if a file or folder is missing, so the form cannot be created
        ' without all three files, and it fails before InitializeComponent has created any
        ' control.
        Matiere = IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt")
        Lecon = IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt")
        OptionResultat = IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")


        ' Cet appel est requis par le concepteur.
        InitializeComponent()

    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes the base form dispose even when disposing the component container
        ' throws.
        Try
            ' components is disposed only on an explicit Dispose call, not from finalization, and
            ' only if the designer created it.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

End Class
