' Defines a Windows Forms window that, when constructed, builds the paths of five text files under
' the chemin root and loads the subject, lesson and result-option files into arrays before the
' designer controls are created, then on disposal frees the designer's component container before
' the base form.
Imports WMPLib
Imports System.IO

Partial Public Class PrimaireDevoirAnglaisFrancais
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Root prefix joined to each data file path built in the constructor.
    ''' </summary>
    Dim chemin As String
    Private textfile1 As String
    Private textfile2 As String
    Private textfile3 As String
    Private textfile4 As String
    Private textfile5 As String
    Dim Matiere() As String
    Dim Lecon() As String
    Dim OptionResultat() As String
    Private QuestionAnglaisFrancais As ListViewItem


    Sub New()

        textfile1 = chemin + "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt"
        textfile2 = chemin + "\SYVEBEX\Questionnaire\Devoir\Matiere.txt"
        textfile3 = chemin + "\SYVEBEX\Questionnaire\Devoir\Lecon.txt"
        textfile4 = chemin + "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt"
        textfile5 = chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionAnglaisFrancais.txt"

        ' Each line of a file becomes one array element; a missing file or folder makes
        ' ReadAllLines throw, so the form is never constructed.
        Matiere = System.IO.File.ReadAllLines(chemin + "\SYVEBEX\Questionnaire\Devoir\Matiere.txt")
        Lecon = System.IO.File.ReadAllLines(chemin + "\SYVEBEX\Questionnaire\Devoir\Lecon.txt")
        OptionResultat = System.IO.File.ReadAllLines(chemin + "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")

        ' Cet appel est requis par le concepteur.
        InitializeComponent()

        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().

    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base form dispose even if disposing the components throws.
        Try
            ' The components are disposed only on an explicit Dispose call, not from the
            ' finalizer, and only if the designer created them.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub


    'REQUIS PAR LE CONCEPTEUR WINDOWS FORM
    Private components As System.ComponentModel.IContainer

End Class
