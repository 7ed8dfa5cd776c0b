Imports WindowsApplication1.My

''' <summary>Helpers of the lesson tests. Each form opens as its menu opens it: through the default instance.</summary>
Public Module Lessons

    ''' <summary>The shipped lines of a data file, split on "|".</summary>
    Public Function Rows(ByVal relative As String) As List(Of String())
        ' Reads every line of a shipped data file under the mounted data folder and splits it on
        ' "|" with no trimming, so "Prompt|Answer" gives {"Prompt", "Answer"}. Tests read these
        ' rows at run time, so their expected texts follow the data rather than being copied into
        ' the test.
        Return File.ReadAllLines(Data & relative).Select(Function(l) l.Split("|"c)).ToList()
    End Function

    ''' <summary>
    ''' Control.Visible reads false when the control or any parent is hidden. A control on an
    ''' unselected tab page therefore counts as not shown, so the result is what the user would see,
    ''' not only the control's own flag.
    ''' </summary>
    Public Function Shows(ByVal f As Form, ByVal name As String) As Boolean
        Return Ctl(f, name).Visible
    End Function

    ''' <summary>Brings forward the tab (of a menu or a lesson) that holds the control, as the user does before using it.</summary>
    Public Sub ShowTab(ByVal f As Form, ByVal name As String)
        ' Walks from the control's parent up to the form. Each TabPage met on the way is selected
        ' in its owning TabControl, so tabs nested inside tabs all come forward. The walk ends
        ' when Parent is Nothing.
        Dim p = Ctl(f, name).Parent
        While p IsNot Nothing
            If TypeOf p Is TabPage Then DirectCast(p.Parent, TabControl).SelectedTab = DirectCast(p, TabPage)
            p = p.Parent
        End While
        ' Lets the tab change and its layout and handlers run before the caller clicks or picks.
        Application.DoEvents()
    End Sub

    ''' <summary>Clicks a button of a menu or a lesson, on whatever tab it stands.</summary>
    Public Sub Press(ByVal menu As Form, ByVal button As String)
        ' Button.PerformClick does nothing for a button that cannot be selected, and one on a
        ' hidden tab page cannot be. Bringing its tab forward first is what lets the click reach
        ' the handler.
        ShowTab(menu, button)
        Click(menu, button)
    End Sub

    ''' <summary>Picks an entry of a menu's list, on whatever tab it stands.</summary>
    Public Sub Choose(ByVal menu As Form, ByVal list As String, ByVal entry As String)
        ' The list's tab comes forward first. The selection change then runs with the list
        ' showing, and the tests look up the lesson it opened with OpenForm.
        ShowTab(menu, list)
        Pick(menu, list, entry)
    End Sub

    ''' <summary>The French secondary menu (4ème/3ème and cycle 2), behind the main menu.</summary>
    Public Function Secondaire() As Form
        ' My.Forms hands back one default instance until that form is disposed, then builds a new
        ' one. So repeated calls within a test share the same menu, and after CloseAll the next
        ' test gets a fresh one.
        Return Open(MyProject.Forms.InterfaceSecondaire)
    End Function

    ''' <summary>The English secondary menu (forms 1 to 5), behind the main menu.</summary>
    Public Function Secondary() As Form
        Return Open(MyProject.Forms.InterfaceSecondary)
    End Function

End Module

''' <summary>
''' xUnit builds a new instance for each test and disposes it after, so each test here starts with
''' Messages cleared and ends with every form closed.
''' </summary>
Public Class FlashcardTests
    Implements IDisposable

    Public Sub New()
        ' Clears Messages and starts the timer that answers message boxes before any form is
        ' opened.
        AnswerMessageBoxes()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Closes and disposes every open form, default instances included, so the next test
        ' reopens its menus from scratch.
        CloseAll()
    End Sub

    <Fact>
    Public Sub APromptIsDrawnAndReponseShowsItsAnswer()
        Dim cards = Rows("Questionnaire\BEPC\BepcDefInfo.txt")
        Press(Secondaire(), "BtnDefInfo")
        Dim f = OpenForm(Of WindowsApplication1.BepcDefInfo)()
        ' Single fails if the shown prompt matches no line of the file or more than one, so
        ' prompts must be unique in the file. Field 0 is the prompt and field 1 the answer.
        Dim row = cards.Single(Function(r) r(0) = Ctl(f, "Enonce").Text)
        Click(f, "BtnReponse")
        Assert.Equal(row(1), Ctl(f, "Reponse").Text)
        Click(f, "BtnSuivant")
        ' The next card must be drawn from the same file: its prompt is one of the file's first
        ' fields.
        Assert.Contains(Ctl(f, "Enonce").Text, cards.Select(Function(r) r(0)))
        ' No message box opened during the test, since the answering timer would have recorded its
        ' text.
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub ATopicDrawsFromItsOwnFile()
        ' The primary menu is opened directly through its default instance, as the secondary ones
        ' are in the helpers.
        Press(Open(MyProject.Forms.InterfacePrimaire), "BtnCepCultureGenerale")
        Dim f = OpenForm(Of WindowsApplication1.CepCultureGenerale)()
        ' The topic entry's text is matched exactly by FindStringExact, so it is written as the
        ' list holds it.
        Pick(f, "Lecons", "Géograpgie")
        ' After the topic is picked, the prompt must come from that topic's own file and not from
        ' another one.
        Dim row = Rows("Questionnaire\CEP\CepGeographie.txt").Single(Function(r) r(0) = Ctl(f, "Enonce").Text)
        Click(f, "BtnReponse")
        Assert.Equal(row(1), Ctl(f, "Reponse").Text)
    End Sub

    <Fact>
    Public Sub TheEnglishDefinitionCardsReadTheirOwnFiles()
        ' Both buttons sit on the same menu and each opens its own form. Both forms stay open, so
        ' each is checked afterwards against its own file.
        Dim menu = Secondary()
        Press(menu, "DefPhysics")
        Press(menu, "DefChemistry")
        Assert.Contains(Ctl(OpenForm(Of WindowsApplication1.FC1DefPhysics)(), "Enonce").Text, Rows("Questionnaire\F1F5\C1DefPhysics.txt").Select(Function(r) r(0)))
        Assert.Contains(Ctl(OpenForm(Of WindowsApplication1.FC1DefChemistry)(), "Enonce").Text, Rows("Questionnaire\F1F5\C1DefChemistry.txt").Select(Function(r) r(0)))
    End Sub

End Class

