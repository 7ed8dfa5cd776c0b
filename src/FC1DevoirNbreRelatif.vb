' Builds the data-file paths for this form and loads three of those files into string arrays
' before the controls are created. Dispose releases the designer's components and then the base
' form.
Imports System.IO
Imports System.IO.File
Partial Public Class FC1DevoirNbreRelatif
    Inherits System.Windows.Forms.Form

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    Dim chemin As String
    Dim textfile1, textfile2, textfile3, textfile4, textfile5 As String
    ''' <summary>
    ''' signe1 and signe2 have an upper bound of 2, so each holds three elements; the other arrays
    ''' take their size from the files read in New.
    ''' </summary>
    Dim MatiereC1(), LeconC1(), OptionResultat(), signe1(2), signe2(2) As String

    Public Sub New()
        textfile1 = chemin + "\SYVEBEX\Questionnaire\Devoir\GestionDevoirCycle1.txt"
        textfile2 = chemin + "\SYVEBEX\Questionnaire\Devoir\MatiereC1.txt"
        textfile3 = chemin + "\SYVEBEX\Questionnaire\Devoir\LeconC1.txt"
        textfile4 = chemin + "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt"
        textfile5 = chemin + "\SYVEBEX\Questionnaire\Devoir\FQuestionNbreRelatif.txt"
        ' ReadAllLines gives one element per line and throws if the file is missing, which stops
        ' the form from being constructed.
        MatiereC1 = File.ReadAllLines(chemin + "\SYVEBEX\Questionnaire\Devoir\MatiereC1.txt")
        LeconC1 = File.ReadAllLines(chemin + "\SYVEBEX\Questionnaire\Devoir\LeconC1.txt")
        OptionResultat = File.ReadAllLines(chemin + "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")

        InitializeComponent()
    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Managed components are released only on an explicit Dispose, not during
            ' finalization.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Inside Finally, the base form is disposed even if components.Dispose throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
