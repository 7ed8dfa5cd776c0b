Imports System.Text.RegularExpressions
Imports WindowsApplication1

' The primary activities and the educational games, opened from the menus as the program opens them:
' Primaire, Primary, Secondaire (its 6e/5e games), the educational games menu, and FCulture.
Public MustInherit Class GamesTest
    Implements IDisposable

    Public Sub New()
        ' xUnit creates a new test class instance for every Fact, so this runs before each test
        ' and before any form is opened.
        AnswerMessageBoxes()
    End Sub

    ''' <summary>
    ''' xUnit calls Dispose after each Fact whether it passed or failed, so CloseAll runs at the end
    ''' of every test.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    ''' <summary>
    ''' Each menu accessor passes one of the program's default form instances to Open and returns
    ''' Open's result. The tests then hand these menus to Via to reach the games.
    ''' </summary>
    Protected Shared Function Primaire() As Form
        Return Open(WindowsApplication1.My.MyProject.Forms.InterfacePrimaire)
    End Function

    Protected Shared Function Primary() As Form
        Return Open(WindowsApplication1.My.MyProject.Forms.InterfacePrimary)
    End Function

    Protected Shared Function Secondaire() As Form
        Return Open(WindowsApplication1.My.MyProject.Forms.InterfaceSecondaire)
    End Function

    ''' <summary>
    ''' This is the educational games menu. The word, car, picture and moral games are reached
    ''' through its lists.
    ''' </summary>
    Protected Shared Function Jeux() As Form
        Return Open(WindowsApplication1.My.MyProject.Forms.InterfaceJeuxEducatifs)
    End Function

    ''' <summary>Picks an entry of a menu's list and returns the form it opened.</summary>
    Protected Shared Function Via(Of T As Form)(ByVal menu As Form, ByVal list As String, ByVal index As Integer, Optional ByVal held As Boolean = False) As T
        ' Setting SelectedIndex picks the entry by its position in the list, so 1 is the second
        ' entry. The assertion below requires that this change alone opens a form of type T.
        DirectCast(Ctl(menu, list), ComboBox).SelectedIndex = index
        ' If the pick opened nothing of type T, NotNull stops the test here rather than at a later
        ' read.
        Dim f = OpenForm(Of T)()
        Assert.NotNull(f)
        ' When held, the form goes to Hold. Otherwise pending window messages are pumped so its
        ' load and first paint finish before the test reads its controls.
        If held Then Hold(f) Else Application.DoEvents()
        Return f
    End Function

    ''' <summary>
    ''' In WinForms, Visible is false while any parent is hidden. So this reports what is on screen,
    ''' not only the control's own flag.
    ''' </summary>
    Protected Shared Function Shown(ByVal f As Form, ByVal name As String) As Boolean
        Return Ctl(f, name).Visible
    End Function

    ''' <summary>
    ''' This takes the first run of digits, with a leading minus sign, from the control's text.
    ''' "Rayon 7m" gives 7, "-12" gives -12, and "12,5" gives only 12.
    ''' </summary>
    Protected Shared Function Num(ByVal f As Form, ByVal name As String) As Integer
        Return CInt(Regex.Match(Ctl(f, name).Text, "-?\d+").Value)
    End Function

    ''' <summary>
    ''' Unlike Via, this works on a form that is already open. DoEvents lets the form handle the
    ''' messages raised by the change before the test reads it.
    ''' </summary>
    Protected Shared Sub Choose(ByVal f As Form, ByVal combo As String, ByVal index As Integer)
        DirectCast(Ctl(f, combo), ComboBox).SelectedIndex = index
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' The call is late-bound through CObj, so any control with a Checked property can be ticked,
    ''' whether radio button or check box. A control without one throws at run time.
    ''' </summary>
    Protected Shared Sub Check(ByVal f As Form, ByVal name As String)
        CObj(Ctl(f, name)).Checked = True
        Application.DoEvents()
    End Sub

    ''' <summary>Types the answers (box, text pairs), presses Answer and asserts the verdict.</summary>
    Protected Shared Sub Answer(ByVal f As Form, ByVal right As Boolean, ByVal ParamArray boxes As String())
        ' The boxes come in name, text pairs, hence Step 2. ("Reponse", "3", "Reste", "2") fills
        ' Reponse with 3 and Reste with 2. An odd count makes boxes(i + 1) throw on the last name.
        For i = 0 To boxes.Length - 1 Step 2
            Type(f, boxes(i), boxes(i + 1))
        Next
        Click(f, "BtnReponse")
        ' The verdict is read only after every box is filled and BtnReponse is clicked.
        Verdict(f, right)
    End Sub

    Protected Shared Sub Verdict(ByVal f As Form, ByVal right As Boolean)
        If right Then
            ' Right means ImageTrouver shown and ImageRater hidden; wrong is the mirror image. A
            ' form showing both pictures, or neither, fails either branch.
            Assert.True(Shown(f, "ImageTrouver") And Not Shown(f, "ImageRater"), f.Name & " should be right")
        Else
            Assert.True(Shown(f, "ImageRater") And Not Shown(f, "ImageTrouver"), f.Name & " should be wrong")
        End If
    End Sub

End Class

''' <summary>
''' Every arithmetic game is played twice on the same open form: one round answered right, then a
''' new draw answered wrong.
''' </summary>
Public Class GamesArithmeticTests
    Inherits GamesTest

    ''' <summary>
    ''' The operands are read again after BtnOperation because that click redraws them. For 7 and 5
    ''' under subtraction, 2 must be marked right; for the next draw, the result plus one must be
    ''' marked wrong.
    ''' </summary>
    Private Shared Sub Play(ByVal f As Form, ByVal level As Integer, ByVal op As Func(Of Integer, Integer, Integer))
        Choose(f, "Niveau", level)
        Answer(f, True, "Reponse", op(Num(f, "TextBox1"), Num(f, "TextBox2")).ToString())
        Click(f, "BtnOperation")
        Answer(f, False, "Reponse", (op(Num(f, "TextBox1"), Num(f, "TextBox2")) + 1).ToString())
    End Sub

    <Fact>
    Public Sub TheResultOfTheDrawnOperationIsRightAndAnotherIsWrong()
        ' Each call gives the menu, its list, the entry index, the level and the operation on
        ' TextBox1 and TextBox2. French multiplication and division come from Secondaire's Maths65
        ' list, not from Primaire.
        Play(Via(Of JeuxPFAddition)(Primaire, "Maths_Primaire", 1), 3, Function(a, b) a + b)
        Play(Via(Of JeuxPAAddition)(Primary, "MathsPrimary", 1), 2, Function(a, b) a + b)
        Play(Via(Of JeuxPFSoustraction)(Primaire, "Maths_Primaire", 2), 1, Function(a, b) a - b)
        Play(Via(Of JeuxPASoustraction)(Primary, "MathsPrimary", 2), 3, Function(a, b) a - b)
        Play(Via(Of JeuxPFMultiplication)(Secondaire, "Maths65", 2), 2, Function(a, b) a * b)
        Play(Via(Of JeuxPAMultiplication)(Primary, "MathsPrimary", 3), 1, Function(a, b) a * b)
        ' The French division form is kept so that the remainder loop below plays it again at
        ' level 2, after its level 1 round.
        Dim division = Via(Of JeuxPFDivision)(Secondaire, "Maths65", 3)
        ' At level 1 only the integer quotient is typed. \ truncates, so 17 and 5 give 3.
        Play(division, 1, Function(a, b) a \ b)
        For Each f In New Form() {Via(Of JeuxPADivision)(Primary, "MathsPrimary", 4), division}
            Choose(f, "Niveau", 2)
            Dim a = Num(f, "TextBox1"), b = Num(f, "TextBox2")
            ' The quotient and Mod give the pair for 17 and 5 as 3 and 2.
            Answer(f, True, "Reponse", (a \ b).ToString(), "Reste", (a Mod b).ToString())
            Click(f, "BtnOperation")
            a = Num(f, "TextBox1") : b = Num(f, "TextBox2")
            ' Adding b keeps the sum intact but puts the remainder out of range. For 17 and 5,
            ' quotient 3 with remainder 7 still totals 17, so the form must reject a remainder
            ' that is not below the divisor.
            Answer(f, False, "Reponse", (a \ b).ToString(), "Reste", (a Mod b + b).ToString())
        Next
    End Sub

    <Fact>
    Public Sub TheDecimalsGameMarksTheResultOfItsOperation()
        Dim f = Via(Of JeuxPFDecimaux)(Secondaire, "Maths65", 11)
        ' The operations are indexed by level - 1: level 1 adds, level 2 subtracts, level 3
        ' multiplies.
        Dim ops As Func(Of Double, Double, Double)() = {Function(a, b) a + b, Function(a, b) a - b, Function(a, b) a * b}
        For level = 1 To 3
            Choose(f, "Niveau", level)
            ' Each operand must be a whole number or have one decimal digit, with a dot or a
            ' comma. "12,5 3" passes; "12.55 3" fails.
            Assert.Matches("^\d+([.,]\d)? \d+([.,]\d)?$", Ctl(f, "TextBox1").Text & " " & Ctl(f, "TextBox2").Text)
            ' CDbl parses with the current culture's decimal separator.
            Dim a = CDbl(Ctl(f, "TextBox1").Text), b = CDbl(Ctl(f, "TextBox2").Text)
            ' At the subtraction level the first operand must not be the smaller, so the expected
            ' result is never negative. The other levels skip the check.
            Assert.True(a >= b Or level <> 2)
            ' The result is rounded to two places before ToString. 1.1 + 2.2, which is
            ' 3.3000000000000003 as a Double, is typed as 3.3, and 2.5 × 1.5 as 3.75.
            Answer(f, True, "Reponse", Math.Round(ops(level - 1)(a, b), 2).ToString())
            Click(f, "BtnOperation")
            a = CDbl(Ctl(f, "TextBox1").Text) : b = CDbl(Ctl(f, "TextBox2").Text)
            ' Adding one before rounding always yields a different number, so the answer must be
            ' graded wrong.
            Answer(f, False, "Reponse", Math.Round(ops(level - 1)(a, b) + 1, 2).ToString())
        Next
    End Sub

    <Fact>
    Public Sub FractionsConversionAndNumbersInWordsAreMarked()
        For Each f In New Form() {Via(Of JeuxPFFraction)(Secondaire, "Maths65", 1), Via(Of JeuxPAFraction)(Primary, "MathsPrimary", 5)}
            Choose(f, "Niveau", 4) ' addition with the same denominator
            ' At level 4 the sum keeps the shared denominator. Nbre5 = 2, Nbre7 = 3 and Nbre8 = 7
            ' are typed as numerator 5 and denominator 7.
            Answer(f, True, "Reponse1N", (Num(f, "Nbre5") + Num(f, "Nbre7")).ToString(), "Reponse1D", Num(f, "Nbre8").ToString())
            Click(f, "BtnOperation")
            ' The numerator plus one over the same denominator is wrong whatever was drawn.
            Answer(f, False, "Reponse1N", (Num(f, "Nbre5") + Num(f, "Nbre7") + 1).ToString(), "Reponse1D", Num(f, "Nbre8").ToString())
        Next

        ' The units run from smallest to largest, so the gap between two indexes is the power of
        ' ten between the units.
        Dim units = {"mm", "cm", "dm", "m", "dam", "hm", "km"}
        For Each f In New Form() {Via(Of JeuxPFConversion)(Secondaire, "Maths65", 5), Via(Of JeuxPAConversion)(Primary, "MathsPrimary", 7)}
            For round = 1 To 5
                ' Round 1 picks conversion kind 1. Later rounds redraw with BtnOperation and stay
                ' on that kind.
                If round = 1 Then Choose(f, "Conversion", 1) Else Click(f, "BtnOperation")
                ' The given quantity must be digits followed directly by a lowercase unit, like
                ' "35dam".
                Dim given = Regex.Match(Ctl(f, "Conver1").Text, "^(\d+)([a-z]+)$")
                Dim target = Ctl(f, "VConver1").Text
                ' For 35dam to m, dam is index 4 and m is index 3, so 35 × 10^1 = 350. For 35mm to
                ' m the result is 35 × 10^-3 = 0.035. The ^ operator yields a Double.
                Dim value = CInt(given.Groups(1).Value) * 10 ^ (Array.IndexOf(units, given.Groups(2).Value) - Array.IndexOf(units, target))
                ' The format "0.#######" keeps up to seven decimals with no trailing zeros, then
                ' the target unit is appended, as in 0.035m. Rounds 1 to 4 type the right value.
                ' Round 5 puts a 1 in front, so 350m becomes 1350m, and expects it to be marked
                ' wrong.
                Answer(f, round < 5, "Reponse", If(round < 5, Format(value, "0.#######"), "1" & Format(value, "0.#######")) & target)
            Next
        Next

        ' Index n holds the word for n, from zero to twenty. Splitting on spaces only keeps
        ' dix-sept as one entry.
        Dim french = "zéro un deux trois quatre cinq six sept huit neuf dix onze douze treize quatorze quinze seize dix-sept dix-huit dix-neuf vingt".Split(" "c)
        Dim english = "Zero one two three four five six seven eight nine ten eleven twelve thirteen fourteen fifteen sixteen seventeen eighteen nineteen twenty".Split(" "c)
        ' DirectCast to Form gives both tuples the same type, so they fit one array. Each form is
        ' paired with its language's words.
        For Each c In {Tuple.Create(DirectCast(Via(Of JeuxPFNombre)(Secondaire, "Maths65", 4), Form), french), Tuple.Create(DirectCast(Via(Of JeuxPANombre)(Primary, "MathsPrimary", 6), Form), english)}
            Dim f = c.Item1
            ' The drawn Nbre1 to Nbre3 index the word lists, so each must lie between 0 and 20, or
            ' the lookup throws.
            Choose(f, "Nombre", 1)
            Answer(f, True, "Reponse1", c.Item2(Num(f, "Nbre1")), "Reponse2", c.Item2(Num(f, "Nbre2")), "Reponse3", c.Item2(Num(f, "Nbre3")))
            Click(f, "BtnOperation")
            ' Leaving the third box empty must make the round wrong even though the first two
            ' words are right.
            Answer(f, False, "Reponse1", c.Item2(Num(f, "Nbre1")), "Reponse2", c.Item2(Num(f, "Nbre2")), "Reponse3", "")
        Next
    End Sub

    <Fact>
    Public Sub AWonRoundOfNumbersInWordsClosesAllItsBoxes()
        For Each f In New Form() {Via(Of JeuxPFNombre)(Secondaire, "Maths65", 4), Via(Of JeuxPANombre)(Primary, "MathsPrimary", 6)}
            ' Kind 2 is answered by copying the Tampon1Ok to Tampon3Ok texts into the three boxes.
            Choose(f, "Nombre", 2)
            Answer(f, True, "Reponse1", Ctl(f, "Tampon1Ok").Text, "Reponse2", Ctl(f, "Tampon2Ok").Text, "Reponse3", Ctl(f, "Tampon3Ok").Text)
            ' Or evaluates both sides, so the test fails if either box stays enabled after the won
            ' round.
            Assert.False(Ctl(f, "Reponse2").Enabled Or Ctl(f, "Reponse3").Enabled, f.Name)
        Next
    End Sub

    <Fact>
    Public Sub AFractionExerciseShowsNothingOfTheExerciseBefore()
        For Each f In New Form() {Via(Of JeuxPFFraction)(Secondaire, "Maths65", 1), Via(Of JeuxPAFraction)(Primary, "MathsPrimary", 5)}
            Choose(f, "Niveau", 4)
            ' Level 4 is marked with its boxes left empty, then level 2 is picked and marked the
            ' same way.
            Click(f, "BtnReponse")
            Choose(f, "Niveau", 2) ' common denominator: its answer is the two fractions, no single expected fraction
            Click(f, "BtnReponse")
            ' The three texts are joined so one comparison checks them all. Any text left from the
            ' level 4 round fails the test.
            Assert.Equal("", Ctl(f, "Nbre9").Text & Ctl(f, "ReponseOkN").Text & Ctl(f, "ReponseOkD").Text)
            ' Level 1 comes between 2 and 3, so level 3 is reached from another exercise, not
            ' straight from level 2.
            Choose(f, "Niveau", 1)
            Choose(f, "Niveau", 3) ' comparison: its worked step is not covered
            Assert.False(Shown(f, "masquerSimplification"), f.Name)
        Next
    End Sub

