' Windows form whose construction loads the lines of the subject, lesson and result-option text
' files under a SYVEBEX\Questionnaire\Devoir folder into arrays, and keeps the paths of those
' files and two more.
Imports System.IO
Imports System.Math
Imports System.Media
Partial Public Class C1DevoirPronom
    Inherits System.Windows.Forms.Form

    'REQUIRED BY THE WINDOWS FORM DESIGNER
    Private components As System.ComponentModel.IContainer

    Dim chemin As String
    Dim textfile1 As String = (chemin & "\SYVEBEX" & "\Questionnaire\Devoir\GestionDevoirCycle1.txt")

    Dim textfile2 As String = (chemin & "\SYVEBEX" & "\Questionnaire\Devoir\Matiere.txt")
    Dim textfile3 As String = (chemin & "\SYVEBEX" & "\Questionnaire\Devoir\Lecon.txt")
    Dim textfile4 As String = (chemin & "\SYVEBEX" & "\Questionnaire\Devoir\OptionResultat.txt")
    Dim textfile5 As String = (chemin & "\SYVEBEX" & "\Questionnaire\Devoir\QuestionPronom.txt")

    ''' <summary>
    ''' These reads run as field initializers, before InitializeComponent in New, so a missing or
    ''' unreadable file makes construction of the form throw.
    ''' </summary>
    Dim Matiere() As String = File.ReadAllLines(chemin & "\SYVEBEX" & "\Questionnaire\Devoir\Matiere.txt")
    Dim Lecon() As String = File.ReadAllLines(chemin & "\SYVEBEX" & "\Questionnaire\Devoir\Lecon.txt")
    Dim OptionResultat() As String = File.ReadAllLines(chemin & "\SYVEBEX" & "\Questionnaire\Devoir\OptionResultat.txt")

    Dim QuestionPronom As ListViewItem

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form is disposed even if disposing the designer
        ' components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
