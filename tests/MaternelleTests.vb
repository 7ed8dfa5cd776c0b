Imports System.Reflection
Imports WindowsApplication1

' The Nursery activities, opened from MAMaternelle (the Nursery menu) as the program opens it, and
' the French twins through their default instances until their menu is in.
Public MustInherit Class MaternelleTest
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a fresh instance for every test, so this runs AnswerMessageBoxes before any
    ''' form of that test is opened.
    ''' </summary>
    Public Sub New()
        AnswerMessageBoxes()
    End Sub

    ''' <summary>
    ''' xUnit calls Dispose after every test, whether it passed or failed, so CloseAll runs once per
    ''' test.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    ''' <summary>Opens the Nursery menu and clicks one of its buttons; returns the form it opened.</summary>
    Protected Shared Function FromMenu(Of T As Form)(ByVal button As String) As T
        ' Goes through the project's default instance of the menu, the one the program itself
        ' uses. OpenForm is then asked for the form of type T that the click brought up, and the
        ' NotNull check fails the test if OpenForm yields nothing.
        Dim menu = Open(WindowsApplication1.My.MyProject.Forms.MAMaternelle)
        Click(menu, button)
        Dim f = OpenForm(Of T)()
        Assert.NotNull(f)
        Return f
    End Function

    ''' <summary>The same through the French menu, InterfaceMaternelle.</summary>
    Protected Shared Function FromFrench(Of T As Form)(ByVal button As String) As T
        Dim menu = Open(WindowsApplication1.My.MyProject.Forms.InterfaceMaternelle)
        Click(menu, button)
        Dim f = OpenForm(Of T)()
        Assert.NotNull(f)
        Return f
    End Function

    ''' <summary>
    ''' In Windows Forms a control reads as not Visible while any parent is hidden. So this is only
    ''' true for a control that is on screen inside a form that is shown.
    ''' </summary>
    Protected Shared Function Shown(ByVal f As Form, ByVal name As String) As Boolean
        Return Ctl(f, name).Visible
    End Function

    ''' <summary>The four sums, English and French: the form, the level picked and the operation. Each form opens only
    ''' when its turn comes.</summary>
    Protected Shared ReadOnly Sums As Tuple(Of Func(Of Form), String, Func(Of Integer, Integer, Integer))() = {
        Tuple.Create(Of Func(Of Form), String, Func(Of Integer, Integer, Integer))(Function() FromMenu(Of MAAddition)("BtnAddition"), "3", Function(a, b) a + b),
        Tuple.Create(Of Func(Of Form), String, Func(Of Integer, Integer, Integer))(Function() FromMenu(Of MASoustraction)("BtnSoustraction"), "2", Function(a, b) a - b),
        Tuple.Create(Of Func(Of Form), String, Func(Of Integer, Integer, Integer))(Function() FromFrench(Of MFAddition)("BtnAddition"), "2", Function(a, b) a + b),
        Tuple.Create(Of Func(Of Form), String, Func(Of Integer, Integer, Integer))(Function() FromFrench(Of MFSoustraction)("BtnSoustraction"), "1", Function(a, b) a - b)}

End Class

Public Class MaternelleSumsTests
    Inherits MaternelleTest

    ''' <summary>
    ''' Plays two questions on one form. The first is answered with the true result of the operation
    ''' on the two operands on screen, so operands 4 and 3 under subtraction give 1. The second is
    ''' answered with one more than its true result, so that answer is wrong whatever the operands
    ''' are.
    ''' </summary>
    Private Sub Play(ByVal f As Form, ByVal level As String, ByVal op As Func(Of Integer, Integer, Integer))
        ' The operands are read only after the level is set, so the expected answer belongs to the
        ' question of that level.
        Pick(f, "Niveau", level)
        Dim right = op(CInt(Ctl(f, "TextBox1").Text), CInt(Ctl(f, "TextBox2").Text))
        Type(f, "Reponse", right.ToString())
        Click(f, "BtnReponse")
        Assert.True(Shown(f, "ImageTrouver") And Shown(f, "TexteTrouver"), f.Name & " level " & level)
        Click(f, "BtnOperation")
        ' The operands are read again after BtnOperation, because the wrong answer must be built
        ' from the new question and not from the old one.
        Type(f, "Reponse", (op(CInt(Ctl(f, "TextBox1").Text), CInt(Ctl(f, "TextBox2").Text)) + 1).ToString())
        Click(f, "BtnReponse")
        ' ImageTrouver is also checked hidden, so praise left over from the first question cannot
        ' make this pass.
        Assert.True(Shown(f, "ImageRater") And Shown(f, "TexteRater") And Not Shown(f, "ImageTrouver"), f.Name & " wrong")
    End Sub

    <Fact>
    Public Sub ARightSumIsPraisedAndAWrongOneFails()
        ' Item1 is a function, so each form opens only when the loop reaches its tuple. Item2 is
        ' the level and Item3 the operation.
        For Each c In Sums
            Play(c.Item1.Invoke(), c.Item2, c.Item3)
        Next
    End Sub

End Class

Public Class MaternelleCountingTests
    Inherits MaternelleTest

    ' Counts the squares or letters on screen the way the question asks (all, green, orange, consonants or vowels).
    Private Shared Function Count(ByVal f As Form) As Integer
        ' Lower-casing lets the checks below match both English and French words wherever they sit
        ' in the question.
        Dim q = Ctl(f, "Enonce").Text.ToLower()
        ' Candidates are visible controls whose names start with Fruit or match Lettre plus
        ' exactly one character. Like's "?" matches a single character, so LettreA counts but
        ' Lettre or Lettre10 would not.
        Dim squares = f.Controls.Cast(Of Control)().Where(Function(c) (c.Name.StartsWith("Fruit") Or c.Name Like "Lettre?") AndAlso c.Visible)
        ' The filters stack, each narrowing the set left by the one before. A question that names
        ' no colour and no letter kind counts every visible candidate.
        If q.Contains("green") Or q.Contains("vert") Then squares = squares.Where(Function(c) c.BackColor = Color.LimeGreen)
        If q.Contains("orange") Then squares = squares.Where(Function(c) c.BackColor = Color.Orange)
        ' A letter counts as a vowel when its trimmed text is found in "aeiouy", so y is a vowel
        ' here. Consonants are all the rest.
        If q.Contains("conson") Then squares = squares.Where(Function(c) Not "aeiouy".Contains(c.Text.Trim()))
        If q.Contains("vowel") Or q.Contains("voyelle") Then squares = squares.Where(Function(c) "aeiouy".Contains(c.Text.Trim()))
        Return squares.Count()
    End Function

    <Fact>
    Public Sub TheCountShownIsRightAndAWrongCountShowsTheRightOne()
        ' The counting form is opened once from each menu, English and then French.
        For Each f In New Form() {FromMenu(Of MACompterCarre)("BtnCompterFruit"), FromFrench(Of MFCompterCarre)("BtnCompterFruit")}
            Type(f, "Reponse", Count(f).ToString())
            Click(f, "BtnReponse")
            Assert.True(Shown(f, "ImageTrouver"), f.Name & ": " & Ctl(f, "Enonce").Text)
            ' BtnSuivant brings a new question, so the count is taken again before the wrong
            ' answer is built. With n squares asked for, n + 1 is always wrong.
            Click(f, "BtnSuivant")
            Dim n = Count(f)
            Type(f, "Reponse", (n + 1).ToString())
            Click(f, "BtnReponse")
            Assert.True(Shown(f, "ImageRater"), f.Name)
            ' After the wrong answer, ReponseOk1 must show the right count n.
            Assert.Equal(n.ToString(), Ctl(f, "ReponseOk1").Text)
        Next
    End Sub

    <Fact>
    Public Sub ARightCountAnsweredAfterTheTimeIsUpStaysAFailure()
        ' The square and letter counting forms are all run, in both languages, each passed through
        ' Hold as it opens.
        For Each f In New Form() {Hold(FromMenu(Of MACompterCarre)("BtnCompterFruit")), Hold(FromFrench(Of MFCompterCarre)("BtnCompterFruit")),
                                  Hold(FromMenu(Of MACompterLettre)("BtnCompterLettre")), Hold(FromFrench(Of MFCompterLettre)("BtnCompterLettre"))}
            Type(f, "Reponse", Count(f).ToString())
            ' Chrono is set to 1 and Timer1 is ticked once by hand, so the countdown reaches its
            ' end within the test. The right count typed before that must then give TempsFini and
            ' no praise.
            Ctl(f, "Chrono").Text = "1"
            Tick(f, "Timer1")
            Click(f, "BtnReponse")
            Assert.True(Shown(f, "TempsFini") And Not Shown(f, "ImageTrouver"), f.Name)
        Next
    End Sub

End Class

Public Class MaternelleAlphabetTests
    Inherits MaternelleTest

    <Fact>
    Public Sub TheLetterAskedIsPraisedWhenTouchedAndAnotherFails()
        For Each f In New Form() {FromMenu(Of MAAlphabetLettre3)("BtnAlphabetLettre3"), FromMenu(Of MAAlphabetSon3)("BtnAlphabetSon3"),
                                  FromFrench(Of MFAlphabetLettre3)("BtnAlphabetLettre3"), FromFrench(Of MFAlphabetSon3)("BtnAlphabetSon3")}
            ' The letter asked is the last character of the Lettre label's trimmed text,
            ' upper-cased. It is matched to the box named Lettre plus that letter, so a label
            ' ending in "b" leads to LettreB.
            Dim letter = Ctl(f, "Lettre").Text.Trim().Last().ToString().ToUpper()
            ' A touch is raised as OnEnter, the event a box gets when it takes the focus.
            Raise(Ctl(f, "Lettre" & letter), "OnEnter", EventArgs.Empty)
            Assert.True(Shown(f, "ImageTrouver") And Shown(f, "TexteTrouver"), f.Name & ": " & Ctl(f, "Lettre").Text)
            ' BtnLecture2 draws a new letter, so the asked letter is read again before the wrong
            ' box is picked.
            Click(f, "BtnLecture2")
            letter = Ctl(f, "Lettre").Text.Trim().Last().ToString().ToUpper()
            ' The wrong box is LettreA unless A is the letter asked, and then it is LettreB. The
            ' box touched therefore always differs from the one asked for.
            Raise(Ctl(f, "Lettre" & If(letter = "A", "B", "A")), "OnEnter", EventArgs.Empty)
            Assert.True(Shown(f, "ImageRater") And Not Shown(f, "ImageTrouver"), f.Name)
        Next
        ' Part 2: the letter drawn is shown and its box takes the focus.
        For Each f In New Form() {FromMenu(Of MAAlphabetLettre2)("BtnAlphabetLettre2"), FromMenu(Of MAAlphabetSon2)("BtnAlphabetSon2"),
                                  FromFrench(Of MFAlphabetLettre2)("BtnAlphabetLettre2"), FromFrench(Of MFAlphabetSon2)("BtnAlphabetSon2")}
            ' The form is activated first so that ActiveControl reports the box the click gives
            ' the focus to.
            f.Activate()
            Click(f, "BtnLecture1")
            Assert.Equal("Lettre" & Ctl(f, "Lettre").Text.Trim().Last().ToString().ToUpper(), f.ActiveControl.Name)
        Next
    End Sub

    <Fact>
    Public Sub TheRightLetterTouchedAfterAWrongOneStaysAFailure()
        For Each f In New Form() {FromMenu(Of MAAlphabetSon3)("BtnAlphabetSon3"), FromFrench(Of MFAlphabetSon3)("BtnAlphabetSon3"),
                                  FromMenu(Of MAAlphabetLettre3)("BtnAlphabetLettre3"), FromFrench(Of MFAlphabetLettre3)("BtnAlphabetLettre3")}
            Dim letter = Ctl(f, "Lettre").Text.Trim().Last().ToString().ToUpper()
            ' The wrong box is touched first and the right one second. The second touch must not
            ' turn the failure into praise.
            Raise(Ctl(f, "Lettre" & If(letter = "A", "B", "A")), "OnEnter", EventArgs.Empty)
            Raise(Ctl(f, "Lettre" & letter), "OnEnter", EventArgs.Empty)
            Assert.True(Shown(f, "ImageRater") And Not Shown(f, "ImageTrouver"), f.Name)
        Next
    End Sub

End Class

Public Class MaternelleColouringTests
    Inherits MaternelleTest

    <Fact>
    Public Sub AnItemClickedTakesThePickedColour()
        For Each c In {Tuple.Create(Of Form, String)(FromMenu(Of MAColoriageLettre)("BtnColoriageLettre"), "LettreA"),
                       Tuple.Create(Of Form, String)(FromMenu(Of MAColoriageNombres)("BtnColoriageNombres"), "Nombre0"),
                       Tuple.Create(Of Form, String)(FromMenu(Of MAColoriageFigure)("BtnColoriageTete"), "Figure1"),
                       Tuple.Create(Of Form, String)(FromMenu(Of MAColoriageMaison)("BtnColoriageMaison"), "Toiture"),
                       Tuple.Create(Of Form, String)(FromFrench(Of MFColoriageLettre)("BtnColoriageLettre"), "LettreA"), Tuple.Create(Of Form, String)(FromFrench(Of MFColoriageNombres)("BtnColoriageNombres"), "Nombre0"),
                       Tuple.Create(Of Form, String)(FromFrench(Of MFColoriageFigure)("BtnColoriageTete"), "Figure1"), Tuple.Create(Of Form, String)(FromFrench(Of MFColoriageMaison)("BtnColoriageMaison"), "Toiture")}
            ' The item is looked up once and checked again after each click with a new colour.
            Dim f = c.Item1, item = Ctl(c.Item1, c.Item2)
            ' Two colours are tried in turn, so the second click must replace the first colour on
            ' the same item.
            For Each colour In {Tuple.Create("CouleurRouge", Color.Red), Tuple.Create("CouleurVerte", Color.LimeGreen)}
                DirectCast(Ctl(f, colour.Item1), RadioButton).Checked = True
                Click(f, c.Item2)
                ' The check passes whether the form paints the item's text or its background.
                Assert.True(item.ForeColor = colour.Item2 Or item.BackColor = colour.Item2, f.Name & " " & colour.Item1)
            Next
        Next
    End Sub

    <Fact>
    Public Sub ThePickedColourStaysMarkedWhenTheHouseIsRedrawn()
        For Each f In New Form() {FromMenu(Of MAColoriageMaison)("BtnColoriageMaison"), FromFrench(Of MFColoriageMaison)("BtnColoriageMaison")}
            Dim red = DirectCast(Ctl(f, "CouleurRouge"), RadioButton)
            red.Checked = True
            ' Refresh repaints at once and DoEvents runs any pending messages. Whatever the form
            ' does on a redraw has run before the radio button is checked again.
            f.Refresh()
            Application.DoEvents()
            Assert.True(red.Checked, f.Name)
        Next
    End Sub

End Class

Public Class MaternelleNumbersTests
    Inherits MaternelleTest

    ''' <summary>
    ''' There are thirty picture names, one for each number from 1 to 30. A number typed must make
    ''' exactly that many of them visible.
    ''' </summary>
    Private Shared ReadOnly Pictures As String() = "un deux trois quatre cinq six sept huit neuf dix onze douze treize quatorze quinze seize DixSept DixHuit DixNeuf Vingt VingtUn VingtDeux VingtTrois VingtQuatre VingtCinq VingtSix VingtSept VingtHuit VingtNeuf Trente".Split(" "c)

    <Fact>
    Public Sub ANumberTypedShowsThatManyPicturesItsDigitAndItsWord()
        For Each c In {Tuple.Create(Of Form, String, String)(FromMenu(Of MANombres)("BtnEcritureNombre"), "7", "seven"),
                       Tuple.Create(Of Form, String, String)(FromFrench(Of MFNombres)("BtnEcritureNombre"), "12", "douze")}
            Dim f = c.Item1
            Type(f, "NbreFruit", c.Item2)
            ' Typing 7 must show 7 of the 30 pictures, with the English form giving "seven".
            ' Typing 12 in French must give "douze".
            Assert.Equal(CInt(c.Item2), Pictures.Count(Function(p) Ctl(f, p).Visible))
            Assert.Equal(c.Item2, Ctl(f, "Chiffre").Text)
            Assert.Equal(c.Item3, Ctl(f, "Lettre").Text.Trim().ToLower())
        Next
    End Sub

    ''' <summary>Counts the clips started: the forms' players are untyped fields, so this stands in their place.</summary>
    Public Class Clips
        ''' <summary>
        ''' Every Play call adds one, so Count is the number of clips started since Listen installed
        ''' the object.
        ''' </summary>
        Public Count As Integer
        Public Sub Play()
            Count += 1
        End Sub
    End Class

    ''' <summary>
    ''' Every non-public instance field whose current value is a SoundPlayer is replaced by one
    ''' shared Clips object. A field that is still Nothing fails the TypeOf test and is left alone,
    ''' so only players already created are counted. The assignment works only because those fields
    ''' are untyped; the form's late-bound Play call then lands on Clips.Play.
    ''' </summary>
    Private Shared Function Listen(ByVal f As Form) As Clips
        Dim clips As New Clips
        For Each p In f.GetType().GetFields(BindingFlags.Instance Or BindingFlags.NonPublic).Where(Function(x) TypeOf x.GetValue(f) Is Media.SoundPlayer)
            p.SetValue(f, clips)
        Next
        Return clips
    End Function

    ' Under Mono a player started twice at once can end the program: each step plays its clip once.
    <Fact>
    Public Sub EachStepPlaysItsNumberOnce()
        For Each f In New Form() {FromMenu(Of MANombres)("BtnEcritureNombre"), FromFrench(Of MFNombres)("BtnEcritureNombre")}
            ' Two steps forward and two back make four steps, so four clips means exactly one per
            ' step.
            Dim clips = Listen(f)
            Click(f, "BtnSuivant")
            Click(f, "BtnSuivant")
            Click(f, "BtnPrecedent")
            Click(f, "BtnPrecedent")
            Assert.Equal(4, clips.Count)
        Next
        ' Listen is put on the default instance before the menu opens it, so the clip played when
        ' the form opens is counted. One clip is expected.
        Dim letters = Listen(WindowsApplication1.My.MyProject.Forms.MAAlphabetLettre2)
        FromMenu(Of MAAlphabetLettre2)("BtnAlphabetLettre2")
        Assert.Equal(1, letters.Count)
    End Sub

    <Fact>
    Public Sub ANumberTooBigToCountLeavesTheFormWorking()
        For Each f In New Form() {FromMenu(Of MANombres)("BtnEcritureNombre"), FromFrench(Of MFNombres)("BtnEcritureNombre")}
            ' The first value is too big for an Integer. Afterwards, typing 3 must still show
            ' three pictures.
            Type(f, "NbreFruit", "99999999999")
            Type(f, "NbreFruit", "3")
            Assert.Equal(3, Pictures.Count(Function(p) Ctl(f, p).Visible))
        Next
    End Sub

