' A Windows Forms window declares a set of radio buttons, picture boxes, labels and text boxes,
' plus sound players tied to fixed wave-file paths on the C: drive. The constructor builds the
' controls through InitializeComponent, and Dispose releases the designer's component container
' before handing off to the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class DepartementCameroun
    Inherits System.Windows.Forms.Form

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets procedures in this class subscribe to these controls' events through Handles
    ''' clauses.
    ''' </summary>
    Friend WithEvents ChkMfoundi As System.Windows.Forms.RadioButton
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

    Dim i As Integer
    ''' <summary>
    ''' Field initializers run before the constructor body, so each player exists as soon as the
    ''' form is created; SoundPlayer reads the file only when it is loaded or played, so a missing
    ''' file surfaces then, not here. Because the fields are typed as Object, calls on them are
    ''' late-bound.
    ''' </summary>
    Dim sonane As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\PARTIE1\sonane.wav")
    Dim sonaigle As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\PARTIE1\sonaigle.wav")
    Dim sonananas As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\PARTIE1\sonananas.wav")
    Dim sonabeille As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\PARTIE1\sonabeille.wav")
    Dim sonbaffle As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\PARTIE1\sonbaffle.wav")

    ''' <summary>
    ''' InitializeComponent must run first so the WithEvents control fields are set before any
    ''' handler or caller touches them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Formulaire remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' components stays Nothing when the designer added no container-owned parts, and
            ' disposing is False on a finalizer call, where managed objects must not be touched.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Placed in Finally so the base form releases its handle and controls even if the
            ' container's Dispose throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
