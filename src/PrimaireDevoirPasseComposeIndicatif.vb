Imports System.IO
Imports System.Media
Imports System.IO.File
Imports System.Media.SoundPlayer
Partial Public Class PrimaireDevoirPasseComposeIndicatif
    Inherits System.Windows.Forms.Form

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

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

      '-----------verificateur de chemin
    Dim chemin As String


    ''' <summary>
    ''' Because chemin is still Nothing when these initializers run, and Nothing + a string yields
    ''' the string, every path starts with a backslash and resolves from the root of the current
    ''' drive, e.g. C:\SYVEBEX\Questionnaire\Devoir\Matiere.txt.
    ''' </summary>
    Dim textfile1 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt"
    Dim textfile2 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\Matiere.txt"
    Dim textfile3 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\Lecon.txt"
    Dim textfile4 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt"
    Dim textfile5 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionPasseComposeIndicatif.txt"

    ''' <summary>
    ''' These reads run as field initializers before InitializeComponent, loading one array entry
    ''' per line. If a file is missing, ReadAllLines throws and the form is never created.
    ''' </summary>
    Dim Matiere As String() = File.ReadAllLines(chemin + "\SYVEBEX\Questionnaire\Devoir\Matiere.txt")
    Dim Lecon As String() = File.ReadAllLines(chemin + "\SYVEBEX\Questionnaire\Devoir\Lecon.txt")
    Dim OptionResultat As String() = File.ReadAllLines(chemin + "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")
    Dim QuestionPasseComposeIndicatif As System.Windows.Forms.ListViewItem
End Class