Public Class DrillAndQuizTests
    Implements IDisposable

    Public Sub New()
        AnswerMessageBoxes()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    <Fact>
    Public Sub ATypedDrillMarksRightAndWrongAndTimeUpLocksTheAnswer()
        ' Picking the entry in the Francais21 list opens the drill. Its first prompt is then
        ' matched to its line in the cycle 2 file.
        Choose(Secondaire(), "Francais21", "Figures de style")
        Dim f = OpenForm(Of WindowsApplication1.C2Langue1)()
        Dim row = Rows("Questionnaire\CYCLE2\C2Langue.txt").Single(Function(r) r(0) = Ctl(f, "Enonce").Text)
        ' Typing the stored answer exactly should be marked right, so ImageTrouver must show.
        Type(f, "Solution", row(1))
        Click(f, "BtnReponse")
        Assert.True(Shows(f, "ImageTrouver"))
        Click(f, "BtnSuivant")
        ' A fixed word stands as the wrong answer. The check then holds only while the next drawn
        ' card's answer differs from it.
        Type(f, "Solution", "métaphore")
        Click(f, "BtnReponse")
        Assert.True(Shows(f, "ImageRater"))
        Click(f, "BtnSuivant")
        ' 180 direct raises of the countdown's Tick handler stand for 180 elapsed intervals, with
        ' no waiting. Running out locks the answer box.
        Tick(f, "Timer1", 180)
        Assert.True(Shows(f, "TempsFini"))
        Assert.False(Ctl(f, "Solution").Enabled)
    End Sub

    <Fact>
    Public Sub AnEnglishQuizTurnsTheButtonGoodOrNotWithTheExplanation()
        Press(Secondary(), "Button8")
        Dim f = OpenForm(Of WindowsApplication1.FCPhysics)()
        ' The quiz is expected to start on the first line of its file. Field 2 is the answer and
        ' field 3 the explanation shown once it is checked.
        Dim row = Rows("Questionnaire\F1F5\Physics1.txt")(0)
        Type(f, "Solution", row(2))
        Click(f, "BtnReponse")
        ' A right answer is reported on the check button's own caption, "Good", rather than by a
        ' picture.
        Assert.Equal("Good", Ctl(f, "BtnReponse").Text)
        Assert.Equal(row(3), Ctl(f, "Explication").Text)
        Click(f, "BtnSuivant")
        ' The fixed word "watt" stands as the wrong answer to the second question, so the caption
        ' turns to "Not".
        Type(f, "Solution", "watt")
        Click(f, "BtnReponse")
        Assert.Equal("Not", Ctl(f, "BtnReponse").Text)
    End Sub

    <Fact>
    Public Sub ThePhysicsExerciseMarksTheStoredAnswerRight()
        ' the menu's "Physics Form 1" button is hidden: the form opens as that button's handler opens it
        MyProject.Forms.FC1F1Physics.Visible = True
        ' Setting Visible on the default instance shows it as Show does, so OpenForm finds it
        ' among the open forms.
        Dim f = OpenForm(Of WindowsApplication1.FC1F1Physics)()
        Pick(f, "TypeTriangle", "Exercise 1")
        ' Picking "Exercise 1" draws a statement into Enoncer, which must match exactly one line
        ' of the exercise file. Field 1 of that line is the stored answer.
        Dim row = Rows("Questionnaire\F1F5\PhysicsF1.txt").Single(Function(r) r(0) = Ctl(f, "Enoncer").Text)
        Type(f, "Reponse", row(1))
        Click(f, "BtnReponse")
        ' Both pictures are checked, so a right answer must show the success picture and keep the
        ' failure one hidden.
        Assert.True(Shows(f, "ImageTrouver"))
        Assert.False(Shows(f, "ImageRater"))
    End Sub

    <Fact>
    Public Sub APictureQuizShowsTheAnswerPicture()
        Press(Secondary(), "Button11")
        Dim f = OpenForm(Of WindowsApplication1.FCLogic)()
        Dim row = Rows("Questionnaire\F1F5\Logic1.txt")(0)
        ' The question picture must be loaded before any answer. Field 4 of the first line is
        ' typed as the answer, and field 5 is the text shown after.
        Assert.NotNull(DirectCast(Ctl(f, "Photo1"), PictureBox).Image)
        Type(f, "Solution", row(4))
        Click(f, "BtnReponse")
        Assert.Equal("Good", Ctl(f, "BtnReponse").Text)
        Assert.Equal(row(5), Ctl(f, "ReponseEnonce").Text)
        ' The answer picture is loaded only as part of checking, so it must be set after a right
        ' answer.
        Assert.NotNull(DirectCast(Ctl(f, "Photo2"), PictureBox).Image)
    End Sub

    <Fact>
    Public Sub TimeUpEndsABepcExerciseAndTheNextStartsAfresh()
        Dim menu = Secondaire()
        Press(menu, "BtnEspagnol1")
        Press(menu, "BtnAllemand1")
        ' Both language exercises are open at once from the same menu and go through the same
        ' time-up and restart check.
        For Each f In New Form() {OpenForm(Of WindowsApplication1.BepcExoEspagnol1)(), OpenForm(Of WindowsApplication1.BepcExoAllemand1)()}
            Tick(f, "Timer1", 180)
            Assert.True(Shows(f, "TempsFini"), f.Name)
            Assert.False(Ctl(f, "Solution").Enabled, f.Name)
            Click(f, "BtnSuivant")
            ' "Suivant" after a time-up must clear the time-up notice and unlock the answer box
            ' again.
            Assert.False(Shows(f, "TempsFini"), f.Name)
            Assert.True(Ctl(f, "Solution").Enabled, f.Name)
        Next
        Press(menu, "BtnExercice3eme")
        ' The maths exercise is two menus deep: the 3ème exercise menu first, then its maths
        ' button.
        Press(OpenForm(Of WindowsApplication1.Exercice3eme)(), "BtnBepcMaths1")
        Dim g = OpenForm(Of WindowsApplication1.BepcMathematique1)()
        ' "Suivant" is clicked first so that an exercise is running before the countdown is ticked
        ' out.
        Click(g, "BtnSuivant")
        Tick(g, "Timer1", 180)
        Assert.True(Shows(g, "TempsFini"))
        Click(g, "BtnSuivant")
        Assert.False(Shows(g, "TempsFini"))
    End Sub

    <Fact>
    Public Sub TimeUpOnAPictureQuizLocksTheAnswerAndShowsIt()
        Press(Secondary(), "Button11")
        Choose(Secondaire(), "SVTSecondaire", "SVT 1")
        ' Each quiz is paired with its data file. After time-up, field 4 of that file's first line
        ' must appear in SolutionOk.
        Dim quizzes = {Tuple.Create(Of Form, String)(OpenForm(Of WindowsApplication1.FCLogic)(), "Questionnaire\F1F5\Logic1.txt"),
                       Tuple.Create(Of Form, String)(OpenForm(Of WindowsApplication1.C2SVT1)(), "Questionnaire\CYCLE2\C2SVT1.txt")}
        For Each q In quizzes
            Tick(q.Item1, "Timer1", 180)
            ' Time-up must both lock the answer box and show the stored answer, for the English
            ' logic quiz and the French SVT one alike.
            Assert.False(Ctl(q.Item1, "Solution").Enabled, q.Item1.Name)
            Assert.Equal(Rows(q.Item2)(0)(4), Ctl(q.Item1, "SolutionOk").Text)
        Next
    End Sub

End Class

