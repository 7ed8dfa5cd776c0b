''' <summary>
''' Menu form that shows the form picked by either button and then hides itself. On load, timer
''' ticks move Policier right and Policier2 left by 2 pixels, and each control's LocationChanged
''' handler wraps it to the far edge once it has fully left the form.
''' </summary>
Public Class InterfaceMaternelleNursery

    Private Sub BtnMaternelle_Click(sender As Object, e As EventArgs) Handles BtnMaternelle.Click

        InterfaceMaternelle.Visible = True
        Visible = False

    End Sub

    Private Sub BtnNursery_Click(sender As Object, e As EventArgs) Handles BtnNursery.Click

        MAMaternelle.Visible = True
        Visible = False
    End Sub

    Private Sub InterfaceMaternelleNursery_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Timer1.Start()
        Timer2.Start()
        Timer3.Start()
    End Sub
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

        Policier.Left += 2
    End Sub

    Private Sub Policier_LocationChanged(sender As Object, e As EventArgs) Handles Policier.LocationChanged

        ' With Width 800 and a control 100 wide, reaching Left 800 resets Left to -100, just off
        ' the left edge.
        If Policier.Left >= Width Then
            Policier.Left = -Policier.Width

        End If
    End Sub
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Policier2.Left -= 2
    End Sub

    Private Sub Policier2_LocationChanged(sender As Object, e As EventArgs) Handles Policier2.LocationChanged
        ' This mirrors the check above: Policier2 wraps right only once its right side has passed
        ' Left 0.
        If Policier2.Left <= -Policier2.Width Then
            Policier2.Left = Width

        End If

    End Sub

End Class
