' Defines a Windows Forms window made up of text boxes, picture boxes and a label, plus a block of
' Double fields kept for the form's lifetime. The control fields are declared WithEvents, so any
' method with a matching Handles clause in this class is wired to their events automatically. The
' constructor builds the controls through InitializeComponent. Dispose releases the components
' container only on an explicit dispose, then always hands off to the base Form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FC2Suite
    Inherits System.Windows.Forms.Form

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend gives code anywhere in the same assembly access to these controls. WithEvents makes
    ''' reassigning a field detach handlers from the old control and attach them to the new one.
    ''' </summary>
    Friend WithEvents TextBox42 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox43 As System.Windows.Forms.TextBox
    Friend WithEvents Vo1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox46 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents SommeS As System.Windows.Forms.TextBox
    Friend WithEvents Snum2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox49 As System.Windows.Forms.TextBox
    Friend WithEvents Snum1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox51 As System.Windows.Forms.TextBox
    Friend WithEvents nSn2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox53 As System.Windows.Forms.TextBox
    Friend WithEvents nSn1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox55 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Vn1 As System.Windows.Forms.TextBox
    Friend WithEvents Vo2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox59 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox60 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox61 As System.Windows.Forms.TextBox
    Friend WithEvents nq2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox63 As System.Windows.Forms.TextBox
    Friend WithEvents nq1 As System.Windows.Forms.TextBox
    Friend WithEvents VEnonce As System.Windows.Forms.TextBox
    Friend WithEvents TextBox66 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox67 As System.Windows.Forms.TextBox
    Friend WithEvents nqVo As System.Windows.Forms.TextBox
    Friend WithEvents qVo As System.Windows.Forms.TextBox
    Friend WithEvents TextBox72 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox71 As System.Windows.Forms.TextBox
    Friend WithEvents nVo2 As System.Windows.Forms.TextBox
    Friend WithEvents qnVo2 As System.Windows.Forms.TextBox
    Friend WithEvents Vo3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox76 As System.Windows.Forms.TextBox
    Friend WithEvents qVn1 As System.Windows.Forms.TextBox
    Friend WithEvents nS As System.Windows.Forms.TextBox
    Friend WithEvents VoS As System.Windows.Forms.TextBox
    Friend WithEvents qVn As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents masque3 As System.Windows.Forms.TextBox
    Friend WithEvents masque11 As System.Windows.Forms.TextBox
    Friend WithEvents masque33 As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Dim at class level makes these Private instance fields. They start at zero for each new form
    ''' and keep their values between calls until the form is discarded.
    ''' </summary>
    Dim a, b, c, d As Double
    Dim a1, b1, c1, d1 As Double
    Dim a2, b2, c2, d2 As Double
    Dim a3, b3, c3, d3 As Double
    Dim x, y, z, dx, dy, dz As Double
    Dim k, k1, k2, k3, k4, k5 As Double
    Dim m, n, p, m1, n1, p1 As Double
    Dim q As Double
    Dim i As Double
    Dim r As Double
    Dim u As Double
    Dim arrangement As Double

    ''' <summary>
    ''' DebuggerNonUserCode makes the debugger step over this constructor by default.
    ''' InitializeComponent must run before anything reads the control fields, otherwise they are
    ''' still Nothing.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally guarantees the base Form cleanup runs even when disposing the container
        ' throws.
        Try
            ' When disposing is False, the call comes from finalization, so managed objects are
            ' left alone. The Nothing check covers a form that never created its container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The disposing flag is passed through unchanged so the base class follows the same
            ' managed-or-finalizer path.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