''' <summary>
''' This class has no constructor. Messages and the answering timer are left as the previous test's
''' CloseAll set them, which also clears Messages.
''' </summary>
Public Class PictureCardTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    <Fact>
    Public Sub QuestionThenReponseShowTheCardPictures()
        Choose(Secondaire(), "MathsSecondaire", "Les fonctions")
        Dim f = OpenForm(Of WindowsApplication1.C2Fonction)()
        ' Drawing a card must load the question picture. "Reponse1" then shows the answer picture,
        ' which must also have an image.
        Click(f, "BtnOperation1")
        Assert.NotNull(DirectCast(Ctl(f, "Question2"), PictureBox).Image)
        Click(f, "BtnReponse1")
        Assert.True(Shows(f, "Reponse2"))
        Assert.NotNull(DirectCast(Ctl(f, "Reponse2"), PictureBox).Image)
    End Sub

    <Fact>
    Public Sub ABepcExerciseUncoversItsAnswer()
        Press(Secondaire(), "BtnExercice3eme")
        Press(OpenForm(Of WindowsApplication1.Exercice3eme)(), "BtnBepcMaths1")
        Dim f = OpenForm(Of WindowsApplication1.BepcMathematique1)()
        Click(f, "BtnSuivant")
        ' After "Suivant" the cover over the exercise must be hidden. After "Reponse" the cover
        ' over the answer must be hidden too.
        Assert.False(Shows(f, "Masquer"))
        Click(f, "BtnReponse")
        Assert.False(Shows(f, "Masquer4"))
        ' Form.Controls lists only the form's direct children. At least one of them whose name
        ' starts with "Reponse" must be visible.
        Assert.Contains(f.Controls.Cast(Of Control)(), Function(c) c.Name.StartsWith("Reponse") AndAlso c.Visible)
    End Sub

    <Fact>
    Public Sub TheCardCountdownStopsAtZero()
        Dim menu = Secondaire()
        ' The three lessons are picked one after another from the same list. Each pick opens a
        ' lesson while the earlier ones stay open.
        For Each lesson In {"Statistiques", "Barycentres", "Exponentielle"}
            Choose(menu, "MathsSecondaire", lesson)
        Next
        Choose(menu, "ChimieSecondaire", "Chimie 1")
        Choose(menu, "PCT43", "Exercices")
        For Each f In New Form() {OpenForm(Of WindowsApplication1.C2Stat)(), OpenForm(Of WindowsApplication1.C2Barycentre)(), OpenForm(Of WindowsApplication1.C2Expo)(), OpenForm(Of WindowsApplication1.C2Chimie)(), OpenForm(Of WindowsApplication1.C1PCT1)()}
            Click(f, "BtnOperation1")
            ' Each lesson's countdown is ticked 180 times after a card is drawn. Once it reaches
            ' zero it must have stopped itself.
            Tick(f, "Timer1", 180)
            ' The timer is read through the same "_Timer1" field that Tick raises on. The failure
            ' message names the form and the Chrono text it kept counting past.
            Dim countdown = DirectCast(f.GetType().GetField("_Timer1", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(f), Timer)
            Assert.False(countdown.Enabled, f.Name & " counts on past " & Ctl(f, "Chrono").Text)
        Next
    End Sub

End Class

Public Class GeneratedMathsTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    <Fact>
    Public Sub ComplexNumbersAreMarkedAndSolved()
        Choose(Secondaire(), "MathsSecondaire", "Complexes")
        Dim f = OpenForm(Of WindowsApplication1.C2Complexe)()
        Click(f, "BtnOperation1")
        ' Every "i" is removed first, then the statement is cut at its fixed phrases. The pieces
        ' are: empty, z1's two parts, z2's two parts, and the operator with the rest. For "z1 = 3
        ' + 2i et z2 = 1 - 4i. Calculer z1 x z2" this gives "3 + 2", "1 - 4" and "x z2".
        Dim z = Ctl(f, "Enonce").Text.Replace("i", "").Split({"z1 = ", " et z2 = ", ". Calculer z1 "}, StringSplitOptions.None)
        ' Val reads up to the first character that is not part of a number, so "3+2" gives 3. The
        ' part after the first space, " + 2" without spaces, gives 2. A negative part such as " -
        ' 4" gives -4.
        Dim a = Val(z(1).Replace(" ", "")), b = Val(z(1).Substring(z(1).IndexOf(" ")).Replace(" ", ""))
        Dim c = Val(z(2).Replace(" ", "")), d = Val(z(2).Substring(z(2).IndexOf(" ")).Replace(" ", ""))
        ' A leading "+" adds and "-" subtracts; anything else is taken as a product, (a + bi)(c +
        ' di) = (ac - bd) + (ad + bc)i. With 3 + 2i and 1 - 4i the product gives re = 3 + 8 = 11
        ' and im = -12 + 2 = -10.
        Dim re = If(z(3).StartsWith("+"), a + c, If(z(3).StartsWith("-"), a - c, a * c - b * d))
        Dim im = If(z(3).StartsWith("+"), b + d, If(z(3).StartsWith("-"), b - d, a * d + b * c))
        ' The answer is written as "11 - 10i": a negative imaginary part is shown with " - " and
        ' its magnitude, zero or positive with " + ".
        Type(f, "reponse", re & If(im < 0, " - " & -im, " + " & im) & "i")
        Click(f, "BtnReponse1")
        Assert.Equal("√", Ctl(f, "appreciation").Text)
        Assert.True(Shows(f, "Solution"))
        Click(f, "BtnOperation1")
        ' "0" stands as a wrong answer to a freshly drawn exercise and must be marked "x".
        Type(f, "reponse", "0")
        Click(f, "BtnReponse1")
        Assert.Equal("x", Ctl(f, "appreciation").Text)
    End Sub

    <Fact>
    Public Sub AMatrixProductIsMarked()
        Choose(Secondary(), "MathsSecondary", "Matrix")
        Dim f = OpenForm(Of WindowsApplication1.FC2Matrice)()
        Click(f, "BtnOperation1")
        ' Each matrix label is read as four integers in row order, with the "|" borders and line
        ' breaks dropped. So a(0) a(1) is the top row and a(2) a(3) the bottom row.
        Dim m = Function(n As String) Ctl(f, n).Text.Replace("|", " ").Split({" "c, vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries).Select(Function(s) CInt(s)).ToArray()
        Dim a = m("MatriceA"), b = m("MatriceB")
        ' Each cell is the row-by-column product. For A = [1 2; 3 4] and B = [5 6; 7 8] the cells
        ' are 19, 22, 43 and 50. The integers reach Type through implicit conversion to text.
        Type(f, "R11", a(0) * b(0) + a(1) * b(2))
        Type(f, "R12", a(0) * b(1) + a(1) * b(3))
        Type(f, "R21", a(2) * b(0) + a(3) * b(2))
        Type(f, "R22", a(2) * b(1) + a(3) * b(3))
        Click(f, "BtnReponse1")
        Assert.Equal("√", Ctl(f, "appreciation").Text)
        ' Replacing one cell with "x", which is not a number, must turn the mark to wrong.
        Type(f, "R22", "x")
        Click(f, "BtnReponse1")
        Assert.Equal("x", Ctl(f, "appreciation").Text)
    End Sub

    <Fact>
    Public Sub TheRepereMenuLessonsPlaceReadAndLocateAPoint()
        Choose(Secondaire(), "Maths43", "Coordonnées et équations de droites")
        Dim menu = OpenForm(Of WindowsApplication1.C1InterfaceRepere)()
        Click(menu, "Button2")
        Dim f = OpenForm(Of WindowsApplication1.C1ReperePlacerPoint)()
        Dim x = CInt(Ctl(f, "xA").Text), y = CInt(Ctl(f, "yA").Text)
        ' The grid is taken as having its origin at pixel (210, 210) and 20 pixels per unit, with
        ' y growing upward. The 3 and -4 pixel offsets place the click slightly off the exact
        ' point. For A(2 ; -1) the click lands at (253, 226).
        Raise(Ctl(f, "Repere"), "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 210 + 20 * x + 3, 210 - 20 * y - 4, 0))
        Click(f, "BtnReponse")
        Assert.Equal("Juste", Ctl(f, "BtnReponse").Text)
        Click(menu, "Button6")
        Dim g = OpenForm(Of WindowsApplication1.C1ReperePlacerPoint2)()
        ' "10" stands as a wrong x. The answer shown must then name the point from the two OK
        ' fields, as "A(x ; y)".
        Type(g, "ReponseX", "10")
        Click(g, "BtnReponse")
        Assert.Equal("Faux", Ctl(g, "BtnReponse").Text)
        Assert.Contains("A(" & Ctl(g, "ReponseXOK").Text & " ; " & Ctl(g, "ReponseYOK").Text & ")", Ctl(g, "Solution").Text)
        Click(menu, "Button1")
        Dim h = OpenForm(Of WindowsApplication1.C1RepereGeneralite)()
        ' The statement "M(3 ; -2)" splits into "", "3", "-2", "". Positive x and positive y give
        ' quadrant 1, negative x and positive y give 2, both negative give 3, positive x and
        ' negative y give 4. So M(3 ; -2) answers "4"; a zero coordinate falls into the "not
        ' positive" branch.
        Dim m = Ctl(h, "Enonce").Text.Split({"M(", " ; ", ")"}, StringSplitOptions.None)
        Type(h, "Reponse", If(CInt(m(1)) > 0, If(CInt(m(2)) > 0, "1", "4"), If(CInt(m(2)) > 0, "2", "3")))
        Click(h, "BtnReponse")
        Assert.Equal("Juste", Ctl(h, "BtnReponse").Text)
    End Sub

    <Fact>
    Public Sub TheLevelLineMAMBIsACircleOfRadiusHalfTheRoot()
        Choose(Secondaire(), "MathsSecondaire", "Barycentres")
        Dim f = OpenForm(Of WindowsApplication1.C2Barycentre)()
        ' The level-line tab is selected directly so that its buttons can be clicked. PerformClick
        ' ignores buttons on a hidden tab.
        DirectCast(Ctl(f, "TabControl1"), TabControl).SelectedIndex = 2
        Do
            ' Draws level-line exercises until one asks for MA.MB. The loop has no bound and
            ' relies on that kind being drawn eventually.
            Click(f, "BtnSuivantLN")
        Loop Until Ctl(f, "EnoncerLigneNiveau1").Text.Contains("MA.MB")
        Dim a = Val(Ctl(f, "EnoncerLigneNiveau1").Text.Split("="c).Last())
        Dim b = Val(Ctl(f, "EnoncerLigneNiveau2").Text.Split("="c).Last())
        Click(f, "BtnReponseLN")
        ' a and b are the numbers after the last "=" of each statement line. The expected radius
        ' is √(4a + b²)/2, rounded to 2 places: for a = 3 and b = 2, √16/2 = 2, so "MI = 2cm".
        Assert.Equal("MI = " & Math.Round(Math.Sqrt(4 * a + b * b) / 2, 2) & "cm", Ctl(f, "ReponseLigneNiveau2").Text)
    End Sub

    <Fact>
    Public Sub TheSubstitutionAndCombinationLessonsAcceptTheSolutionOfTheShownSystem()
        Choose(Secondaire(), "Maths43", "Système d'équations")
        Choose(Secondary(), "MathsSecondary", "System of equations")
        For Each f In New Form() {OpenForm(Of WindowsApplication1.C1SystemeEquation)(), OpenForm(Of WindowsApplication1.FC1SystemeEquation)()}
            For lesson = 2 To 3
                ' Setting SelectedIndex raises the combo's change handler at once, which draws a
                ' system for that lesson.
                DirectCast(Ctl(f, "TypeTriangle"), ComboBox).SelectedIndex = lesson
                For draw = 1 To 2 ' the lesson's choice draws a system, then "Opération" draws the next
                    If draw = 2 Then Click(f, "BtnOperation")
                    ' ax + by + c = 0 and a1x + b1y + c1 = 0: a, b, c, 0, a1, b1, c1, 0
                    Dim k = (Ctl(f, "S1").Text & " " & Ctl(f, "S2").Text).Split(" xy+=".ToCharArray(), StringSplitOptions.RemoveEmptyEntries).Select(Function(n) CDbl(n)).ToArray()
                    ' Splitting on spaces, "x", "y", "+" and "=" leaves the signed numbers, so a
                    ' minus sign stays on its number. d is the determinant. When d = 0 there is no
                    ' single solution and that draw is skipped.
                    Dim d = k(0) * k(5) - k(4) * k(1)
                    If d = 0 Then Continue For
                    ' Cramer's rule on ax + by = -c and a1x + b1y = -c1 gives x = (b·c1 - b1·c)/d
                    ' and y = (a1·c - a·c1)/d. For k = 1, 1, -3, 0, 1, -1, -1, 0: d = -2, so x = 2
                    ' and y = 1.
                    Type(f, "Reponse", CStr(Math.Round((k(1) * k(6) - k(5) * k(2)) / d, 2)))
                    Type(f, "Reponse2", CStr(Math.Round((k(4) * k(2) - k(0) * k(6)) / d, 2)))
                    Click(f, "BtnReponse")
                    Assert.True(Shows(f, "ImageTrouver"), f.Name & " lesson " & lesson & ": " & Ctl(f, "S1").Text & " / " & Ctl(f, "S2").Text)
                Next
            Next
        Next
    End Sub

    <Fact>
    Public Sub TheFractionsEntryOfTheFrenchMenuOpensItsLesson()
        Choose(Secondaire(), "Maths43", "Les fractions")
        ' The entry must open the fractions lesson and leave it visible.
        Assert.True(OpenForm(Of WindowsApplication1.C1Fraction)().Visible)
    End Sub

    <Fact>
    Public Sub TheEnglishCoordinatesMenuOpensItsLessons()
        Choose(Secondary(), "MathsSecondary", "Co-ordinates And vectors")
        Dim menu = OpenForm(Of WindowsApplication1.FC1InterfaceRepere)()
        ' Each of the three buttons must open its own lesson, and all three stay open to be found.
        Click(menu, "Button3")
        Click(menu, "Button4")
        Click(menu, "Button5")
        Assert.NotNull(OpenForm(Of WindowsApplication1.FC1CalculCoordonnee)())
        Assert.NotNull(OpenForm(Of WindowsApplication1.FC1CalculDistanceVecteur)())
        Assert.NotNull(OpenForm(Of WindowsApplication1.FC1EquationDroite)())
    End Sub

    <Fact>
    Public Sub ALessonTwoProductWhoseAbTermsCancelGradesItsTrueExpansion()
        Choose(Secondaire(), "Maths43", "Dévlopper réduire")
        Choose(Secondary(), "MathsSecondary", "to develop - to reduce")
        For Each f In New Form() {OpenForm(Of WindowsApplication1.C1Develop)(), OpenForm(Of WindowsApplication1.FC1Develop)()}
            ' Choice 2 is the product drill that the test draws through until it gets a suitable
            ' product.
            DirectCast(Ctl(f, "choix"), ComboBox).SelectedIndex = 2
            Dim k As Integer() = Nothing
            For draw = 1 To 20000 ' (a.a + c.b)(f.a + h.b) with a.h + c.f = 0, as (+2a -3b)(+2a +3b)
                Click(f, "BtnOperation")
                ' The regex takes the four signed coefficients of "(+2a -3b)(+2a +3b) " as a, c, f
                ' and h. A statement of any other shape leaves k unset for that draw.
                Dim m = System.Text.RegularExpressions.Regex.Match(Ctl(f, "Enonce").Text, "^\(([+-]\d+)a ([+-]\d+)b\)\(([+-]\d+)a ([+-]\d+)b\) $")
                If m.Success Then k = Enumerable.Range(1, 4).Select(Function(n) CInt(m.Groups(n).Value)).ToArray()
                ' Expanding the product gives af·a² + (ah + cf)·ab + ch·b². The draw is kept only
                ' when ah + cf = 0, which leaves two terms. k is reset on a miss, so it is set
                ' after the loop only on a hit.
                If k IsNot Nothing AndAlso k(0) * k(3) + k(1) * k(2) = 0 Then Exit For
                k = Nothing
            Next
            Assert.NotNull(k)
            ' For (+2a -3b)(+2a +3b) the answer is "4a² -9b²". A positive b² term gets "+ " before
            ' it, so (+2a +3b)(-4a +6b) gives "-8a² + 18b²".
            Type(f, "Reponse", k(0) * k(2) & "a² " & If(k(1) * k(3) > 0, "+ ", "") & k(1) * k(3) & "b²")
            Click(f, "BtnReponse")
            ' On failure the message shows the statement next to what the form holds in
            ' ReponseOk2.
            Assert.True(Shows(f, "ImageTrouver"), f.Name & ": " & Ctl(f, "Enonce").Text & " expects " & Ctl(f, "ReponseOk2").Text)
        Next
    End Sub

    <Fact>
    Public Sub AnEquationWithTheUnknownOnBothSidesHasOneSolution()
        Choose(Secondaire(), "Maths43", "Les équations")
        Choose(Secondary(), "MathsSecondary", "Equation")
        For Each f In New Form() {OpenForm(Of WindowsApplication1.C1Equation)(), OpenForm(Of WindowsApplication1.FC1Equation)()}
            ' Choice 1 is taken as the equation drill whose statements have the unknown on both
            ' sides.
            DirectCast(Ctl(f, "choix"), ComboBox).SelectedIndex = 1
            For draw = 1 To 3000 ' ua + v = wa + r: one in 100 had u = w, with no single solution and a blank answer marked right
                Click(f, "BtnOperation")
                ' Only statements of the form "ua + v = wa + r" match. The two coefficients are
                ' compared as text, so "+2" against "+2" counts as equal.
                Dim m = System.Text.RegularExpressions.Regex.Match(Ctl(f, "Enonce").Text, "^([+-]\d+)a [+-]\d+ = ([+-]\d+)a [+-]\d+$")
                Assert.False(m.Success AndAlso m.Groups(1).Value = m.Groups(2).Value, f.Name & ": " & Ctl(f, "Enonce").Text)
            Next
        Next
    End Sub

    <Fact>
    Public Sub AnEquationCheckedAfterTimeUpStaysLost()
        Choose(Secondaire(), "Maths43", "Les équations")
        Choose(Secondary(), "MathsSecondary", "Equation")
        For Each f In New Form() {OpenForm(Of WindowsApplication1.C1Equation)(), OpenForm(Of WindowsApplication1.FC1Equation)()}
            DirectCast(Ctl(f, "choix"), ComboBox).SelectedIndex = 1
            Dim m As System.Text.RegularExpressions.Match
            Do ' a + u = v, whose solution is v - u
                Click(f, "BtnOperation")
                ' Draws until the statement has the form "a +3 = -5". The loop has no bound.
                m = System.Text.RegularExpressions.Regex.Match(Ctl(f, "Enonce").Text, "^a ([+-]\d+) = ([+-]\d+)$")
            Loop Until m.Success
            ' The solution is v - u, written as the lesson expects: "a +3 = -5" gives "S = {-8}".
            Type(f, "Reponse", "S = {" & CInt(m.Groups(2).Value) - CInt(m.Groups(1).Value) & "}")
            ' Hold stops the form's own timers, so the countdown moves only by Tick.
            Hold(f)
            ' Ticking exactly as many times as Chrono shows runs the countdown down to zero. The
            ' right answer checked afterwards must count as lost.
            Tick(f, "Timer1", CInt(Ctl(f, "Chrono").Text))
            Click(f, "BtnReponse")
            Assert.True(Shows(f, "TempsFini"), f.Name)
            Assert.False(Shows(f, "ImageTrouver"), f.Name)
        Next
    End Sub

    <Fact>
    Public Sub AFactorisationWhoseYTermsCancelGradesItsTrueFactor()
        Choose(Secondaire(), "Maths43", "La factorisation")
        Choose(Secondary(), "MathsSecondary", "Factorization")
        For Each f In New Form() {OpenForm(Of WindowsApplication1.C1Facto)(), OpenForm(Of WindowsApplication1.FC1Facto)()}
            DirectCast(Ctl(f, "choix"), ComboBox).SelectedIndex = 1
            Dim m As System.Text.RegularExpressions.Match = Nothing
            For draw = 1 To 5000 ' (a.x + c.y)(f.x + h.y) + (a.x + c.y)(c.x + f.y) with h + f = 0
                Click(f, "BtnOperation")
                ' The regex captures the first product's four coefficients as a, c, f and h. The
                ' rest of the statement, the second product, is not parsed.
                m = System.Text.RegularExpressions.Regex.Match(Ctl(f, "Enonce").Text, "^\(([+-]\d+)x ([+-]\d+)y\)\(([+-]\d+)x ([+-]\d+)y\) \+ ")
                ' Factoring out (ax + cy) leaves (f + c)x + (h + f)y. So when h + f = 0 the second
                ' factor is (f + c)x with a zero y term.
                If m.Success AndAlso CInt(m.Groups(4).Value) + CInt(m.Groups(3).Value) = 0 Then Exit For
            Next
            ' The condition is tested again because m keeps the last draw whether or not it met
            ' it.
            Assert.True(m.Success AndAlso CInt(m.Groups(4).Value) + CInt(m.Groups(3).Value) = 0)
            ' For (+2x +3y)(+4x -4y) + (+2x +3y)(+3x +4y) the typed answer is " (+2x +3y)(7x 0y
            ' )". It is written with the exact spacing this assertion relies on.
            Type(f, "Reponse", " (" & m.Groups(1).Value & "x " & m.Groups(2).Value & "y)(" & CInt(m.Groups(3).Value) + CInt(m.Groups(2).Value) & "x 0y )")
            Click(f, "BtnReponse")
            Assert.True(Shows(f, "ImageTrouver"), f.Name & ": " & Ctl(f, "Enonce").Text)
        Next
    End Sub

    <Fact>
    Public Sub SquareRootLessonFourTakesBothAnswersAgainAfterATimeUp()
        Choose(Secondaire(), "Maths43", "Les racines carrées")
        Choose(Secondary(), "MathsSecondary", "Square root")
        For Each f In New Form() {OpenForm(Of WindowsApplication1.C1RacineCarre)(), OpenForm(Of WindowsApplication1.FC1RacineCarre)()}
            ' Choice 4 is the square-root drill that has two answer boxes.
            DirectCast(Ctl(f, "choix"), ComboBox).SelectedIndex = 4
            Hold(f)
            ' The countdown is run out by hand after Hold. The next draw with "Opération" must
            ' unlock the second answer box again.
            Tick(f, "Timer1", CInt(Ctl(f, "Chrono").Text))
            Click(f, "BtnOperation")
            Assert.True(Ctl(f, "Reponse2").Enabled, f.Name)
        Next
    End Sub

    <Fact>
    Public Sub AThalesParallelQuestionOnFourLengthsExpectsWhatTheirRatiosSay()
        Choose(Secondaire(), "Maths43", "Propriété de Thalès")
        Choose(Secondary(), "MathsSecondary", "Property of Thales")
        For Each f In New Form() {OpenForm(Of WindowsApplication1.C1ProprieteThales)(), OpenForm(Of WindowsApplication1.FC1ProprieteThales)()}
            ' The expected words follow the form's language: "oui"/"non" on the French lesson and
            ' "yes"/"no" on the English one.
            Dim yes = If(TypeOf f Is WindowsApplication1.C1ProprieteThales, "oui", "yes"), no = If(TypeOf f Is WindowsApplication1.C1ProprieteThales, "non", "no")
            ' Reads the number after the "=" of a length label, so "MN = 3" gives 3.
            Dim l = Function(n As String) CDbl(Ctl(f, n).Text.Split("="c)(1))
            DirectCast(Ctl(f, "TypeTriangle"), ComboBox).SelectedIndex = 2
            For draw = 1 To 60
                If draw > 1 Then Click(f, "BtnOperation")
                If Ctl(f, "DistBA").Visible Then Continue For ' the cases that show MN, AC, BN and BC only
                ' The lines are parallel exactly when MN/AC = BN/BC, tested as MN·BC = AC·BN to
                ' avoid division. MN 3, AC 6, BN 2, BC 4 gives 12 = 12, so the answer is yes.
                Type(f, "Reponse", If(l("DistMN") * l("DistBC") = l("DistAC") * l("DistBN"), yes, no))
                Click(f, "BtnReponse")
                ' On failure the message lists the four lengths that were shown.
                Assert.True(Shows(f, "ImageTrouver"), f.Name & ": " & String.Join(", ", {"DistMN", "DistAC", "DistBN", "DistBC"}.Select(Function(n) Ctl(f, n).Text)))
            Next
        Next
    End Sub

    <Fact>
    Public Sub TimeUpOnParallelLinesShowsThereIsNoSolution()
        Choose(Secondaire(), "Maths43", "Système d'équations")
        Choose(Secondary(), "MathsSecondary", "System of equations")
        For Each f In New Form() {OpenForm(Of WindowsApplication1.C1SystemeEquation)(), OpenForm(Of WindowsApplication1.FC1SystemeEquation)()}
            ' Choice 2 of the lesson list is the one drawn through by "Opération" here.
            DirectCast(Ctl(f, "TypeTriangle"), ComboBox).SelectedIndex = 2
            Dim k As Double() = Nothing
            For draw = 1 To 10000 ' a.b1 = a1.b and c = c1 with a <> a1, as x + 2y + 3 = 0 and 2x + 4y + 3 = 0
                Click(f, "BtnOperation")
                k = (Ctl(f, "S1").Text & " " & Ctl(f, "S2").Text).Split(" xy+=".ToCharArray(), StringSplitOptions.RemoveEmptyEntries).Select(Function(n) CDbl(n)).ToArray()
                ' Parallel lines with no common point need proportional x and y coefficients (a·b1
                ' = a1·b). Equal constants with a <> a1 keep the two equations from being the same
                ' line. x + 2y + 3 = 0 and 2x + 4y + 3 = 0 give 4 = 4, 3 = 3 and 1 <> 2.
                If k(0) * k(5) = k(4) * k(1) AndAlso k(2) = k(6) AndAlso k(0) <> k(4) Then Exit For
                k = Nothing
            Next
            Assert.NotNull(k)
            Hold(f)
            Tick(f, "Timer1", CInt(Ctl(f, "Chrono").Text))
            ' After the countdown runs out, the answer shown must state that the system has no
            ' solution, in the form's language.
            Assert.Equal(If(TypeOf f Is WindowsApplication1.C1SystemeEquation, "pas de solution", "no solution"), Ctl(f, "ReponseOk").Text)
        Next
    End Sub

    <Fact>
    Public Sub TheComparisonLevelShowsItsConvertedFractionsAfterTheSimplificationLevel()
        Choose(Secondaire(), "Maths43", "Les fractions")
        Choose(Secondary(), "MathsSecondary", "Fractions")
        For Each f In New Form() {OpenForm(Of WindowsApplication1.C1Fraction)(), OpenForm(Of WindowsApplication1.FC1Fraction)()}
            ' The simplification level is chosen first and the comparison level after. This order
            ' is what the check relies on.
            DirectCast(Ctl(f, "Niveau"), ComboBox).SelectedIndex = 1
            DirectCast(Ctl(f, "Niveau"), ComboBox).SelectedIndex = 3
            Click(f, "BtnReponse")
            ' After checking at the comparison level, the cover over the converted fractions must
            ' be gone.
            Assert.False(Shows(f, "masquerSimplification"), f.Name)
        Next
    End Sub

    <Fact>
    Public Sub ALimitAtMinusInfinityShowsMinusInfinityAsItsBound()
        Choose(Secondaire(), "MathsSecondaire", "Les limites")
        Dim f = OpenForm(Of WindowsApplication1.C2Limite)()
        For draw = 1 To 20000
            Click(f, "BtnOperation1")
            ' Draws until the limit asked is at minus infinity. Both bounds shown must then read
            ' "-oo".
            If Ctl(f, "Limite1").Text.EndsWith("-oo") Then Exit For
        Next
        Assert.EndsWith("-oo", Ctl(f, "Limite1").Text)
        Assert.Equal("-oo", Ctl(f, "Borne1").Text)
        Assert.Equal("-oo", Ctl(f, "Borne2").Text)
    End Sub

    <Fact>
    Public Sub AnEmptyLimitAnswerIsWrongBeforeAnyFunctionIsDrawn()
        Choose(Secondaire(), "MathsSecondaire", "Les limites")
        Dim f = OpenForm(Of WindowsApplication1.C2Limite)()
        ' Press brings the tab forward before clicking. No function has been drawn, so the answer
        ' box is empty and must be marked wrong.
        Press(f, "BtnReponse2")
        Assert.Equal("x", Ctl(f, "appreciation2").Text)
    End Sub

    <Fact>
    Public Sub ADenominatorFallingThroughItsRootGivesPlusInfinityLeftAndMinusInfinityRight()
        Choose(Secondaire(), "MathsSecondaire", "Les limites")
        Dim f = OpenForm(Of WindowsApplication1.C2Limite)()
        ' The tab is brought forward once, and the repeated clicks that follow stay on it.
        ShowTab(f, "BtnOperation3")
        For draw = 1 To 20000 ' (ax + b)/(-a1x + b1): the numerator is positive at the root b1/a1
            Click(f, "BtnOperation3")
            ' A leading "-" on the denominator is the draw wanted. With a1 > 0, -a1x + b1 is
            ' positive left of the root and negative right of it. A positive numerator then gives
            ' +oo on the left and -oo on the right.
            If Ctl(f, "Deno").Text.StartsWith("-") Then Exit For
        Next
        Assert.StartsWith("-", Ctl(f, "Deno").Text)
        Click(f, "BtnRepons3")
        Assert.Equal("+oo", Ctl(f, "Lim3").Text)
        Assert.Equal("-oo", Ctl(f, "Lim4").Text)
    End Sub

    <Fact>
    Public Sub ARationalLimitAnsweredAfterTheRootExerciseIsDrawnShowsItsOwnLimit()
        Choose(Secondaire(), "MathsSecondaire", "Les limites")
        Choose(Secondary(), "MathsSecondary", "Limits")
        For Each f In New Form() {OpenForm(Of WindowsApplication1.C2Limite)(), OpenForm(Of WindowsApplication1.FC2Limite)()}
            Do
                ' Draws root exercises until the stored limit is a fraction, then records it
                ' before a rational exercise is drawn over it.
                Press(f, "BtnOperation2")
            Loop Until Ctl(f, "Tampon1Ok").Text.Contains("/")
            Dim expected = Ctl(f, "Tampon1Ok").Text
            Press(f, "BtnOperation3")
            Press(f, "BtnReponse2")
            ' The form name is prefixed to both sides so that a failure names the form.
            Assert.Equal(f.Name & " " & expected, f.Name & " " & Ctl(f, "LimiteOk").Text)
        Next
    End Sub

    <Fact>
    Public Sub TheCombinationDrillIsStillOpenAfterThirtySeconds()
        Choose(Secondaire(), "MathsSecondaire", "Dénombrement")
        Dim f = OpenForm(Of WindowsApplication1.C2Denombrement)()
        ' Thirty ticks after drawing a combination must not mark it: its mark stays empty and its
        ' cover stays shown.
        Press(f, "BtnOperation2")
        Tick(f, "Timer1", 30)
        Assert.Equal("", Ctl(f, "appreciation2").Text)
        Assert.True(Shows(f, "masque2"))
        ' The factorial drill is checked the same way.
        Press(f, "BtnOperation3")
        Tick(f, "Timer1", 30)
        Assert.True(Shows(f, "masque3"), "the factorial drill")
    End Sub

    <Fact>
    Public Sub AnArithmeticSequenceAnswerIsGradedOnItsOwnRoundAfterAGeometricOneStarts()
        Choose(Secondaire(), "MathsSecondaire", "Suites numériques")
        Choose(Secondary(), "MathsSecondary", "Numerical continuations")
        For Each f In New Form() {OpenForm(Of WindowsApplication1.C2Suite)(), OpenForm(Of WindowsApplication1.FC2Suite)()}
            Press(f, "BtnOperation1")
            ' Reads n, the first term and the common difference. The difference is the number
            ' after the "+" in the Un1 label, so "Un + 3" gives 3.
            Dim n = CInt(Ctl(f, "nEnonce").Text), u = CInt(Ctl(f, "Uo").Text), r = CInt(Ctl(f, "Un1").Text.Split("+"c)(1))
            ' "U" asks for u(n) = u0 + r·n, and anything else for the sum of n terms, n(2u0 + r(n
            ' - 1))/2. With u0 = 2, r = 3 and n = 4 these are 14 and 26.
            Dim expected = If(Ctl(f, "Enonce").Text = "U", u + r * n, n * (2 * u + r * (n - 1)) / 2)
            ' A geometric round is drawn before the arithmetic answer is checked. The mark and
            ' ValeurUn2 must still belong to the arithmetic round.
            Press(f, "BtnOperation2")
            Type(f, "reponse", CStr(expected))
            Press(f, "BtnReponse1")
            Assert.Equal("√", Ctl(f, "appreciation").Text)
            Assert.Equal(CStr(u + r * n), Ctl(f, "ValeurUn2").Text)
        Next
    End Sub

    <Fact>
    Public Sub AnsweringAGeometricSumLeavesTheArithmeticQuestionAsAsked()
        Choose(Secondaire(), "MathsSecondaire", "Suites numériques")
        Choose(Secondary(), "MathsSecondary", "Numerical continuations")
        For Each f In New Form() {OpenForm(Of WindowsApplication1.C2Suite)(), OpenForm(Of WindowsApplication1.FC2Suite)()}
            Do
                Press(f, "BtnOperation1")
            Loop Until Ctl(f, "Enonce").Text = "U"
            Do
                Press(f, "BtnOperation2")
            Loop Until Ctl(f, "VEnonce").Text = "S"
            Press(f, "BtnReponse2")
            ' Answering the geometric sum must leave the arithmetic statement at "U".
            Assert.Equal(f.Name & " U", f.Name & " " & Ctl(f, "Enonce").Text)
        Next
    End Sub

    <Fact>
    Public Sub TimeUpMarksTheSequenceRoundThatRanOutAndNotTheOther()
        Choose(Secondaire(), "MathsSecondaire", "Suites numériques")
        Choose(Secondary(), "MathsSecondary", "Numerical continuations")
        For Each f In New Form() {OpenForm(Of WindowsApplication1.C2Suite)(), OpenForm(Of WindowsApplication1.FC2Suite)()}
            Press(f, "BtnOperation1")
            ' Only the arithmetic round was drawn. Running out its time must mark it wrong and
            ' leave the geometric mark empty.
            Tick(f, "Timer1", 180)
            Assert.Equal("x", Ctl(f, "appreciation").Text)
            Assert.Equal("", Ctl(f, "appreciation2").Text)
        Next
    End Sub

    <Fact>
    Public Sub TheDiscriminantIsThatOfTheEquationShownAfterAPolynomialIsDrawn()
        Choose(Secondaire(), "MathsSecondaire", "Polynôme de 2nd degré")
        Choose(Secondary(), "MathsSecondary", "Polynomial of second degree")
        For Each f In New Form() {OpenForm(Of WindowsApplication1.C2_Psd)(), OpenForm(Of WindowsApplication1.FC2_Psd)()}
            Press(f, "GenererEquation")
            ' Cutting "2x² -3x +1 = 0" at "x² ", "x " and " = 0" gives "2", "-3", "+1", "". Val
            ' turns these into 2, -3, 1, 0, so k holds a, b and c first.
            Dim k = Ctl(f, "equation").Text.Split({"x² ", "x ", " = 0"}, StringSplitOptions.None).Select(Function(t) Val(t)).ToArray()
            ' A polynomial is drawn in between. The discriminant must still be that of the
            ' equation: for 2, -3, 1 it is 9 - 8 = 1, shown "∆ = 1".
            Press(f, "genererPolynome")
            Press(f, "CalculDiscriminant")
            Assert.Equal("∆ = " & (k(1) * k(1) - 4 * k(0) * k(2)).ToString(), Ctl(f, "Discriminant").Text)
        Next
    End Sub

    <Fact>
    Public Sub AReductionWhoseYTermsCancelGradesItsXTerm()
        Choose(Secondaire(), "Maths43", "Calcule littéral")
        Choose(Secondary(), "MathsSecondary", "literal calculation")
        For Each f In New Form() {OpenForm(Of WindowsApplication1.C1CalculeLitteral)(), OpenForm(Of WindowsApplication1.FC1CalculeLitteral)()}
            DirectCast(Ctl(f, "choix"), ComboBox).SelectedIndex = 1
            Dim m As System.Text.RegularExpressions.Match = Nothing
            For draw = 1 To 20000 ' "Next" draws P = ax + by + cx + dy until b + d = 0, as P = 7x + 5y - 3x - 5y
                Click(f, "BtnOperation")
                ' The groups are the letter, the signed x coefficient a, and then sign and value
                ' pairs for b, c and d.
                m = System.Text.RegularExpressions.Regex.Match(Ctl(f, "TextBox1").Text, "^(\w) = ([+-]?\d+)x ([+-]) (\d+)y ([+-]) (\d+)x ([+-]) (\d+)y$")
                ' Signs are joined to their digits, so P = 7x + 5y - 3x - 5y gives b = 5 and d =
                ' -5, which cancel. m is reset on a miss, so it is set after the loop only on a
                ' hit.
                If m.Success AndAlso CInt(m.Groups(3).Value & m.Groups(4).Value) + CInt(m.Groups(7).Value & m.Groups(8).Value) = 0 Then Exit For
                m = Nothing
            Next
            Assert.NotNull(m)
            ' The expected reduction keeps only the x term, a + c. For the example above that is
            ' "P = 4x".
            Type(f, "Reponse1", m.Groups(1).Value & " = " & (CInt(m.Groups(2).Value) + CInt(m.Groups(5).Value & m.Groups(6).Value)) & "x")
            Click(f, "BtnReponse")
            Assert.True(Shows(f, "ImageTrouver"), f.Name & ": " & Ctl(f, "TextBox1").Text & " expects " & Ctl(f, "TextBox3").Text)
        Next
    End Sub

    <Fact>
    Public Sub ProportionalEquationsAreGradedAsHavingInfinitelyManySolutions()
        Choose(Secondaire(), "Maths43", "Système d'équations")
        Choose(Secondary(), "MathsSecondary", "System of equations")
        For Each f In New Form() {OpenForm(Of WindowsApplication1.C1SystemeEquation)(), OpenForm(Of WindowsApplication1.FC1SystemeEquation)()}
            Dim lesson = DirectCast(Ctl(f, "TypeTriangle"), ComboBox)
            For Each byChoice In {True, False} ' the lesson's choice draws a system, and so does "Opération"
                Dim k As Double() = Nothing
                For draw = 1 To 20000 ' ax + by = c and a1x + b1y = c1, the second a multiple of the first, as x + 2y = 3 and 2x + 4y = 6
                    ' Selecting 0 and then 1 makes the change handler draw a new system at each
                    ' pass, even though the lesson is already 1.
                    If byChoice Then lesson.SelectedIndex = 0 : lesson.SelectedIndex = 1 Else Click(f, "BtnOperation")
                    k = (Ctl(f, "S1").Text & " " & Ctl(f, "S2").Text).Split(" xy+=".ToCharArray(), StringSplitOptions.RemoveEmptyEntries).Select(Function(n) CDbl(n)).ToArray()
                    ' Here the six numbers are a, b, c, a1, b1, c1. The second equation must be a
                    ' multiple of the first in x, y and the constant, but not identical (c <> c1).
                    ' x + 2y = 3 and 2x + 4y = 6 pass.
                    If k(0) * k(4) = k(3) * k(1) AndAlso k(0) * k(5) = k(3) * k(2) AndAlso k(2) <> k(5) Then Exit For
                    k = Nothing
                Next
                Assert.NotNull(k)
                ' Answering -oo and +oo must be marked right for such a system, whether it was
                ' drawn by the choice or by "Opération".
                Type(f, "Reponse", "-oo")
                Type(f, "Reponse2", "+oo")
                Click(f, "BtnReponse")
                Assert.True(Shows(f, "ImageTrouver"), f.Name & ": " & Ctl(f, "S1").Text & " / " & Ctl(f, "S2").Text)
            Next
        Next
    End Sub

    <Fact>
    Public Sub TheLessonsCountNoTimeBeforeALessonIsChosen()
        For Each entry In {"Dévlopper réduire", "Les équations", "Les racines carrées", "Calcule littéral", "Propriété de Thalès", "Triangle rectangle-Trigonométrie", "Système d'équations"}
            ' Each entry opens its lesson, but no lesson is chosen inside the opened forms.
            Choose(Secondaire(), "Maths43", entry)
        Next
        For Each entry In {"to develop - to reduce", "Equation", "Square root", "literal calculation", "Property of Thales", "Property of pythagore", "System of equations"}
            Choose(Secondary(), "MathsSecondary", entry)
        Next
        MyProject.Forms.FC1F1Physics.Visible = True ' as the menu's hidden "Physics Form 1" button opens it
        ' The messages are pumped for 1.6 real seconds, so any timer that was running would have
        ' ticked. Every Chrono must still read 180.
        Dim stopAt = Now.AddMilliseconds(1600)
        While Now < stopAt
            Application.DoEvents()
        End While
        For Each f In New Form() {OpenForm(Of WindowsApplication1.C1Develop)(), OpenForm(Of WindowsApplication1.FC1Develop)(),
                                  OpenForm(Of WindowsApplication1.C1Equation)(), OpenForm(Of WindowsApplication1.FC1Equation)(),
                                  OpenForm(Of WindowsApplication1.C1RacineCarre)(), OpenForm(Of WindowsApplication1.FC1RacineCarre)(),
                                  OpenForm(Of WindowsApplication1.C1CalculeLitteral)(), OpenForm(Of WindowsApplication1.FC1CalculeLitteral)(),
                                  OpenForm(Of WindowsApplication1.C1ProprieteThales)(), OpenForm(Of WindowsApplication1.FC1ProprieteThales)(),
                                  OpenForm(Of WindowsApplication1.C1TriangleRectangleTrigo)(), OpenForm(Of WindowsApplication1.FC1TriangleRectangleTrigo)(),
                                  OpenForm(Of WindowsApplication1.C1SystemeEquation)(), OpenForm(Of WindowsApplication1.FC1SystemeEquation)(),
                                  OpenForm(Of WindowsApplication1.FC1F1Physics)()}
            Assert.Equal(f.Name & " 180", f.Name & " " & Ctl(f, "Chrono").Text)
        Next
    End Sub

    <Fact>
    Public Sub AProductOfPowersWithAZeroExponentExpectsItsOwnBaseAndSum()
        Choose(Secondaire(), "Maths43", "Les puissances")
        Choose(Secondary(), "MathsSecondary", "Powers")
        For Each f In New Form() {OpenForm(Of WindowsApplication1.C1Puissance)(), OpenForm(Of WindowsApplication1.FC1Puissance)()}
            DirectCast(Ctl(f, "choix"), ComboBox).SelectedIndex = 2
            For draw = 1 To 20000 ' a^m x a^n with n written "+0" or "-0"
                ' The check comes before the click, so the draw made by the choice counts too. Val
                ' reads "+0" and "-0" as 0.
                If Val(Ctl(f, "Puissance5").Text) = 0 Then Exit For
                Click(f, "BtnOperation")
            Next
            Assert.Equal(0, Val(Ctl(f, "Puissance5").Text))
            ' With a zero exponent the product a^m x a^0 is a^m: its base goes in Reponse and m in
            ' Reponse2. Val turns "+5" into 5.
            Type(f, "Reponse", Ctl(f, "NbreEntier").Text)
            Type(f, "Reponse2", CStr(Val(Ctl(f, "Puissance").Text)))
            Click(f, "BtnReponse")
            Assert.True(Shows(f, "ImageTrouver"), f.Name & ": " & Ctl(f, "NbreEntier").Text & "^" & Ctl(f, "Puissance").Text & " x ^" & Ctl(f, "Puissance5").Text)
        Next
    End Sub

    <Fact>
    Public Sub AQuotientWhoseXOrConstantTermCancelsGradesItsDerivative()
        Choose(Secondaire(), "MathsSecondaire", "Les dérivées")
        Choose(Secondary(), "MathsSecondary", "The derivative")
        For Each f In New Form() {OpenForm(Of WindowsApplication1.C2Derive)(), OpenForm(Of WindowsApplication1.FC2Derive)()}
            Dim k As Integer() = Nothing
            For draw = 1 To 20000 ' (ax² + bx + c)/(a1x² + b1x + c1) with a.c1 = a1.c or b.c1 = b1.c, as (2x² + 3x + 4)/(1x² + 5x + 2)
                ' Each press draws a quotient. Splitting on spaces, "x", "²" and "+" leaves a, b,
                ' c, a1, b1, c1, with minus signs kept on their numbers.
                Press(f, "BtnOperation2")
                k = (Ctl(f, "numerateur").Text & " " & Ctl(f, "Denominateur").Text).Split(" x²+".ToCharArray(), StringSplitOptions.RemoveEmptyEntries).Select(Function(n) CInt(n)).ToArray()
                ' The derivative's numerator is (ab1 - a1b)x² + 2(ac1 - a1c)x + (bc1 - b1c). The
                ' draw is kept when the x term or the constant term is zero.
                If k(0) * k(5) = k(3) * k(2) OrElse k(1) * k(5) = k(4) * k(2) Then Exit For
                k = Nothing
            Next
            Assert.NotNull(k)
            Dim term = Function(v As Integer) If(v < 0, " - " & -v, " + " & v)
            ' For (2x² + 3x + 4)/(1x² + 5x + 2) the answer is "7x² + 0x - 14". A negative term is
            ' written with " - " and its magnitude, any other with " + ".
            Type(f, "Reponse1", (k(0) * k(4) - k(3) * k(1)) & "x²" & term(2 * (k(0) * k(5) - k(3) * k(2))) & "x" & term(k(1) * k(5) - k(4) * k(2)))
            ' The derivative's denominator is the drawn denominator squared, written in brackets.
            Type(f, "Reponse2", "(" & Ctl(f, "Denominateur").Text & ")²")
            Press(f, "BtnReponse2")
            Assert.Equal(f.Name & " √", f.Name & " " & Ctl(f, "appreciation2").Text)
        Next
    End Sub

    <Fact>
    Public Sub AFactorialAnsweredAfterTheNextDrillIsDrawnIsStillGraded()
        Choose(Secondaire(), "MathsSecondaire", "Dénombrement")
        Choose(Secondary(), "MathsSecondary", "Enumeration")
        For Each f In New Form() {OpenForm(Of WindowsApplication1.C2Denombrement)(), OpenForm(Of WindowsApplication1.FC2Denombrement)()}
            Press(f, "BtnOperation3")
            ' The factorial is read from a label such as "5!" and computed as a Long product, 120
            ' for 5. For 0 the range is empty and the result is 1.
            Dim p = CInt(Ctl(f, "Factoriel").Text.TrimEnd("!"c))
            Dim expected = CStr(Enumerable.Range(1, p).Aggregate(1L, Function(acc, i) acc * i))
            ' The next drill is drawn before the factorial is answered. The mark and Factoriel3
            ' must still belong to the factorial.
            Press(f, "BtnOperation4")
            Type(f, "Reponse3", expected)
            Press(f, "BtnReponse3")
            Assert.Equal(f.Name & " √", f.Name & " " & Ctl(f, "appreciation3").Text)
            Assert.Equal(expected, Ctl(f, "Factoriel3").Text)
        Next
    End Sub

    <Fact>
    Public Sub TheCombinationCountdownGoesOnWhenTheArrangementIsAnswered()
        Choose(Secondaire(), "MathsSecondaire", "Dénombrement")
        Choose(Secondary(), "MathsSecondary", "Enumeration")
        For Each f In New Form() {OpenForm(Of WindowsApplication1.C2Denombrement)(), OpenForm(Of WindowsApplication1.FC2Denombrement)()}
            Press(f, "BtnOperation1")
            Press(f, "BtnOperation2")
            ' The combination countdown is read just after it is drawn, before the arrangement is
            ' answered.
            Dim start = Ctl(f, "chrono2").Text
            Press(f, "BtnReponse1")
            ' After 1.6 real seconds of pumped messages the countdown must have moved. Answering
            ' the arrangement must not have stopped it.
            Dim stopAt = Now.AddMilliseconds(1600)
            While Now < stopAt
                Application.DoEvents()
            End While
            Assert.NotEqual(f.Name & " " & start, f.Name & " " & Ctl(f, "chrono2").Text)
        Next
    End Sub

End Class

Public Class SimulationTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    <Fact>
    Public Sub TheLensGivesTheImageAndKeepsTheRays()
        Choose(Secondaire(), "PhysiqueSecondaire", "Les lentilles")
        Dim f = OpenForm(Of WindowsApplication1.C2Lentille)()
        ' The form is maximised and activated so that nothing covers it when the screen is sampled
        ' below. This needs a visible desktop.
        f.WindowState = FormWindowState.Maximized
        f.Activate()
        ' By 1/OA' - 1/OA = 1/OF', 1/OA' = 1/100 - 1/200 = 1/200, so OA' = 200. The magnification
        ' OA'/OA is -1, so A'B' = -50.
        Type(f, "OF1", "100")
        Type(f, "AB", "50")
        Type(f, "OA", "-200")
        Click(f, "BtnConstruction")
        Assert.Equal("200", Ctl(f, "OA2").Text)
        Assert.Equal("-50", Ctl(f, "AB2").Text)
        Assert.Equal("-1", Ctl(f, "Grandissement").Text)
        ' the ray parallel to the axis, from B (x = 205, y = 350) to the lens (x = 400), is still on screen
        Dim shot As New Bitmap(10, 1)
        Using g = Graphics.FromImage(shot)
            ' Ten pixels of one screen row, starting at client point (300, 350), are copied into
            ' the bitmap. At least one of them must be pure red.
            g.CopyFromScreen(f.PointToScreen(New Point(300, 350)), Point.Empty, shot.Size)
        End Using
        Assert.Contains(Enumerable.Range(0, 10).Select(Function(i) shot.GetPixel(i, 0).ToArgb()), Function(c) c = Color.Red.ToArgb())
    End Sub

    <Fact>
    Public Sub TheEnglishLensesOpenFromTheQuestionsTab()
        Press(Secondary(), "BtnLenses")
        Dim f = OpenForm(Of WindowsApplication1.FC2Lentille)()
        Assert.True(f.Visible)
        ' a real object at the focal distance of a diverging lens stays real, with its image before the lens
        Type(f, "OF1", "-100")
        Type(f, "AB", "50")
        Type(f, "OA", "-100")
        Click(f, "BtnConstruction")
        Assert.Equal("The object is real", Ctl(f, "NatureObjet").Text)
        Assert.True(Val(Ctl(f, "OA2").Text) < 0)
    End Sub

    <Fact>
    Public Sub TheWeightIsMassTimesGravity()
        Choose(Secondaire(), "PCT43", "Poids d'un corps")
        Dim f = OpenForm(Of WindowsApplication1.C1PoidsCorps)()
        ' Steps through questions until a mass is given. The loop has no bound.
        While Ctl(f, "Grandeur").Text <> "m = "
            Click(f, "BtnSuivant")
        End While
        ' The weight is mass × 9.81, rounded to 2 places with "N" appended, so 2 gives "19.62N".
        ' BtnConstruction then checks it.
        Type(f, "Reponse", Math.Round(Val(Ctl(f, "MasseOuPoids").Text) * 9.81, 2) & "N")
        Click(f, "BtnConstruction")
        Assert.Equal(Color.LightGreen, Ctl(f, "Observation").BackColor)
    End Sub

End Class

Public Class SearchAndPuzzleTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    <Fact>
    Public Sub ATopicListsItsTermsAndATermShowsItsDefinition()
        Press(Secondaire(), "Button9")
        Dim f = OpenForm(Of WindowsApplication1.C1RechercheDefinition)()
        Pick(f, "Colonne1", "SVT")
        Dim list = DirectCast(Ctl(f, "ListView1"), ListView)
        ' Picking the topic must list exactly one line, whose second column is the term. The
        ' sequence is compared element by element.
        Assert.Equal({"Photosynthèse"}, list.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(1).Text))
        ' Selecting the line raises the list's selection change, which shows the term's definition
        ' once the messages are pumped.
        list.Items(0).Selected = True
        Application.DoEvents()
        Assert.StartsWith("Fabrication de matière organique", Ctl(f, "Definition").Text)
    End Sub

    <Fact>
    Public Sub ASolvedGridIsRecognisedAndTimeOutShowsTheSolution()
        ' The first line of the puzzle file lists the eight tiles in solved order, one per button.
        Dim tiles = Rows("Questionnaire\Primaire\PuzzelConjugaison.txt")(0)
        Choose(Open(MyProject.Forms.InterfacePrimaire), "FrancaisPF", "Puzzle de conjugaison")
        Dim f = OpenForm(Of WindowsApplication1.PuzzelConjugaison)()
        Click(f, "BtnCommencer")
        For n = 1 To 8
            ' Setting each button's text puts the grid in the solved order. A single tick then
            ' finds it solved.
            Type(f, "Button" & n, tiles(n - 1))
        Next
        Tick(f, "Timer1")
        Assert.True(Shows(f, "ImageTrouver"))
        ' "Commencer" starts a new game. 300 ticks run it out, after which the buttons must show
        ' the tiles of the solution in order.
        Click(f, "BtnCommencer")
        Tick(f, "Timer1", 300)
        Assert.True(Shows(f, "TempsFini"))
        Assert.Equal(tiles, Enumerable.Range(1, 8).Select(Function(n) Ctl(f, "Button" & n).Text))
    End Sub

    <Fact>
    Public Sub EachTopicIsListedOnce()
        Press(Secondaire(), "Button9")
        Dim topics = DirectCast(Ctl(OpenForm(Of WindowsApplication1.C1RechercheDefinition)(), "Colonne1"), ComboBox).Items.Cast(Of String)().ToList()
        ' The topic list is unique exactly when dropping duplicates leaves its count unchanged.
        Assert.Equal(topics.Distinct().Count(), topics.Count)
    End Sub

End Class

Public Class ExamPreparationTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    <Fact>
    Public Sub APaperPickedIsHandedToThePdfReader()
        ' The second shipped line of the paper list gives the entry's text and the file the PDF
        ' control must load.
        Dim paper = Rows("BEPC\pe\be\maths\bepcmaths.txt")(1)
        Press(Secondaire(), "Button5")
        Dim f = OpenForm(Of WindowsApplication1.PrepaBepc)()
        ' Opening the preparation menu must not also open the C1PCT1 lesson.
        Assert.Null(OpenForm(Of WindowsApplication1.C1PCT1)())
        Pick(f, "MathsMenu", paper(0))
        ' Picking the entry must set the PDF control's src to the path stored beside it.
        Assert.Equal(paper(1), DirectCast(Ctl(f, "AxAcroPDF1"), AxAcroPDFLib.AxAcroPDF).src)
        ' The course menu is checked the same way: its second line gives the entry and its file.
        Dim course = Rows("BEPC\pe\be\info\cours\bepcinfo.txt")(1)
        Press(Secondaire(), "Button11")
        Dim c = OpenForm(Of WindowsApplication1.CoursInfo3eme)()
        Pick(c, "InfoMenu", course(0))
        Assert.Equal(course(1), DirectCast(Ctl(c, "AxAcroPDF1"), AxAcroPDFLib.AxAcroPDF).src)
    End Sub

End Class
