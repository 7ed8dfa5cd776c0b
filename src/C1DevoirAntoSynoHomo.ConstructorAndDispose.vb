Partial Public Class C1DevoirAntoSynoHomo
    Inherits System.Windows.Forms.Form

    'Requise par le Concepteur Windows Form

    ''' <summary>
    ''' chemin is still Nothing here, so each path begins with \SYVEBEX and resolves from the root of
    ''' the current drive.
    ''' </summary>
    Dim textfile1 As String = (chemin + "\SYVEBEX\Questionnaire\Devoir\GestionDevoirCycle1.txt")
    Dim textfile2 As String = (chemin + "\SYVEBEX\Questionnaire\Devoir\Matiere.txt")
    Dim textfile3 As String = (chemin + "\SYVEBEX\Questionnaire\Devoir\Lecon.txt")
    Dim textfile4 As String = (chemin + "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")
    Dim textfile5 As String = (chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionAntoSynoHomo.txt")
    ''' <summary>
    ''' These files are read while the form is being built, before InitializeComponent runs, so a
    ''' missing file makes the constructor throw.
    ''' </summary>
    Dim Matiere() As String = IO.File.ReadAllLines(chemin + "\SYVEBEX\Questionnaire\Devoir\Matiere.txt")
    Dim Lecon() As String = IO.File.ReadAllLines(chemin + "\SYVEBEX\Questionnaire\Devoir\Lecon.txt")
    Dim OptionResultat() As String = IO.File.ReadAllLines(chemin + "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")

    Public Sub New()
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
            ' The Finally block makes the base Dispose run even if disposing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
