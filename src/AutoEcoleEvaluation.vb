' A Windows Forms form that declares a bank of WithEvents picture boxes (Image65 to Image125), one
' text box and five private integer counters shared across the partial class. The constructor
' calls InitializeComponent, and Dispose releases the component container before handing off to
' the base form's own cleanup. The counters start at zero for each new form instance, and any part
' of the partial class can read or change them.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class AutoEcoleEvaluation
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The constructor only calls InitializeComponent, so whatever setup that method performs is
    ''' already done before any caller can show or use the form.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes sure MyBase.Dispose still runs if disposing the component
        ' container throws, so the form's own resources are always released.
        Try
            ' components can be Nothing if nothing was ever added to the container. When disposing
            ' is False the call comes from finalization, where other managed objects must not be
            ' touched, so only the base cleanup runs.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base Form.Dispose releases the window handle and disposes the child controls. It
            ' runs last, after the components container has been handled.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods in any part of this partial class attach to these controls' events
    ''' through Handles clauses. Image121 is declared out of numeric order, and that has no effect.
    ''' </summary>
    Friend WithEvents Image65 As System.Windows.Forms.PictureBox
    Friend WithEvents Image66 As System.Windows.Forms.PictureBox
    Friend WithEvents Image67 As System.Windows.Forms.PictureBox
    Friend WithEvents Image68 As System.Windows.Forms.PictureBox
    Friend WithEvents Image69 As System.Windows.Forms.PictureBox
    Friend WithEvents Image70 As System.Windows.Forms.PictureBox
    Friend WithEvents Image71 As System.Windows.Forms.PictureBox
    Friend WithEvents Image72 As System.Windows.Forms.PictureBox
    Friend WithEvents Image73 As System.Windows.Forms.PictureBox
    Friend WithEvents Image74 As System.Windows.Forms.PictureBox
    Friend WithEvents Image75 As System.Windows.Forms.PictureBox
    Friend WithEvents Image76 As System.Windows.Forms.PictureBox
    Friend WithEvents Image77 As System.Windows.Forms.PictureBox
    Friend WithEvents Image78 As System.Windows.Forms.PictureBox
    Friend WithEvents Image79 As System.Windows.Forms.PictureBox
    Friend WithEvents Image80 As System.Windows.Forms.PictureBox
    Friend WithEvents Image81 As System.Windows.Forms.PictureBox
    Friend WithEvents Image82 As System.Windows.Forms.PictureBox
    Friend WithEvents Image83 As System.Windows.Forms.PictureBox
    Friend WithEvents Image84 As System.Windows.Forms.PictureBox
    Friend WithEvents Image85 As System.Windows.Forms.PictureBox
    Friend WithEvents Image86 As System.Windows.Forms.PictureBox
    Friend WithEvents Image87 As System.Windows.Forms.PictureBox
    Friend WithEvents Image88 As System.Windows.Forms.PictureBox
    Friend WithEvents Image89 As System.Windows.Forms.PictureBox
    Friend WithEvents Image90 As System.Windows.Forms.PictureBox
    Friend WithEvents Image91 As System.Windows.Forms.PictureBox
    Friend WithEvents Image92 As System.Windows.Forms.PictureBox
    Friend WithEvents Image93 As System.Windows.Forms.PictureBox
    Friend WithEvents Image94 As System.Windows.Forms.PictureBox
    Friend WithEvents Image95 As System.Windows.Forms.PictureBox
    Friend WithEvents Image96 As System.Windows.Forms.PictureBox
    Friend WithEvents Image97 As System.Windows.Forms.PictureBox
    Friend WithEvents Image98 As System.Windows.Forms.PictureBox
    Friend WithEvents Image99 As System.Windows.Forms.PictureBox
    Friend WithEvents Image100 As System.Windows.Forms.PictureBox
    Friend WithEvents Image101 As System.Windows.Forms.PictureBox
    Friend WithEvents Image102 As System.Windows.Forms.PictureBox
    Friend WithEvents Image103 As System.Windows.Forms.PictureBox
    Friend WithEvents Image104 As System.Windows.Forms.PictureBox
    Friend WithEvents Image105 As System.Windows.Forms.PictureBox
    Friend WithEvents Image106 As System.Windows.Forms.PictureBox
    Friend WithEvents Image107 As System.Windows.Forms.PictureBox
    Friend WithEvents Image108 As System.Windows.Forms.PictureBox
    Friend WithEvents Image109 As System.Windows.Forms.PictureBox
    Friend WithEvents Image110 As System.Windows.Forms.PictureBox
    Friend WithEvents Image111 As System.Windows.Forms.PictureBox
    Friend WithEvents Image112 As System.Windows.Forms.PictureBox
    Friend WithEvents Image113 As System.Windows.Forms.PictureBox
    Friend WithEvents Image114 As System.Windows.Forms.PictureBox
    Friend WithEvents Image115 As System.Windows.Forms.PictureBox
    Friend WithEvents Image116 As System.Windows.Forms.PictureBox
    Friend WithEvents Image117 As System.Windows.Forms.PictureBox
    Friend WithEvents Image118 As System.Windows.Forms.PictureBox
    Friend WithEvents Image121 As System.Windows.Forms.PictureBox
    Friend WithEvents Image119 As System.Windows.Forms.PictureBox
    Friend WithEvents Image120 As System.Windows.Forms.PictureBox
    Friend WithEvents Image122 As System.Windows.Forms.PictureBox
    Friend WithEvents Image123 As System.Windows.Forms.PictureBox
    Friend WithEvents Image124 As System.Windows.Forms.PictureBox
    Friend WithEvents Image125 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' A text box declared WithEvents like the picture boxes, so its events can also be handled
    ''' through Handles clauses.
    ''' </summary>
    Friend WithEvents gains As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Dim at class level makes these Private fields. Each Integer starts at 0 for every new
    ''' instance and keeps its value between event calls for the life of the form.
    ''' </summary>
    Dim score As Integer
    Dim PointTotal As Integer
    Dim TempsMis As Integer
    Dim TempsCompo As Integer
    Dim NbreQuestion As Integer

End Class