End Class

Public Class MaternelleReadingTests
    Inherits MaternelleTest

    ''' <summary>
    ''' These are the names of the picture controls. A name's position here picks the line of
    ''' ListOfAnimals.txt holding its word.
    ''' </summary>
    Private Shared ReadOnly Order As String() = ("Ane aigle ananas abeille baffle Ballon banane barrage bateau beignet buffle cacao cafe cameroun camion canard chameau champ chat chefferie cheval chevre chien chute cleUSB coq daim daine dindon drapeau ecureuil elephant " &
        "fleur foret fourmi fruit gateau girafe huile ile insecte lait lapin lievre lion manege mangue montagne mouton musee oeuf oiseau").Split(" "c)

    ' The picture in front of the others.
    Private Shared Function Front(ByVal f As Form) As String
        ' In Windows Forms child index 0 is the front of the z-order. Sorting by index and taking
        ' the first gives the picture on top.
        Return Order.OrderBy(Function(n) f.Controls.GetChildIndex(Ctl(f, n))).First()
    End Function

    <Fact>
    Public Sub NextShowsAPictureWithItsWord()
        Dim f = FromMenu(Of MALecturePartie1)("BtnLecturePartie1")
        ' The word is the part of each line before the first "|". The expected word sits at the
        ' same position as the front picture in Order.
        Dim words = File.ReadAllLines(Data & "Questionnaire\Primaire\ListOfAnimals.txt").Select(Function(l) l.Split("|"c)(0)).ToList()
        For i = 1 To 3
            Click(f, "BtnSuivant")
            Assert.Equal(words(Array.IndexOf(Order, Front(f))), Ctl(f, "NomImage").Text)
        Next
    End Sub

    <Fact>
    Public Sub TheFrenchReadingUnmasksTheWordAndTheReaderSpeaksATextOfItsFile()
        Dim f = FromFrench(Of MFLecturePartie1)("BtnLecturePartie1")
        Click(f, "BtnSuivant")
        ' After Next the word is masked; BtnLecture must then uncover it.
        Assert.True(Shown(f, "masquer"))
        Click(f, "BtnLecture")
        Assert.False(Shown(f, "masquer"))

        Dim l = FromFrench(Of MFLecture)("BtnLecture")
        Click(l, "BtnSuivant")
        Click(l, "btn_lire")
        ' After one Next, the reader must have spoken this sentence last.
        Assert.Equal("Le chat boit du lait.", SpVoice.LastSpoken)
    End Sub

