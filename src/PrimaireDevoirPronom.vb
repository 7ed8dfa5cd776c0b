' Form that, when constructed, builds paths into a SYVEBEX homework folder and reads the subject,
' lesson and result-option lists into arrays; Dispose frees designer components, then the base
' form.
Imports System.Data.OleDb
Imports System.Media
Imports System.IO

Partial Public Class PrimaireDevoirPronom
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Dim chemin As String

    ''' <summary>
    ''' Field initializers run in declaration order before the constructor body, so these paths use
    ''' whatever chemin holds at that moment.
    ''' </summary>
    Dim textfile1 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt"
    Dim textfile2 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\Matiere.txt"
    Dim textfile3 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\Lecon.txt"
    Dim textfile4 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt"
    Dim textfile5 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionPronom.txt"

    ''' <summary>
    ''' ReadAllLines runs during construction, so a missing or unreadable file makes New throw.
    ''' </summary>
    Dim Matiere() As String = IO.File.ReadAllLines(chemin + "\SYVEBEX\Questionnaire\Devoir\Matiere.txt")
    Dim Lecon() As String = IO.File.ReadAllLines(chemin + "\SYVEBEX\Questionnaire\Devoir\Lecon.txt")
    Dim OptionResultat() As String = IO.File.ReadAllLines(chemin + "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")


    Dim QuestionPronom As ListViewItem

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form-Überschreibungen löschen Dispose zum Bereinigen der Komponentenliste.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally ensures the base form is still disposed if disposing the components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
