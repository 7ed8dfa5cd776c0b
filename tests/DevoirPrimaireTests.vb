Imports WindowsApplication1

''' <summary>
''' The French primary homework, reached as the program reaches it: the Primaire menu's homework
''' button, then the buttons of InterfaceDevoirPrimaire.
''' </summary>
Public MustInherit Class DevoirPrimaireTestBase
    Implements IDisposable

    ''' <summary>
    ''' Runs after each test, closing every form the test opened.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    ''' <summary>
    ''' Results file of the primary homework, which Answer and RowCount read.
    ''' </summary>
    Protected Shared ReadOnly Results As String = Data & "Questionnaire\Devoir\GestionDevoirPrimaire.txt"

    ''' <summary>The program's default instance of the form of that name.</summary>
    Protected Shared Function Instance(ByVal name As String) As Form
        ' Reads the property of that name on My.Forms by late binding, giving the same default
        ' instance that VB creates on first access to it.
        Return CallByName(WindowsApplication1.My.MyProject.Forms, name, CallType.Get)
    End Function

    ''' <summary>Clicks a button of the homework menu and returns the exercise form it shows.</summary>
    Protected Shared Function Exercise(ByVal button As String, ByVal name As String) As Form
        AnswerMessageBoxes()
        ' The exercise is entered through the primary menu's homework button, and the homework
        ' menu must then be visible. The form is looked up by its runtime type name, taking the
        ' last one opened. LastOrDefault lets a missing form reach the assert with a readable
        ' message.
        Click(Open(Instance("InterfacePrimaire")), "BtnDevoirPrimaire")
        Dim menu = Instance("InterfaceDevoirPrimaire")
        Assert.True(menu.Visible)
        Click(menu, button)
        Dim f = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(x) x.GetType().Name = name)
        Assert.True(f IsNot Nothing AndAlso f.Visible, name & " is not shown")
        Return f
    End Function

    Protected Shared Sub Level(ByVal f As Form, ByVal index As Integer)
        ' DoEvents lets the level's redraw finish before the test reads the question.
        DirectCast(Ctl(f, "NiveauFait"), ComboBox).SelectedIndex = index
        Application.DoEvents()
    End Sub

    ''' <summary>Types the answer and presses the answer button; returns the row it appended to the results file.</summary>
    Protected Shared Function Answer(ByVal f As Form, ByVal text As String) As String()
        ' Like the secondary Answer, but with one answer box only. The row is taken as the file's
        ' last line.
        Dim before = RowCount()
        Type(f, "Reponse", text)
        Click(f, "BtnReponse")
        Assert.Equal(before + 1, RowCount())
        Dim row = File.ReadAllLines(Results).Last().Split("|"c)
        Assert.Equal(15, row.Length)
        Return row
    End Function

    Protected Shared Function RowCount() As Integer
        Return If(File.Exists(Results), File.ReadAllLines(Results).Length, 0)
    End Function

    ''' <summary>The expected answer that the form drew with its question.</summary>
    Protected Shared Function Expected(ByVal f As Form) As String
        ' The hidden box where the form keeps its expected answer. Tampon2Ok holds the second part
        ' for decimals.
        Return Ctl(f, "Tampon1Ok").Text
    End Function

    ''' <summary>Observation, points and time limit that OptionResultat.txt gives on its line 0 (right) or 1 (wrong, time-out).</summary>
    Protected Shared Function Outcome(ByVal line As Integer) As String()
        Return File.ReadAllLines(Data & "Questionnaire\Devoir\OptionResultat.txt")(line).Split("|"c)
    End Function

    ''' <summary>Marked right: the picture and text shown, the observation and points of a right answer logged.</summary>
    Protected Shared Sub MarkedRight(ByVal f As Form, ByVal row As String())
        ' Column 10 holds the observation and column 12 the points.
        Assert.True(Ctl(f, "TexteTrouver").Visible, f.Name & ": right answer not marked right")
        Assert.False(Ctl(f, "TexteRater").Visible)
        Assert.Equal(Outcome(0)(0), row(10))
        Assert.Equal(Outcome(0)(1), row(12))
    End Sub

    Protected Shared Sub MarkedWrong(ByVal f As Form, ByVal row As String())
        Assert.True(Ctl(f, "TexteRater").Visible, f.Name & ": wrong answer not marked wrong")
        Assert.False(Ctl(f, "TexteTrouver").Visible)
        Assert.Equal(Outcome(1)(0), row(10))
        Assert.Equal(Outcome(1)(1), row(12))
    End Sub

End Class

''' <summary>Addition, subtraction, multiplication and division on random numbers, three levels.</summary>
Public Class DevoirPrimaireArithmeticTests
    Inherits DevoirPrimaireTestBase

    ''' <summary>
    ''' A division uses integer division, so 17 and 5 give "3". The division word problem asserts
    ''' its numbers divide exactly. Any sign other than +, - and x is treated as a division.
    ''' </summary>
    Private Shared Function Result(ByVal f As Form, ByVal op As Char) As String
        Dim a = CInt(Ctl(f, "Nombre1").Text), b = CInt(Ctl(f, "Nombre2").Text)
        Select Case op
            Case "+"c : Return (a + b).ToString()
            Case "-"c : Return (a - b).ToString()
            Case "x"c : Return (a * b).ToString()
            Case Else : Return (a \ b).ToString()
        End Select
    End Function

    <Fact>
    Public Sub EachOperationMarksTheRightResultRightAndLogsIt()
        ' Each tuple holds the menu button, the form's type name, and the sign shown in the
        ' question.
        For Each t In {Tuple.Create("BtnAdditionPrimaire", "PrimaireDevoirAddition", "+"c),
                       Tuple.Create("BtnSoustractionPrimaire", "PrimaireDevoirSoustraction", "-"c),
                       Tuple.Create("BtnMultiplicationPrimaire", "PrimaireDevoirMultiplication", "x"c),
                       Tuple.Create("BtnDivisionPrimaire", "PrimaireDevoirDivision", ":"c)}
            Dim f = Exercise(t.Item1, t.Item2)
            ' Operation stays disabled until a level is picked. The sign must appear between
            ' spaces in the question.
            Assert.False(Ctl(f, "BtnOperation").Enabled)
            Level(f, 0)
            Assert.Contains(" " & t.Item3 & " ", Ctl(f, "OperationFait").Text)
            MarkedRight(f, Answer(f, Result(f, t.Item3)))
            Assert.Equal("Mathématiques", Ctl(f, "MatiereFait").Text)
        Next
    End Sub

    <Fact>
    Public Sub AWrongResultIsMarkedWrongAndOperationDrawsTheNextQuestion()
        Dim f = Exercise("BtnAdditionPrimaire", "PrimaireDevoirAddition")
        Level(f, 0)
        ' Appending "1" always changes the number, so 12 becomes "121", which is wrong. Operation
        ' must then draw a question starting "Calcule : " and enable the answer box again.
        MarkedWrong(f, Answer(f, Result(f, "+"c) & "1"))
        Click(f, "BtnOperation")
        Assert.StartsWith("Calcule : ", Ctl(f, "OperationFait").Text)
        Assert.True(Ctl(f, "Reponse").Enabled)
    End Sub

    <Fact>
    Public Sub TheDivisionWordProblemNamesAPupilAndDividesExactly()
        Dim f = Exercise("BtnDivisionPrimaire", "PrimaireDevoirDivision")
        ' Level 2 gives a word problem naming one of two pupils. Its dividend is a multiple of its
        ' divisor, so the integer quotient is exact.
        Assert.Equal("Division", Ctl(f, "LessonFait").Text)
        Level(f, 2)
        Assert.Matches("^(Paul|Awa) range \d+ livres sur \d+ étagères", Ctl(f, "OperationFait").Text)
        Assert.Equal(0, CInt(Ctl(f, "Nombre1").Text) Mod CInt(Ctl(f, "Nombre2").Text))
        MarkedRight(f, Answer(f, Result(f, ":"c)))
    End Sub

