' Reads three text files under a SYVEBEX questionnaire folder into string arrays and keeps paths
' to five files there; the constructor and Dispose manage the form's components.
Imports System.IO
Imports System.Math

Partial Public Class PrimaireDevoirPluriel
    Inherits System.Windows.Forms.Form

#Region " Declarations "
    Private components As System.ComponentModel.IContainer
    Private chemin As String

    ''' <summary>
    ''' Field initializers run in declaration order during New, so chemin is read here before any
    ''' shown assignment.
    ''' </summary>
    Private textfile1 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt"
    Private textfile2 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt"
    Private textfile3 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt"
    Private textfile4 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt"
    Private textfile5 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionPluriel.txt"

    ''' <summary>
    ''' These reads run while the form is constructed, so a missing file makes New throw.
    ''' </summary>
    Private Matiere() As String = File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt")
    Private Lecon() As String = File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt")
    Private OptionResultat() As String = File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")

    Private QuestionPluriel As ListViewItem
#End Region

#Region " Code généré par le Concepteur Windows Form "
    Public Sub New()
        MyBase.New()

        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs in Finally so the base form is disposed even if component disposal throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
#End Region

End Class
