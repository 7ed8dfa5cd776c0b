Imports System.Reflection
Imports WindowsApplication1

''' <summary>The driving-school part, from its menu InterfaceAutoEcole (which InterfaceFormation opens).</summary>
Public Class AutoEcoleTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit disposes each test's instance, so forms opened by one test are closed before the next
    ''' one runs.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    ''' <summary>
    ''' Opens the InterfaceAutoEcole default instance, clicks the named button, then returns the
    ''' form of type T that the click opened.
    ''' </summary>
    Private Shared Function FromMenu(Of T As Form)(ByVal button As String) As T
        Click(Open(WindowsApplication1.My.MyProject.Forms.InterfaceAutoEcole), button)
        Return OpenForm(Of T)()
    End Function

    ''' <summary>
    ''' Reads a private instance field by reflection; VB keeps a WithEvents member such as Timer1 in
    ''' a field named _Timer1. An unknown name makes GetField return Nothing, so GetValue throws.
    ''' </summary>
    Private Shared Function Field(ByVal f As Form, ByVal name As String) As Object
        Return f.GetType().GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f)
    End Function

    ''' <summary>
    ''' Calls the form's protected OnKeyDown directly, so the form reacts as if the key were pressed
    ''' without needing focus.
    ''' </summary>
    Private Shared Sub Key(ByVal f As Form, ByVal k As Keys)
        Raise(f, "OnKeyDown", New KeyEventArgs(k))
    End Sub

    ''' <summary>Draws questions of topic 1 until one of 51-55 (key P2) comes, then ticks the option.</summary>
    Private Shared Function AnswerTopic1(ByVal choice As String) As Form
        Dim f = FromMenu(Of AutoEcoleEvaluation)("BtnAutoEcoleEva")
        ' Index 1 of ChoixCours is topic 1.
        Pick(f, "ChoixCours", CType(Ctl(f, "ChoixCours"), ComboBox).Items(1).ToString())
        ' Questions are drawn at random. After 1000 draws with none of 51 to 55, the last drawn
        ' question stays and the asserts may fail.
        For i = 1 To 1000
            Click(f, "BtnOperation")
            ' Tampon2Solution shows the number of the question just drawn.
            If {"51", "52", "53", "54", "55"}.Contains(Ctl(f, "Tampon2Solution").Text) Then Exit For
        Next
        CType(Ctl(f, choice), RadioButton).Checked = True
        Click(f, "BtnReponse")
        Return f
    End Function

    <Fact>
    Public Sub TheRightChoiceIsPraisedAndAWrongOneFails()
        Dim f = AnswerTopic1("P2")
        Assert.True(Ctl(f, "TexteTrouver").Visible)
        Assert.Equal("Bravoo, tu as trouvé !!!", Ctl(f, "TexteTrouver").Text)
        ' Closing everything makes the second run start from a freshly opened menu and evaluation
        ' form.
        CloseAll()
        ' A wrong tick must show TexteRater and hide the praise.
        f = AnswerTopic1("P1")
        Assert.True(Ctl(f, "TexteRater").Visible)
        Assert.False(Ctl(f, "TexteTrouver").Visible)
    End Sub

    <Fact>
    Public Sub TheTenQuestionTestEndsWithTheScore()
        ' Set up before opening, so the score message after the tenth answer can be found in
        ' Messages.
        AnswerMessageBoxes()
        Dim f = FromMenu(Of AutoEcoleEvaluation)("BtnAutoEcoleEva")
        ' Index 7 is the ten-question test.
        Pick(f, "ChoixCours", CType(Ctl(f, "ChoixCours"), ComboBox).Items(7).ToString())
        ' Every round ticks P1 whether it is right or not, so only the message's form is checked,
        ' for any score.
        For i = 1 To 10
            Click(f, "BtnOperation")
            CType(Ctl(f, "P1"), RadioButton).Checked = True
            Click(f, "BtnReponse")
        Next
        ' Matches "Tu as N point(s)/10" for any N.
        Assert.Contains(Messages, Function(m) m.StartsWith("Tu as ") AndAlso m.Contains(" point(s)/10"))
    End Sub

    <Fact>
    Public Sub TypingATermListsItsLinesAndAPickShowsTheDefinition()
        Dim f = FromMenu(Of RechercheAutoEcole)("BtnAutoEcoleRecher")
        ' Types the term and picks the single line listed, which fills Definition.
        PickTheOnlyMatch(f, "permis")
        Assert.StartsWith("Document qui autorise", Ctl(f, "Definition").Text)
    End Sub

    <Fact>
    Public Sub TheSimulatorMenuOpensTheTenScenes()
        Dim menu = FromMenu(Of AutoEcoleSimulateur)("Button1")
        ' Listed before clicking because each click opens a form. The count before and after each
        ' click requires exactly one new form per button.
        For Each b In menu.Controls.OfType(Of Button)().ToList()
            Dim before = Application.OpenForms.Count
            b.PerformClick()
            Application.DoEvents()
            Assert.Equal(before + 1, Application.OpenForms.Count)
        Next
        Assert.Equal(10, menu.Controls.OfType(Of Button)().Count())
    End Sub

    <Fact>
    Public Sub TheArrowKeysSteerTheLearnersCar()
        Dim f = Open(New AutoEcoleCroisement())
        Dim car = Ctl(f, "VoiturePrincipale1")
        Dim top = car.Top
        Key(f, Keys.Up)
        ' One Up press moves the car 10 pixels up.
        Assert.Equal(top - 10, car.Top)
        Dim g = Open(New AutoEcoleIntersection1Revision())
        ' The revision scene opens with Enoncer disabled.
        Assert.False(Ctl(g, "Enoncer").Enabled)
    End Sub

    <Fact>
    Public Sub TheCarMovesOnlyWhenEveryControlIsSet()
        Dim f = Open(New AutoEcoleDeplacement())
        Dim car = Ctl(f, "VoiturePrincipale1")
        Dim left = car.Left
        ' Every driving control is set to "Oui", with clutch "E" and first gear, so only
        ' ClignoterD is still unset.
        For Each c In {"FreinerParking", "Contacter", "AC", "Demarrer", "Freiner", "Ceinturer", "Retroviser", "Patiner", "MarcherA"}
            Ctl(f, c).Text = "Oui"
        Next
        Ctl(f, "Embrayer").Text = "E"
        Ctl(f, "Vitesser").Text = "1"
        Key(f, Keys.Left)
        Tick(f, "Timer2")
        Key(f, Keys.Left)
        ' Without ClignoterD, the key, tick, key sequence leaves the car where it was.
        Assert.Equal(left, car.Left)
        Click(f, "ClignoterD")
        ' After ClignoterD is clicked, the same sequence must move the car left.
        Key(f, Keys.Left)
        Tick(f, "Timer2")
        Key(f, Keys.Left)
        Assert.True(car.Left < left)
    End Sub

    <Fact>
    Public Sub TheCrossroadsCountDownAndDriveTheScene()
        Dim f = Open(New AutoEcoleIntersection2())
        ' Timer1 is already running once the scene has loaded.
        Assert.True(CType(Field(f, "_Timer1"), Timer).Enabled)
        Dim cars = {"VoitureHDG1", "VoitureVHB1", "VoitureVBH1", "VoitureHGD1"}.Select(Function(n) Ctl(f, n)).ToList()
        Dim places = cars.Select(Function(c) c.Location).ToList()
        Click(f, "Lancer")
        For Each t In {"TimerGD", "TimerHB", "TimerDG", "TimerBH"}
            ' Only the timers that Lancer enabled get five ticks each.
            If CType(Field(f, "_" & t), Timer).Enabled Then Tick(f, t, 5)
        Next
        ' xUnit compares the lists item by item, so the test passes if any one car has moved.
        Assert.NotEqual(places, cars.Select(Function(c) c.Location).ToList())
        Assert.True(CType(Field(Open(New AutoEcoleIntersection3()), "_Timer1"), Timer).Enabled)
    End Sub

    <Fact>
    Public Sub ATypedPassingOrderIsMarked()
        ' Maps each scenario k to the right passing order for Ordre1 and Ordre2.
        Dim keys As New Dictionary(Of Double, String()) From {{0, {"2", "1"}}, {1, {"3", "2"}}, {2, {"4", "3"}}}
        Dim f As Form = Nothing
        ' Each load draws k at random, so the scene is reopened up to 200 times. If no wanted k
        ' comes, keys(...) throws KeyNotFoundException.
        For i = 1 To 200
            f = Open(New AutoEcoleIntersection2Revision())
            If keys.ContainsKey(CDbl(Field(f, "k"))) Then Exit For
            Shut(f)
        Next
        Dim right = keys(CDbl(Field(f, "k")))
        Type(f, "Ordre1", right(0))
        Type(f, "Ordre2", right(1))
        Click(f, "Lancer")
        Assert.Equal("Bravooo !!!", Ctl(f, "Observation").Text)
        ' A wrong first place must bring the revision message.
        Type(f, "Ordre1", "9")
        Click(f, "Lancer")
        Assert.Equal("Révise encore.", Ctl(f, "Observation").Text)
    End Sub

    ''' <summary>Picks a topic of the driving quiz again (by way of index 0, so the choice changes).</summary>
    Private Shared Sub PickTopic(ByVal f As Form, ByVal index As Integer)
        Dim c = CType(Ctl(f, "ChoixCours"), ComboBox)
        ' SelectedIndexChanged fires only on a change, so passing through 0 redraws even when
        ' index was already selected; DoEvents then runs the pending handlers.
        c.SelectedIndex = 0
        c.SelectedIndex = index
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub PickingATopicCanDrawItsLastQuestion()
        Dim f = FromMenu(Of AutoEcoleEvaluation)("BtnAutoEcoleEva")
        ' Pairs of {topic index, last question number}; for example, topic 7 must sometimes draw
        ' question 70 within 2000 re-picks.
        For Each topic In {({3, 20}), ({4, 30}), ({5, 30}), ({7, 70})}
            Dim seen = False
            For i = 1 To 2000
                PickTopic(f, topic(0))
                If Ctl(f, "Tampon2Solution").Text = CStr(topic(1)) Then seen = True : Exit For
            Next
            Assert.True(seen, "topic " & topic(0) & " never drew question " & topic(1))
        Next
    End Sub

    <Fact>
    Public Sub ARightAnswerInTheTestScoresOnceHoweverOftenItIsSent()
        Dim f = FromMenu(Of AutoEcoleEvaluation)("BtnAutoEcoleEva")
        For Each mode In {7, 8}
            ' Re-picks and answers P1 until one answer is marked right; sending it twice more must
            ' leave the score at 1 and gains at "1/1".
            For i = 1 To 200
                PickTopic(f, mode)
                CType(Ctl(f, "P1"), RadioButton).Checked = True
                Click(f, "BtnReponse")
                If Ctl(f, "TexteTrouver").Visible Then Exit For
            Next
            Assert.Equal(1, CInt(Field(f, "score")))
            Click(f, "BtnReponse")
            Click(f, "BtnReponse")
            Assert.Equal(1, CInt(Field(f, "score")))
            Assert.Equal("1/1", Ctl(f, "gains").Text)
        Next
    End Sub

    <Fact>
    Public Sub TheTestShowsNoQuestionAfterItsLast()
        AnswerMessageBoxes()
        Dim f = FromMenu(Of AutoEcoleEvaluation)("BtnAutoEcoleEva")
        For Each mode In {7, 8}
            Messages.Clear()
            PickTopic(f, mode)
            ' The pick draws question 1, and these nine clicks reach question 10.
            For i = 2 To 10
                Click(f, "BtnOperation")
            Next
            Dim last = Ctl(f, "Enonce").Text
            ' The eleventh draw ends the test: the score message appears, the statement stays the
            ' tenth one, and P1 is disabled.
            Click(f, "BtnOperation")
            Assert.Contains(Messages, Function(m) m.StartsWith("Tu as ") AndAlso m.Contains(" point(s)/10"))
            Assert.Equal(last, Ctl(f, "Enonce").Text)
            Assert.False(Ctl(f, "P1").Enabled)
            ' Re-enabled so the next mode can run on the same form.
            Ctl(f, "BtnOperation").Enabled = True
            Ctl(f, "BtnReponse").Enabled = True
        Next
    End Sub

    ''' <summary>Opens the scene until its Load draws the scenario k asked for.</summary>
    Private Shared Function OpenScene(ByVal scene As Func(Of Form), ByVal k As Double) As Form
        Dim f As Form = Nothing
        ' Reopens up to 300 times; if k never comes, the assert reports the k actually drawn.
        For i = 1 To 300
            f = Open(scene())
            If CDbl(Field(f, "k")) = k Then Exit For
            Shut(f)
        Next
        Assert.Equal(k, CDbl(Field(f, "k")))
        Return f
    End Function

    <Fact>
    Public Sub TheRightPassingOrderOfTheTopAndRightCarScenesIsPraised()
        ' Scene 3 needs only two places, so its third order is left blank.
        Dim keys As New Dictionary(Of Double, String()) From {{3, {"1", "4", ""}}, {4, {"2", "1", "4"}}}
        For Each scene In keys.Keys
            Dim f = OpenScene(Function() New AutoEcoleIntersection2Revision(), scene)
            Type(f, "Ordre1", keys(scene)(0))
            Type(f, "Ordre2", keys(scene)(1))
            Type(f, "Ordre3", keys(scene)(2))
            Click(f, "Lancer")
            Assert.Equal("Bravooo !!!", Ctl(f, "Observation").Text)
            Shut(f)
        Next
    End Sub

    <Fact>
    Public Sub TheTrailingCarOvertakesAndReturnsToItsLane()
        Dim f = Hold(OpenScene(Function() New AutoEcoleDepassement(), 1))
        Dim trailing = Ctl(f, "VoiturePrincipale1")
        Dim leading = Ctl(f, "VoiturePrincipale2")
        ' After 30 ticks, the trailing car must be more than 150 pixels past the leading one and
        ' back on its lane at Top 340.
        Tick(f, "Timer2", 30)
        Assert.True(trailing.Left > leading.Left + 150)
        Assert.Equal(340, trailing.Top)
    End Sub

    <Fact>
    Public Sub ASceneWhoseDataFileIsMissingSaysSoAndCloses()
        ' The private copy of the data, by its own path: the links beside the tests name the shipped files.
        Dim sounds = Data.Replace("\"c, "/"c) & "Questionnaire/Jeux/JeuxVoitureSons.txt"
        ' The menu is opened first so the test can check that it outlives the failing scenes.
        Dim menu = FromMenu(Of AutoEcoleSimulateur)("Button1")
        ' Renaming the file makes every scene's load find it missing; Finally moves it back even
        ' when an assert fails.
        File.Move(sounds, sounds & ".x")
        Try
            For Each scene In New Func(Of Form)() {Function() New AutoEcoleDeplacement(), Function() New AutoEcoleCroisement(),
                                                   Function() New AutoEcoleDepassement(), Function() New AutoEcoleLigneContinue(),
                                                   Function() New AutoEcoleIntersection1(), Function() New AutoEcoleIntersection2Revision(),
                                                   Function() New AutoEcoleIntersection3(), Function() New AutoEcoleIntersection3Revision()}
                AnswerMessageBoxes()
                Dim f = Open(scene())
                Assert.True(f.IsDisposed, f.Name & " stays open")
                ' Each scene must dispose itself after exactly one message.
                Assert.True(Messages.Count = 1, f.Name & " showed " & Messages.Count & " message(s)")
            Next
            Assert.False(menu.IsDisposed)
            Assert.Contains(menu, Application.OpenForms.Cast(Of Form)())
        Finally
            ' Forms are closed before the file is restored, so none is still using the renamed
            ' path.
            CloseAll()
            File.Move(sounds & ".x", sounds)
        End Try
    End Sub

End Class
