' Holds the designer-managed part of a Windows Forms window. The constructor calls
' InitializeComponent, and Dispose releases the component container before handing off to the base
' Form. The text boxes, picture boxes and label are Friend WithEvents fields, so code in the same
' assembly can read them, and handlers can attach to them with Handles clauses. The Double fields
' after them are form-level state that every method of one form instance shares. Each starts at 0
' until code assigns it.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class C2Suite
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The constructor does nothing but call InitializeComponent, so any setup added here belongs
    ''' after that call.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base Form is disposed even if disposing the container throws.
        Try
            ' When disposing is False, the call comes from finalization and managed objects must
            ' not be touched. The Nothing check covers a form whose container was never created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base Dispose comes last, so the form itself is released only after the component
            ' container has been handled.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are WithEvents, reassigning one moves any Handles-based event wiring to
    ''' the new control.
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
    ''' These fields live at class level rather than inside a method, so a value set while handling
    ''' one event is still there when the next event is handled.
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

    ' DIM PARTIE DES OPERATIONS '
    Dim x As Double
    Dim y As Double
    Dim z As Double

    Dim dx As Double
    Dim dy As Double
    Dim dz As Double

    ' DIM PARTIE DES REPONSES '
    Dim k As Double
    ''' <summary>
    ''' The answer values are separate fields rather than an array, so any code that resets or reads
    ''' them must name each one.
    ''' </summary>
    Dim k1 As Double
    Dim k2 As Double
    Dim k3 As Double
    Dim k4 As Double
    Dim k5 As Double
    ' DIM PARTIE  SUITE '
    Dim m As Double
    Dim n As Double
    Dim p As Double

    Dim m1 As Double
    Dim n1 As Double
    Dim p1 As Double

    Dim q As Double

    ' DIM PARTIE LIMITES '

    Dim i As Double
    Dim r As Double
    Dim u As Double

    ''' <summary>
    ''' As a Double, arrangement holds whole numbers exactly only up to 2^53, which is
    ''' 9007199254740992.
    ''' </summary>
    Dim arrangement As Double

End Class
