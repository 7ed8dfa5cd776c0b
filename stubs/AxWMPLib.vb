' Stand-in for the Windows Media Player ActiveX control (AxWMPLib.AxWindowsMediaPlayer),
' an outside program that can't be had here. It plays nothing: it is a plain control that the
' designer can create and set up, with only the members the program calls.
Namespace Global.AxWMPLib

    Public Class AxWindowsMediaPlayer
        Inherits System.Windows.Forms.Control
        Implements System.ComponentModel.ISupportInitialize

        Private ReadOnly _ctlcontrols As New PlayerControls()

        Public Property OcxState As System.Windows.Forms.AxHost.State

        Public ReadOnly Property Ctlcontrols As PlayerControls
            Get
                Return _ctlcontrols
            End Get
        End Property

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        ''' <summary>The player's transport controls; stop() ends the (absent) playback.</summary>
        Public Class PlayerControls
            Public Property Playing As Boolean

            Public Sub [stop]()
                Playing = False
            End Sub
        End Class
    End Class

End Namespace
