' Loads the subject, lesson and result-option lists from text files in a SYVEBEX devoir folder
' when the form is built, keeps paths to two more files, and releases designer components on
' disposal.
Imports System.IO

Partial Public Class FC1DevoirTICN2
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    'Declaration de variable
    Dim chemin As String
    ''' <summary>
    ''' Each path is built once from whatever chemin holds when the initializers run, so later
    ''' changes to chemin do not update it.
    ''' </summary>
    Dim textfile1 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirCycle1.txt"
    Dim textfile2 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt"
    Dim textfile3 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt"
    Dim textfile4 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt"
    Dim textfile5 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\FQuestionTICN2.txt"
    ''' <summary>
    ''' These reads run as field initializers when the form is constructed, before
    ''' InitializeComponent, so a missing file or folder throws and the form cannot be created.
    ''' </summary>
    Dim Matiere() As String = IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt")
    Dim Lecon() As String = IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt")
    Dim OptionResultat() As String = IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")
    Dim FQuestionTICN2 As ListViewItem

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block ensures the base Form still releases its resources even if disposing
        ' the components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
