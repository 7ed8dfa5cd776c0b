Partial Public Class PrimaireEnglishDevoirPresent
    Inherits System.Windows.Forms.Form

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    Dim chemin, textfile1, textfile2, textfile3, textfile4, textfile5 As String

    'variable Gestion du Devoir
    Dim Matiere() As String
    Dim Lecon() As String
    Dim OptionResultat() As String

    ''' <summary>
    ''' The three lists are read before InitializeComponent, so they are already filled when the
    ''' controls are built.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        textfile1 = chemin + "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt"
        textfile2 = chemin + "\SYVEBEX\Questionnaire\Devoir\Matiere.txt"
        textfile3 = chemin + "\SYVEBEX\Questionnaire\Devoir\Lecon.txt"
        textfile4 = chemin + "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt"
        textfile5 = chemin + "\SYVEBEX\Questionnaire\Devoir\EnglishQuestionDevoirPresent.txt"
        ' Each line becomes one entry, and an empty file gives an empty array. A missing file
        ' throws, so the form is never created.
        Matiere = System.IO.File.ReadAllLines(chemin + "\SYVEBEX\Questionnaire\Devoir\Matiere.txt")
        Lecon = System.IO.File.ReadAllLines(chemin + "\SYVEBEX\Questionnaire\Devoir\Lecon.txt")
        OptionResultat = System.IO.File.ReadAllLines(chemin + "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")
        '
        ' The InitializeComponent() call is required for Windows Forms designer support.
        '
        InitializeComponent()
    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' In Finally so the base form is disposed even if disposing the components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
