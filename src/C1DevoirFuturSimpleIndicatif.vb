' Holds the fields and disposal code for a form that reads subject, lesson and result-option lists
' from text files in a SYVEBEX\Questionnaire\Devoir folder under chemin. Those reads are field
' initializers, so they run while the form is being constructed.
Imports System.IO
Partial Public Class C1DevoirFuturSimpleIndicatif
    Inherits System.Windows.Forms.Form

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer
    Private chemin As String
    Private textfile1 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirCycle1.txt"
    Private textfile2 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt"
    Private textfile3 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt"
    Private textfile4 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt"
    Private textfile5 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionFuturSimpleIndicatif.txt"
    ''' <summary>
    ''' Field initializers run in declaration order before the constructor body, so these three
    ''' reads finish before InitializeComponent, and any missing file makes New throw.
    ''' </summary>
    Private Matiere() As String = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt")
    Private Lecon() As String = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt")
    Private OptionResultat() As String = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")
    Private QuestionFuturSimpleIndicatif As ListViewItem

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' components is disposed only when disposing is True; the Finally still disposes the
            ' base Form if that call throws.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