End Class

Public Class GamesGeometryTests
    Inherits GamesTest

    ' A right perimeter with a wrong area tells that the area is missed.
    Private Shared Sub AreaWrong(ByVal f As Form, ByVal perimeter As String, ByVal area As String)
        Type(f, "Reponse", perimeter)
        Type(f, "Reponse2", area)
        Click(f, "BtnReponse")
        ' The picture that must show is RaterSurface, not ImageRater, and ImageTrouver must stay
        ' hidden.
        Assert.True(Shown(f, "RaterSurface") And Not Shown(f, "ImageTrouver"), f.Name)
    End Sub

    <Fact>
    Public Sub ThePerimeterAndAreaWithTheirUnitsAreMarkedRight()
        For Each f In New Form() {Via(Of JeuxPFCarre)(Secondaire, "Maths65", 9), Via(Of JeuxPACarre)(Primary, "MathsPrimary", 11)}
            ' A side of 6 gives 24m and 36m². The unit is part of the typed text.
            Dim c = Num(f, "Longueur")
            Answer(f, True, "Reponse", 4 * c & "m", "Reponse2", c * c & "m²")
            Click(f, "BtnOperation")
            ' After a new draw, the side itself is typed as the area: side 6 gives 24m and 6m², so
            ' only the area is wrong.
            AreaWrong(f, 4 * Num(f, "Longueur") & "m", Num(f, "Longueur") & "m²")
        Next
        For Each f In New Form() {Via(Of JeuxPFRectangle)(Secondaire, "Maths65", 7), Via(Of JeuxPARectangle)(Primary, "MathsPrimary", 9)}
            Dim l = Num(f, "Longueur"), w = Num(f, "Largeur")
            ' An 8 by 5 rectangle gives 2 × (8 + 5) = 26m and 40m².
            Answer(f, True, "Reponse", 2 * (l + w) & "m", "Reponse2", l * w & "m²")
        Next
        For Each f In New Form() {Via(Of JeuxPFCercle)(Secondaire, "Maths65", 8), Via(Of JeuxPACercle)(Primary, "MathsPrimary", 10)}
            Dim r = Num(f, "Rayon")
            ' Pi is taken as 3.14, rounded to three places. Radius 5 gives 31.4m and 78.5m².
            Answer(f, True, "Reponse", Math.Round(2 * r * 3.14, 3) & "m", "Reponse2", Math.Round(r * r * 3.14, 3) & "m²")
        Next
        ' A rhombus has half the product of its diagonals for area: 50m and 30m give 750m².
        For Each f In New Form() {Via(Of JeuxPFLosange)(Secondaire, "Maths65", 10), Via(Of JeuxPALosange)(Primary, "MathsPrimary", 12)}
            Dim big = Num(f, "Gd"), small = Num(f, "Pd")
            ' In VB, / on integers yields a Double, so diagonals 7 and 3 give 10.5m². The
            ' perimeter is four times Cote.
            Answer(f, True, "Reponse", 4 * Num(f, "Cote") & "m", "Reponse2", big * small / 2 & "m²")
            Click(f, "BtnOperation")
            ' The wrong area is the whole product with no halving.
            AreaWrong(f, 4 * Num(f, "Cote") & "m", Num(f, "Gd") * Num(f, "Pd") & "m²")
        Next
        For Each f In New Form() {Via(Of JeuxPFTriangle)(Secondaire, "Maths65", 6), Via(Of JeuxPATriangle)(Primary, "MathsPrimary", 8)}
            Choose(f, "TypeTriangle", 1)
            ' Lon3 is the base and Haut the height. 9 and 5 give 9 × 5 / 2 = 22.5, kept at three
            ' places as 22.5m².
            Answer(f, True, "Reponse", Num(f, "Lon1") + Num(f, "Lon2") + Num(f, "Lon3") & "m", "Reponse2", Math.Round(Num(f, "Lon3") * Num(f, "Haut") / 2, 3) & "m²")
        Next
    End Sub

    <Fact>
    Public Sub ANewTriangleGivesTheWholeTime()
        Dim f = Via(Of JeuxPFTriangle)(Secondaire, "Maths65", 6)
        Choose(f, "TypeTriangle", 1)
        ' Chrono right after the first draw is taken as the full time. After BtnOperation it must
        ' read the same again.
        Dim full = Ctl(f, "Chrono").Text
        Click(f, "BtnOperation")
        Assert.Equal(full, Ctl(f, "Chrono").Text)
    End Sub

