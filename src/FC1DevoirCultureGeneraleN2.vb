' Sets up a form whose fields, at construction, build paths under a SYVEBEX\Questionnaire\Devoir
' folder from chemin and read the subject, lesson and result-option files into arrays before the
' designer controls are built.
Imports System.Configuration.ApplicationSettingsBase
Imports System.ComponentModel
Imports System.IO
Imports System.Drawing.Printing

Partial Public Class FC1DevoirCultureGeneraleN2
    Inherits System.Windows.Forms.Form

    'CREATION DE LA VARIABLE SETDIRECTORY
    Dim chemin As String


    'CREATION DE FICHIERS TEXTES
    Dim textfile1 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirCycle1.txt"
    ''' <summary>
    ''' These paths take chemin's value when the form is constructed, so later changes to chemin do
    ''' not update them.
    ''' </summary>
    Dim textfile2 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt"
    Dim textfile3 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt"
    Dim textfile4 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt"
    Dim textfile5 As String = chemin & "\SYVEBEX\Questionnaire\Devoir\FQuestionCultureGeneraleN2.txt"


    'RECUPERATION DES VALEURS DE LA LISTBOX
    Dim Matiere() As String = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt")
    ''' <summary>
    ''' Field initializers run before New calls InitializeComponent, so each file must exist then,
    ''' or ReadAllLines throws and no form is created.
    ''' </summary>
    Dim Lecon() As String = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt")
    Dim OptionResultat() As String = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")


    'DECALARATION D'UNE LISTE
    Dim FQuestionCultureGeneraleN2 As ListViewItem
    Dim i As Integer
    Dim reponseCoder As String
    Dim reponseOkCoder As String

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The disposing check confines component cleanup to explicit Dispose calls rather than
            ' finalization.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Finally makes base disposal run even if disposing components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
