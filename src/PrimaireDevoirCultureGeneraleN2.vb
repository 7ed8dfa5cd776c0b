' Form for a primary-level general-knowledge assignment that builds paths to five text files under
' chemin and, before creating its controls, loads three of them into string arrays.
Partial Public Class PrimaireDevoirCultureGeneraleN2
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    Dim chemin As String
    Dim textfile1 As String
    Dim textfile2 As String
    Dim textfile3 As String
    Dim textfile4 As String
    Dim textfile5 As String


    Private Matiere() As String

    Private Lecon() As String

    Private OptionResultat() As String

    Private QuestionCultureGeneraleN2 As ListViewItem

    Sub New()

        textfile1 = chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt"
        textfile2 = chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt"
        textfile3 = chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt"
        textfile4 = chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt"
        textfile5 = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionCultureGeneraleN2.txt"

        ' Each file line becomes one array element; File.ReadAllLines throws if the file is
        ' absent, which aborts construction of the form.
        Matiere = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt")

        Lecon = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt")

        OptionResultat = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")

        InitializeComponent()

    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The components are released only on an explicit Dispose, not when disposing is
            ' False.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
