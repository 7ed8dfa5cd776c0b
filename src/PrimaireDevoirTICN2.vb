' Primary-level questionnaire form that builds five text-file paths under a
' SYVEBEX\Questionnaire\Devoir folder. At construction it reads three of those files into line
' arrays, then builds its designer controls. Dispose releases the components container and then
' the base form.
Imports System.Data.OleDb
Imports System.Drawing.Color
Imports System.Security.Permissions
Imports System.IO
Imports WMPLib
Partial Public Class PrimaireDevoirTICN2
    Inherits System.Windows.Forms.Form

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Prefix joined to every path below; the initializers read it before any constructor code
    ''' runs.
    ''' </summary>
    Dim chemin As String
    Dim textfile1 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt"
    Dim textfile2 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\Matiere.txt"
    Dim textfile3 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\Lecon.txt"
    Dim textfile4 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt"
    Dim textfile5 As String = chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionTICN2.txt"
    ''' <summary>
    ''' Each line of the file becomes one array element; a missing file or folder throws here, so
    ''' the form cannot be constructed.
    ''' </summary>
    Dim Matiere() As String = System.IO.File.ReadAllLines(chemin + "\SYVEBEX\Questionnaire\Devoir\Matiere.txt")
    Dim Lecon() As String = System.IO.File.ReadAllLines(chemin + "\SYVEBEX\Questionnaire\Devoir\Lecon.txt")
    Dim OptionResultat() As String = System.IO.File.ReadAllLines(chemin + "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")
    Dim QuestionTICN2 As ListViewItem

    ''' <summary>
    ''' The field initializers, including the three file reads, have already run when
    ''' InitializeComponent is called.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes the base Form dispose run even if disposing the components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