End Class

''' <summary>Decimals, conversions, geometry with units, and trade: the same cycle on each form's own question.</summary>
Public Class DevoirPrimaireMeasureTests
    Inherits DevoirPrimaireTestBase

    <Fact>
    Public Sub EachFormMarksItsExpectedAnswerWithItsUnitRight()
        ' Each tuple holds the button, the form's type name, and the unit the expected answer ends
        ' with: metres for geometry, F for trade.
        For Each t In {Tuple.Create("BtnCarrePrimaire", "PrimaireDevoirCarre", "m"),
                       Tuple.Create("BtnRectanglePrimaire", "PrimaireDevoirRectangle", "m"),
                       Tuple.Create("BtnCerclePrimaire", "PrimaireDevoirCercle", "m"),
                       Tuple.Create("BtnTrianglePrimaire", "PrimaireDevoirTriangle", "m"),
                       Tuple.Create("BtnCommerce", "PrimaireDevoirCommerce", "F")}
            Dim f = Exercise(t.Item1, t.Item2)
            Level(f, 0)
            Assert.Matches("^(Paul|Awa) ", Ctl(f, "OperationFait").Text)
            Assert.EndsWith(t.Item3, Expected(f))
            MarkedRight(f, Answer(f, Expected(f)))
        Next
    End Sub

    <Fact>
    Public Sub TheTradeProblemNamesEachSumThenAsksTheLevelsQuestion()
        Dim f = Exercise("BtnCommerce", "PrimaireDevoirCommerce")
        Level(f, 5)
        ' The pattern is anchored at the end, so the question must finish with the level's
        ' profit-or-loss question.
        Assert.Matches("de transport et, pour la manutention, \d+F\. \d+ sacs sont abîmés ; il vend les sacs restants à \d+F le sac\. Quel est son bénéfice ou sa perte \?$", Ctl(f, "OperationFait").Text)
    End Sub

    <Fact>
    Public Sub TheRectangleWidthProblemGivesThePerimeterAndTheLength()
        Dim f = Exercise("BtnRectanglePrimaire", "PrimaireDevoirRectangle")
        ' The width is half the perimeter minus the length: perimeter 30m and length 9m give 15 −
        ' 9, so "6m".
        Level(f, 2)
        Dim m = System.Text.RegularExpressions.Regex.Match(Ctl(f, "OperationFait").Text, "de périmètre (\d+)m et de longueur (\d+)m\. Quelle est sa largeur \?$")
        Assert.True(m.Success, Ctl(f, "OperationFait").Text)
        Assert.Equal((CInt(m.Groups(1).Value) \ 2 - CInt(m.Groups(2).Value)) & "m", Expected(f))
    End Sub

    <Fact>
    Public Sub TheTriangleProblemsNameTheHeightAndThePerimeter()
        Dim f = Exercise("BtnTrianglePrimaire", "PrimaireDevoirTriangle")
        ' Level 1 asks for the area from height and base. Level 2 asks for the third side from two
        ' sides and the perimeter.
        Level(f, 1)
        Assert.Matches("^(Paul|Awa) a un champ triangulaire de hauteur \d+m et de base \d+m\. Quelle est son aire \?$", Ctl(f, "OperationFait").Text)
        Level(f, 2)
        Assert.Matches("^(Paul|Awa) a un champ triangulaire de côtés \d+m; \d+m et de périmètre \d+m\. Quel est le troisième côté \?$", Ctl(f, "OperationFait").Text)
    End Sub

    <Fact>
    Public Sub ATriangleAreaOfOddBaseTimesHeightKeepsItsHalf()
        Dim f = Exercise("BtnTrianglePrimaire", "PrimaireDevoirTriangle"), h = 0, b = 0
        ' Level 2 and then 1 redraws an area question, up to 200 times, until height × base is
        ' odd. If no odd product turns up, the ".5" answer below is wrong and the test fails.
        For i = 1 To 200
            Level(f, 2)
            Level(f, 1)
            Dim m = System.Text.RegularExpressions.Regex.Match(Ctl(f, "OperationFait").Text, "hauteur (\d+)m et de base (\d+)m")
            h = CInt(m.Groups(1).Value) : b = CInt(m.Groups(2).Value)
            If (h * b) Mod 2 = 1 Then Exit For
        Next
        ' The half of an odd product ends in .5: height 3 and base 5 give 15, so "7.5m²".
        MarkedRight(f, Answer(f, h * b \ 2 & ".5m²"))
    End Sub

    <Fact>
    Public Sub AConversionIsAnsweredWithItsTargetUnit()
        Dim f = Exercise("BtnConversionPrimaire", "PrimaireDevoirConversion")
        Level(f, 0)
        ' Nombre2 holds the target unit, and the question must end with it. The expected value
        ' typed without its unit is marked wrong, and the next question answered with its unit is
        ' marked right.
        Dim unit = Ctl(f, "Nombre2").Text
        Assert.EndsWith(" en " & unit, Ctl(f, "OperationFait").Text)
        MarkedWrong(f, Answer(f, Expected(f)))
        Click(f, "BtnOperation")
        MarkedRight(f, Answer(f, Expected(f) & Ctl(f, "Nombre2").Text))
    End Sub

    <Fact>
    Public Sub ASmallConversionIsTheDecimalAPupilWrites()
        Dim f = Exercise("BtnConversionPrimaire", "PrimaireDevoirConversion")
        Dim units = {"mm", "cm", "dm", "m", "dam", "hm", "km"}, value = 0, d = 0
        For i = 1 To 1000
            Level(f, 1)
            Level(f, 0)
            ' The unit is what remains of Nombre1 after its leading digits. d is the number of
            ' powers of ten from the source unit up to the target.
            Dim shown = Ctl(f, "Nombre1").Text, unit = shown.TrimStart("0123456789".ToCharArray())
            value = CInt(shown.Substring(0, shown.Length - unit.Length))
            d = Array.IndexOf(units, Ctl(f, "Nombre2").Text) - Array.IndexOf(units, unit)
            ' The loop looks for value / 10^d below 0.0001. For example, "5mm" into "km" gives d =
            ' 6, and 5 < 100. With d of 4 or less no value qualifies.
            If value > 0 And value < 10 ^ (d - 4) Then Exit For
        Next
        Assert.True(value > 0 And value < 10 ^ (d - 4), "no conversion below 0.0001 was drawn")
        ' Decimal division gives 0.000005 in fixed notation, where a Double of the same value
        ' prints as 5E-06.
        Dim written = (CDec(value) / CDec(10 ^ d)).ToString()
        MarkedRight(f, Answer(f, written & Ctl(f, "Nombre2").Text))
    End Sub

    <Fact>
    Public Sub ADecimalIsSplitIntoItsIntegerAndDecimalParts()
        Dim f = Exercise("BtnDecimauxPrimaire", "PrimaireDevoirDecimaux")
        Level(f, 0)
        ' The expected answer is the whole part, so Nombre1 must start with it. The decimal part
        ' comes from Tampon2Ok.
        Dim n = Ctl(f, "Nombre1").Text
        Assert.StartsWith(Expected(f), n)
        Type(f, "Reponse2", Ctl(f, "Tampon2Ok").Text)
        Dim row = Answer(f, Expected(f))
        MarkedRight(f, row)
        ' Column 9 spells out both parts in this exact French wording.
        Assert.Equal("Partie entière : " & Expected(f) & " ; Partie décimale : " & Ctl(f, "Tampon2Ok").Text, row(9))
    End Sub

    <Fact>
    Public Sub DecimalPartsWithAWrongDecimalPartAreWrong()
        Dim f = Exercise("BtnDecimauxPrimaire", "PrimaireDevoirDecimaux")
        Level(f, 0)
        ' A right whole part with "x" as the decimal part is wrong.
        Type(f, "Reponse2", "x")
        MarkedWrong(f, Answer(f, Expected(f)))
    End Sub

End Class

''' <summary>French by level: the question comes from the file of the level picked.</summary>
Public Class DevoirPrimaireFrenchTests
    Inherits DevoirPrimaireTestBase

    <Fact>
    Public Sub EachFormAsksTheQuestionOfTheLevelPickedAndMarksItsAnswerRight()
        ' Each tuple holds the button, the form's type name, the level to pick, and the answer
        ' that level's question expects. So each of these levels must draw a question with that
        ' answer.
        For Each t In {Tuple.Create("BtnLettrePrimaire", "PrimaireDevoirLettreMot", 1, "r"),
                       Tuple.Create("BtnAdjectifsPrimaire", "PrimaireDevoirAdjectifs", 0, "a"),
                       Tuple.Create("BtnAnalyseGrammaticalePrimaire", "PrimaireDevoirAnalyseGrammaticale", 2, "ba"),
                       Tuple.Create("BtnOrthographeAdverbePrimaire", "PrimaireDevoirOrthographeAdverbe", 0, "a"),
                       Tuple.Create("BtnArticleGenrePrimaire", "PrimaireDevoirArticleGenre", 1, "chatte"),
                       Tuple.Create("BtnAntoSynoHomoPrimaire", "PrimaireDevoirAntoSynoHomo", 2, "beau"),
                       Tuple.Create("BtnPronomPrimaire", "PrimaireDevoirPronom", 0, "il"),
                       Tuple.Create("BtnPresentSimpleIndicaPrimaire", "PrimaireDevoirPresentSimpleIndicatif", 0, "suis"),
                       Tuple.Create("BtnFuturSimpleIndicaPrimaire", "PrimaireDevoirFuturSimpleIndicatif", 2, "chanterai"),
                       Tuple.Create("BtnImparfaitSimpleIndicaPrimaire", "PrimaireDevoirImparfaitSimpleIndicatif", 3, "finissais"),
                       Tuple.Create("BtnPasseSimpleIndicaPrimaire", "PrimaireDevoirPasseSimpleIndicatif", 4, "pris"),
                       Tuple.Create("BtnPasseComposeIndicaPrimaire", "PrimaireDevoirPasseComposeIndicatif", 1, "ai eu")}
            Dim f = Exercise(t.Item1, t.Item2)
            Assert.Equal("Français", Ctl(f, "MatiereFait").Text)
            Level(f, t.Item3)
            Assert.Equal(t.Item4, Expected(f))
            MarkedRight(f, Answer(f, t.Item4))
        Next
    End Sub

    <Fact>
    Public Sub AWrongWordIsMarkedWrong()
        Dim f = Exercise("BtnArticleGenrePrimaire", "PrimaireDevoirArticleGenre")
        Level(f, 0)
        ' Level 0 of the article exercise must not expect "le".
        MarkedWrong(f, Answer(f, "le"))
    End Sub

