' Builds paths to five text files under a Devoir questionnaire folder, loads three of them line by
' line into string arrays, then creates the designer controls.
Imports System.IO

Partial Public Class FC1DevoirTIC
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    Private chemin As String
    Private textfile1 As String
    Private textfile2 As String
    Private textfile3 As String
    Private textfile4 As String
    Private textfile5 As String
    Private FQuestionTIC As ListViewItem

    Sub New()

        ' Each path is chemin followed by a fixed relative folder; textfile2 to textfile4 name the
        ' same files read below.
        textfile1 = chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirCycle1.txt"
        textfile2 = chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt"
        textfile3 = chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt"
        textfile4 = chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt"
        textfile5 = chemin & "\SYVEBEX\Questionnaire\Devoir\FQuestionTIC.txt"
        ' ReadAllLines throws if a file is missing, so the form cannot be constructed without all
        ' three.
        Matiere = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt")
        Lecon = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt")
        OptionResultat = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")
        ' This call is required by the designer.
        InitializeComponent()

    End Sub


    '''<summary>
    '''Clean up any resources being used.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Sits in Finally so the base form is still disposed if releasing components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
    ''' <summary>
    ''' Each array holds one element per line of its file, in file order.
    ''' </summary>
    Dim Matiere(), Lecon(), OptionResultat() As String
End Class
