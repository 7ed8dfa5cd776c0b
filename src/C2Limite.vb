' A Windows Forms window class, marked as designer-generated and split into partial declarations,
' that declares its controls as WithEvents fields along with a set of Double working fields.
' Construction calls InitializeComponent, and disposal frees the component container before
' handing off to the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class C2Limite
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The constructor does only this one call, so any extra setup added here should come after it.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes the base class disposal run even if disposing the container
        ' throws.
        Try
            ' When disposing is False, the call comes from finalization, where other managed
            ' objects must not be touched. components stays Nothing when no component was added to
            ' it.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Base disposal always runs last and gets the same flag it was given.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods bind to these controls' events through Handles clauses. Friend makes
    ''' each control reachable from anywhere in the same assembly.
    ''' </summary>
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents Borne222 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox27 As System.Windows.Forms.TextBox
    Friend WithEvents Lim2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox25 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox23 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox21 As System.Windows.Forms.TextBox
    Friend WithEvents Deno2 As System.Windows.Forms.TextBox
    Friend WithEvents Num2 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents Borne333 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox45 As System.Windows.Forms.TextBox
    Friend WithEvents Lim3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox43 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox42 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox41 As System.Windows.Forms.TextBox
    Friend WithEvents Deno3 As System.Windows.Forms.TextBox
    Friend WithEvents Num3 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents TextBox47 As System.Windows.Forms.TextBox
    Friend WithEvents DenoSigne As System.Windows.Forms.TextBox
    Friend WithEvents TextBox50 As System.Windows.Forms.TextBox
    Friend WithEvents Racine As System.Windows.Forms.TextBox
    Friend WithEvents TextBox49 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox52 As System.Windows.Forms.TextBox
    Friend WithEvents Signe2 As System.Windows.Forms.TextBox
    Friend WithEvents Signe1 As System.Windows.Forms.TextBox
    Friend WithEvents Borne444 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox61 As System.Windows.Forms.TextBox
    Friend WithEvents Lim4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox59 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox58 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox57 As System.Windows.Forms.TextBox
    Friend WithEvents Deno4 As System.Windows.Forms.TextBox
    Friend WithEvents Num4 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents masque3 As System.Windows.Forms.TextBox

    ''' <summary>
    ''' The language sets these fields to 0 at creation. They keep their values for the life of the
    ''' form instance and are shared by all its methods.
    ''' </summary>
    Dim a As Double
    Dim b As Double
    Dim c As Double
    Dim d As Double
    Dim a1 As Double
    Dim b1 As Double
    Dim c1 As Double
    Dim d1 As Double
    Dim a2 As Double
    Dim b2 As Double
    Dim c2 As Double
    Dim d2 As Double
    Dim a3 As Double
    Dim b3 As Double
    Dim c3 As Double
    Dim d3 As Double
    Dim x As Double
    Dim y As Double
    Dim z As Double
    Dim dx As Double
    Dim dy As Double
    Dim dz As Double
    Dim k As Double
    Dim k1 As Double
    Dim k2 As Double
    Dim k3 As Double
    Dim k4 As Double
    Dim k5 As Double
    ''' <summary>
    ''' The As clause applies to every name in the list, so m, n and p are all Double, as are m1, n1
    ''' and p1.
    ''' </summary>
    Dim m, n, p As Double
    Dim m1, n1, p1 As Double
End Class