End Class

Public Class GamesProblemsTests
    Inherits GamesTest

    <Fact>
    Public Sub LinesMarketProblemsAndEtreAreMarked()
        ' Figures named ...H are perpendicular lines (first choice), ...P parallel (second), ...S oblique (third).
        For Each f In New Form() {Via(Of JeuxPFDroite)(Primaire, "Maths_Primaire", 4), Via(Of JeuxPADroite)(Primary, "MathsPrimary", 14)}
            Choose(f, "TypeDroite", 1)
            ' Tampon2Ok's text names the drawing. Exactly one of Droite<text>H, P and S must
            ' exist, or Single throws. Find searches nested controls too.
            Dim figure = f.Controls.Find("Droite" & Ctl(f, "Tampon2Ok").Text & "H", True).Concat(f.Controls.Find("Droite" & Ctl(f, "Tampon2Ok").Text & "P", True)).Concat(f.Controls.Find("Droite" & Ctl(f, "Tampon2Ok").Text & "S", True)).Single()
            Assert.True(figure.Visible)
            ' The last letter picks the radio button: H is 1, P is 2, S is 3. IndexOf is
            ' zero-based, hence the + 1.
            Dim kind = "HPS".IndexOf(figure.Name.Last()) + 1
            Check(f, "RadioButton" & kind)
            Click(f, "BtnReponse")
            Verdict(f, True)
        Next

        ' Cost price: the quantities bought times their prices, plus transport and taxes.
        For Each f In New Form() {Via(Of JeuxPFCommerce)(Primaire, "Maths_Primaire", 3), Via(Of JeuxPACommerce)(Primary, "MathsPrimary", 13)}
            Choose(f, "OptionCommerce", 1)
            ' Every run of digits in the statement is taken in order.
            Dim n = Regex.Matches(Ctl(f, "Enonce").Text, "\d+").Cast(Of Match)().Select(Function(m) CInt(m.Value)).ToArray()
            ' The first two pairs are quantity times price and the last number is added once. For
            ' 3, 200, 2, 150, 500 that is 600 + 300 + 500 = 1400f.
            Dim cost = n(0) * n(1) + n(2) * n(3) + n.Last()
            Answer(f, True, "Reponse", cost & "f")
            Click(f, "BtnOperation")
            ' A zero cost is typed after a new draw and must be marked wrong.
            Answer(f, False, "Reponse", "0f")
        Next

        ' The keys are capitalised pronouns, matched against the statement's first word.
        Dim present As New Dictionary(Of String, String) From {{"Je", "suis"}, {"Tu", "es"}, {"Il", "est"}, {"Nous", "sommes"}, {"Vous", "êtes"}, {"Ils", "sont"}}
        For Each f In New Form() {Via(Of JeuxPFEtre)(Primaire, "FrancaisPF", 6), Via(Of JeuxPAEtre)(Primary, "EnglishPA", 10)}
            Choose(f, "TypeEtre", 1)
            Dim sentence = Ctl(f, "Enonce").Text
            ' "Il (être) grand" is typed as "Il est grand". A first word missing from the
            ' dictionary throws KeyNotFoundException.
            Answer(f, True, "Solution", sentence.Replace("(être)", present(sentence.Split(" "c)(0))))
            Click(f, "BtnOperation")
            ' The new statement typed back unchanged, still holding (être), is the wrong answer.
            Answer(f, False, "Solution", Ctl(f, "Enonce").Text)
        Next
    End Sub

    <Fact>
    Public Sub AfterTheTimeOutTheAnswerIsNotMarkedRight()
        Dim present As New Dictionary(Of String, String) From {{"Je", "suis"}, {"Tu", "es"}, {"Il", "est"}, {"Nous", "sommes"}, {"Vous", "êtes"}, {"Ils", "sont"}}
        For Each f In New Form() {Via(Of JeuxPFEtre)(Primaire, "FrancaisPF", 6), Via(Of JeuxPAEtre)(Primary, "EnglishPA", 10)}
            Choose(f, "TypeEtre", 1)
            ' The form is held before the clock is run down, so only the ticks below move it.
            Hold(f)
            ' Timer1 is ticked as many times as Chrono shows, which runs the time out without
            ' waiting for it.
            Tick(f, "Timer1", CInt(Ctl(f, "Chrono").Text))
            Dim sentence = Ctl(f, "Enonce").Text
            Dim expected = sentence.Replace("(être)", present(sentence.Split(" "c)(0)))
            ' The right sentence, typed once the time is up, must still be marked wrong.
            Answer(f, False, "Solution", expected)
            Assert.True(Shown(f, "TempsFini"), f.Name)
            ' SolutionOk must carry the expected sentence, so the solution shows even though the
            ' late answer was refused.
            Assert.Equal(expected, Ctl(f, "SolutionOk").Text)
        Next
    End Sub

    <Fact>
    Public Sub AWrongLinePickStaysWrong()
        For Each f In New Form() {Via(Of JeuxPFDroite)(Primaire, "Maths_Primaire", 4), Via(Of JeuxPADroite)(Primary, "MathsPrimary", 14)}
            Choose(f, "TypeDroite", 1)
            Dim figure = {"H", "P", "S"}.SelectMany(Function(k) f.Controls.Find("Droite" & Ctl(f, "Tampon2Ok").Text & k, True)).Single()
            Dim kind = "HPS".IndexOf(figure.Name.Last()) + 1
            ' kind Mod 3 + 1 moves to the next button and wraps: 1 goes to 2, 2 to 3, 3 to 1. That
            ' pick is never the right one.
            Check(f, "RadioButton" & (kind Mod 3 + 1))
            Click(f, "BtnReponse")
            Verdict(f, False)
            ' Picking the right button afterwards, on the same round, must still be marked wrong.
            Check(f, "RadioButton" & kind)
            Click(f, "BtnReponse")
            Verdict(f, False)
        Next
    End Sub

