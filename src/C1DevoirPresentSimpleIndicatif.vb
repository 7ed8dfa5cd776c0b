' Builds homework file paths under one folder, reads the subject, lesson and result-option lists
' into arrays when the form is built, and frees its components on disposal.
Imports System.IO
Partial Public Class C1DevoirPresentSimpleIndicatif
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    Dim chemin As String
    ''' <summary>
    ''' Each path is chemin joined to a fixed relative path, set once at construction.
    ''' </summary>
    Dim textfile1 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirCycle1.txt"
    Dim textfile2 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt"
    Dim textfile3 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt"
    Dim textfile4 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt"
    Dim textfile5 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionPresentSimpleIndicatif.txt"
    ''' <summary>
    ''' Field initializers run before InitializeComponent in New, so a missing file makes
    ''' ReadAllLines throw and the form is never created.
    ''' </summary>
    Dim Matiere() As String = File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt")
    Dim Lecon() As String = File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt")
    Dim OptionResultat() As String = File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")
    Dim QuestionPresentSimpleIndicatif As ListViewItem

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally runs the base Form dispose even if disposing components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
