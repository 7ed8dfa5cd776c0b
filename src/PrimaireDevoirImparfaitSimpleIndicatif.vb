' A Windows form whose constructor builds paths to five text files under
' SYVEBEX\Questionnaire\Devoir and reads three of them into string arrays before the designer
' controls are created. Dispose releases the designer container, then the base form.
Imports System.IO

Partial Public Class PrimaireDevoirImparfaitSimpleIndicatif
    Inherits System.Windows.Forms.Form

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each textfileN holds one full path, set in New and only stored here.
    ''' </summary>
    Private chemin, textfile1, textfile2, textfile3, textfile4, textfile5 As String
    Dim Matiere() As String
    Dim Lecon() As String
    Dim OptionResultat() As String
    Dim QuestionImparfaitSimpleIndicatif As ListViewItem

    Sub New()
        textfile1 = (chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt")
        textfile2 = (chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt")
        textfile3 = (chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt")
        textfile4 = (chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")
        textfile5 = (chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionImparfaitSimpleIndicatif.txt")
        ' ReadAllLines gives one array entry per line and throws if the file or folder is missing,
        ' which aborts construction of the form.
        Matiere = File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt")
        Lecon = File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt")
        OptionResultat = File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")
        InitializeComponent()

    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The components container may be Nothing if no designer components were added.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs in Finally so the base form is disposed even if components.Dispose throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
