<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FCrisAnimaux
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent must run first. Every control field below stays Nothing until it does,
    ''' so any code added here that touches a control belongs after the call.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes MyBase.Dispose run even when disposing the component container
        ' throws, so the form's own window handle and child controls are still released.
        Try
            ' Components are touched only when disposing is True. On the finalizer path (False),
            ' other managed objects may already be finalized. The Nothing check covers a form
            ' whose container was never created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' This runs for both values of disposing, and the base class decides what to free on
            ' each path.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Dim at class level makes these fields Private. Each starts at 0 for every new instance of
    ''' the form, so opening the quiz again starts from zero unless the same instance is shown
    ''' again.
    ''' </summary>
    Dim score As Integer
    Dim PointTotal As Integer
    Dim TempsMis As Integer
    Dim TempsCompo As Integer
    Dim NbreQuestion As Integer
End Class
