' A Windows Forms form that, on construction, builds paths to a set of text files under a
' SYVEBEX\Questionnaire\Devoir folder and reads three of them into string arrays, one element per
' line. Its ListViewItem fields start as Nothing. The components container holds designer-created
' components and is released in Dispose.
Partial Public Class PrimaireDevoirArticleGenre
    Inherits System.Windows.Forms.Form

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    Dim chemin As String
    Dim textfile1 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt"
    Dim textfile2 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt"
    Dim textfile3 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt"
    Dim textfile4 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt"
    Dim textfile5 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionLettreMot.txt"
    Dim textfile6 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionArticleGenre.txt"
    Dim textfile7 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionAntoSynoHomo.txt"
    Dim textfile8 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionPresentFuturImparfait.txt"
    Dim textfile9 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionPasseSimpleComposePlusque.txt"
    Dim textfile10 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionPronom.txt"
    Dim textfile11 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionAccord.txt"
    Dim textfile12 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionAnalyseGrammaticale.txt"
    Dim textfile13 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionOrthographeAdverbe.txt"
    Dim textfile14 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionVerbe.txt"
    Dim textfile15 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionAdjectifs.txt"
    Dim textfile16 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\Devoir\Nom.txt"
    Dim textfile17 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\Devoir\QuestionPluriels.txt"
    ''' <summary>
    ''' Field initializers run in declaration order before the body of New, so these three reads
    ''' finish before InitializeComponent is called. A missing file or folder throws from the
    ''' constructor, so the form is never created.
    ''' </summary>
    Dim Matiere() As String = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt")
    Dim Lecon() As String = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt")
    Dim OptionResultat() As String = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")
    Dim Nom As ListViewItem
    Dim QuestionLettreMot As ListViewItem
    Dim QuestionArticleGenre As ListViewItem
    Dim QuestionAntoSynoHomo As ListViewItem
    Dim QuestionPresentFuturImparfait As ListViewItem
    Dim QuestionPasseSimpleComposePlusque As ListViewItem
    Dim QuestionAccord As ListViewItem
    Dim QuestionAnalyseGrammaticale As ListViewItem
    Dim QuestionOrthographeAdverbe As ListViewItem
    Dim QuestionVerbe As ListViewItem
    Dim QuestionAdjectifs As ListViewItem
    Dim QuestionPronom As ListViewItem

    ''' <summary>
    ''' Any exception from the file reads above surfaces here, before InitializeComponent can build
    ''' the controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes the base Form cleanup run even when disposing the components
        ' throws.
        Try
            ' Components are released only on an explicit Dispose (disposing True), not from the
            ' finalizer path. The null check covers a form whose designer added no components.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' This runs last, so the base class disposes the form's own handle and controls after
            ' the components.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
