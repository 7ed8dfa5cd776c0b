''' <summary>
''' Opens single forms through the shared helpers and checks what one user action produces. A form
''' whose designer reads resources must show with an icon, and reading aloud must leave the typed
''' text in SpVoice.LastSpoken. A square of side 5 must give the answer 25. Dispose closes every
''' form after each test.
''' </summary>
Public Class BaseTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    <Fact>
    Public Sub AFormWhoseDesignerReadsResourcesOpens()
        Dim f = Open(New WindowsApplication1.MAMaternelle())
        Assert.NotNull(f.Icon)
        Assert.True(f.Visible)
    End Sub

    <Fact>
    Public Sub ReadingAloudReachesTheSpeechStandIn()
        Dim f = Open(New WindowsApplication1.MFLecture())
        Type(f, "Text_a_Lire", "Le chat dort.")
        Click(f, "btn_lire")
        Assert.Equal("Le chat dort.", WindowsApplication1.SpVoice.LastSpoken)
    End Sub

    <Fact>
    Public Sub TheCalculatorGivesTheAreaOfAShape()
        AnswerMessageBoxes()
        Dim f = Open(WindowsApplication1.My.MyProject.Forms.CalculatriceSYVEBEX)
        Pick(f, "Choix", "Carré")
        Pick(f, "ValeurACalculer", "Calcul de la surface ou aire")
        Type(f, "Nbre1", "5")
        Click(f, "BtnValider")
        Click(f, "BtnReponse")
        Assert.Equal("25", Ctl(f, "Reponse").Text)
    End Sub

End Class
