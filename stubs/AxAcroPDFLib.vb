' Stand-in for the Adobe Reader ActiveX control (AxAcroPDFLib.AxAcroPDF), an outside program
' that can't be had here. It renders nothing: it keeps the file it is handed (src) and shows
' that file's name, with only the members the program calls.
Namespace Global.AxAcroPDFLib

    Public Class AxAcroPDF
        Inherits System.Windows.Forms.Control
        Implements System.ComponentModel.ISupportInitialize

        Private _src As String

        Public Property OcxState As System.Windows.Forms.AxHost.State

        Public Property src As String
            Get
                Return _src
            End Get
            Set(value As String)
                _src = value
                Text = System.IO.Path.GetFileName(value)
            End Set
        End Property

        Public Sub setShowToolbar(ByVal visible As Boolean)
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