End Class

Public Class GamesArcadeTests
    Inherits GamesTest

    ''' <summary>The even- and odd-number games, Primaire and Primary. Each game opens only when its turn comes, its
    ''' timers held: only the test's ticks move it.</summary>
    Private Shared ReadOnly NumberGames As Func(Of Form)() = {Function() Via(Of JeuxPFNbrePair)(Primaire, "Maths_Primaire", 5, True), Function() Via(Of JeuxPANbrePair)(Primary, "MathsPrimary", 15, True),
                                                              Function() Via(Of JeuxPFNbreImpair)(Primaire, "Maths_Primaire", 6, True), Function() Via(Of JeuxPANbreImpair)(Primary, "MathsPrimary", 16, True)}

    <Fact>
    Public Sub ARightNumberScoresAndAnEscapedTargetEndsTheGameWithTheScore()
        For g = 0 To 3
            Dim f = NumberGames(g)()
            ' Item2 is the parity the first number must have: g \ 2 is 0 for the even games and 1
            ' for the odd. Item3 is the message opening: Primaire games need the French sentence,
            ' while Primary ones get "", which every string starts with.
            Dim c = Tuple.Create(f, g \ 2, If(g Mod 2 = 0, "Tu as 1 point", ""))
            Click(f, "Nombre1")
            Assert.Equal("1", Ctl(f, "gains").Text)
            Assert.Equal(c.Item2, CInt(Ctl(f, "Nombre1").Text) Mod 2)
            ' Timer1 ticks until Nombre2's Top drops below -60 or the form disposes itself.
            Do While Not f.IsDisposed AndAlso Ctl(f, "Nombre2").Top >= -60
                Tick(f, "Timer1")
            Loop
            ' If the escaped target did not close the form, one Timer2 tick must.
            If Not f.IsDisposed Then Tick(f, "Timer2")
            Assert.True(f.IsDisposed)
            ' The last message box text must report the single point scored.
            Assert.Contains(" 1 point", Messages.Last())
            Assert.StartsWith(c.Item3, Messages.Last())
        Next
    End Sub

    <Fact>
    Public Sub UpAndDownMoveTheCarAndTheRoundEndsWithTheScore()
        ' Each level opens only when its turn comes: its cars run from the start.
        Dim levels As Func(Of Form)() = {Function() Via(Of JeuxVoitureN1)(Jeux, "JeuxVoiture", 1), Function() Via(Of JeuxVoitureN2)(Jeux, "JeuxVoiture", 2), Function() Via(Of JeuxVoitureN3)(Jeux, "JeuxVoiture", 3)}
        For Each level In levels
            Dim f = level()
            Dim car = Ctl(f, "VoiturePrincipale1")
            Raise(f, "OnKeyDown", New KeyEventArgs(Keys.Up))
            ' Up puts the car at Top 230 and Down at 340. These are two fixed lanes, not steps.
            Assert.Equal(230, car.Top)
            Raise(f, "OnKeyDown", New KeyEventArgs(Keys.Down))
            Assert.Equal(340, car.Top)
            ' Stay in the lane of the car that comes: it hits.
            Raise(f, "OnKeyDown", New KeyEventArgs(If(Ctl(f, "Voiture1").Visible, Keys.Up, Keys.Down)))
            ' Timer2 is ticked up to 300 times, stopping at the first change of Points, which must
            ' be a single hit, -1.
            For i = 1 To 300
                Tick(f, "Timer2")
                If Ctl(f, "Points").Text <> "0" Then Exit For
            Next
            Assert.Equal("-1", Ctl(f, "Points").Text)
            ' Setting Chrono to 1 makes the next Timer1 tick the last second, so the round ends at
            ' once.
            Ctl(f, "Chrono").Text = "1"
            Tick(f, "Timer1")
            Assert.Equal("Game Over, you have -1 points", Ctl(f, "Enoncer").Text)
            Assert.True(Shown(f, "ImageRater"))
        Next
    End Sub

    <Fact>
    Public Sub TheGameClockCountsSecondsNotMoves()
        For Each game In NumberGames
            Dim f = game()
            ' 70 moves take 7 seconds at the starting pace, and the test takes far less than a minute.
            Tick(f, "Timer1", 70)
            ' The first two fields must still read 0 after 70 ticks.
            Assert.StartsWith("0 . 0 . ", Ctl(f, "TempsDuJeux").Text)
            Shut(f)
        Next
    End Sub

    <Fact>
    Public Sub ANumberPuzzleNeverStartsSolved()
        ' About one draw in twelve of the square-root puzzle deals a solved grid (0 or 1, or a layout whose swapped tiles are equal).
        For Each f In New Form() {Via(Of PuzzelRacineCarre)(Primaire, "Maths_Primaire", 7), Via(Of PAPuzzelRacineCarre)(Primary, "MathsPrimary", 18), Via(Of PAPuzzelAdditions)(Primary, "MathsPrimary", 17)}
            ' At one in twelve, the chance that 300 deals all miss a solved grid is (11/12)^300,
            ' about 5 in a trillion.
            For game = 1 To 300
                Click(f, "BtnCommencer")
                ' One Timer1 tick runs before the check, so a grid the game marks solved at its
                ' first tick shows ImageTrouver.
                Tick(f, "Timer1")
                Assert.False(Shown(f, "ImageTrouver"), f.Name & " was found before any move, game " & game)
                ' The time runs out, which shows Play again.
                Ctl(f, "Chrono").Text = "1"
                Tick(f, "Timer1")
            Next
            Shut(f)
        Next
    End Sub

