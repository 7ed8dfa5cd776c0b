Module Module1

    ''' <summary>
    ''' Swaps only the Text of the two buttons; their positions stay.
    ''' </summary>
    Sub cblev1(ByRef de As Button, ByRef vers As Button) 'Cette procedure permet d'intervertir les buttons

        Dim tplo As String

        tplo = de.Text
        de.Text = vers.Text
        vers.Text = tplo
    End Sub

    ''' <summary>
    ''' Shows the picture of the file in the box and disposes the picture it replaces, so that its
    ''' file is released.
    ''' </summary>
    Sub RemplacerImage(ByVal boite As PictureBox, ByVal fichier As String)
        Dim ancienne As Image = boite.Image
        boite.Image = Image.FromFile(fichier)
        If ancienne IsNot Nothing Then ancienne.Dispose()
    End Sub

End Module
