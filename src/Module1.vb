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

End Module
