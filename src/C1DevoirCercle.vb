' Builds paths to text files in the SYVEBEX questionnaire folder, then loads three of them line by
' line into string arrays before the designer builds the controls. Dispose frees the designer's
' component container and then always disposes the base form.
Imports System.IO

Partial Public Class C1DevoirCercle
    Inherits System.Windows.Forms.Form

    'Déclarations des variables de textfile
    Dim chemin, textfile1, textfile2, textfile3, textfile4, textfile5, textfile6, textfile7, textfile8, textfile9, textfile10, textfile11, textfile12, textfile13 As String
    Dim textfile14, textfile15, textfile16 As String
    ''' <summary>
    ''' Each array gets one element per line of its file, filled in the constructor.
    ''' </summary>
    Dim Matiere(), Lecon(), OptionResultat() As String
    Dim Nom, QuestionChamp, QuestionRectangulaire, QuestionCercle, QuestionTrapeze As System.Windows.Forms.ListViewItem
    Dim QuestionPave, QuestionLosange, QuestionTriangle, QuestionSphere, QuestionCylindre, QuestionCommerce As System.Windows.Forms.ListViewItem

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    Sub New()

        ' Each path is chemin followed by a fixed folder and file name; textfile15 and textfile16
        ' both name Nom.txt.
        textfile1 = chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirCycle1.txt"
        textfile2 = chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt"
        textfile3 = chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt"
        textfile4 = chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt"
        textfile5 = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionRectangulaire.txt"
        textfile6 = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionCercle.txt"
        textfile7 = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionTrapeze.txt"
        textfile8 = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionPave.txt"
        textfile9 = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionLosange.txt"
        textfile10 = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionTriangle.txt"
        textfile11 = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionSphere.txt"
        textfile12 = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionCylindre.txt"
        textfile13 = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionChamp.txt"
        textfile14 = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionCommerce.txt"
        textfile15 = chemin & "\SYVEBEX\Questionnaire\Devoir\Nom.txt"
        textfile16 = chemin & "\SYVEBEX\Questionnaire\Devoir\Nom.txt"

        ' ReadAllLines throws if a file is missing or unreadable, so construction fails before
        ' InitializeComponent runs; a three-line file yields a three-element array.
        Matiere = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt")
        Lecon = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt")
        OptionResultat = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")
        InitializeComponent()
    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' components stays Nothing when the designer created no container, so it is checked;
            ' only the managed path (disposing True) touches it.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' In Finally so the base form is disposed even if disposing the container throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
