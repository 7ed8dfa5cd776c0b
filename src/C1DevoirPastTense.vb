' Windows form whose construction reads the Matiere, Lecon and OptionResultat files under the
' Devoir folder into string arrays, one line per element, and keeps paths to two further files;
' these field initializers run before InitializeComponent in the constructor.
Partial Public Class C1DevoirPastTense
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    Dim chemin As String
    Dim textfile1 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirCycle1.txt"
    Dim textfile2 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt"
    Dim textfile3 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt"
    Dim textfile4 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt"
    Dim textfile5 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\EnglishQuestionDevoirPastTense.txt"
    ''' <summary>
    ''' A missing or unreadable file makes ReadAllLines throw here, so the form cannot be
    ''' constructed.
    ''' </summary>
    Dim Matiere As String() = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt")
    Dim Lecon As String() = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt") 'contains all values of the lessons
    Dim OptionResultat As String() = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt") 'contains the list of all possible given answer for the MCQ
    Dim EnglishQuestionDevoirPastTense As System.Windows.Forms.ListViewItem
    Dim i As Integer
    Dim reponseCoder As String
    Dim reponseOkCoder As String

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes base disposal run even if disposing components throws; components are
        ' disposed only when disposing is True.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
