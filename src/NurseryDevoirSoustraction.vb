''' <summary>
''' The English twin of MaternelleDevoirSoustraction: the same exercise, written to the same log, with English captions.
''' </summary>
Public Class NurseryDevoirSoustraction
    Inherits MaternelleDevoirSoustraction

    Private Sub NurseryDevoirSoustraction_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Niveau.Items(0) = "Choice"
        Label4.Text = "Subtraction of the level numbers:"
        Label3.Text = "Which is your answer:"
        BtnReponse.Text = "Answer"
        BtnOperation.Text = "Next"
        TexteTrouver.Text = "Bravoo, you found!!!"
        TexteRater.Text = "Nooo, make the efforts!!!"
        TempsFini.Text = "Oups, time is finished!!!"
    End Sub
End Class
