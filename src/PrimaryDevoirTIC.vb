' Windows Forms form for primary TIC homework that builds paths to five text files in a
' SYVEBEX\Questionnaire\Devoir folder under chemin. It reads three of those files line by line
' into arrays before InitializeComponent creates the controls. Dispose frees the designer
' components and then the base form.
Imports System.IO
Partial Public Class PrimaryDevoirTIC
    Inherits System.Windows.Forms.Form

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    Dim chemin As String
    ''' <summary>
    ''' textfile2 to textfile4 name the same files that New reads into Matiere, Lecon and
    ''' OptionResultat, while textfile1 and textfile5 are only stored in New.
    ''' </summary>
    Dim textfile1, textfile2, textfile3, textfile4, textfile5 As String
    Public Sub New()
        textfile1 = chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt"
        textfile2 = chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt"
        textfile3 = chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt"
        textfile4 = chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt"
        textfile5 = chemin & "\SYVEBEX\Questionnaire\Devoir\PrimaryQuestionTIC.txt"
        ' File.ReadAllLines throws if a file is missing, so the form cannot be constructed without
        ' these three lists, and each file line becomes one array element.
        Matiere = File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt")
        Lecon = File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt")
        OptionResultat = File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")
        ' Cet appel est requis par le concepteur.
        InitializeComponent()

    End Sub
    Dim Matiere As String()
    Dim Lecon As String()
    Dim OptionResultat As String()
    Dim PrimaryQuestionTIC As ListViewItem

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' components stays Nothing when the designer has added no components.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Because it runs in Finally, the base form is still disposed even if
            ' components.Dispose throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
