' Sets up a Windows form whose construction reads three line lists (subjects, lessons and result
' options) from text files under a SYVEBEX questionnaire folder, and keeps the paths of further
' question files beside them. All field initializers, including the file reads, run in declaration
' order before the constructor body calls InitializeComponent. Dispose releases the designer's
' component container and then the base form.
Imports System.IO
Partial Public Class PrimaireDevoirDecimaux
    Inherits System.Windows.Forms.Form

    Dim chemin As String

    ''' <summary>
    ''' Each path is built by appending a fixed folder and file name to chemin; these lines only
    ''' compute strings and open no file.
    ''' </summary>
    Dim textfile1 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt"
    Dim textfile2 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt"
    Dim textfile3 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt"
    Dim textfile4 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt"
    Dim textfile5 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionAddition.txt"

    Dim textfile6 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionAdditionN3.txt"
    Dim textfile7 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionMultiplication.txt"
    Dim textfile8 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionMultiplicationN3.txt"
    Dim textfile9 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionSoustraction.txt"
    Dim textfile10 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionSoustractionN3.txt"
    Dim textfile11 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionDivision.txt"
    Dim textfile12 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionDivisionN3.txt"
    Dim textfile13 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionNombreDecimal.txt"

    Dim textfile14 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionChampN3.txt"
    Dim textfile15 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionCommerce.txt"
    Dim textfile16 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\Devoir\Nom.txt"
    ''' <summary>
    ''' These reads run once, at construction, and each line of a file becomes one array element; a
    ''' missing file or folder makes ReadAllLines throw, so the form cannot be created.
    ''' </summary>
    Dim Matiere() As String = File.ReadAllLines(chemin + "\SYVEBEX\Questionnaire\Devoir\Matiere.txt")
    Dim Lecon() As String = File.ReadAllLines(chemin + "\SYVEBEX\Questionnaire\Devoir\Lecon.txt")
    Dim OptionResultat() As String = File.ReadAllLines(chemin + "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")

    ''' <summary>
    ''' These items are declared without values, so each holds Nothing until it is assigned.
    ''' </summary>
    Dim Nom As ListViewItem
    Dim QuestionAddition As ListViewItem
    Dim QuestionAdditionN3 As ListViewItem
    Dim QuestionSoustraction As ListViewItem
    Dim QuestionSoustractionN3 As ListViewItem
    Dim QuestionMultiplication As ListViewItem
    Dim QuestionMultiplicationN3 As ListViewItem
    Dim QuestionDivision As ListViewItem
    Dim QuestionDivisionN3 As ListViewItem

    Dim QuestionChampN3 As ListViewItem
    Dim QuestionCommerce As ListViewItem
    Dim QuestionNombreDecimal As ListViewItem

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base form dispose even if disposing the container throws;
        ' the container is only disposed on an explicit Dispose call, not during finalization.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
