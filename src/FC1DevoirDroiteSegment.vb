Partial Public Class FC1DevoirDroiteSegment
    Inherits System.Windows.Forms.Form

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    Dim chemin As String

    ''' <summary>
    ''' chemin is still Nothing when field initializers run, so each path begins at "\SYVEBEX" on the
    ''' current drive.
    ''' </summary>
    Dim textfile1 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirCycle1.txt"
    Dim textfile2 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\MatiereC1.txt"
    Dim textfile3 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\LeconC1.txt"
    Dim textfile4 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt"
    Dim textfile5 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\FQuestionDroiteSegment.txt"
    Dim textfile6 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\ImageDevoir.txt"

    ''' <summary>
    ''' These reads run during construction, before InitializeComponent, so a missing or unreadable
    ''' file throws and the form is never created.
    ''' </summary>
    Dim MatiereC1() As String = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\MatiereC1.txt")
    Dim LeconC1() As String = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\LeconC1.txt")
    Dim OptionResultat() As String = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally ensures base disposal runs even if components.Dispose throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
