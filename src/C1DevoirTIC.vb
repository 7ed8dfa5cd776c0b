' Windows form that, as it is constructed, builds file paths under a SYVEBEX Questionnaire Devoir
' folder and reads the subject, lesson and result-option lists into string arrays; Dispose
' releases the designer components before the base form.
Partial Class C1DevoirTIC
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' No code here sets chemin before the field initializers below read it, so they use its
    ''' default value.
    ''' </summary>
    Dim chemin As String
    Dim textfile1 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirCycle1.txt"
    Dim textfile2 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt"
    Dim textfile3 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt"
    Dim textfile4 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt"

    Dim textfile5 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\C1QuestionTIC.txt"

    ''' <summary>
    ''' Field initializers run before the constructor body, so these three reads happen when the
    ''' form is created, before InitializeComponent; a missing file makes New throw.
    ''' </summary>
    Dim Matiere() As String = IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt")
    Dim Lecon() As String = IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt")
    Dim OptionResultat() As String = IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")


    Dim C1QuestionTIC As ListViewItem

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block ensures the base form is still disposed even if releasing the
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
