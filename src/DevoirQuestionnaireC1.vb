' Windows Forms window for cycle-1 homework questionnaires. While it is being constructed, its
' field initializers read four text files (subjects, lessons, result options and questions) into
' string arrays, and only then does the constructor build the designer controls.
Partial Public Class DevoirQuestionnaireC1
    Inherits System.Windows.Forms.Form

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Holds Nothing while the initializers below run. Concatenating Nothing yields an empty
    ''' string, so the paths become rooted ones such as \SYVEBEX\Questionnaire\Devoir\Lecon.txt on
    ''' the current drive.
    ''' </summary>
    Dim chemin As String
    Dim textfile1 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirCycle1.txt"
    Dim textfile2 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\MatiereQuestionnaireC1.txt"
    Dim textfile3 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt"
    Dim textfile4 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt"
    Dim textfile5 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionnaireC1.txt"
    Dim textfile6 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionnaireC1.txt"

    ''' <summary>
    ''' Each file is read whole, once, at construction. A missing or unreadable file throws out of
    ''' New, so no form is created.
    ''' </summary>
    Dim MatiereQuestionnaireC1() As String = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\MatiereQuestionnaireC1.txt")
    Dim Lecon() As String = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt")
    Dim OptionResultat() As String = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")
    Dim Questionnaire1C1() As String = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionnaireC1.txt")
    Dim QuestionnaireC1 As ListViewItem

    ''' <summary>
    ''' Field initializers run before this body, so the arrays are filled before any control exists.
    ''' </summary>
    Sub New()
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
            ' Being in Finally, the base Form still disposes even if disposing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
