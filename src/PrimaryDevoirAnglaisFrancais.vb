' A Windows form whose constructor builds five file paths under a Devoir folder and reads three of
' those text files into string arrays before creating the form's controls. Dispose releases the
' component container first and then the base form.
Partial Public Class PrimaryDevoirAnglaisFrancais
    Inherits System.Windows.Forms.Form

    Dim components As System.ComponentModel.IContainer
    Dim chemin As String
    Dim textfile1 As String
    Dim textfile2 As String
    Dim textfile3 As String
    Dim textfile4 As String
    Dim textfile5 As String


    Dim Matiere As String()
    Dim Lecon As String()
    Dim OptionResultat As String()
    Dim QuestionAnglaisFrancais As ListViewItem
    Dim i As Integer
    Private reponseCoder As String
    Private reponseOkCoder As String


    Public Sub New()
        ' Each path is chemin followed by a fixed relative path; textfile2 to textfile4 name the
        ' same files that are read just below.
        textfile1 = chemin + "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt"
        textfile2 = chemin + "\SYVEBEX\Questionnaire\Devoir\Matiere.txt"
        textfile3 = chemin + "\SYVEBEX\Questionnaire\Devoir\Lecon.txt"
        textfile4 = chemin + "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt"
        textfile5 = chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionAnglaisFrancais.txt"


        ' ReadAllLines turns each line into one array element and throws if the file is missing,
        ' so the form cannot be built without these files.
        Matiere = IO.File.ReadAllLines(chemin + "\SYVEBEX\Questionnaire\Devoir\Matiere.txt")
        Lecon = IO.File.ReadAllLines(chemin + "\SYVEBEX\Questionnaire\Devoir\Lecon.txt")
        OptionResultat = IO.File.ReadAllLines(chemin + "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")


        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The components are released only on an explicit Dispose, not during finalization.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If

        Finally
            ' Running in Finally ensures the base form is disposed even if disposing the
            ' components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
