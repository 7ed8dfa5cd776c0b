' Windows Forms form that, when constructed, builds paths to questionnaire text files under a base
' folder and reads three of them into string arrays. The constructor then calls
' InitializeComponent, and Dispose releases any component container before the base form.
Imports System.IO
Partial Public Class C1DevoirSymetrieDroite
    Inherits System.Windows.Forms.Form

    Dim components As System.ComponentModel.IContainer
    Dim chemin As String
    Dim textfile1 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\GestionDevoirCycle1.txt"
    Dim textfile2 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\MatiereC1.txt"
    Dim textfile3 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\LeconC1.txt"
    Dim textfile4 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt"
    Dim textfile5 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\C1QuestionSymetrieDroite.txt"
    Dim textfile6 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\ImageDevoir.txt"

    ''' <summary>
    ''' Field initializers run in declaration order before the constructor body, so these reads
    ''' happen on every construction, and a missing file makes New throw.
    ''' </summary>
    Dim MatiereC1() As String = IO.File.ReadAllLines(chemin + "\SYVEBEX\Questionnaire\Devoir\MatiereC1.txt")
    Dim LeconC1() As String = IO.File.ReadAllLines(chemin + "\SYVEBEX\Questionnaire\Devoir\LeconC1.txt")
    Dim OptionResultat() As String = IO.File.ReadAllLines(chemin + "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub 'New

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes sure the base form is disposed even if releasing components throws.
        Try
            If disposing AndAlso (components IsNot Nothing) Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub 'Dispose

End Class
