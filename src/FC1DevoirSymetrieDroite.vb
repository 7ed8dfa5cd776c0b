Imports System.IO
Partial Public Class FC1DevoirSymetrieDroite
    Inherits System.Windows.Forms.Form

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Root folder put in front of every data file path. The paths below start with a backslash, so
    ''' this value must not end with one.
    ''' </summary>
    Private chemin As String
    Private textfile1, textfile2, textfile3, textfile4, textfile5, textfile6 As String
    Dim MatiereC1(), LeconC1(), OptionResultat() As String


    Sub New()

        textfile1 = chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirCycle1.txt" ' fichier text
        textfile2 = chemin & "\SYVEBEX\Questionnaire\Devoir\MatiereC1.txt" ' fichier text
        textfile3 = chemin & "\SYVEBEX\Questionnaire\Devoir\LeconC1.txt" ' fichier text
        textfile4 = chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt" ' fichier text
        textfile5 = chemin & "\SYVEBEX\Questionnaire\Devoir\FQuestionSymetrieDroite.txt" ' fichier text
        textfile6 = chemin & "\SYVEBEX\Questionnaire\Devoir\ImageDevoir.txt" ' fichier text

        ' ReadAllLines gives one array element per line and throws if the file or folder is
        ' missing, so the form cannot be built without these three files.
        MatiereC1 = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\MatiereC1.txt") ' fichier text
        LeconC1 = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\LeconC1.txt") ' fichier text
        OptionResultat = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt") ' fichier text

        InitializeComponent()

    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Form dispose itself even if disposing components
        ' throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
