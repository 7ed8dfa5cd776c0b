' Windows form that, when constructed, reads subject, lesson and result-option lines from text
' files under a SYVEBEX questionnaire folder, and keeps other file paths and answer fields for
' later use.
Imports System.IO
Partial Public Class C1DevoirAntonym
    Inherits System.Windows.Forms.Form

#Region "Declaration des variables"
    Private chemin As String
    ''' <summary>
    ''' Field initializers run in declaration order before the constructor body, while chemin is
    ''' still Nothing, which &amp; joins as empty text.
    ''' </summary>
    Private textfile1 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirCycle1.txt"
    Private textfile2 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt"
    Private textfile3 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt"
    Private textfile4 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt"
    Private textfile5 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\EnglishQuestionDevoirAntonym.txt"
    ''' <summary>
    ''' These reads run during construction, so a missing file makes New throw before
    ''' InitializeComponent.
    ''' </summary>
    Private Matiere As String() = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt")
    Private Lecon As String() = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt")
    Private OptionResultat As String() = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")
    Private EnglishQuestionDevoirAntonym As ListViewItem
    Private i As Integer
    Private reponseCoder As String
    Private reponseOkCoder As String
#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally lets the base form release its resources even if disposing components throws.
        Try
            ' Components are disposed only on explicit disposal, and only when the designer
            ' created any.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

End Class
