' Declares a Windows form that, while being built, forms paths under the SYVEBEX questionnaire
' folder and reads the subject, lesson and result-option lists before its controls exist.
Partial Public Class C1DevoirFrancaisAnglais
    Inherits System.Windows.Forms.Form

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    Dim chemin As String
    ''' <summary>
    ''' Built once at construction from chemin as it stands then; assigning chemin later leaves
    ''' these paths unchanged.
    ''' </summary>
    Dim textfile1 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\GestionDevoirCycle1.txt"
    Dim textfile2 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\Matiere.txt"
    Dim textfile3 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\Lecon.txt"
    Dim textfile4 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt"
    Dim textfile5 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionFrancaisAnglais.txt"
    ''' <summary>
    ''' Field initializers run before InitializeComponent in New, so a missing file makes
    ''' ReadAllLines throw and the form is never created.
    ''' </summary>
    Dim Matiere() As String = System.IO.File.ReadAllLines(chemin + "\SYVEBEX\Questionnaire\Devoir\Matiere.txt")
    Dim Lecon() As String = System.IO.File.ReadAllLines(chemin + "\SYVEBEX\Questionnaire\Devoir\Lecon.txt")
    Dim OptionResultat() As String = System.IO.File.ReadAllLines(chemin + "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")
    Dim QuestionFrancaisAnglais As ListViewItem
    Dim i As Integer
    Dim reponseCoder As String
    Dim reponseOkCoder As String
    Dim item4 As ListViewItem

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are released only on explicit disposal, not on the finalizer path.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Kept in Finally so the base form still disposes even if releasing components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
