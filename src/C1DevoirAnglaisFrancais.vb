' A Windows form whose constructor builds paths to five text files under a Devoir folder beneath
' chemin and reads three of them into line arrays before the controls are created. Dispose
' releases the designer components and then the base form.
Imports System.IO
Partial Public Class C1DevoirAnglaisFrancais
    Inherits Form

    Private components As System.ComponentModel.IContainer
    Dim chemin As String
    Dim textfile1, textfile2, textfile3, textfile4, textfile5 As String
    Dim Matiere, Lecon, OptionResultat As String()
    Dim i As Integer
    Dim reponseCoder As String
    Dim reponseOkCoder As String
    Dim item4 As ListViewItem


    Public Sub New()
        textfile1 = chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirCycle1.txt"
        textfile2 = chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt"
        textfile3 = chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt"
        textfile4 = chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt"
        textfile5 = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionAnglaisFrancais.txt"

        ' File.ReadAllLines throws when a file is missing, so construction fails without these
        ' files; each array element holds one line.
        Matiere = File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt")
        Lecon = File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt")
        OptionResultat = File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")

        InitializeComponent()
    End Sub
    Dim QuestionAnglaisFrancais As ListViewItem

    <DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' This sits in Finally so the base form is disposed even if components.Dispose throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
