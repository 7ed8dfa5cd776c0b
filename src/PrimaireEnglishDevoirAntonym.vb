' Builds paths to homework text files under a SYVEBEX folder and reads the subject, lesson and
' result-option files into line arrays as the form is created. Disposal frees designer components
' before the base form.
Imports System.IO


Partial Public Class PrimaireEnglishDevoirAntonym
    Inherits System.Windows.Forms.Form

    Dim chemin As String
    ''' <summary>
    ''' Field initializers run in order before the constructor body, so chemin is still Nothing here
    ''' and each path begins at the backslash, rooted at the current drive.
    ''' </summary>
    Dim textfile1 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt"
    Dim textfile2 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\Matiere.txt"
    Dim textfile3 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\Lecon.txt"
    Dim textfile4 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt"
    Dim textfile5 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\EnglishQuestionDevoirAntonym.txt"
    ''' <summary>
    ''' ReadAllLines runs before InitializeComponent, so a missing file or folder makes New throw.
    ''' </summary>
    Dim Matiere As String() = File.ReadAllLines(chemin + "\SYVEBEX\Questionnaire\Devoir\Matiere.txt")
    Dim Lecon As String() = File.ReadAllLines(chemin + "\SYVEBEX\Questionnaire\Devoir\Lecon.txt")
    Dim OptionResultat As String() = File.ReadAllLines(chemin + "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")
    Dim EnglishQuestionDevoirAntonym As ListViewItem

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally still disposes the base form if disposing the components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

#Region "Métthode"


#End Region

End Class
