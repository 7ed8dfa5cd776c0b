Imports System.IO

Partial Public Class C1DevoirPasseComposeIndicatif
    Inherits System.Windows.Forms.Form

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    Dim chemin As String
    ''' <summary>
    ''' chemin is still Nothing here, so each path begins at \SYVEBEX on the current drive's root.
    ''' </summary>
    Dim textfile1 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirCycle1.txt"
    Dim textfile2 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt"
    Dim textfile3 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt"
    Dim textfile4 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt"
    Dim textfile5 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionPasseComposeIndicatif.txt"
    ''' <summary>
    ''' Field initializers run before InitializeComponent in New; ReadAllLines throws if a file is
    ''' missing, so the form cannot be created.
    ''' </summary>
    Dim Matiere() As String = IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt")
    Dim Lecon() As String = IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt")
    Dim OptionResultat() As String = IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")
    Dim QuestionPasseComposeIndicatif As ListViewItem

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
            ' Finally still runs the base cleanup if components.Dispose throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
