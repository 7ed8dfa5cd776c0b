' Builds a form that, when constructed, computes the paths of five text files under a SYVEBEX
' questionnaire folder and loads three of them into string arrays, one entry per line, before the
' designer controls are created.
Imports System.IO

Partial Public Class PrimaireDevoirFuturSimpleIndicatif
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each path is chemin followed by a fixed subfolder and file name.
    ''' </summary>
    Dim chemin, textfile1, textfile2, textfile3, textfile4, textfile5 As String
    Dim Matiere() As String
    Dim Lecon() As String
    Dim OptionResultat() As String
    Dim QuestionFuturSimpleIndicatif As ListViewItem

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    Sub New()
        textfile1 = chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt"
        textfile2 = chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt"
        textfile3 = chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt"
        textfile4 = chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt"
        textfile5 = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionFuturSimpleIndicatif.txt"
        ' ReadAllLines throws if a file or folder is missing, so construction then fails before
        ' InitializeComponent runs.
        Matiere = File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt")
        Lecon = File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt")
        OptionResultat = File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")
        InitializeComponent()
    End Sub

    'Le formulaire remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Placed in Finally so base cleanup still happens if disposing the components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
