' Builds a Windows form for a cycle-1 point-symmetry homework. The constructor builds six file
' paths under a SYVEBEX Devoir folder, each prefixed with chemin. It then loads three of those
' text files into line arrays before the designer setup runs, and Dispose releases the designer
' components.
Partial Public Class C1DevoirSymetriePoint
    Inherits System.Windows.Forms.Form

    'Requise par le concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    Private chemin As String
    Private textfile1 As String
    Private textfile2 As String
    Private textfile3 As String
    Private textfile4 As String
    Private textfile5 As String
    Private textfile6 As String
    ''' <summary>
    ''' Each array holds one entry per line of its file and is filled once in the constructor.
    ''' </summary>
    Private MatiereC1 As String()
    Private LeconC1 As String()
    Private OptionResultat As String()

    Public Sub New()
        textfile1 = chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirCycle1.txt"
        textfile2 = chemin & "\SYVEBEX\Questionnaire\Devoir\MatiereC1.txt"
        textfile3 = chemin & "\SYVEBEX\Questionnaire\Devoir\LeconC1.txt"
        textfile4 = chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt"
        textfile5 = chemin & "\SYVEBEX\Questionnaire\Devoir\C1QuestionSymetriePoint.txt"
        textfile6 = chemin & "\SYVEBEX\Questionnaire\Devoir\ImageDevoir.txt"

        ' ReadAllLines throws if a file is missing or unreadable, so construction fails before
        ' InitializeComponent runs.
        MatiereC1 = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\MatiereC1.txt")
        LeconC1 = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\LeconC1.txt")
        OptionResultat = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")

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
            ' Placed in Finally so the base form is still disposed even if releasing the
            ' components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
