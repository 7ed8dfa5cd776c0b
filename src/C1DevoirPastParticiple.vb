' A Windows form for a past-participle homework questionnaire that builds five file paths under a
' SYVEBEX\Questionnaire\Devoir folder and loads the subject, lesson and result-option files line
' by line while it is constructed.
Partial Public Class C1DevoirPastParticiple
    Inherits System.Windows.Forms.Form

    'Requise par le concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    Dim chemin As String
    ''' <summary>
    ''' These paths are built from chemin once, when the form is constructed; assigning chemin later
    ''' does not change them.
    ''' </summary>
    Dim textfile1 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirCycle1.txt"
    Dim textfile2 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt"
    Dim textfile3 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt"
    Dim textfile4 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt"
    Dim textfile5 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\EnglishQuestionDevoirPastParticiple.txt"

    ''' <summary>
    ''' Field initializers run before InitializeComponent, so if a file is missing, New throws
    ''' before the form exists.
    ''' </summary>
    Dim Matiere() As String = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt")
    Dim Lecon() As String = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt")
    Dim OptionResultat() As String = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")
    Private EnglishQuestionDevoirPastParticiple As ListViewItem
    Private i As Integer
    Private reponseCoder As String
    Private reponseOkCoder As String

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Dispose run even if disposing the components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
