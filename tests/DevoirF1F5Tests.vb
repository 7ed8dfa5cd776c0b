Imports System.Security.Cryptography
Imports System.Text
Imports WindowsApplication1

''' <summary>Helpers of the homework tests: the shared results file and its encrypted answers.</summary>
Public MustInherit Class DevoirF1F5Base
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance of the test class for each test and disposes it afterwards, so
    ''' CloseAll runs once after every test, whether the test passed or failed.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    ''' <summary>
    ''' Results is the file that the secondary homework exercises append their answer rows to. Rows
    ''' reads it back, and ControleDevoirCycle1Review saves and restores its bytes around its search
    ''' loop.
    ''' </summary>
    Protected Shared ReadOnly Results As String = Data & "Questionnaire\Devoir\GestionDevoirCycle1.txt"

    Protected Shared Function Points(ByVal right As Boolean) As String
        Return File.ReadAllLines(Data & "Questionnaire\Devoir\OptionResultat.txt")(If(right, 0, 1)).Split("|"c)(1)
    End Function

    ''' <summary>
    ''' A missing file counts as no rows, so Answer's before-and-after count still works on a fresh
    ''' data folder. Each line is split on '|' with no escaping, so a '|' inside a field would shift
    ''' every later column.
    ''' </summary>
    Protected Shared Function Rows() As String()()
        If Not File.Exists(Results) Then Return {}
        Return File.ReadAllLines(Results).Select(Function(l) l.Split("|"c)).ToArray()
    End Function

    ''' <summary>
    ''' Reverses how columns 6 and 7 of a row are stored. The text is decoded from base64 and
    ''' DES-decrypted, with the UTF-8 bytes of the fixed 8-character string used as both key and IV.
    ''' The provider's default mode and padding apply. The plain bytes are read back as UTF-8. Text
    ''' that is not valid base64 throws a FormatException from Convert.FromBase64String.
    ''' </summary>
    Protected Shared Function Decrypt(ByVal s As String) As String
        Dim key = Encoding.UTF8.GetBytes("abcde123")
        Dim des As New DESCryptoServiceProvider With {.Key = key, .IV = key}
        Dim b = Convert.FromBase64String(s)
        Return Encoding.UTF8.GetString(des.CreateDecryptor().TransformFinalBlock(b, 0, b.Length))
    End Function

    ''' <summary>Opens the English secondary homework menu (the Secondary page's HomeWork), then one of its exercises.</summary>
    Protected Shared Function FromMenu(Of T As Form)(ByVal button As String, Optional ByVal mathsItem As Integer = -1) As T
        ' Set up before any form opens, as every entry path in these tests does; the message texts
        ' are later read from Messages.
        AnswerMessageBoxes()
        Dim menu = Open(WindowsApplication1.My.MyProject.Forms.InterfaceDevoirF1F5)
        ' Callers pass either a maths list index with no button or -1 with a button name.
        ' Selecting an index opens the exercise. DoEvents lets the selection's pending window
        ' messages run before OpenForm looks for the new form.
        If mathsItem >= 0 Then
            DirectCast(Ctl(menu, "MathsHomeWorks"), ComboBox).SelectedIndex = mathsItem
            Application.DoEvents()
        Else
            Click(menu, button)
        End If
        ' When T is just Form, the callers find the exercise again themselves among
        ' Application.OpenForms.
        Dim f = OpenForm(Of T)()
        Assert.NotNull(f)
        Return f
    End Function

    ''' <summary>Types the answer and validates it; returns the row it logged.</summary>
    Protected Shared Function Answer(ByVal f As Form, ByVal text As String, Optional ByVal text2 As String = Nothing) As String()
        ' The count is taken before anything is typed: validating must add exactly one row to the
        ' results file. The second box is filled only when a second answer is given, for exercises
        ' that ask for two parts.
        Dim before = Rows().Length
        Type(f, "Reponse", text)
        If text2 IsNot Nothing Then Type(f, "Reponse2", text2)
        Click(f, "BtnReponse")
        Dim r = Rows()
        Assert.Equal(before + 1, r.Length)
        Dim row = r.Last()
        ' A logged row has 15 fields. The asserts in this file read them as follows: 2 subject, 3
        ' lesson (the TIC files log "TIC"), 4 level or lesson, 5 question in clear, 6 typed answer
        ' encrypted, 7 expected answer encrypted, 11 time, 12 points, 14 second expected answer.
        Assert.Equal(15, row.Length)
        Return row
    End Function

    Protected Shared Sub AssertRight(ByVal f As Form, ByVal row As String(), ByVal typed As String)
        Assert.True(Ctl(f, "ImageTrouver").Visible And Ctl(f, "TexteTrouver").Visible, "not marked right")
        Assert.False(Ctl(f, "ImageRater").Visible)
        Assert.Equal(typed, Decrypt(row(6)))
        Assert.Equal(Points(True), row(12))
    End Sub

    Protected Shared Sub AssertWrong(ByVal f As Form, ByVal row As String(), ByVal typed As String)
        Assert.True(Ctl(f, "ImageRater").Visible, "not marked wrong")
        Assert.False(Ctl(f, "ImageTrouver").Visible)
        Assert.Equal(typed, Decrypt(row(6)))
        Assert.Equal(Points(False), row(12))
    End Sub
