' A Windows Forms window whose partial class holds the designer-declared text boxes, labels,
' buttons, tab control and picture boxes, plus a set of Double fields shared by all code of the
' form instance. The constructor builds the controls through InitializeComponent. Dispose later
' releases the designer's component container and then the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class C2Denombrement
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base Dispose run even if releasing the container throws.
        Try
            ' When disposing is False the call comes from finalization, so other managed objects
            ' are left alone. The Nothing check covers a form whose container was never assigned.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses on this form bind directly to these controls' events.
    ''' </summary>
    Friend WithEvents ReponseArrange As System.Windows.Forms.TextBox
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents nArrange1 As System.Windows.Forms.TextBox
    Friend WithEvents pArrange1 As System.Windows.Forms.TextBox
    Friend WithEvents reponse As System.Windows.Forms.TextBox
    Friend WithEvents TamponOk As System.Windows.Forms.TextBox
    Friend WithEvents Chrono As System.Windows.Forms.TextBox
    Friend WithEvents reponseOk As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents S2 As System.Windows.Forms.TextBox
    Friend WithEvents appreciation As System.Windows.Forms.Label
    Friend WithEvents BtnOperation1 As System.Windows.Forms.Button
    Friend WithEvents BtnReponse1 As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents masque1 As System.Windows.Forms.TextBox
    Friend WithEvents Arrange22 As System.Windows.Forms.TextBox
    Friend WithEvents Arrange2 As System.Windows.Forms.TextBox
    Friend WithEvents Arrange11 As System.Windows.Forms.TextBox
    Friend WithEvents Arrange1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox

    ''' <summary>
    ''' These Doubles start at 0 and keep their values between event calls for the form's lifetime.
    ''' </summary>
    Dim a, b, c, d As Double

    Dim a1, b1, c1, d1 As Double
    Dim a2, b2, c2, d2 As Double

    Dim a3, b3, c3, d3 As Double

    Dim x, y, z, dx, dy, dz As Double

    Dim k, k1, k2, k3, k4, k5 As Double

    Dim m, n, p, m1, n1, p1 As Double

    Dim i As Double

    Dim arrangement As Double

    ''' <summary>
    ''' The control fields stay Nothing until InitializeComponent runs here.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
