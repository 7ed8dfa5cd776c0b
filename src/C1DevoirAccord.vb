Imports System.IO
Partial Public Class C1DevoirAccord
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Base folder prefixed to every data-file path built in the constructor.
    ''' </summary>
    Dim chemin As String
    Dim textfile1 As String
    Dim textfile2 As String
    Dim textfile3 As String
    Dim textfile4 As String
    Dim textfile5 As String
    ''' <summary>
    ''' Filled in the constructor with one element per line of the matching text file.
    ''' </summary>
    Dim Matiere() As String
    Dim Lecon() As String
    Dim OptionResultat() As String
    Dim QuestionAccord As System.Windows.Forms.ListViewItem
    Dim i As Integer
    Dim reponseCoder As String
    Dim reponseOkCoder As String

    Public Sub New()
        ' These fields only hold paths; no file is opened here.
        textfile1 = chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirCycle1.txt"
        textfile2 = chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt"
        textfile3 = chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt"
        textfile4 = chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt"
        textfile5 = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionAccord.txt"

        ' ReadAllLines throws if a file is missing, so the form fails to construct before
        ' InitializeComponent runs.
        Matiere = IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt")
        Lecon = IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt")
        OptionResultat = IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")
        ' Cet appel est requis par le concepteur.
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Managed components are released only on an explicit Dispose call, not during
            ' finalization.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Inside Finally so the base form is disposed even if releasing the components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