End Class

''' <summary>One-level quizzes: the question is drawn when the form opens, Opération gives the next.</summary>
Public Class DevoirPrimaireQuizTests
    Inherits DevoirPrimaireTestBase

    <Fact>
    Public Sub EachQuizMarksTheShownQuestionRightThenOperationGivesAnother()
        ' Each pair holds the button and the form's type name. These forms draw a question on
        ' opening with no level to pick, and Operation must leave a new question with the answer
        ' box enabled.
        For Each t In {Tuple.Create("BtnLesAccords", "PrimaireDevoirAccords"), Tuple.Create("BtnLesVerbes", "PrimaireDevoirVerbe"),
                       Tuple.Create("BtnPlurielPrimaire", "PrimaireDevoirPluriel"), Tuple.Create("BtnFrancaisAnglais", "PrimaireDevoirFrancaisAnglais"),
                       Tuple.Create("BtnAnglaisFrancais", "PrimaireDevoirAnglaisFrancais"), Tuple.Create("BtnEnglishArticlesPrimaire", "PrimaireEnglishDevoirArticle"),
                       Tuple.Create("BtnEnglishAntonymPrimaire", "PrimaireEnglishDevoirAntonym"), Tuple.Create("BtnEnglishHomonymPrimaire", "PrimaireEnglishDevoirHomonym"),
                       Tuple.Create("BtnEnglishPresentTensePrimaire", "PrimaireEnglishDevoirPresent"), Tuple.Create("BtnEnglishPastTensePrimaire", "PrimaireEnglishDevoirPastTense"),
                       Tuple.Create("BtnEnglishPastParticiplePrimaire", "PrimaireEnglishDevoirPastParticiple"), Tuple.Create("BtnCultureGenerale1", "PrimaireDevoirCultureGenerale"),
                       Tuple.Create("BtnCultureGenerale2", "PrimaireDevoirCultureGeneraleN2"), Tuple.Create("BtnTicN1", "PrimaireDevoirTIC"),
                       Tuple.Create("BtnTicN2", "PrimaireDevoirTICN2")}
            Dim f = Exercise(t.Item1, t.Item2)
            Assert.NotEqual("", Ctl(f, "OperationFait").Text)
            Assert.True(Ctl(f, "Reponse").Enabled, t.Item2)
            MarkedRight(f, Answer(f, Expected(f)))
            Click(f, "BtnOperation")
            Assert.NotEqual("", Ctl(f, "OperationFait").Text)
            Assert.True(Ctl(f, "Reponse").Enabled, t.Item2 & ": no next question")
        Next
    End Sub

    <Fact>
    Public Sub ThePresentTenseHomeworkAsksFromItsOwnFile()
        Dim f = Exercise("BtnEnglishPresentTensePrimaire", "PrimaireEnglishDevoirPresent")
        Dim shown = Ctl(f, "OperationFait").Text, expect = Expected(f)
        ' A line of the present-tense file is split on '|'. The shown question is fields 0, 1, 2
        ' and 4 joined with no separator, and field 3 is the answer.
        Assert.Contains(File.ReadAllLines(Data & "Questionnaire\Devoir\EnglishQuestionDevoirPresent.txt").Select(Function(l) l.Split("|"c)),
                        Function(q) q(0) & q(1) & q(2) & q(4) = shown AndAlso q(3) = expect)
        ' Column 4 of the row names the lesson.
        Assert.Equal("Present tense", Answer(f, expect)(4))
    End Sub

    <Fact>
    Public Sub TheFrenchQuizzesLogTheirOwnSubjectLessonAndLevel()
        For Each t In {Tuple.Create("BtnLesAccords", "PrimaireDevoirAccords", "Les accords"), Tuple.Create("BtnLesVerbes", "PrimaireDevoirVerbe", "Les verbes")}
            ' Columns 2 to 4 are subject, lesson and level. For these two quizzes the lesson and
            ' the level are both the quiz name.
            Dim row = Answer(Exercise(t.Item1, t.Item2), "x")
            Assert.Equal({"Français", t.Item3, t.Item3}, row.Skip(2).Take(3).ToArray())
        Next
        For Each t In {Tuple.Create("BtnTicN1", "PrimaireDevoirTIC"), Tuple.Create("BtnTicN2", "PrimaireDevoirTICN2")}
            ' Both ICT quizzes log "TIC" in column 3, whether the answer is right or not.
            Assert.Equal("TIC", Answer(Exercise(t.Item1, t.Item2), "x")(3))
        Next
    End Sub

    <Fact>
    Public Sub AHomeworkWhoseQuestionFileIsMissingSaysSoAndClosesInsteadOfFailingToOpen()
        ' The private copy of the data, by its own path: the links beside the tests name the shipped files.
        Dim questions = Data.Replace("\"c, "/"c) & "Questionnaire/Devoir/EnglishQuestionDevoirPastTense.txt"
        ' The question file is renamed away, and in Finally it is moved back after the forms are
        ' closed.
        File.Move(questions, questions & ".x")
        Try
            AnswerMessageBoxes()
            Click(Open(Instance("InterfacePrimaire")), "BtnDevoirPrimaire")
            Click(Instance("InterfaceDevoirPrimaire"), "BtnEnglishPastTensePrimaire")
            Dim f = OpenForm(Of PrimaireEnglishDevoirPastTense)()
            ' The exercise must not stay open, and exactly one message must have been collected.
            Assert.True(f Is Nothing OrElse f.IsDisposed)
            Assert.Equal(1, Messages.Count)
        Finally
            CloseAll()
            File.Move(questions & ".x", questions)
        End Try
    End Sub

End Class

''' <summary>The countdown, and the answer button that waits for an answer.</summary>
Public Class DevoirPrimaireTimerTests
    Inherits DevoirPrimaireTestBase

    <Fact>
    Public Sub WhenTheCountdownReachesZeroTheQuestionIsLoggedAsFailed()
        Dim f = Exercise("BtnLettrePrimaire", "PrimaireDevoirLettreMot")
        Level(f, 0)
        Dim before = RowCount()
        ' Chrono shows the seconds left, so ticking that many times reaches zero.
        Tick(f, "Timer1", CInt(Ctl(f, "Chrono").Text))
        Assert.True(Ctl(f, "TempsFini").Visible)
        Assert.False(Ctl(f, "Reponse").Enabled)
        Assert.Equal(before + 1, RowCount())
        Dim row = File.ReadAllLines(Results).Last().Split("|"c)
        Assert.Equal({Outcome(1)(0), Outcome(0)(2), Outcome(1)(1)}, row.Skip(10).Take(3).ToArray())
    End Sub

    <Fact>
    Public Sub ATimedOutOperationLogsItsQuestionAndItsResult()
        For Each t In {Tuple.Create("BtnAdditionPrimaire", "PrimaireDevoirAddition", "+"),
                       Tuple.Create("BtnSoustractionPrimaire", "PrimaireDevoirSoustraction", "-"),
                       Tuple.Create("BtnDivisionPrimaire", "PrimaireDevoirDivision", ":")}
            Dim f = Exercise(t.Item1, t.Item2)
            Level(f, 0)
            Hold(f)
            ' The operands are read after Hold and before time runs out. Division uses integer
            ' division, as in Result.
            Dim a = CInt(Ctl(f, "Nombre1").Text), b = CInt(Ctl(f, "Nombre2").Text)
            Dim r = If(t.Item3 = "+", a + b, If(t.Item3 = "-", a - b, a \ b))
            Tick(f, "Timer1", CInt(Ctl(f, "Chrono").Text))
            Dim row = File.ReadAllLines(Results).Last().Split("|"c)
            ' Column 5 ends with the operation, and column 9 must add " = " and its result.
            Assert.EndsWith(a & " " & t.Item3 & " " & b, row(5))
            Assert.Equal(a & " " & t.Item3 & " " & b & " = " & r, row(9))
        Next
    End Sub

    <Fact>
    Public Sub TheAnswerButtonStaysDisabledUntilSomethingIsTyped()
        Dim f = Exercise("BtnPronomPrimaire", "PrimaireDevoirPronom")
        Level(f, 0)
        ' The answer button is disabled until text is typed in the answer box.
        Assert.False(Ctl(f, "BtnReponse").Enabled)
        Type(f, "Reponse", "il")
        Assert.True(Ctl(f, "BtnReponse").Enabled)
    End Sub

    ''' <summary>An operation on decimals (one answer) that times out after a whole-and-decimal-part question logs no second expected answer.</summary>
    <Fact>
    Public Sub ADecimalOperationTimedOutLogsNoSecondExpectedAnswer()
        Dim f = Exercise("BtnDecimauxPrimaire", "PrimaireDevoirDecimaux")
        ' Level 0 asks for both parts and is answered wrongly to log a row with a second expected
        ' answer. Level 1 then draws a one-answer operation that runs out of time.
        Level(f, 0)
        Type(f, "Reponse2", "x")
        Answer(f, "x")
        Level(f, 1)
        Hold(f)
        Tick(f, "Timer1", CInt(Ctl(f, "Chrono").Text))
        Dim row = File.ReadAllLines(Results).Last().Split("|"c)
        Assert.Equal("Opération", row(4))
        ' The lesson is written "Opération" here, and column 14 must be empty.
        Assert.Equal("", row(14))
    End Sub

    ''' <summary>A subtraction of decimals expects the decimal a pupil writes (6.106), not the leftovers of
    ''' the double arithmetic (6.10599999999999), whether the level or the Operation button drew it.</summary>
    <Fact>
    Public Sub ADecimalSubtractionIsTheDecimalAPupilWrites()
        ' Each answer in the search logs a row: the results file goes back as it was, so later forms load it quickly.
        Dim kept = IO.File.ReadAllBytes(Results)
        ' leftovers is the same test as in the secondary review: a subtraction whose double
        ' difference prints differently from its three-decimal rounding.
        Try
            Dim f = Exercise("BtnDecimauxPrimaire", "PrimaireDevoirDecimaux")
            Dim a = 0.0, b = 0.0
            Dim leftovers = Function()
                                a = CDbl(Ctl(f, "Nombre1").Text) : b = CDbl(Ctl(f, "Nombre2").Text)
                                Return Ctl(f, "Signe").Text = "-" AndAlso (a - b).ToString() <> Math.Round(a - b, 3).ToString()
                            End Function
            ' Level 0 and then 1 redraws, up to 2000 times. The expected answer is the decimal
            ' difference printed through Double.
            For i = 1 To 2000
                Level(f, 0)
                Level(f, 1)
                If leftovers() Then Exit For
            Next
            Assert.True(leftovers(), "no subtraction with leftovers was drawn by the level")
            MarkedRight(f, Answer(f, CDbl(CDec(a) - CDec(b)).ToString()))
            ' Operation draws the next question, and each unwanted one is answered "x" to log its
            ' row before the next draw.
            For i = 1 To 2000
                Click(f, "BtnOperation")
                If leftovers() Then Exit For
                Answer(f, "x")
            Next
            Assert.True(leftovers(), "no subtraction with leftovers was drawn by Operation")
            MarkedRight(f, Answer(f, CDbl(CDec(a) - CDec(b)).ToString()))
        Finally
            IO.File.WriteAllBytes(Results, kept)
        End Try
    End Sub

End Class

''' <summary>The teacher's own questions: subject, tool and question written, then asked as homework.</summary>
Public Class DevoirPrimaireQuestionnaireTests
    Inherits DevoirPrimaireTestBase

    <Fact>
    Public Sub AQuestionWrittenByTheTeacherIsAskedAndMarked()
        AnswerMessageBoxes()
        ' Opens the primary questionnaire menu. A subject is added in the subjects form and saved.
        Click(Open(Instance("InterfaceQuestionnaire")), "BtnQuestionnairePrimaire")
        Dim menu = Instance("InterfaceQuestionnairePrimaire")
        Click(menu, "BtnMatiereQuestionnaire")
        Dim subjects = OpenForm(Of MatiereQuestionnairePrimaire)()
        Type(subjects, "Colonne1", "Histoire")
        Click(subjects, "BtnAdd2")
        Click(subjects, "BtnSave2")
        Click(menu, "BtnOutilQuestionnaire")
        ' A tool is added with a name and a second field, and it must then appear in the writer's
        ' Outils list.
        Dim tools = OpenForm(Of OutilsQuestionnairePrimaire)()
        Type(tools, "Colonne1", "Carte")
        Type(tools, "Colonne2", "M. Diallo")
        Click(tools, "BtnAdd2")
        Click(tools, "BtnSave2")

        Click(menu, "BtnQuestionnaire")
        Dim writer = Instance("QuestionnairePrimaire")
        Assert.Contains("Carte", DirectCast(Ctl(writer, "Outils"), ComboBox).Items.Cast(Of Object).Select(Function(o) o.ToString()))
        ' A question and its answer are typed and the subject "Histoire" is picked. No image path
        ' is typed.
        Type(writer, "Colonne1", "Qui a fondé Rome ?")
        Type(writer, "Colonne2", "Romulus")
        Pick(writer, "Colonne6", "Histoire")
        Click(writer, "BtnAdd")
        Click(writer, "BtnSave")

        Click(menu, "BtnDevoirQuestionnaire")
        Dim homework = Instance("DevoirQuestionnairePrimaire")
        ' Picking the subject must ask the question just written and show a picture. The row must
        ' log "Histoire" in both columns 2 and 3.
        Pick(homework, "NiveauFait", "Histoire")
        Assert.Equal("Qui a fondé Rome ?", Ctl(homework, "OperationFait").Text)
        Assert.NotNull(DirectCast(Ctl(homework, "Image1"), PictureBox).Image)
        Dim row = Answer(homework, "Romulus")
        MarkedRight(homework, row)
        Assert.Equal({"Histoire", "Histoire"}, {row(2), row(3)})
    End Sub

