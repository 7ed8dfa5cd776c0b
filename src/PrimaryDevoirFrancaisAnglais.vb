' A partial Windows form that, as it is built, reads the subject, lesson and result-option lists
' from text files under a SYVEBEX devoir folder, and keeps the paths to those and other files for
' its other members.
Option Explicit On
Imports System.IO

Partial Public Class PrimaryDevoirFrancaisAnglais
    Inherits System.Windows.Forms.Form

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    Private chemin As String
    ''' <summary>
    ''' Field initializers run in declaration order before the constructor body, so each path is
    ''' built from whatever chemin holds at that moment.
    ''' </summary>
    Private textfile1 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt"
    Private textfile2 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt"
    Private textfile3 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt"
    Private textfile4 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt"
    Private textfile5 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionFrancaisAnglais.txt"

    ''' <summary>
    ''' File.ReadAllLines runs during construction, before InitializeComponent, and a missing file
    ''' throws, so the form is never created.
    ''' </summary>
    Dim Matiere() As String = File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt")
    Dim Lecon() As String = File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt")
    Dim OptionResultat() As String = File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")

    Dim QuestionFrancaisAnglais As ListViewItem
    Dim i As Integer
    Private reponseCoder As String
    Private reponseOkCoder As String

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Form dispose itself even if disposing the components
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
