' Declares part of a Windows Forms form class: a run of picture-box fields and one text box, all
' declared WithEvents so handlers can bind to them with Handles clauses, plus five integer fields
' held per form instance. The constructor runs InitializeComponent before doing anything else.
' Dispose frees the components container only when called with disposing true, and the Finally
' block makes sure the base Form's Dispose runs even if that step throws.
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports WMPLib
Imports System.Math

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FAutoEcole
    Inherits System.Windows.Forms.Form

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets any method in this partial class handle these controls' events through a
    ''' Handles clause. Declaration order has no effect, so Image121 sitting before Image119 changes
    ''' nothing; each control is reached by its field name.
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
    ''' Unlike the run of picture boxes, this is the only text box declared here. Since it is
    ''' Friend, other code in the same assembly can also read or set it.
    ''' </summary>
    Friend WithEvents gains As System.Windows.Forms.TextBox

    ''' <summary>
    ''' A class-level Dim is Private, so these counters belong to each form instance. They start at
    ''' 0 for every new FAutoEcole and keep their values for as long as that instance lives.
    ''' </summary>
    Dim score As Integer
    Dim PointTotal As Integer
    Dim TempsMis As Integer
    Dim TempsCompo As Integer
    Dim NbreQuestion As Integer

    ''' <summary>
    ''' DebuggerNonUserCode makes the debugger step over this constructor and Dispose.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally means an exception from components.Dispose still lets the base cleanup
        ' run before the exception propagates.
        Try
            ' AndAlso short-circuits, so components is never touched when it is Nothing. When
            ' disposing is False, the call comes from finalization rather than an explicit
            ' Dispose, and other managed objects are left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base Form.Dispose releases the form's own resources, including its window
            ' handle. It is passed the same disposing flag.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
