' Windows form that, when constructed, reads three line-per-entry text files (subjects, lessons,
' result options) into string arrays and keeps paths to other text files under the same Devoir
' folder, including one file per shape or problem type. Field initializers run before the
' constructor body, so every file read is done before InitializeComponent builds the controls.
' Dispose frees the designer's components and then the base form.
Partial Public Class PrimaireDevoirCarre
    Inherits System.Windows.Forms.Form

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

#Region "declaration des variables"

    Private chemin As String
    ''' <summary>
    ''' Initializers run in declaration order, and chemin has no value yet, so the concatenation
    ''' treats it as an empty string and each path is only the literal suffix, rooted at the current
    ''' drive.
    ''' </summary>
    Private textfile1 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt"
    Private textfile2 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt"
    Private textfile3 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt"
    Private textfile4 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt"
    Private textfile5 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionRectangulaire.txt"
    Private textfile6 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionCercle.txt"
    Private textfile7 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionTrapeze.txt"
    Private textfile8 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionPave.txt"
    Private textfile9 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionLosange.txt"
    Private textfile10 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionTriangle.txt"
    Private textfile11 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionSphere.txt"
    Private textfile12 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionCylindre.txt"
    Private textfile13 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionChamp.txt"
    Private textfile14 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionCommerce.txt"
    Private textfile15 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\Nom.txt"
    Private textfile16 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\Nom.txt"
    ''' <summary>
    ''' A missing or unreadable file makes ReadAllLines throw during construction, so the form is
    ''' never created; an empty file gives an empty array.
    ''' </summary>
    Private Matiere() As String = IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt")
    Private Lecon() As String = IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt")
    Private OptionResultat() As String = IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")
    Private Nom As ListViewItem
    Private QuestionChamp As ListViewItem
    Private QuestionRectangulaire As ListViewItem
    Private QuestionCercle As ListViewItem
    Private QuestionTrapeze As ListViewItem
    Private QuestionPave As ListViewItem
    Private QuestionLosange As ListViewItem
    Private QuestionTriangle As ListViewItem
    Private QuestionSphere As ListViewItem
    Private QuestionCylindre As ListViewItem
    Private QuestionCommerce As ListViewItem
#End Region


    Public Sub New()

        ' Cet appel est requis par le concepteur.
        InitializeComponent()

        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().

    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' components stays Nothing when the designer added no components, so the check avoids
            ' a null call.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Placed in Finally so the base form is still disposed even if disposing the
            ' components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
