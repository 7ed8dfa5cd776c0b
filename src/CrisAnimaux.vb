<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class CrisAnimaux
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' DebuggerNonUserCode makes the debugger step over this constructor. Any code added here
    ''' belongs after InitializeComponent, because the WithEvents fields are still Nothing before it
    ''' runs.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are freed only on an explicit Dispose call. When disposing is False the
            ' finalizer is running, and other managed objects must not be touched then. The field
            ' stays Nothing if no component was ever added, hence the check.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' This runs in Finally so the base form is still disposed when disposing the
            ' components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Dim at class level makes these fields Private. Each one starts at 0 for every new instance
    ''' of the form, so the score, points, times and question count never carry over from one
    ''' instance to the next.
    ''' </summary>
    Dim score As Integer
    Dim PointTotal As Integer
    Dim TempsMis As Integer
    Dim TempsCompo As Integer
    Dim NbreQuestion As Integer
End Class