End Class

''' <summary>Every maths, culture and ICT homework of the English secondary menu opens, asks, and marks and logs a wrong answer.</summary>
Public Class DevoirF1F5Menu
    Inherits DevoirF1F5Base

    ''' <summary>
    ''' Items 1 to 10 are MathsHomeWorks indexes. levelFirst is True for the exercises whose answer
    ''' box stays disabled until a level is picked. The -1 cases reach culture and ICT through their
    ''' buttons instead of the list.
    ''' </summary>
    <Theory>
    <InlineData(1, True)> <InlineData(2, True)> <InlineData(3)> <InlineData(4)> <InlineData(5)>
    <InlineData(6)> <InlineData(7)> <InlineData(8, True)> <InlineData(9, True)> <InlineData(10, True)>
    <InlineData(-1, False, "BtnCultureGenerale1")> <InlineData(-1, False, "BtnCultureGenerale2")> <InlineData(-1, False, "BtnTicN1")> <InlineData(-1, False, "BtnTicN2")>
    Public Sub EachHomeworkMarksAWrongAnswer(ByVal item As Integer, Optional ByVal levelFirst As Boolean = False, Optional ByVal button As String = Nothing)
        ' FromMenu's form is replaced by the last visible open form that is not the menu.
        ' Application.OpenForms keeps opening order, so this is the exercise just shown, whatever
        ' its type.
        Dim f = FromMenu(Of Form)(button, item)
        f = Application.OpenForms.Cast(Of Form)().Last(Function(x) x.Visible AndAlso Not TypeOf x Is InterfaceDevoirF1F5)
        Dim level = DirectCast(Ctl(f, "NiveauFait"), ComboBox)
        ' For these exercises, picking level 0 is what draws the first question, so the answer box
        ' must still be disabled before that.
        If levelFirst Then
            Assert.False(Ctl(f, "Reponse").Enabled)
            level.SelectedIndex = 0
            Application.DoEvents()
        End If
        Dim question = Ctl(f, "OperationFait").Text
        Assert.NotEqual("", question)
        ' "zzz" is not a valid answer to any of these questions, so it must be marked wrong. The
        ' second box is filled only when the exercise shows one, because Answer asserts one row
        ' per validation either way.
        Dim row = Answer(f, "zzz", If(Ctl(f, "Reponse2").Visible, "zzz", Nothing))
        ' An empty join means no message box text was collected while the question was drawn and
        ' answered.
        Assert.Equal(String.Join(";", Messages), "")
        AssertWrong(f, row, "zzz")
        ' Column 5 holds the question exactly as the form showed it, unencrypted.
        Assert.Equal(question, row(5))
    End Sub
End Class

