Partial Public Class PrimaireDevoirTriangle
    Inherits System.Windows.Forms.Form

    ' Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' No code shown assigns this field, so it is Nothing here and the &amp; concatenations below
    ''' treat it as an empty string. Each path then starts with "\SYVEBEX", which is relative to
    ''' the root of the current drive.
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
    Dim Matiere As String()
    Dim Lecon As String()
    Dim OptionResultat As String()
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
        textfile1 = chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt"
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
        ' Each line of the file becomes one array element, and an empty file gives an empty array.
        ' A missing file or folder throws here, before InitializeComponent, so construction fails
        ' before any control exists.
        Matiere = IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt")
        Lecon = IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt")
        OptionResultat = IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")
        ' Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()
    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' components stays Nothing when the designer created no components.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Finally makes sure the base form is always disposed, even if disposing the
            ' components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
