' A Windows form that, when constructed, builds six file paths under chemin's Devoir folder and
' reads three of those files line by line into string arrays. VB runs these field initializers
' inside New before InitializeComponent, so the arrays are loaded before any control exists.
' Dispose frees the designer's component container, then the base form.
Partial Public Class C1DevoirAngle
    Inherits System.Windows.Forms.Form

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    Private chemin As String

    Dim textfile1 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\GestionDevoirCycle1.txt"
    Dim textfile2 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\MatiereC1.txt"
    Dim textfile3 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\LeconC1.txt"
    Dim textfile4 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt"
    Dim textfile5 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\C1QuestionAngle.txt"
    Dim textfile6 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\ImageDevoirC1.txt"

    ''' <summary>
    ''' ReadAllLines throws if a file is missing or unreadable, which makes constructing the form
    ''' fail.
    ''' </summary>
    Dim MatiereC1() As String = IO.File.ReadAllLines(chemin + "\SYVEBEX\Questionnaire\Devoir\MatiereC1.txt")

    Dim LeconC1() As String = IO.File.ReadAllLines(chemin + "\SYVEBEX\Questionnaire\Devoir\LeconC1.txt")
    Dim OptionResultat() As String = IO.File.ReadAllLines(chemin + "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")
    Dim C1QuestionAngle As System.Windows.Forms.ListViewItem

    Sub New()

        ' Cet appel est requis par le concepteur.
        InitializeComponent()

    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Placed in Finally so the base form is disposed even when components.Dispose throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
