Partial Public Class C1DevoirPluriel
    Inherits System.Windows.Forms.Form

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    Private chemin As String
    ''' <summary>
    ''' Field initializers run before New, so chemin is still Nothing here and each path starts with
    ''' "\SYVEBEX", at the root of the current drive.
    ''' </summary>
    Private textfile1 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirCycle1.txt"
    Private textfile2 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt"
    Private textfile3 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt"
    Private textfile4 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt"
    Private textfile5 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionPluriel.txt"
    ''' <summary>
    ''' These files are read while the form is constructed, before InitializeComponent; a missing or
    ''' unreadable file throws and no form is created.
    ''' </summary>
    Private Matiere() As String = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt")
    Private Lecon() As String = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt")
    Private OptionResultat() As String = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")
    Private QuestionPluriel As ListViewItem
    Private i As Integer
    Private reponseCoder As String
    Private reponseOkCoder As String

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally lets the base form release its handle even if disposing the components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