''' <summary>(b) and (f): the question drawn from its file, answered as the file says, is marked right and logged.</summary>
Public Class DevoirF1F5QuestionFiles
    Inherits DevoirF1F5Base

    ''' <summary>
    ''' Each line of a question file is read as "question|answer|…". Single needs exactly one line
    ''' whose first field equals the shown question, so a question listed twice in its file, or one
    ''' not listed, fails the test before any answer is given.
    ''' </summary>
    <Theory>
    <InlineData(-1, "BtnCultureGenerale1", "FQuestionCultureGenerale.txt")>
    <InlineData(-1, "BtnCultureGenerale2", "FQuestionCultureGeneraleN2.txt")>
    <InlineData(-1, "BtnTicN1", "FQuestionTIC.txt")>
    <InlineData(-1, "BtnTicN2", "FQuestionTICN2.txt")>
    <InlineData(4, Nothing, "FQuestionSymetriePoint.txt")>
    <InlineData(5, Nothing, "FQuestionDroiteSegment.txt")>
    <InlineData(6, Nothing, "FQuestionSymetrieDroite.txt")>
    Public Sub TheRightAnswerIsMarkedRight(ByVal item As Integer, ByVal button As String, ByVal questions As String)
        FromMenu(Of Form)(button, item)
        Dim f = Application.OpenForms.Cast(Of Form)().Last(Function(x) x.Visible AndAlso Not TypeOf x Is InterfaceDevoirF1F5)
        Dim question = Ctl(f, "OperationFait").Text
        Dim expected = File.ReadAllLines(Data & "Questionnaire\Devoir\" & questions).Select(Function(l) l.Split("|"c)).Single(Function(c) c(0) = question)(1)
        ' The answer button stays disabled until something is typed.
        Assert.False(Ctl(f, "BtnReponse").Enabled)
        Dim row = Answer(f, expected)
        AssertRight(f, row, expected)
        ' Column 7 must decrypt to the answer taken from the question file, so the form logs the
        ' file's answer as the expected one.
        Assert.Equal(expected, Decrypt(row(7)))
        ' Both ICT files log "TIC" as the lesson in column 3. Culture files are not checked there.
        If questions.StartsWith("FQuestionTIC") Then Assert.Equal("TIC", row(3))
    End Sub
End Class

''' <summary>(d) and (e): generated numbers; the computed value is marked right.</summary>
Public Class DevoirF1F5Computed
    Inherits DevoirF1F5Base

    <Fact>
    Public Sub ConversionOfLengthsWithTheUnit()
        ' List item 1 opens the conversion exercise, and the first level is chosen by its
        ' displayed text.
        Dim f = FromMenu(Of FC1DevoirConversion)(Nothing, 1)
        Pick(f, "NiveauFait", DirectCast(Ctl(f, "NiveauFait"), ComboBox).Items(0).ToString())
        Dim units = {"mm", "cm", "dm", "m", "dam", "hm", "km"}
        Dim given = Ctl(f, "Nombre1").Text, target = Ctl(f, "Nombre2").Text
        ' The longest matching suffix wins, because "5dam" ends with both "m" and "dam". Ordering
        ' by length picks "dam". The unit table runs from smallest to largest, so steps counts
        ' powers of ten toward the smaller target. For "3hm" into "m": 5 − 3 = 2, giving "300m".
        ' For "250m" into "km": 3 − 6 = −3, and 250 / 1000 prints as "0.25km". The "0.######"
        ' format drops trailing zeros and keeps at most six decimals.
        Dim unit = units.Where(Function(u) given.EndsWith(u)).OrderByDescending(Function(u) u.Length).First()
        Dim value = CInt(given.Substring(0, given.Length - unit.Length))
        Dim steps = Array.IndexOf(units, unit) - Array.IndexOf(units, target)
        Dim expected = If(steps >= 0, CStr(value * CInt(10 ^ steps)), (value / 10 ^ -steps).ToString("0.######")) & target
        ' The question must name both the given quantity and the target unit in this wording.
        Assert.Contains("Convert " & given & " into " & target, Ctl(f, "OperationFait").Text)
        AssertRight(f, Answer(f, expected), expected)
    End Sub

    <Fact>
    Public Sub DecimalPartsWithAWrongDecimalPartAreWrong()
        Dim f = FromMenu(Of FC1DevoirDecimaux)(Nothing, 2)
        Pick(f, "NiveauFait", DirectCast(Ctl(f, "NiveauFait"), ComboBox).Items(0).ToString())
        ' Only the whole part is typed, for example "12" for 12.75, and "x" goes in the
        ' decimal-part box. A right whole part alone must not make the answer right, and the
        ' success text must stay hidden.
        Dim whole = Decimal.Floor(CDec(Ctl(f, "Nombre1").Text)).ToString()
        AssertWrong(f, Answer(f, whole, "x"), whole)
        Assert.False(Ctl(f, "TexteTrouver").Visible)
    End Sub

    <Fact>
    Public Sub RelativeNumbersOperation()
        ' List item 7 opens the relative-numbers exercise. The operation is recognised by its sign
        ' between double spaces and parentheses, so "(-3)  x  (4)" expects "-12". Any other sign
        ' is taken as a division rounded to two decimals: 7 and −3 expect "-2.33".
        Dim f = FromMenu(Of FC1DevoirNbreRelatif)(Nothing, 7)
        Dim q = Ctl(f, "OperationFait").Text
        Dim a = CInt(Ctl(f, "Nombre1").Text), b = CInt(Ctl(f, "Nombre2").Text)
        Dim expected As String
        If q.Contains(")  +  (") Then
            expected = CStr(a + b)
        ElseIf q.Contains(")  -  (") Then
            expected = CStr(a - b)
        ElseIf q.Contains(")  x  (") Then
            expected = CStr(a * b)
        Else
            expected = CStr(Math.Round(a / b, 2))
        End If
        AssertRight(f, Answer(f, expected), expected)
    End Sub
End Class

''' <summary>The countdown: unanswered, the question is logged as failed once when the time is up.</summary>
Public Class DevoirF1F5TimeOut
    Inherits DevoirF1F5Base

    <Fact>
    Public Sub TimeUpLogsOneFailure()
        ' Culture level 1 draws its question on opening, and the answer button is still disabled
        ' because nothing has been typed.
        Dim f = Hold(FromMenu(Of FC1DevoirCultureGenerale)("BtnCultureGenerale1"))
        Dim question = Ctl(f, "OperationFait").Text
        Assert.False(Ctl(f, "BtnReponse").Enabled)
        Dim before = Rows().Length
        ' After 59 ticks nothing may be logged yet. Three more ticks go past the limit, and only
        ' one row may appear, so the time-out is logged once and not on every later tick.
        Tick(f, "Timer1", 59)
        Assert.Equal(before, Rows().Length)
        Tick(f, "Timer1", 3)
        Assert.Equal(before + 1, Rows().Length)
        Dim row = Rows().Last()
        Assert.Equal(question, row(5))
        Assert.Equal(Points(False), row(12))
        ' The failed row records 60 in its time column, together with the question and the
        ' wrong-answer points.
        Assert.Equal("60", row(11))
        Assert.True(Ctl(f, "TempsFini").Visible And Ctl(f, "ImageRater").Visible)
        ' Once time is up, the Operation button is enabled so the next question can be drawn.
        Assert.True(Ctl(f, "BtnOperation").Enabled)
    End Sub

    ''' <summary>An operation on decimals (one answer) that times out after a whole-and-decimal-part question logs no second expected answer.</summary>
    <Fact>
    Public Sub ADecimalOperationTimedOutLogsNoSecondExpectedAnswer()
        Dim f = FromMenu(Of FC1DevoirDecimaux)(Nothing, 2), level = DirectCast(Ctl(f, "NiveauFait"), ComboBox)
        level.SelectedIndex = 0
        Answer(f, "x", "x")
        level.SelectedIndex = 1
        Hold(f)
        Tick(f, "Timer1", CInt(File.ReadAllLines(Data & "Questionnaire\Devoir\OptionResultat.txt")(0).Split("|"c)(2)))
        Dim row = Rows().Last()
        ' Column 4 must name the operation lesson, and column 14 must be empty rather than keep
        ' the previous question's second answer.
        Assert.Equal("Operation", row(4))
        Assert.Equal("", row(14))
    End Sub
End Class

''' <summary>(g) The teacher's question bank: a subject, a tool and a question entered in the bank; the homework asks it and marks it.</summary>
Public Class QuestionnaireC1Bank
    Inherits DevoirF1F5Base

    ''' <summary>
    ''' The data folder's Devoir directory, where the bank, subject and tool files are read.
    ''' </summary>
    Private ReadOnly Folder As String = Data & "Questionnaire\Devoir\"

    <Fact>
    Public Sub TheTeachersQuestionIsAskedAndMarked()
        ' Opens the questionnaire menu, then adds a subject. Assert.Contains on the line array
        ' needs a line that is exactly "Biologie".
        AnswerMessageBoxes()
        Click(Open(WindowsApplication1.My.MyProject.Forms.InterfaceQuestionnaire), "BtnOutilQuestionnaire")
        Dim menu = OpenForm(Of InterfaceQuestionnaireC1)()
        Click(menu, "BtnMatiereQuestionnaire")
        Dim subjects = OpenForm(Of MatiereQuestionnaireC1)()
        Type(subjects, "Colonne1", "Biologie")
        Click(subjects, "BtnAdd2")
        Click(subjects, "BtnSave2")
        Assert.Contains("Biologie", File.ReadAllLines(Folder & "MatiereQuestionnaireC1.txt"))

        Click(menu, "BtnQuestionnaire")
        Dim bank = OpenForm(Of QuestionnaireC1)()
        ' The question and its answer are typed in columns 1 and 2, the same image path goes in
        ' columns 3 to 5, and the subject is picked in column 6.
        Type(bank, "Colonne1", "Quel organe pompe le sang ?")
        Type(bank, "Colonne2", "le coeur")
        For Each c In {"Colonne3", "Colonne4", "Colonne5"}
            Type(bank, c, "/SYVEBEX/Images/Devoir/Question1.png")
        Next
        Pick(bank, "Colonne6", "Biologie")
        Click(bank, "BtnAdd")
        Click(bank, "BtnSave")
        ' The saved line must begin with the question and answer, and its field 5 must be the
        ' subject picked.
        Assert.Contains(File.ReadAllLines(Folder & "QuestionnaireC1.txt"), Function(l) l.StartsWith("Quel organe pompe le sang ?|le coeur|") AndAlso l.Split("|"c)(5) = "Biologie")

        Click(menu, "BtnDevoirQuestionnaire")
        Dim f = OpenForm(Of DevoirQuestionnaireC1)()
        ' Picking the subject draws one of its questions, and it must be the one just added. The
        ' test therefore relies on no other Biologie question being in the bank.
        Pick(f, "NiveauFait", "Biologie")
        Assert.Equal("Quel organe pompe le sang ?", Ctl(f, "OperationFait").Text)
        Dim row = Answer(f, "le coeur")
        AssertRight(f, row, "le coeur")
        ' Column 2 of the logged row holds the bank subject.
        Assert.Equal("Biologie", row(2))
        Assert.Equal(String.Join(";", Messages), "")
    End Sub

    <Fact>
    Public Sub ChangingAToolKeepsTheNameTyped()
        AnswerMessageBoxes()
        Click(Open(WindowsApplication1.My.MyProject.Forms.InterfaceQuestionnaire), "BtnOutilQuestionnaire")
        Dim menu = OpenForm(Of InterfaceQuestionnaireC1)()
        Click(menu, "BtnOutilQuestionnaire")
        Dim tools = OpenForm(Of OutilsQuestionnaireC1)()
        Dim list = DirectCast(Ctl(tools, "ListView1"), ListView)
        ' The first tool is selected before the new name is typed. Modify then Save must rewrite
        ' that same first line, starting with the typed name.
        list.Items(0).Selected = True
        Type(tools, "Colonne1", "Loupe")
        Click(tools, "BtnModifier2")
        Click(tools, "BtnSave2")
        Assert.StartsWith("Loupe|", File.ReadAllLines(Folder & "OutilsQuestionnaireC1.txt")(0))
    End Sub

    <Fact>
    Public Sub AQuestionTypedOnTwoLinesBreaksNeitherTheBankNorTheHomework()
        AnswerMessageBoxes()
        Click(Open(WindowsApplication1.My.MyProject.Forms.InterfaceQuestionnaire), "BtnOutilQuestionnaire")
        Dim menu = OpenForm(Of InterfaceQuestionnaireC1)()
        Click(menu, "BtnQuestionnaire")
        Dim bank = OpenForm(Of QuestionnaireC1)()
        ' The shipped bytes are kept and written back in Finally, because the test saves a broken
        ' question. The asserts come after the Try, so the file is restored before any of them can
        ' fail.
        Dim shipped = File.ReadAllBytes(Folder & "QuestionnaireC1.txt")
        Dim saved, after As String(), failure As Exception, asked As String
        Try
            ' The line break inside the question splits it into two lines when the file is read
            ' back with ReadAllLines.
            Type(bank, "Colonne1", "Quelle est la capitale" & vbCrLf & "du Cameroun ?")
            Type(bank, "Colonne2", "Yaoundé")
            Click(bank, "BtnAdd")
            Click(bank, "BtnSave")
            saved = File.ReadAllLines(Folder & "QuestionnaireC1.txt")
            Shut(bank)
            Click(menu, "BtnQuestionnaire")
            ' The question comes back as two rows, one of them short: Save may refuse it, but not at the cost of the bank.
            Record.Exception(Sub() Click(OpenForm(Of QuestionnaireC1)(), "BtnSave"))
            after = File.ReadAllLines(Folder & "QuestionnaireC1.txt")
            ' The homework passes over the short row when it gathers a subject's questions.
            Click(menu, "BtnDevoirQuestionnaire")
            Dim homework = OpenForm(Of DevoirQuestionnaireC1)()
            ' Picking Chimie gathers that subject's questions, the short row among the lines read.
            ' Record.Exception captures any throw instead of stopping the test, and the assert
            ' below requires none.
            failure = Record.Exception(Sub() Pick(homework, "NiveauFait", "Chimie"))
            asked = Ctl(homework, "OperationFait").Text
        Finally
            File.WriteAllBytes(Folder & "QuestionnaireC1.txt", shipped)
        End Try
        ' Saving again from the reopened bank must leave the same lines on disk as the first save.
        Assert.Equal(saved, after)
        Assert.Null(failure)
        ' The question asked for Chimie must be the shipped one, unaffected by the broken row.
        Assert.Equal("Quelle est la formule de l'eau ?", asked)
    End Sub
End Class

''' <summary>Nursery homework: a sum or a difference marked right and wrong, each logged with its answers encrypted; the teacher's review shows them.</summary>
Public Class NurseryHomework
    Inherits DevoirF1F5Base

    ''' <summary>
    ''' Results file of the nursery homework, separate from the secondary one. Both languages write
    ''' to it.
    ''' </summary>
    Private Shared ReadOnly Nursery As String = Data & "Questionnaire\Devoir\DevoirMaternelle.txt"

    ''' <summary>
    ''' French goes through InterfaceMaternelle and its homework button. English goes through
    ''' MAMaternelle and BtnDevoirNursery. Each path returns its own homework menu form.
    ''' </summary>
    Private Shared Function MenuFor(ByVal french As Boolean) As Form
        AnswerMessageBoxes()
        If Not french Then
            Click(Open(WindowsApplication1.My.MyProject.Forms.MAMaternelle), "BtnDevoirNursery")
            Return OpenForm(Of InterfaceDevoirNursery)()
        End If
        Click(Open(WindowsApplication1.My.MyProject.Forms.InterfaceMaternelle), "BtnDevoirMaternelle")
        Return OpenForm(Of InterfaceDevoirMaternelle)()
    End Function

    <Theory>
    <InlineData(True, "BtnAdditionMaternelle", "+")>
    <InlineData(True, "BtnSoustractionMaternelle", "-")>
    <InlineData(False, "BtnAdditionMaternelle", "+")>
    <InlineData(False, "BtnSoustractionMaternelle", "-")>
    Public Sub ASumOrDifferenceIsMarkedAndLogged(ByVal french As Boolean, ByVal button As String, ByVal sign As String)
        Dim menu = MenuFor(french)
        Click(menu, button)
        ' The exercise's type differs by language and operation, so it is found by a name fragment
        ' as the last visible match.
        Dim f = Application.OpenForms.Cast(Of Form)().Last(Function(x) x.Visible AndAlso (x.Name.Contains("DevoirAddition") OrElse x.Name.Contains("DevoirSoustraction")))
        Pick(f, "Niveau", "2")
        Assert.False(Ctl(f, "BtnReponse").Enabled)
        Dim a = CInt(Ctl(f, "TextBox1").Text), b = CInt(Ctl(f, "TextBox2").Text)
        ' For example, 7 and 3 with "-" give "4". The count is taken before answering, and a
        ' missing file counts as zero rows.
        Dim right = CStr(If(sign = "+", a + b, a - b))
        Dim before = If(File.Exists(Nursery), File.ReadAllLines(Nursery).Length, 0)
        Type(f, "Reponse", right)
        Click(f, "BtnReponse")
        Assert.True(Ctl(f, "ImageTrouver").Visible)
        Assert.Equal(Points(True), Ctl(f, "Point").Text)
        ' Operation draws a new question. "99" is then typed as the wrong answer, so both answers
        ' must add a row.
        Click(f, "BtnOperation")
        Type(f, "Reponse", "99")
        Click(f, "BtnReponse")
        Assert.True(Ctl(f, "ImageRater").Visible And Ctl(f, "TexteRater").Visible)
        Dim rows = File.ReadAllLines(Nursery).Skip(before).Select(Function(l) l.Split("|"c)).ToArray()
        Assert.Equal(2, rows.Length)
        ' The first row holds the question as "a + b" or "a - b" with single spaces. Both the
        ' typed and the expected answers are encrypted and must decrypt to the right result, and
        ' the points are those of a right answer.
        Assert.Equal({a & " " & sign & " " & b, right, right, Points(True)}, {rows(0)(5), Decrypt(rows(0)(6)), Decrypt(rows(0)(7)), rows(0)(12)})
        ' The second row holds level "2" in column 4, "99" encrypted in column 6, the wrong-answer
        ' points, and 15 fields like the secondary rows.
        Assert.Equal({"2", "99", Points(False), "15"}, {rows(1)(4), Decrypt(rows(1)(6)), rows(1)(12), CStr(rows(1).Length)})
        Assert.Equal(String.Join(";", Messages), "")
    End Sub

    <Fact>
    Public Sub TimeUpLogsOneFailureAndTheReviewShowsIt()
        Dim menu = MenuFor(True)
        Click(menu, "BtnAdditionMaternelle")
        Dim f = OpenForm(Of MaternelleDevoirAddition)()
        ' At level 1 the question is rebuilt as "a + b" from the two boxes. 62 ticks pass the
        ' limit, and exactly one row may match both that question and the time 60.
        Pick(f, "Niveau", "1")
        Dim question = Ctl(f, "TextBox1").Text & " + " & Ctl(f, "TextBox2").Text
        Tick(f, "Timer1", 62)
        Assert.True(Ctl(f, "TempsFini").Visible)
        Dim rows = File.ReadAllLines(Nursery).Where(Function(l) l.Split("|"c)(5) = question AndAlso l.Split("|"c)(11) = "60").ToArray()
        Assert.Single(rows)
        Click(menu, "BtnControleDevoir")
        ' The review's last list item must show the question in clear and, in column 7, the
        ' decrypted sum. The two boxes are read again after time-up, so they must still hold the
        ' operands.
        Dim review = DirectCast(Ctl(OpenForm(Of ControleDevoirMaternelle)(), "ListView1"), ListView)
        Dim shown = review.Items.Cast(Of ListViewItem)().Last()
        Assert.Equal(question, shown.SubItems(5).Text)
        Assert.Equal(CStr(CInt(Ctl(f, "TextBox1").Text) + CInt(Ctl(f, "TextBox2").Text)), shown.SubItems(7).Text)
    End Sub
End Class

''' <summary>The teacher's review of the secondary homework lists the rows the exercises wrote, answers decrypted.</summary>
Public Class ControleDevoirCycle1Review
    Inherits DevoirF1F5Base

    <Fact>
    Public Sub TheReviewShowsTheRowsWithTheAnswersDecrypted()
        ' The typed text may be right or wrong here. The count of rows is taken after answering,
        ' so the review must list exactly every row in the file.
        Dim f = FromMenu(Of FC1DevoirTICN2)("BtnTicN2")
        Dim question = Ctl(f, "OperationFait").Text
        Answer(f, "Read Only Memory")
        Dim count = Rows().Length
        Click(Open(WindowsApplication1.My.MyProject.Forms.InterfaceControleDevoir), "BtnDevoirF1F5")
        Dim list = DirectCast(Ctl(OpenForm(Of ControleDevoirCycle1)(), "ListView1"), ListView)
        Assert.Equal(count, list.Items.Count)
        Dim shown = list.Items(count - 1)
        Assert.Equal(question, shown.SubItems(5).Text)
        ' Column 6 shows the typed answer decrypted. Column 7 is the decrypted expected answer,
        ' which may be either of two answers depending on the question drawn.
        Assert.Equal("Read Only Memory", shown.SubItems(6).Text)
        Assert.Contains(shown.SubItems(7).Text, {"Central Processing Unit", "Random Access Memory"})
        Assert.Equal(15, shown.SubItems.Count)
    End Sub

    ''' <summary>A subtraction of decimals expects the decimal a student writes, not the leftovers of the double
    ''' arithmetic, whether the level or the Operation button drew it.</summary>
    <Fact>
    Public Sub ADecimalSubtractionIsTheDecimalAStudentWrites()
        ' Each answer in the search logs a row: the results file goes back as it was, so later forms load it quickly.
        Dim kept = If(IO.File.Exists(Results), IO.File.ReadAllBytes(Results), Nothing)
        ' leftovers reads both numbers and is True only for a subtraction whose plain double
        ' difference prints differently from that difference rounded to three decimals.
        Try
            Dim f = FromMenu(Of FC1DevoirDecimaux)(Nothing, 2), level = DirectCast(Ctl(f, "NiveauFait"), ComboBox)
            Dim a = 0.0, b = 0.0
            Dim leftovers = Function()
                                a = CDbl(Ctl(f, "Nombre1").Text) : b = CDbl(Ctl(f, "Nombre2").Text)
                                Return Ctl(f, "Signe").Text = "-" AndAlso (a - b).ToString() <> Math.Round(a - b, 3).ToString()
                            End Function
            ' Picking level 0 and then 1 redraws a level-1 operation. Up to 2000 redraws are tried
            ' until a subtraction with leftovers appears.
            For i = 1 To 2000
                level.SelectedIndex = 0
                level.SelectedIndex = 1
                Application.DoEvents()
                If leftovers() Then Exit For
            Next
            Assert.True(leftovers(), "no subtraction with leftovers was drawn by the level")
            ' CDec keeps at most 15 significant digits of each double, so the decimal subtraction
            ' gives the short value a student would write. For example, 6.2 − 0.094 gives 6.106,
            ' which is then printed through Double.
            Dim written = CDbl(CDec(a) - CDec(b)).ToString()
            AssertRight(f, Answer(f, written), written)
            ' Operation draws the next question. Each unwanted question is answered "x", and
            ' Answer asserts one logged row for each of these.
            For i = 1 To 2000
                Click(f, "BtnOperation")
                If leftovers() Then Exit For
                Answer(f, "x")
            Next
            Assert.True(leftovers(), "no subtraction with leftovers was drawn by Operation")
            written = CDbl(CDec(a) - CDec(b)).ToString()
            AssertRight(f, Answer(f, written), written)
        Finally
            ' Restores the saved bytes, or deletes the file when there was none before the test.
            If kept Is Nothing Then IO.File.Delete(Results) Else IO.File.WriteAllBytes(Results, kept)
        End Try
    End Sub
End Class
