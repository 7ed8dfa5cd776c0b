' Sets up a Windows form whose constructor builds six file paths under the SYVEBEX Devoir folder
' from chemin and loads three of those files, line by line, into arrays before the designer
' controls are created.
Imports System.IO
Partial Public Class FC1DevoirAngle
    Inherits System.Windows.Forms.Form

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Base folder placed in front of every data file path in the constructor.
    ''' </summary>
    Dim chemin As String
    Dim textfile1 As String
    Dim textfile2 As String
    Dim textfile3 As String
    Dim textfile4 As String
    Dim textfile5 As String
    Dim textfile6 As String

    ''' <summary>
    ''' Each array holds one entry per line of its text file and is filled in the constructor.
    ''' </summary>
    Dim MatiereC1 As String()
    Dim LeconC1 As String()
    Dim OptionResultat As String()
    Dim C1QuestionAngle As ListViewItem

    Public Sub New()
        textfile1 = chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirCycle1.txt"
        textfile2 = chemin & "\SYVEBEX\Questionnaire\Devoir\MatiereC1.txt"
        textfile3 = chemin & "\SYVEBEX\Questionnaire\Devoir\LeconC1.txt"
        textfile4 = chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt"
        textfile5 = chemin & "\SYVEBEX\Questionnaire\Devoir\C1QuestionAngle.txt"
        textfile6 = chemin & "\SYVEBEX\Questionnaire\Devoir\ImageDevoirC1.txt"

        ' ReadAllLines throws if a file is missing, so the form cannot be constructed without
        ' these three files.
        MatiereC1 = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\MatiereC1.txt")
        LeconC1 = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\LeconC1.txt")
        OptionResultat = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")

        ' L'appel est requis par le Concepteur Windows Form.
        InitializeComponent()
    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' components is released only on an explicit Dispose, not during finalization.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Kept in Finally so the base form is cleaned up even if disposing components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
