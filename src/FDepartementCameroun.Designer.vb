<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FDepartementCameroun
    Inherits System.Windows.Forms.Form

    Dim i As Integer

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents BtnSuivant As System.Windows.Forms.Button
    Friend WithEvents masquer1 As System.Windows.Forms.TextBox
    Friend WithEvents DepartCamer As System.Windows.Forms.PictureBox
    Friend WithEvents ChkLogonEtChari As System.Windows.Forms.RadioButton
    Friend WithEvents ChkMayoDanay As System.Windows.Forms.RadioButton
    Friend WithEvents ChkMayoKani As System.Windows.Forms.RadioButton
    Friend WithEvents ChkDiamare As System.Windows.Forms.RadioButton
    Friend WithEvents ChkMayoSava As System.Windows.Forms.RadioButton
    Friend WithEvents ChkMayoTsanaga As System.Windows.Forms.RadioButton
    Friend WithEvents ChkNoun As System.Windows.Forms.RadioButton
    Friend WithEvents ChkNde As System.Windows.Forms.RadioButton
    Friend WithEvents ChkHautNkam As System.Windows.Forms.RadioButton
    Friend WithEvents ChkMenoua As System.Windows.Forms.RadioButton
    Friend WithEvents Chkbamboutos As System.Windows.Forms.RadioButton
    Friend WithEvents ChkMifi As System.Windows.Forms.RadioButton
    Friend WithEvents ChkHautsPlateaux As System.Windows.Forms.RadioButton
    Friend WithEvents ChkkoungKhi As System.Windows.Forms.RadioButton
    Friend WithEvents ChkMayoLouti As System.Windows.Forms.RadioButton
    Friend WithEvents ChkBenoue As System.Windows.Forms.RadioButton
    Friend WithEvents ChkMayoRey As System.Windows.Forms.RadioButton
    Friend WithEvents ChkFaro As System.Windows.Forms.RadioButton
    Friend WithEvents ChkFaroEtDeo As System.Windows.Forms.RadioButton
    Friend WithEvents ChkVina As System.Windows.Forms.RadioButton
    Friend WithEvents ChkMbere As System.Windows.Forms.RadioButton
    Friend WithEvents ChkDjerem As System.Windows.Forms.RadioButton
    Friend WithEvents ChkMayoBanyo As System.Windows.Forms.RadioButton
    Friend WithEvents ChkBoumbaEtNgoko As System.Windows.Forms.RadioButton
    Friend WithEvents ChkKadey As System.Windows.Forms.RadioButton
    Friend WithEvents ChkLomEtDjerem As System.Windows.Forms.RadioButton
    Friend WithEvents ChkHautNyong As System.Windows.Forms.RadioButton
    Friend WithEvents ChkMbamEtKim As System.Windows.Forms.RadioButton
    Friend WithEvents ChkHauteSanaga As System.Windows.Forms.RadioButton
    Friend WithEvents ChkNyongEtMfoumou As System.Windows.Forms.RadioButton
    Friend WithEvents ChkDjaEtLobo As System.Windows.Forms.RadioButton
    Friend WithEvents ChkMvila As System.Windows.Forms.RadioButton
    Friend WithEvents ChkValleeDuNtem As System.Windows.Forms.RadioButton
    Friend WithEvents ChkOcean As System.Windows.Forms.RadioButton
    Friend WithEvents ChkNyongEtKelle As System.Windows.Forms.RadioButton
    Friend WithEvents ChkMbamEtInoubou As System.Windows.Forms.RadioButton
    Friend WithEvents ChkLekie As System.Windows.Forms.RadioButton
    Friend WithEvents ChkMefouEtAfamba As System.Windows.Forms.RadioButton
    Friend WithEvents ChkMefouEtAkono As System.Windows.Forms.RadioButton
    Friend WithEvents ChkNyongEtSoo As System.Windows.Forms.RadioButton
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
    Friend WithEvents Chrono As System.Windows.Forms.TextBox
    Friend WithEvents Tampon1 As System.Windows.Forms.TextBox
    Friend WithEvents Masquer2 As System.Windows.Forms.TextBox
    Friend WithEvents enonce As System.Windows.Forms.TextBox
    Friend WithEvents DepartCamerCacher As System.Windows.Forms.PictureBox
    Friend WithEvents Info1 As System.Windows.Forms.TextBox
    Friend WithEvents Info2 As System.Windows.Forms.TextBox
    Friend WithEvents Info3 As System.Windows.Forms.TextBox
    Friend WithEvents TempsFini As System.Windows.Forms.Label
    Friend WithEvents TexteTrouver As System.Windows.Forms.Label
    Friend WithEvents TexteRater As System.Windows.Forms.Label
End Class