End Class

Public Class GamesWordTests
    Inherits GamesTest

    <Fact>
    Public Sub TheOddOneOutTheHiddenWordAndTheMissingItemAreRecognised()
        Dim f = Via(Of JeuxCliqueIntrus1)(Jeux, "Intrus", 1)
        ' The statement reading "table" is the odd one out. First throws if none of the four shows
        ' it.
        Click(f, {"Enonce1", "Enonce2", "Enonce3", "Enonce4"}.First(Function(e) Ctl(f, e).Text = "table"))
        Verdict(f, True)
        Answer(Via(Of JeuxEcrisIntrus1)(Jeux, "Intrus", 2), True, "Reponse", "table")
        Answer(Via(Of JeuxChercherMot1)(Jeux, "ChercherMot", 1), True, "Reponse", "house")
        Answer(Via(Of JeuxChercherMot2)(Jeux, "ChercherMot", 2), True, "Reponse", "banane")
        Answer(Via(Of JeuxChercherMot3)(Jeux, "ChercherMot", 3), True, "Reponse", "elephant")
        Answer(Via(Of JeuxQuiManque1)(Jeux, "QuiManque", 1), True, "Reponse", "6")
        ' The second missing-item game is given 5, which must be marked wrong.
        Answer(Via(Of JeuxQuiManque2)(Jeux, "QuiManque", 2), False, "Reponse", "5")

        ' The odd number out stands alone on its side of a divisibility rule (by 2, 3, 5 or 9) that the three others share.
        Dim g = Via(Of JeuxEcrisIntrus22)(Jeux, "Intrus", 3)
        Dim n = {"Enonce1", "Enonce2", "Enonce3", "Enonce4"}.Select(Function(x) CInt(Ctl(g, x).Text)).ToArray()
        ' For each divisor, the numbers split into those it divides and those it doesn't. A side
        ' holding only one number gives a candidate. With 12, 18, 24 and 35, the divisors 2, 3 and
        ' 5 each leave 35 alone.
        Dim odd = {2, 3, 5, 9}.SelectMany(Function(d) {n.Where(Function(x) x Mod d <> 0).ToArray(), n.Where(Function(x) x Mod d = 0).ToArray()}).Where(Function(o) o.Length = 1).Select(Function(o) o(0)).ToList()
        ' Tampon's number must be one of these candidates, and typing it must be marked right.
        Assert.Contains(CInt(Ctl(g, "Tampon").Text), odd)
        Answer(g, True, "Reponse", Ctl(g, "Tampon").Text)
    End Sub

    <Fact>
    Public Sub TheRightPictureOrChoiceScores()
        For Each f In New Form() {Via(Of JeuxClickOnMe1)(Jeux, "CliqueImage", 1), Via(Of JeuxCliqueImage1)(Jeux, "CliqueImage", 2), Via(Of JeuxCliqueImage2)(Jeux, "CliqueImage", 3), Via(Of JeuxMorale1)(Jeux, "Morale", 1)}
            ' In all four games Photo2 is right and Photo1 wrong. A wrong click takes Points from
            ' 1 back to 0.
            Click(f, "Photo2")
            Verdict(f, True)
            Assert.Equal("1", Ctl(f, "Points").Text)
            Click(f, "Photo1")
            Verdict(f, False)
            Assert.Equal("0", Ctl(f, "Points").Text)
        Next
        Dim m = Via(Of JeuxMorale2)(Jeux, "Morale", 2)
        ' Here the right choice is found by its statement text among the four Enonce boxes.
        Click(m, {"Enonce1", "Enonce2", "Enonce3", "Enonce4"}.First(Function(e) Ctl(m, e).Text = "Je l'aide à se relever"))
        Verdict(m, True)
    End Sub

    <Fact>
    Public Sub AGameWhoseQuestionFileIsMissingSaysSoInsteadOfFailingToOpen()
        ' The private copy of the data, by its own path: the links beside the tests name the shipped files.
        Dim folder = Data.Replace("\"c, "/"c) & "Questionnaire/Jeux/", files = {"ChercherMot1.txt", "ClickOnMe1.txt"}
        For Each name In files
            ' Each file is renamed aside with ".x" rather than deleted, so Finally can restore it.
            File.Move(folder & name, folder & name & ".x")
        Next
        Try
            ' The word game opens with no round to play; the picture game, whose pictures are its round, closes.
            Dim f = Via(Of JeuxChercherMot1)(Jeux, "ChercherMot", 1)
            ' BtnSuivant disabled shows that the word game opened with nothing to move on to.
            Assert.False(Ctl(f, "BtnSuivant").Enabled)
            Choose(Jeux, "CliqueImage", 1)
            Dim g = OpenForm(Of JeuxClickOnMe1)()
            Assert.True(g Is Nothing OrElse g.IsDisposed)
            ' Exactly two message boxes are expected, one for each missing file.
            Assert.Equal(2, Messages.Count)
        Finally
            ' CloseAll runs before the files are renamed back. Both steps run even when an
            ' assertion failed, so later tests find their data.
            CloseAll()
            For Each name In files
                File.Move(folder & name & ".x", folder & name)
            Next
        End Try
    End Sub

    <Fact>
    Public Sub AQuizWhoseTimeIsUpSaysSoAndGradesNoLateAnswer()
        For Each f In New Form() {Via(Of PFAntonyme)(Primaire, "FrancaisPF", 1, True), Via(Of PFSynonyme)(Primaire, "FrancaisPF", 2, True),
                                  Via(Of PFHomonyme)(Primaire, "FrancaisPF", 3, True), Via(Of PFMasculinFeminin)(Primaire, "FrancaisPF", 4, True),
                                  Via(Of PFOnNeDitPas)(Primaire, "FrancaisPF", 5, True), Via(Of PFCultureGenerale)(Primaire, "CulturePF", 1, True),
                                  Via(Of PFTic)(Primaire, "CulturePF", 3, True), Via(Of PAAntonyme)(Primary, "EnglishPA", 1, True),
                                  Via(Of PASynonyme)(Primary, "EnglishPA", 2, True), Via(Of PAHomonyme)(Primary, "EnglishPA", 3, True),
                                  Via(Of PAMasculinFeminin)(Primary, "EnglishPA", 4, True), Via(Of PAOnNeDitPas)(Primary, "EnglishPA", 5, True),
                                  Via(Of PACulture)(Primary, "CulturePA", 1, True), Via(Of PATic)(Primary, "CulturePA", 3, True)}
            ' The right answer is typed, but Answer is pressed only once the time is up: the solution shows, the time-up stays.
            Type(f, "Solution", Ctl(f, "Tampon").Text)
            ' Timer1 is ticked Chrono's number of times to run the time out.
            Tick(f, "Timer1", CInt(Ctl(f, "Chrono").Text))
            Assert.True(Shown(f, "TempsFini"), f.Name)
            Click(f, "BtnReponse")
            ' Reponse must show Tampon's text after the late click.
            Assert.Equal(Ctl(f, "Tampon").Text, Ctl(f, "Reponse").Text)
            Assert.True(Shown(f, "TempsFini") And Not Shown(f, "ImageTrouver"), f.Name)
            Click(f, "BtnSuivant")
            ' BtnSuivant brings a new question that clears the time-up picture.
            Assert.False(Shown(f, "TempsFini"), f.Name)
        Next
    End Sub

End Class

Public Class GamesQuizTests
    Inherits GamesTest

    <Fact>
    Public Sub TheQuizAnswerOfItsFileIsMarkedRight()
        ' Each quiz form is paired with its data file's path under Questionnaire, without .txt.
        ' Several Primary forms read files in the Primaire folder, as listed.
        Dim files As New Dictionary(Of Form, String) From {
            {Via(Of PFAntonyme)(Primaire, "FrancaisPF", 1), "Primaire\Antonyme"}, {Via(Of PFSynonyme)(Primaire, "FrancaisPF", 2), "Primaire\Synonyme"},
            {Via(Of PFHomonyme)(Primaire, "FrancaisPF", 3), "Primaire\Homonyme"}, {Via(Of PFMasculinFeminin)(Primaire, "FrancaisPF", 4), "Primaire\MasculinFeminin"},
            {Via(Of PFOnNeDitPas)(Primaire, "FrancaisPF", 5), "Primaire\OnNeDitPas"}, {Via(Of PFCultureGenerale)(Primaire, "CulturePF", 1), "Primaire\CultureGenerale"},
            {Via(Of PFTic)(Primaire, "CulturePF", 3), "Primaire\Tic"}, {Via(Of PAAntonyme)(Primary, "EnglishPA", 1), "Primary\Antonyme"},
            {Via(Of PASynonyme)(Primary, "EnglishPA", 2), "Primaire\Synonyme"}, {Via(Of PAHomonyme)(Primary, "EnglishPA", 3), "Primary\Homonyme"},
            {Via(Of PAMasculinFeminin)(Primary, "EnglishPA", 4), "Primaire\MasculinFeminin"}, {Via(Of PAOnNeDitPas)(Primary, "EnglishPA", 5), "Primaire\OnNeDitPas"},
            {Via(Of PACulture)(Primary, "CulturePA", 1), "Primaire\PACulture"}, {Via(Of PATic)(Primary, "CulturePA", 3), "Primaire\PATic"}}
        For Each q In files
            Dim f = q.Key
            ' Lines are split on |. The row whose first field equals the shown statement gives the
            ' answer in its second field. First throws if no row matches.
            Dim row = File.ReadAllLines(Data & "Questionnaire\" & q.Value & ".txt").Select(Function(l) l.Split("|"c)).First(Function(r) r(0) = Ctl(f, "Enonce").Text)
            Answer(f, True, "Solution", row(1))
            Click(f, "BtnSuivant")
            ' The previous answer with an x appended cannot match, whatever question BtnSuivant
            ' brought.
            Answer(f, False, "Solution", row(1) & "x")
        Next
        ' None of the fourteen quizzes may raise a message box.
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub TheFlashcardsShowTheirSolution()
        For Each c In {Tuple.Create(Of Form, String)(Via(Of PAPresent)(Primary, "EnglishPA", 6), "Present"), Tuple.Create(Of Form, String)(Via(Of PAPastTense)(Primary, "EnglishPA", 7), "PastTense"),
                       Tuple.Create(Of Form, String)(Via(Of PAFutureTense)(Primary, "EnglishPA", 8), "FutureTense"), Tuple.Create(Of Form, String)(Via(Of PAGrammar)(Primary, "EnglishPA", 9), "Grammar")}
            Dim f = c.Item1
            ' The first line of each file holds the statement in field 1 and the solution in field
            ' 2. The form must start on that line.
            Dim row = File.ReadAllLines(Data & "Questionnaire\Primary\" & c.Item2 & ".txt")(0).Split("|"c)
            Assert.Equal(row(1), Ctl(f, "Enonce").Text)
            Click(f, "BtnReponse")
            Assert.Equal(row(2), Ctl(f, "Reponse").Text)
        Next
    End Sub

    <Fact>
    Public Sub FCultureShowsAProverbAndTheRegionsFacts()
        ' FCulture is opened directly, not through a menu list.
        Dim culture = Open(WindowsApplication1.My.MyProject.Forms.FCulture)
        Assert.True(Shown(culture, "BtnProverbs"))
        Click(culture, "BtnProverbs")
        Dim p = OpenForm(Of PAProverbes)()
        Click(p, "BtnSuivant")
        ' One BtnSuivant click must bring this proverb.
        Assert.Equal("Where there is a will, there is a way.", Ctl(p, "Enonce").Text)

        Click(culture, "BtnRegionCameroun")
        Dim r = OpenForm(Of PARegionCameroun)()
        Click(r, "BtnSuivant")
        ' Each key is a region name as it ends the question, mapped to that region's radio button.
        Dim boxes As New Dictionary(Of String, String) From {{"Far North", "ChkExtremeNord"}, {"North West", "ChkNordOuest"}, {"South West", "ChkSudOuest"},
            {"North", "ChkNord"}, {"Adamawa", "ChkAdamaoua"}, {"East", "ChkEst"}, {"South", "ChkSud"}, {"Littoral", "ChkLittoral"}, {"Central", "ChkCentre"}, {"West", "ChkOuest"}}
        For round = 1 To 2
            ' The next question starts with no region picked, so the same region can be picked again.
            Assert.False(r.Controls.OfType(Of RadioButton)().Any(Function(b) b.Checked))
            ' After trimming, the question must end with "of " plus a key. The "of " keeps West
            ' from matching North West, since "of North West" does not end with "of West".
            Check(r, boxes.First(Function(b) Ctl(r, "enonce").Text.TrimEnd().EndsWith("of " & b.Key)).Value)
            Verdict(r, True)
            ' A right pick must also fill Info1 with the region's facts.
            Assert.StartsWith("Regional capital : ", Ctl(r, "Info1").Text)
            Click(r, "BtnSuivant")
        Next
    End Sub

    <Fact>
    Public Sub ThePicturedAnimalIsNamed()
        For Each f In New Form() {Via(Of PFAnimaux)(Primaire, "CulturePF", 2), Via(Of PAAnimaux)(Primary, "CulturePA", 2)}
            Choose(f, "ChoixAnimaux", 2)
            ' GetChildIndex gives the z-order with 0 on top, so the lowest index is the picture in
            ' front.
            Dim front = {"Image1", "Image2"}.OrderBy(Function(n) f.Controls.GetChildIndex(Ctl(f, n))).First()
            ' Image1 in front must be named "le coq", Image2 "la poule".
            Answer(f, True, "Reponse", If(front = "Image1", "le coq", "la poule"))
        Next
    End Sub

    ' The button clicks of the 3x3 puzzles: each swaps the text of the tile with its neighbours in turn (Module1.cblev1).
    Private Shared ReadOnly Swaps As String() = {"12 14", "21 23 25", "32 36", "41 45 47", "52 54 56 58", "63 65 69", "74 78", "85 87 89", "96 98"}

    ''' <summary>The shortest run of clicks that brings the tiles from their places to the goal order.</summary>
    Private Shared Function Solve(ByVal tiles As String(), ByVal goal As String()) As List(Of Integer)
        ' Number the tiles by their place in the goal (the ninth is the blank).
        Dim free = Enumerable.Range(0, 9).ToList()
        ' Each tile takes the goal index of its first unused match, so equal texts are numbered in
        ' order. A tile text absent from the goal makes First throw.
        Dim start = New String(tiles.Select(Function(t)
                                                Dim k = free.First(Function(j) goal(j) = t)
                                                free.Remove(k)
                                                ' Goal index k becomes the digit character k, so a
                                                ' state is a nine-character string and the goal is
                                                ' "012345678".
                                                Return ChrW(48 + k)
                                            End Function).ToArray())
        ' seen maps each reached state to its parent and the button, 1 to 9, that led there. The
        ' start's Nothing ends the walk back.
        Dim seen As New Dictionary(Of String, Tuple(Of String, Integer)) From {{start, Nothing}}
        Dim queue As New Queue(Of String)({start})
        ' This is a breadth-first search, so the goal is first reached by a shortest run of
        ' clicks. If the goal can't be reached, the queue empties and Dequeue throws.
        Do While Not seen.ContainsKey("012345678")
            Dim s = queue.Dequeue()
            For b = 0 To 8
                ' Each button is tried on a fresh copy of s.
                Dim c = s.ToCharArray()
                For Each sw In Swaps(b).Split(" "c)
                    ' Subtracting 49, the code of '1', turns digits '1' to '9' into positions 0 to
                    ' 8.
                    Dim p = AscW(sw(0)) - 49, q = AscW(sw(1)) - 49
                    Dim t = c(p) : c(p) = c(q) : c(q) = t
                Next
                Dim n = New String(c)
                ' Only unseen states are queued, so each state is expanded once and keeps its
                ' first, shortest parent.
                If Not seen.ContainsKey(n) Then seen(n) = Tuple.Create(s, b + 1) : queue.Enqueue(n)
            Next
        Loop
        Dim path As New List(Of Integer)
        Dim x = "012345678"
        ' The walk back from the goal inserts at the front, so the list runs from the first click
        ' to the last. Tiles already in goal order give an empty list.
        Do While seen(x) IsNot Nothing
            path.Insert(0, seen(x).Item2)
            x = seen(x).Item1
        Loop
        Return path
    End Function

    <Fact>
    Public Sub TheNumberPuzzlesTilesShowTheirNumbers()
        For Each f In New Form() {Via(Of PAPuzzelAdditions)(Primary, "MathsPrimary", 17), Via(Of PAPuzzelRacineCarre)(Primary, "MathsPrimary", 18)}
            Click(f, "BtnCommencer")
            For i = 1 To 8
                ' Mono draws a button's text within 4 pixels of its edges, and none of it if it doesn't fit there
                Dim b = Ctl(f, "Button" & i), size = TextRenderer.MeasureText(b.Text, b.Font), room = Rectangle.Inflate(b.ClientRectangle, -4, -4)
                ' And evaluates both sides. The message gives the form and both sizes when the
                ' text doesn't fit.
                Assert.True(size.Width <= room.Width And size.Height <= room.Height, f.Name & ": " & size.ToString() & " in " & room.Size.ToString())
            Next
        Next
    End Sub

    <Fact>
    Public Sub TheWordPuzzleRecognisesItsSolvedGrid()
        Dim f = Via(Of PAPuzzelConjugaison)(Primary, "EnglishPA", 11)
        Click(f, "BtnCommencer")
        ' The file's first line, split on |, gives the goal texts in order. An empty entry is
        ' added for the blank ninth tile.
        Dim goal = File.ReadAllLines(Data & "Questionnaire\Primary\PuzzelConjugaison.txt")(0).Split("|"c).Concat({""}).ToArray()
        ' The Button1 to Button9 texts give the dealt layout in position order.
        Dim tiles = Enumerable.Range(1, 9).Select(Function(i) Ctl(f, "Button" & i).Text).ToArray()
        ' Solve returns button numbers 1 to 9, clicked in order.
        For Each b In Solve(tiles, goal)
            Click(f, "Button" & b)
        Next
        ' One Timer1 tick after the last click, the solved grid must be marked right.
        Tick(f, "Timer1")
        Verdict(f, True)
    End Sub

    <Fact>
    Public Sub AnAnswerAfterTheTimeUpIsNotFoundButTheSolutionIsShown()
        For Each f In New Form() {Via(Of PFAnimaux)(Primaire, "CulturePF", 2), Via(Of PAAnimaux)(Primary, "CulturePA", 2)}
            Choose(f, "ChoixAnimaux", 2)
            Hold(f)
            Tick(f, "Timer1", CInt(Ctl(f, "Chrono").Text))
            ' The front picture is found the same way as in ThePicturedAnimalIsNamed.
            Dim front = {"Image1", "Image2"}.OrderBy(Function(n) f.Controls.GetChildIndex(Ctl(f, n))).First()
            Dim name = If(front = "Image1", "le coq", "la poule")
            Answer(f, False, "Reponse", name)
            Assert.True(Shown(f, "TempsFini"), f.Name)
            ' ReponseOk must show the name even though the late answer was refused.
            Assert.Equal(name, Ctl(f, "ReponseOk").Text)
        Next
    End Sub

    <Fact>
    Public Sub AfterTheTimeUpNoRegionOfTheMapCanBeClicked()
        Dim culture = Open(WindowsApplication1.My.MyProject.Forms.FCulture)
        Click(culture, "BtnRegionCameroun")
        Dim r = OpenForm(Of PARegionCameroun)()
        Click(r, "BtnSuivant")
        Hold(r)
        ' Timer1 is ticked Chrono's number of times, after Hold, so the time is up.
        Tick(r, "Timer1", CInt(Ctl(r, "Chrono").Text))
        Assert.True(Shown(r, "TempsFini"))
        For Each b In r.Controls.OfType(Of RadioButton)()
            ' For each radio button, the visible child found at its centre must be some other
            ' control. After time-up, every region is hidden or covered.
            Assert.NotSame(b, r.GetChildAtPoint(b.Location + New Size(b.Width \ 2, b.Height \ 2), GetChildAtPointSkip.Invisible))
        Next
    End Sub

End Class
