''' <summary>
''' Captures the primary screen into PictureBox1 and lets the user save it as PNG or JPEG. The
''' hidden capture first makes the form transparent and removes it from the taskbar, then starts
''' Timer1, whose first tick captures, restores the form and stops, so the form stays out of the
''' image. Once started, Timer2 captures again on every tick.
''' </summary>
Public Class CaptureEcranSYVEBEX

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        Me.Opacity = 0
        Me.ShowInTaskbar = False
        Timer1.Start()
    End Sub
    Private Sub CaptureToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CaptureToolStripMenuItem.Click
        Call TakeScreenshot()

    End Sub
    Public Sub TakeScreenshot()
        Dim g As Graphics
        Dim screenHeight As Integer
        Dim screenWidth As Integer = Screen.PrimaryScreen.Bounds.Width
        screenHeight = Screen.PrimaryScreen.Bounds.Height

        Dim screenCapture As Bitmap = New Bitmap(screenWidth, screenHeight)
        g = Graphics.FromImage(screenCapture)

        ' Copies from the top-left corner of the primary screen at its full size, so other
        ' monitors are not included.
        g.CopyFromScreen(0, 0, 0, 0, Screen.PrimaryScreen.Bounds.Size, CopyPixelOperation.SourceCopy)
        g.Dispose()
        ' The old bitmap is disposed only after PictureBox1 holds the new one, so the control
        ' never draws a disposed image.
        Dim oldImage As Image = PictureBox1.Image
        PictureBox1.Image = screenCapture
        If oldImage IsNot Nothing Then oldImage.Dispose()

    End Sub

    Private Sub CacherCaptureToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CacherCaptureToolStripMenuItem.Click
        Me.Opacity = 0
        Me.ShowInTaskbar = False
        Timer1.Start()
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

        Call TakeScreenshot()
        Me.Opacity = 1
        Me.ShowInTaskbar = True
        ' Stopping on the first tick makes Timer1 a one-shot delay.
        Timer1.Stop()
    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Call TakeScreenshot()
    End Sub

    Private Sub TestToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TestToolStripMenuItem.Click
        Timer2.Start()

    End Sub


    Private Sub SauvegarderImageToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SauvegarderImageToolStripMenuItem.Click
        Dim sfy As SaveFileDialog
        sfy = New SaveFileDialog
        sfy.Filter = "Image PNG|*.png|Image JPEG|*.jpeg"
        sfy.FileName = ""
        sfy.Title = "Choisir une destination"
        If sfy.ShowDialog() = DialogResult.OK Then
            ' FilterIndex counts from 1, so 2 is the JPEG entry and any other value saves as PNG.
            If sfy.FilterIndex = 2 Then
                PictureBox1.Image.Save(sfy.FileName, System.Drawing.Imaging.ImageFormat.Jpeg)
            Else
                PictureBox1.Image.Save(sfy.FileName, System.Drawing.Imaging.ImageFormat.Png)
            End If

        End If
        sfy.Dispose()

    End Sub
End Class
