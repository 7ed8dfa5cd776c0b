' A Windows form that, on construction, builds five questionnaire file paths under the folder held
' in chemin and loads three of them line by line into arrays before the designer builds its
' controls; Dispose then frees the designer's component container.
Partial Public Class PrimaryDevoirCultureGeneraleN2
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    Private chemin, textfile1, textfile2, textfile3, textfile4, textfile5 As String
    Private Matiere, Lecon, OptionResultat As String()
    Private PrimaryQuestionCultureGeneraleN2 As ListViewItem
    Dim i As Integer
    Private reponseCoder As String
    Private reponseOkCoder As String

    Public Sub New()
        textfile1 = chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt"
        textfile2 = chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt"
        textfile3 = chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt"
        textfile4 = chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt"
        textfile5 = chemin & "\SYVEBEX\Questionnaire\Devoir\PrimaryQuestionCultureGeneraleN2.txt"

        ' Each line of the file becomes one array element, and a missing or unreadable file throws
        ' here, so the form cannot be created.
        Matiere = IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt")
        Lecon = IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt")
        OptionResultat = IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")
        InitializeComponent()

    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes sure the base form is disposed even when disposing the components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
