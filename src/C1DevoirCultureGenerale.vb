' Windows form that, while it is being constructed, reads subject, lesson and result-option files
' into string arrays (one line per element) and keeps five file paths. Field initializers run in
' declaration order before the constructor body, so all of this happens before
' InitializeComponent.
Partial Public Class C1DevoirCultureGenerale
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    Private chemin As String
    ''' <summary>
    ''' Each path is built once, from the value chemin has at construction, so later changes to
    ''' chemin do not update it.
    ''' </summary>
    Private textfile1 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirCycle1.txt"
    Private textfile2 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt"
    Private textfile3 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt"
    Private textfile4 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt"
    Private textfile5 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\C1QuestionCultureGenerale.txt"

    ''' <summary>
    ''' If a file or folder is missing, ReadAllLines throws and the form is never created.
    ''' </summary>
    Private Matiere() As String = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt")
    Private Lecon() As String = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt")
    Private OptionResultat() As String = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")

    Private C1QuestionCultureGenerale As ListViewItem

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' When disposing is False, as in finalizer cleanup, the managed container is left
            ' alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Finally runs base cleanup even if components.Dispose throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