End Class

Public Class MaternelleSyllablesTests
    Inherits MaternelleTest

    <Fact>
    Public Sub ARowClickedIsShownAloneWithItsExampleAndShowAllBringsThemBack()
        Dim menu = Open(WindowsApplication1.My.MyProject.Forms.InterfaceMaternelle)
        Dim list = DirectCast(Ctl(menu, "SyllabesMF"), ComboBox)
        ' The list holds 19 entries. Entries 1 to 18 are each opened by selecting them, and entry
        ' 0 is not opened.
        Assert.Equal(19, list.Items.Count)
        For k = 1 To 18
            list.SelectedIndex = k
            Application.DoEvents()
            ' The form's type name is MFSyllabe plus the last word of the entry, so "Syllabes de
            ' la lettre J" gives MFSyllabeJ. Single fails unless exactly one open form has that
            ' name.
            Dim name = "MFSyllabe" & list.Text.Split(" "c).Last()
            Dim f = Application.OpenForms.Cast(Of Form)().Single(Function(o) o.GetType().Name = name)
            Dim t = f.GetType()
            ' Only rows whose form has a matching _Click handler are tested, found by reflection.
            ' A form with fewer rows is checked on those alone.
            Dim rows = {"ba", "be", "bi", "bo", "bu", "by"}.Where(Function(r) t.GetMethod(r & "_Click", BindingFlags.Instance Or BindingFlags.NonPublic) IsNot Nothing).ToList()
            For Each r In rows
                Click(f, r)
                ' A clicked row must show itself and its two companions, r1 and r2, while every
                ' other row is hidden.
                Assert.True(Shown(f, r) And Shown(f, r & "1") And Shown(f, r & "2"), t.Name & " " & r)
                Assert.False(rows.Any(Function(o) o <> r AndAlso Shown(f, o)), t.Name & " " & r)
            Next
            Click(f, "BtnAfficher")
            ' After BtnAfficher, rows that were hidden, such as ba and bo1, must be back.
            Assert.True(Shown(f, "ba") And Shown(f, "bo1"), t.Name)
        Next
    End Sub

    <Fact>
    Public Sub TheJSyllablesOpenWithoutTheRowCopiedFromH()
        Dim menu = Open(WindowsApplication1.My.MyProject.Forms.InterfaceMaternelle)
        Pick(menu, "SyllabesMF", "Syllabes de la lettre J")
        Dim f = OpenForm(Of MFSyllabeJ)()
        Assert.True(Shown(f, "ba"))
        ' The J form must show its ba row, but neither the by row nor its companions.
        Assert.False(Shown(f, "by") Or Shown(f, "by1") Or Shown(f, "by2"))
    End Sub