End Class

''' <summary>The teacher's review of the results that every exercise writes.</summary>
Public Class DevoirPrimaireReviewTests
    Inherits DevoirPrimaireTestBase

    <Fact>
    Public Sub TheReviewShowsTheRowsTheExercisesWroteWithTheAnswersReadable()
        ' Three rows are logged: a right article, a wrong plural, and a time-out with nothing
        ' typed.
        Dim f = Exercise("BtnArticleGenrePrimaire", "PrimaireDevoirArticleGenre")
        Level(f, 0)
        Answer(f, "la")
        f = Exercise("BtnPlurielPrimaire", "PrimaireDevoirPluriel")
        Answer(f, "chevals")
        f = Exercise("BtnLettrePrimaire", "PrimaireDevoirLettreMot")
        Level(f, 0)
        Tick(f, "Timer1", CInt(Ctl(f, "Chrono").Text))

        Dim controle = Open(WindowsApplication1.My.MyProject.Forms.InterfaceControleDevoir)
        Click(controle, "BtnControleDevoirPrimaire")
        Dim review = OpenForm(Of ControleDevoirPrimaire)()
        Dim rows = DirectCast(Ctl(review, "ListView1"), ListView).Items.Cast(Of ListViewItem)().ToList()
        ' The review must list every row in the results file.
        Assert.Equal(RowCount(), rows.Count)
        ' The last three items show the decrypted typed and expected answers as "typed/expected".
        ' The time-out row has an empty typed answer.
        Dim answers = rows.Skip(rows.Count - 3).Select(Function(r) r.SubItems(6).Text & "/" & r.SubItems(7).Text).ToArray()
        Assert.Equal({"la/la", "chevals/chevaux", "/a"}, answers)
    End Sub

End Class
