' Declares the controls and working fields of a Windows Forms window, whose controls are built by
' InitializeComponent when the constructor runs. When an instance is created, it reads the lines
' of a text file into an array, and it keeps numeric and list-item fields for the class's other
' members. Dispose releases the component container before the base form cleans up.
Imports System.Media
Imports System.IO
Imports System.Windows.Forms

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class C1SystemeEquation
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes sure the base form is disposed even if releasing the container throws.
        Try
            ' The container is released only on explicit disposal; when disposing is False,
            ' managed objects are left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Coefy As System.Windows.Forms.TextBox
    Friend WithEvents Lineairey4 As System.Windows.Forms.TextBox
    Friend WithEvents Lineairey3 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents soluy2 As System.Windows.Forms.TextBox
    Friend WithEvents soluy1 As System.Windows.Forms.TextBox
    Friend WithEvents solux2 As System.Windows.Forms.TextBox
    Friend WithEvents solux1 As System.Windows.Forms.TextBox
    Friend WithEvents Lineairex4 As System.Windows.Forms.TextBox
    Friend WithEvents Lineairex2 As System.Windows.Forms.TextBox
    Friend WithEvents Coefx2 As System.Windows.Forms.TextBox
    Friend WithEvents Coefx As System.Windows.Forms.TextBox
    Friend WithEvents Lineairex3 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents Lineairex As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Masque1 As System.Windows.Forms.TextBox
    Friend WithEvents Masque2 As System.Windows.Forms.TextBox
    Friend WithEvents Masque3 As System.Windows.Forms.TextBox
    Friend WithEvents BtnAide As System.Windows.Forms.Button

    Dim Chemin As String
    Dim textfile1 As String = Chemin + "\SYVEBEX\Questionnaire\CYCLE1\ImageFormule.txt"
    ''' <summary>
    ''' This initializer runs before the body of New, so the file is read before
    ''' InitializeComponent; if the file is missing or unreadable, the exception stops the form from
    ''' being created.
    ''' </summary>
    Dim ChoixObjet() As String = System.IO.File.ReadAllLines(Chemin + "\SYVEBEX\Questionnaire\CYCLE1\ImageFormule.txt")

    Dim a, b, c, a1, b1, c1, x, y, d, dx, dy As Double
    Dim i As Integer
    Dim item1, item2 As ListViewItem

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
