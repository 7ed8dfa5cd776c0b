' Windows Forms form that, while being constructed, builds the paths of a set of text files under
' \SYVEBEX\Questionnaire\Devoir and reads three of them into arrays of lines before the designer's
' controls are created. The path strings and line arrays are shared state for the rest of the
' class, and the ListViewItem fields start as Nothing. Dispose releases the designer's component
' container and then the base form.
Partial Public Class FC1DevoirCalculLitte
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Field initializers run before the constructor body, so chemin is still Nothing here; "&amp;"
    ''' treats Nothing as an empty string, and every path below starts with "\SYVEBEX", rooted at
    ''' the current drive.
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
    ''' Each ReadAllLines call reads a whole file into an array with one element per line while the
    ''' form is being constructed, so a missing file or folder throws and the form cannot be
    ''' created; these are the files that textfile2, textfile3 and textfile4 name.
    ''' </summary>
    Dim MatiereC1 As String() = IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\MatiereC1.txt")
    Dim LeconC1 As String() = IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\LeconC1.txt")
    Dim OptionResultat As String() = IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")
    ''' <summary>
    ''' These items start as Nothing and get no value in this part of the class.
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

    ''' <summary>
    ''' All field initializers, including the three file reads, finish before InitializeComponent
    ''' runs.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form remplace la m√©thode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes the base Dispose run even if disposing the components throws.
        Try
            ' When disposing is False the call comes from finalization, so the component container
            ' is left alone.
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
