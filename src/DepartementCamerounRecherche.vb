' Declares the controls and shared fields of a Windows Forms window whose layout is built by the
' designer-generated InitializeComponent. Constructing the form first runs the field initializers,
' which read the department list from a text file into a string array. It then creates five sound
' players and builds the controls. Dispose releases the designer's component container before
' handing off to the base form.
Imports System.IO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class DepartementCamerounRecherche
    Inherits System.Windows.Forms.Form

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declared WithEvents so that handlers in the class can attach to these radio buttons, picture
    ''' boxes, labels, text boxes, combo box and list view through Handles clauses.
    ''' </summary>
    Friend WithEvents ChkSanagaMaritime As System.Windows.Forms.RadioButton
    Friend WithEvents ChkNkam As System.Windows.Forms.RadioButton
    Friend WithEvents ChkMoungo As System.Windows.Forms.RadioButton
    Friend WithEvents ChkWouri As System.Windows.Forms.RadioButton
    Friend WithEvents ChkFako As System.Windows.Forms.RadioButton
    Friend WithEvents ChkMeme As System.Windows.Forms.RadioButton
    Friend WithEvents ChkManyu As System.Windows.Forms.RadioButton
    Friend WithEvents ChkKupeManenguba As System.Windows.Forms.RadioButton
    Friend WithEvents ChkNdian As System.Windows.Forms.RadioButton
    Friend WithEvents ChkBui As System.Windows.Forms.RadioButton
    Friend WithEvents ChkDongaMantung As System.Windows.Forms.RadioButton
    Friend WithEvents ChkMenchum As System.Windows.Forms.RadioButton
    Friend WithEvents ChkMomo As System.Windows.Forms.RadioButton
    Friend WithEvents ChkMezam As System.Windows.Forms.RadioButton
    Friend WithEvents ChkBoyo As System.Windows.Forms.RadioButton
    Friend WithEvents ChkNgoKetunjia As System.Windows.Forms.RadioButton
    Friend WithEvents ChkLebialem As System.Windows.Forms.RadioButton
    Friend WithEvents ImageRater As System.Windows.Forms.PictureBox
    Friend WithEvents ImageTrouver As System.Windows.Forms.PictureBox
    Friend WithEvents TempsFini As System.Windows.Forms.Label
    Friend WithEvents TexteTrouver As System.Windows.Forms.Label
    Friend WithEvents TexteRater As System.Windows.Forms.Label
    Friend WithEvents Chrono As System.Windows.Forms.TextBox
    Friend WithEvents Tampon1 As System.Windows.Forms.TextBox
    Friend WithEvents Masquer2 As System.Windows.Forms.TextBox
    Friend WithEvents enonce As System.Windows.Forms.TextBox
    Friend WithEvents DepartCamerCacher As System.Windows.Forms.PictureBox
    Friend WithEvents Info1 As System.Windows.Forms.TextBox
    Friend WithEvents Info2 As System.Windows.Forms.TextBox
    Friend WithEvents Info3 As System.Windows.Forms.TextBox
    Friend WithEvents ChoixDepartement As System.Windows.Forms.ComboBox
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader14 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader15 As System.Windows.Forms.ColumnHeader

    ''' <summary>
    ''' Declared without a type, so each is an Object and any call made on these sound players is
    ''' bound late.
    ''' </summary>
    Dim sonane, sonaigle, sonananas, sonabeille, sonbaffle
    Dim chemin As String
    ''' <summary>
    ''' Evaluated once at construction from whatever chemin holds at that moment, since field
    ''' initializers run before the constructor body.
    ''' </summary>
    Dim textfile1 As String = chemin + "\SYVEBEX\Questionnaire\Primaire\DepartementCameroun.txt"

    ' Chargement d'un fichier TXT ligne par ligne dans un tableau String pour Departement.
    Dim DepartementCameroun() As String = File.ReadAllLines(chemin + "\SYVEBEX\Questionnaire\Primaire\DepartementCameroun.txt")
    ''' <summary>
    ''' Form-level counters and list items, shared by every method of the class rather than local to
    ''' one.
    ''' </summary>
    Dim i, y As Integer
    Dim item1 As ListViewItem
    Dim item2 As ListViewItem

    ' Procedure d'initialisation des sons
    Public Sub New()
        ' A SoundPlayer built from a path only records that location; the wave file is read when
        ' the sound is loaded or played, so a missing file does not make construction fail.
        sonane = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\PARTIE1\sonane.wav")
        sonaigle = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\PARTIE1\sonaigle.wav")
        sonananas = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\PARTIE1\sonananas.wav")
        sonabeille = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\PARTIE1\sonabeille.wav")
        sonbaffle = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\PARTIE1\sonbaffle.wav")

        InitializeComponent()
    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally guarantees the base form is disposed even if releasing the components
        ' throws.
        Try
            ' components stays Nothing when the designer added none. disposing is False on the
            ' finalizer path, where managed objects are left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