End Class

Public Class MaternelleColoursAndPicturesTests
    Inherits MaternelleTest

    <Fact>
    Public Sub AColourPickedShowsItsPicturesAndBothNames()
        Dim f = FromFrench(Of MFCouleurs)("BtnCouleurs")
        ' Picking "bleu" must set both the French and the English name and load a picture into
        ' Image3.
        Pick(f, "Colonne1", "bleu")
        Assert.Equal("Bleu", Ctl(f, "NomObjet").Text)
        Assert.Equal("Blue", Ctl(f, "NameObject").Text)
        Assert.NotNull(DirectCast(Ctl(f, "Image3"), PictureBox).Image)
    End Sub

    <Fact>
    Public Sub APictureDraggedMovesToTheBoxAndRejouerDealsARowAgain()
        Dim f = FromFrench(Of MFElementIdentique)("BtnElementIdentique")
        Dim source = DirectCast(Ctl(f, "PictureBox1"), PictureBox)
        Dim target = DirectCast(Ctl(f, "PictureBox3"), PictureBox)
        Dim picture = source.Image
        ' The drag starts as Mouse_Move hands the picture to DoDragDrop; the drop then lands on the target.
        f.GetType().GetField("senderBis", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(f, source)
        Raise(target, "OnDragDrop", New DragEventArgs(New DataObject(DataFormats.Bitmap, picture), 0, 0, 0, DragDropEffects.Move, DragDropEffects.Move))
        ' The target must hold the very same Image object, the source must be left empty, and
        ' BtnRejouer must fill the source again.
        Assert.Same(picture, target.Image)
        Assert.Null(source.Image)
        Click(f, "BtnRejouer")
        Assert.NotNull(source.Image)
    End Sub

End Class

Public Class MaternelleFallingDigitsTests
    Inherits MaternelleTest

    <Fact>
    Public Sub ATargetClickedScoresADecoyCostsAPointAndAnEscapedTargetEndsTheGame()
        Dim menu = Open(WindowsApplication1.My.MyProject.Forms.MAMaternelle)
        Pick(menu, "JeuxMathsMF", "Figure 1", pump:=False)
        Dim f = Hold(OpenForm(Of JeuxMA1)())
        ' Two targets clicked give 2 points. Clicking the decoy, Label1, takes one away and leaves
        ' 1.
        Click(f, "un1")
        Click(f, "un2")
        Assert.Equal("2", Ctl(f, "gains").Text)
        Click(f, "Label1")
        Assert.Equal("1", Ctl(f, "gains").Text)
        ' Timer1 is ticked until the form closes or un3's Top falls below -60. If the form is
        ' still open after that, one tick of Timer2 must close it. The last message must then
        ' report the single point.
        Do While Not f.IsDisposed AndAlso Ctl(f, "un3").Top >= -60
            Tick(f, "Timer1")
        Loop
        If Not f.IsDisposed Then Tick(f, "Timer2")
        Assert.True(f.IsDisposed)
        Assert.StartsWith("You have 1 point(s)", Messages.Last())

        Dim french = Open(WindowsApplication1.My.MyProject.Forms.InterfaceMaternelle)
        For Each g In {"Le chiffre 0", "Le chiffre 1"}
            Pick(french, "JeuxMathsMF", g, pump:=False)
            ' The If branches give different form types, so the first is cast to Form to give both
            ' one type.
            Dim game = Hold(If(g.EndsWith("0"), DirectCast(OpenForm(Of JeuxMF0)(), Form), OpenForm(Of JeuxMF1)()))
            ' Game 0 has target zero1 and game 1 has target un1; one click on either must score 1.
            Click(game, If(g.EndsWith("0"), "zero1", "un1"))
            Assert.Equal("1", Ctl(game, "gains").Text)
        Next
    End Sub

    <Fact>
    Public Sub TheTimeOfTheGameCountsSecondsNotMoves()
        ' The stopwatch starts before the game opens, so it bounds every second the game could
        ' have counted.
        Dim clock = Stopwatch.StartNew()
        Pick(Open(WindowsApplication1.My.MyProject.Forms.MAMaternelle), "JeuxMathsMF", "Figure 1", pump:=False)
        Dim f = Hold(OpenForm(Of JeuxMA1)())
        ' Thirty moves at once: the clock shows no more seconds than have passed.
        Tick(f, "Timer1", 30)
        ' The part of TempsDuJeux after its last "." must lie between 0 and the whole seconds
        ' elapsed. After 0.4 real seconds, for example, it must read 0 even after thirty ticks.
        Assert.InRange(CInt(Ctl(f, "TempsDuJeux").Text.Split("."c).Last()), 0, CInt(Math.Floor(clock.Elapsed.TotalSeconds)))
    End Sub

End Class

Public Class MaternelleTimeUpAndTypedCountTests
    Inherits MaternelleTest

    <Fact>
    Public Sub ARightSumAnsweredAfterTheTimeIsUpShowsTheResultButStaysAFailure()
        For Each c In Sums
            Dim f = c.Item1.Invoke()
            ' The level is picked before Hold and before the operands are read, so the right
            ' answer fits the question actually asked.
            Pick(f, "Niveau", c.Item2)
            Hold(f)
            Dim right = c.Item3(CInt(Ctl(f, "TextBox1").Text), CInt(Ctl(f, "TextBox2").Text)).ToString()
            Type(f, "Reponse", right)
            ' One tick from Chrono 1 ends the time, and the right answer typed earlier must still
            ' count as a failure.
            Ctl(f, "Chrono").Text = "1"
            Tick(f, "Timer1")
            Click(f, "BtnReponse")
            Assert.True(Shown(f, "TempsFini") And Not Shown(f, "ImageTrouver") And Not Shown(f, "TexteTrouver"), f.Name)
            ' Even so, ReponseOk must show the right result.
            Assert.Equal(right, Ctl(f, "ReponseOk").Text)
        Next
    End Sub

    <Fact>
    Public Sub NextStepsOnFromATypedCountEvenAfterThirtyAndAfterACountTooBig()
        For Each f In New Form() {FromMenu(Of MANombres)("BtnEcritureNombre"), FromFrench(Of MFNombres)("BtnEcritureNombre")}
            ' Next steps on from the number typed: 29 gives 30 and 5 gives 6. After a value too
            ' big for an Integer, typing 3 and pressing Next must give 4.
            Type(f, "NbreFruit", "29")
            Click(f, "BtnSuivant")
            Assert.Equal("30", Ctl(f, "Chiffre").Text)
            Type(f, "NbreFruit", "5")
            Click(f, "BtnSuivant")
            Assert.Equal("6", Ctl(f, "Chiffre").Text)
            Type(f, "NbreFruit", "99999999999")
            Click(f, "BtnSuivant")
            Type(f, "NbreFruit", "3")
            Click(f, "BtnSuivant")
            Assert.Equal("4", Ctl(f, "Chiffre").Text)
        Next
    End Sub

End Class
