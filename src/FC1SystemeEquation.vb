<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FC1SystemeEquation
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form releases its handle even if disposing the
        ' component list throws.
        Try
            ' When disposing is False the call comes from the finalizer, so managed components are
            ' left alone and only the base class cleans up.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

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
    Friend WithEvents TempsFini As System.Windows.Forms.Label
    Friend WithEvents TexteTrouver As System.Windows.Forms.Label
    Friend WithEvents TexteRater As System.Windows.Forms.Label

    Dim chemin As String
    ''' <summary>
    ''' Field initializers run in declaration order before the body of Sub New, so chemin has no
    ''' value yet and this path starts at "\SYVEBEX\...", which Windows resolves from the root of the
    ''' current drive.
    ''' </summary>
    Dim textfile1 As String = chemin & "\SYVEBEX\Questionnaire\CYCLE1\ImageFormule.txt"
    ''' <summary>
    ''' The file is read while the form is being constructed, before InitializeComponent runs. If
    ''' the file or folder is missing, ReadAllLines throws and the form is never created. Each line
    ''' of the file becomes one array element, and an empty file gives a zero-length array.
    ''' </summary>
    Dim ChoixObjet() As String = IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\CYCLE1\ImageFormule.txt")

    Dim a As Double
    Dim b As Double
    Dim c As Double

    Dim a1 As Double
    Dim b1 As Double
    Dim c1 As Double
    Dim x As Double
    Dim y As Double

    Dim d As Double
    Dim dx As Double
    Dim dy As Double

    Dim i As Integer
    ''' <summary>
    ''' Both items stay Nothing until code assigns them, so they must be created before they are
    ''' added to ListView1 or read.
    ''' </summary>
    Dim item1 As System.Windows.Forms.ListViewItem
    Dim item2 As System.Windows.Forms.ListViewItem
    ''' <summary>
    ''' The designer controls only exist after InitializeComponent. Any code added here that uses
    ''' them must come after that call, while the field initializers above have already run by then.
    ''' </summary>
    Sub New()

        ' Cet appel est requis par le concepteur.
        InitializeComponent()

    End Sub
End Class
