Partial Public Class PrimaireDevoirAccords
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Dim chemin As String
    Dim textfile1 As String
    Dim textfile2 As String
    Dim textfile3 As String
    Dim textfile4 As String
    Dim textfile5 As String
    Dim textfile6 As String
    Dim Connexion() As String
    Dim Matiere() As String
    Dim Lecon() As String
    Dim OptionResultat() As String
    Dim QuestionAccord As ListViewItem

    Public Sub New()
        ' chemin is still Nothing at this point, and VB treats Nothing as an empty string, so each
        ' path begins with "\SYVEBEX" and resolves from the root of the current drive.
        textfile1 = chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt"
        textfile2 = chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt"
        textfile3 = chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt"
        textfile4 = chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt"
        textfile5 = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionAccord.txt"
        textfile6 = chemin & "\SYVEBEX\Connexion.txt"
        ' Any missing file throws here, before InitializeComponent, so the form is never built. An
        ' empty file gives a zero-length array.
        Connexion = IO.File.ReadAllLines(chemin & "\SYVEBEX\Connexion.txt")
        Matiere = IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt")
        Lecon = IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt")
        OptionResultat = IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes sure the base form is disposed even if disposing components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
