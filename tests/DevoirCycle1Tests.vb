Imports System.Security.Cryptography
Imports System.Text
Imports System.Text.RegularExpressions
Imports WindowsApplication1

''' <summary>
''' The secondary homework (C1Devoir* forms), opened from the French secondary menu InterfaceSecondaire
''' as a student does, marked and logged in \SYVEBEX\Questionnaire\Devoir\GestionDevoirCycle1.txt.
''' </summary>
Public MustInherit Class DevoirCycle1Base
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance for each test, so the constructor deletes this file and every
    ''' test reads only the rows it logged itself.
    ''' </summary>
    Protected Const Results As String = Data & "Questionnaire\Devoir\GestionDevoirCycle1.txt"

    Public Sub New()
        If File.Exists(Results) Then File.Delete(Results)
        ' AssertRight expects this login in field 1 of each logged row.
        WindowsApplication1.My.MyProject.Forms.Identification.Login.Text = "eleve1"
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    ''' <summary>Picks the entry of a homework list of InterfaceSecondaire (or clicks its button) and returns the form it opens.</summary>
    Protected Shared Function FromMenu(ByVal list As String, ByVal entry As String, ByVal formName As String) As Form
        Dim menu = Open(WindowsApplication1.My.MyProject.Forms.InterfaceSecondaire)
        ' An empty list means entry is a button name to click. Otherwise entry is the item picked
        ' in that list.
        If list = "" Then Click(menu, entry) Else Pick(menu, list, entry)
        ' Last returns the most recently opened form with that type name, because OpenForms keeps
        ' forms in opening order. It throws InvalidOperationException if no such form is open.
        Return Application.OpenForms.Cast(Of Form)().Last(Function(f) f.GetType().Name = formName)
    End Function

    ''' <summary>Opens a form from its menu and picks its level (by position in NiveauFait).</summary>
    Protected Shared Function AtLevel(ByVal list As String, ByVal entry As String, ByVal formName As String, ByVal level As Integer) As Form
        Dim f = FromMenu(list, entry, formName)
        ' DoEvents lets the level change finish drawing its question before OperationFait is read.
        CType(Ctl(f, "NiveauFait"), ComboBox).SelectedIndex = level
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>Opens the form at its level again until it draws a question of that pattern (each draw picks its kind at random).</summary>
    Protected Shared Function AtLevelAsking(ByVal list As String, ByVal entry As String, ByVal formName As String, ByVal level As Integer, ByVal pattern As String) As Form
        ' Up to 50 fresh forms are opened. CloseAll between attempts makes each new form draw its
        ' own question, and failing all 50 throws an XunitException naming the form and the
        ' pattern.
        For i = 1 To 50
            Dim f = AtLevel(list, entry, formName, level)
            If Regex.IsMatch(Ctl(f, "OperationFait").Text, pattern) Then Return f
            CloseAll()
        Next
        Throw New Xunit.Sdk.XunitException(formName & " never asked " & pattern)
    End Function

    Protected Shared Sub Answer(ByVal f As Form, ByVal text As String)
        Type(f, "Reponse", text)
        Click(f, "BtnReponse")
    End Sub

    Protected Shared Function Question(ByVal f As Form, ByVal pattern As String) As Match
        Dim m = Regex.Match(Ctl(f, "OperationFait").Text, pattern)
        ' The question text is the assertion message, so a failing pattern shows what was actually
        ' asked.
        Assert.True(m.Success, Ctl(f, "OperationFait").Text)
        Return m
    End Function

    ''' <summary>A field of the first question of a shipped data file.</summary>
    Protected Shared Function Shipped(ByVal dataFile As String, ByVal field As Integer, Optional ByVal line As Integer = 0) As String
        Return File.ReadAllLines(Data & "Questionnaire\Devoir\" & dataFile)(line).Split("|"c)(field)
    End Function

    ''' <summary>The rows of the results file, split into their fields.</summary>
    Protected Shared Function Rows() As List(Of String())
        ' The whole file is read again on each call, so rows logged since the last call are
        ' included. File.ReadAllLines throws if the file does not exist yet.
        Return File.ReadAllLines(Results).Select(Function(l) l.Split("|"c)).ToList()
    End Function

    ''' <summary>Reads an answer column as the teacher's review does: Base64, DES with the program's key.</summary>
    Protected Shared Function Decrypt(ByVal cipher As String) As String
        ' The UTF-8 bytes of the key give the 8 bytes DES needs and also serve as the IV. The
        ' defaults are CBC mode with PKCS7 padding, which TransformFinalBlock removes.
        Dim key = Encoding.UTF8.GetBytes("abcde123")
        Dim des As New DESCryptoServiceProvider With {.Key = key, .IV = key}
        Dim b = Convert.FromBase64String(cipher)
        Return Encoding.UTF8.GetString(des.CreateDecryptor().TransformFinalBlock(b, 0, b.Length))
    End Function

    ''' <summary>Shown right, with the right-answer observation and points, and logged as a 15-field row whose two answers read back.</summary>
    Protected Shared Sub AssertRight(ByVal f As Form, ByVal expected As String)
        ' Both labels are checked, so a form showing both outcomes at once fails.
        Assert.True(Ctl(f, "TexteTrouver").Visible, f.Name & ": " & expected & " was not marked right")
        Assert.False(Ctl(f, "TexteRater").Visible)
        Dim row = Rows().Last()
        ' The row layout these tests rely on: 1 login, 2 subject, 3 lesson, 4 level, 6 the
        ' encrypted answer typed, 7 the encrypted expected answer, 9 the correction, 10 and 12 the
        ' outcome texts, 11 the time, 14 a second expected answer.
        Assert.Equal(15, row.Length)
        Assert.Equal("eleve1", row(1))
        Assert.Equal(expected, Decrypt(row(6)))
        Assert.Equal(expected, Decrypt(row(7)))
        ' A right answer logs fields 0 and 1 of the first line of OptionResultat.txt in fields 10
        ' and 12 of the row.
        Assert.Equal(Shipped("OptionResultat.txt", 0), row(10))
        Assert.Equal(Shipped("OptionResultat.txt", 1), row(12))
    End Sub

End Class

''' <summary>(a) Question-file quizzes: the question is drawn at open, the shipped answer is marked right.</summary>
Public Class QuestionFileQuizTests
    Inherits DevoirCycle1Base

    <Theory>
    <InlineData("DevoirsFrancais65", "Le pluriel des noms", "C1DevoirPluriel", "QuestionPluriel.txt", 4)>
    <InlineData("DevoirsFrancais65", "Les verbes", "C1DevoirVerbe", "QuestionVerbe.txt", 3)>
    <InlineData("DevoirsFrancais65", "Les accords", "C1DevoirAccord", "QuestionAccord.txt", 3)>
    <InlineData("DevoirsAnglais65", "Articles", "C1DevoirArticle", "EnglishQuestionDevoirArticle.txt", 3)>
    <InlineData("DevoirsAnglais65", "Antonyms", "C1DevoirAntonym", "EnglishQuestionDevoirAntonym.txt", 3)>
    <InlineData("DevoirsAnglais65", "Homonyms", "C1DevoirHomonym", "EnglishQuestionDevoirHomonym.txt", 3)>
    <InlineData("DevoirsAnglais65", "Present tense", "C1DevoirPresent", "EnglishQuestionDevoirPresent.txt", 3)>
    <InlineData("DevoirsAnglais65", "Past tense", "C1DevoirPastTense", "EnglishQuestionDevoirPastTense.txt", 3)>
    <InlineData("DevoirsAnglais65", "Past participle", "C1DevoirPastParticiple", "EnglishQuestionDevoirPastParticiple.txt", 3)>
    <InlineData("", "BtnAnglaisFrancais", "C1DevoirAnglaisFrancais", "QuestionAnglaisFrancais.txt", 2)>
    <InlineData("", "BtnFrancaisAnglais", "C1DevoirFrancaisAnglais", "QuestionFrancaisAnglais.txt", 1)>
    Public Sub TheRightAnswerIsMarkedAndLogged(ByVal list As String, ByVal entry As String, ByVal formName As String, ByVal dataFile As String, ByVal field As Integer)
        ' The field holding the answer differs from file to file, so InlineData supplies it: 4 for
        ' plurals, 3 for most files, 2 and 1 for the two translation files.
        Dim f = FromMenu(list, entry, formName), expected = Shipped(dataFile, field)
        Answer(f, expected)
        AssertRight(f, expected)
    End Sub

    <Fact>
    Public Sub AWrongAnswerIsMarkedWrongWithTheCorrection()
        Dim f = FromMenu("DevoirsFrancais65", "Les accords", "C1DevoirAccord")
        ' Appending "x" to the shipped answer makes a wrong answer that still differs by only one
        ' character.
        Dim right = Shipped("QuestionAccord.txt", 3)
        Answer(f, right & "x")
        Assert.True(Ctl(f, "TexteRater").Visible)
        Assert.False(Ctl(f, "TexteTrouver").Visible)
        Dim row = Rows().Single()
        Assert.Equal(right & "x", Decrypt(row(6)))
        Assert.Equal(right, Decrypt(row(7)))
        Assert.Equal(Shipped("QuestionAccord.txt", 1) & right & Shipped("QuestionAccord.txt", 4), row(9))
        Assert.Equal({Shipped("OptionResultat.txt", 0, 1), Shipped("OptionResultat.txt", 1, 1)}, {row(10), row(12)})
    End Sub

    <Theory>
    <InlineData("DevoirsFrancais65", "Les accords", "C1DevoirAccord", "Français", "Les accords", "Les accords")>
    <InlineData("DevoirsFrancais65", "Les verbes", "C1DevoirVerbe", "Français", "Les verbes", "Les verbes")>
    <InlineData("DevoirsAnglais65", "Present tense", "C1DevoirPresent", "Anglais", "Present tense", "Present tense")>
    <InlineData("", "BtnTicN1", "C1DevoirTIC", "TIC", "TIC", "1")>
    Public Sub TheRowNamesTheSubjectLessonAndLevelOfItsForm(ByVal list As String, ByVal entry As String, ByVal formName As String, ByVal subject As String, ByVal lesson As String, ByVal level As String)
        Answer(FromMenu(list, entry, formName), "x")
        ' Fields 2 to 4 give subject, lesson and level. The TIC form logs "TIC" as its lesson and
        ' "1" as its level.
        Assert.Equal({subject, lesson, level}, Rows().Single().Skip(2).Take(3).ToArray())
    End Sub

    <Fact>
    Public Sub NextDrawsAnotherQuestionAndLogsBelowTheFirst()
        Dim f = FromMenu("DevoirsAnglais65", "Antonyms", "C1DevoirAntonym")
        Dim right = Shipped("EnglishQuestionDevoirAntonym.txt", 3)
        Answer(f, right)
        ' BtnOperation draws the next question. With the shipped file, that question is fields 0
        ' and 1 of its first line joined, so the same answer is expected again.
        Click(f, "BtnOperation")
        Assert.Equal(Shipped("EnglishQuestionDevoirAntonym.txt", 0) & Shipped("EnglishQuestionDevoirAntonym.txt", 1), Ctl(f, "OperationFait").Text)
        Answer(f, right & "x")
        Assert.True(Ctl(f, "TexteRater").Visible)
        ' The file keeps both rows in answer order, the right answer first and the wrong one below
        ' it.
        Assert.Equal({right, right & "x"}, Rows().Select(Function(r) Decrypt(r(6))).ToArray())
        Assert.Equal({Shipped("OptionResultat.txt", 0), Shipped("OptionResultat.txt", 0, 1)}, Rows().Select(Function(r) r(10)).ToArray())
    End Sub

End Class

''' <summary>(b) General-knowledge and ICT quizzes, from their buttons.</summary>
Public Class CultureIctQuizTests
    Inherits DevoirCycle1Base

    <Theory>
    <InlineData("BtnCultureGenerale1", "C1DevoirCultureGenerale", "C1QuestionCultureGenerale.txt")>
    <InlineData("BtnTicN1", "C1DevoirTIC", "C1QuestionTIC.txt")>
    Public Sub TheRightAnswerIsMarkedAndLogged(ByVal button As String, ByVal formName As String, ByVal dataFile As String)
        ' In these files the answer is field 1 of the first line.
        Dim f = FromMenu("", button, formName), expected = Shipped(dataFile, 1)
        Answer(f, expected)
        AssertRight(f, expected)
    End Sub

End Class

''' <summary>(c) Level quizzes: the level picked draws the question from its columns.</summary>
Public Class LevelQuizTests
    Inherits DevoirCycle1Base

    <Theory>
    <InlineData("Les articles et le genre", "C1DevoirArticleGenre", "Le féminin des noms", "QuestionArticleGenre.txt", 2)>
    <InlineData("Antonyme-Synonyme-Homonyme", "C1DevoirAntoSynoHomo", "Synonyme", "QuestionAntoSynoHomo.txt", 16)>
    <InlineData("Les pronoms", "C1DevoirPronom", "Les Pronoms personnels", "QuestionPronom.txt", 2)>
    <InlineData("Le présent simple de l'indicatif", "C1DevoirPresentSimpleIndicatif", "Verbe du premier groupe", "QuestionPresentSimpleIndicatif.txt", 12)>
    <InlineData("Le futur simple de l'indicatif", "C1DevoirFuturSimpleIndicatif", "Auxiliaire être", "QuestionFuturSimpleIndicatif.txt", 4)>
    <InlineData("L'imparfait de l'indicatif", "C1DevoirImparfaitSimpleIndicatif", "Auxiliaire avoir", "QuestionImparfaitSimpleIndicatif.txt", 8)>
    <InlineData("Le passé simple de l'indicatif", "C1DevoirPasseSimpleIndicatif", "Verbe du deuxième groupe", "QuestionPasseSimpleIndicatif.txt", 16)>
    <InlineData("Le passé composé de l'indicatif", "C1DevoirPasseComposeIndicatif", "Verbe du troisième groupe", "QuestionPasseComposeIndicatif.txt", 20)>
    <InlineData("L'analyse grammaticale", "C1DevoirAnalyseGrammaticale", "Formation des Mots", "QuestionLettreMot.txt", 8)>
    <InlineData("L'orthographe des adverbes", "C1DevoirOrthographeAdverbe", "Les Consonnes", "QuestionLettreMot.txt", 4)>
    Public Sub ThePickedLevelIsAskedAndMarked(ByVal entry As String, ByVal formName As String, ByVal level As String, ByVal dataFile As String, ByVal field As Integer)
        Dim f = FromMenu("DevoirsFrancais65", entry, formName), expected = Shipped(dataFile, field)
        ' The level is picked by its text, and that same text must appear in field 4 of the logged
        ' row.
        Pick(f, "NiveauFait", level)
        Answer(f, expected)
        AssertRight(f, expected)
        Assert.Equal(level, Rows().Last()(4))
    End Sub

    <Fact>
    Public Sub ArticleGenreKeepsTheRowsOfTheOtherHomework()
        ' Both answers come from field 3 of QuestionAccord.txt and field 12 of
        ' QuestionArticleGenre.txt. The second form must append its row below the first form's row
        ' rather than replace it.
        Dim accord = Shipped("QuestionAccord.txt", 3), article = Shipped("QuestionArticleGenre.txt", 12)
        Answer(FromMenu("DevoirsFrancais65", "Les accords", "C1DevoirAccord"), accord)
        CloseAll()
        Dim f = FromMenu("DevoirsFrancais65", "Les articles et le genre", "C1DevoirArticleGenre")
        Pick(f, "NiveauFait", "L'article d'un mot")
        Answer(f, article)
        Assert.Equal({accord, article}, Rows().Select(Function(r) Decrypt(r(6))).ToArray())
    End Sub

    <Fact>
    Public Sub EachSubjectOfTheQuestionnaireAsksOneOfItsQuestions()
        Dim f = FromMenu("", "Button13", "DevoirQuestionnaireC1")
        Dim questions = File.ReadAllLines(Data & "Questionnaire\Devoir\QuestionnaireC1.txt").Select(Function(l) l.Split("|"c))
        ' ToList copies the subjects before any is picked, so picking cannot disturb the
        ' enumeration.
        For Each subject In CType(Ctl(f, "NiveauFait"), ComboBox).Items.Cast(Of String)().ToList()
            Pick(f, "NiveauFait", subject)
            ' The matching line is the one whose field 0 equals the question shown, and field 5
            ' must name the picked subject. FirstOrDefault returns Nothing when no line matches,
            ' and AndAlso then skips reading q(5).
            Dim q = questions.FirstOrDefault(Function(l) l(0) = Ctl(f, "OperationFait").Text)
            Assert.True(q IsNot Nothing AndAlso q(5) = subject, subject & " asked """ & Ctl(f, "OperationFait").Text & """")
            ' Field 1 of the matching line is the expected answer.
            Answer(f, q(1))
            AssertRight(f, q(1))
        Next
    End Sub

    ''' <summary>With a question file of two different rows, picking the level and "suivant" both ask the last row too.</summary>
    <Theory>
    <InlineData("Antonyme-Synonyme-Homonyme", "C1DevoirAntoSynoHomo", "QuestionAntoSynoHomo.txt")>
    <InlineData("Les articles et le genre", "C1DevoirArticleGenre", "QuestionArticleGenre.txt")>
    <InlineData("L'analyse grammaticale", "C1DevoirAnalyseGrammaticale", "QuestionLettreMot.txt")>
    <InlineData("L'orthographe des adverbes", "C1DevoirOrthographeAdverbe", "QuestionLettreMot.txt")>
    <InlineData("Le futur simple de l'indicatif", "C1DevoirFuturSimpleIndicatif", "QuestionFuturSimpleIndicatif.txt")>
    <InlineData("L'imparfait de l'indicatif", "C1DevoirImparfaitSimpleIndicatif", "QuestionImparfaitSimpleIndicatif.txt")>
    Public Sub TheLastQuestionOfTheFileIsAsked(ByVal entry As String, ByVal formName As String, ByVal dataFile As String)
        ' The shipped bytes are kept so the Finally block can restore the file exactly, encoding
        ' included.
        Dim path = Data & "Questionnaire\Devoir\" & dataFile, shipped = File.ReadAllBytes(path)
        Dim first = File.ReadAllLines(path)(0)
        ' The second row is the first with "2" appended to every field, so the two rows always
        ' differ. For example, "a|b" gives "a2|b2".
        File.WriteAllLines(path, {first, String.Join("|", first.Split("|"c).Select(Function(s) s & "2"))})
        Try
            Dim f = AtLevel("DevoirsFrancais65", entry, formName, 0), niveau = CType(Ctl(f, "NiveauFait"), ComboBox)
            Dim picked As New HashSet(Of String), nexts As New HashSet(Of String)
            For k = 1 To 30
                ' Setting the same index again raises no SelectedIndexChanged, so the index goes
                ' to −1 first to force the level to draw anew.
                niveau.SelectedIndex = -1
                niveau.SelectedIndex = 0
                picked.Add(Ctl(f, "OperationFait").Text)
                Answer(f, "x")
                Click(f, "BtnOperation")
                nexts.Add(Ctl(f, "OperationFait").Text)
            Next
            ' Over 30 level picks and 30 Next clicks, each path must have shown both questions,
            ' including the file's last row.
            Assert.Equal(2, picked.Count)
            Assert.Equal(2, nexts.Count)
        Finally
            CloseAll()
            File.WriteAllBytes(path, shipped)
        End Try
    End Sub

End Class

''' <summary>(d) Word problems with generated numbers: the answer is the value with its unit.</summary>
Public Class WordProblemTests
    Inherits DevoirCycle1Base

    <Fact>
    Public Sub SquarePerimeter()
        ' Perimeter is 4 × side; for example, "côté 7m" expects "28m".
        Dim f = AtLevel("DevoirsMaths65", "Le Carré", "C1DevoirCarre", 0)
        Dim c = CInt(Question(f, "côté (\d+)m").Groups(1).Value)
        Answer(f, (4 * c) & "m")
        AssertRight(f, (4 * c) & "m")
    End Sub

    <Fact>
    Public Sub RectangleArea()
        ' Level 1 asks the area, length × width; for example, 8m by 5m expects "40m²".
        Dim f = AtLevel("DevoirsMaths65", "Le Rectangle", "C1DevoirRectangle", 1)
        Dim m = Question(f, "longueur (\d+)m et de largeur (\d+)m")
        Dim a = (CInt(m.Groups(1).Value) * CInt(m.Groups(2).Value)) & "m²"
        Answer(f, a)
        AssertRight(f, a)
    End Sub

    <Fact>
    Public Sub RectangleWidthFromThePerimeter()
        Dim f = AtLevel("DevoirsMaths65", "Le Rectangle", "C1DevoirRectangle", 2)
        Dim m = Question(f, "de périmètre (\d+)m et de longueur (\d+)m\. Quelle est sa largeur \?$")
        ' Width is half the perimeter minus the length, using integer division. For example,
        ' perimeter 30m and length 9m give 15 − 9 = "6m".
        Dim w = (CInt(m.Groups(1).Value) \ 2 - CInt(m.Groups(2).Value)) & "m"
        Answer(f, w)
        AssertRight(f, w)
    End Sub

    <Fact>
    Public Sub CircleDiameter()
        Dim f = AtLevel("DevoirsMaths65", "Le Cercle", "C1DevoirCercle", 0)
        ' Diameter is 2 × radius; for example, "rayon 4m" expects "8m".
        Dim d = (2 * CInt(Question(f, "rayon (\d+)m").Groups(1).Value)) & "m"
        Answer(f, d)
        AssertRight(f, d)
    End Sub

    <Fact>
    Public Sub TriangleThirdSide()
        Dim f = AtLevel("DevoirsMaths65", "Le Triangle", "C1DevoirTriangle", 2)
        Dim m = Question(f, "(\d+)m; (\d+)m et de périmètre (\d+)m\. Quel est le troisième côté \?$")
        ' Third side = perimeter − the two sides given. For example, 6m and 8m with perimeter 20m
        ' give "6m", and field 9 must hold "Côté = 20m - (6m + 8m) = 6m".
        Dim s = (CInt(m.Groups(3).Value) - CInt(m.Groups(1).Value) - CInt(m.Groups(2).Value)) & "m"
        Answer(f, s)
        AssertRight(f, s)
        Assert.Equal("Côté = " & m.Groups(3).Value & "m - (" & m.Groups(1).Value & "m + " & m.Groups(2).Value & "m) = " & s, Rows().Last()(9))
    End Sub

    <Fact>
    Public Sub TriangleAreaOfOddBaseTimesHeightKeepsItsHalf()
        Dim f = AtLevel("DevoirsMaths65", "Le Triangle", "C1DevoirTriangle", 1), h = 0, b = 0
        ' The level is switched to 2 and back to 1 to redraw, up to 200 times, until height × base
        ' is odd, so the half-area ends in .5.
        For i = 1 To 200
            Dim m = Question(f, "hauteur (\d+)m et de base (\d+)m")
            h = CInt(m.Groups(1).Value) : b = CInt(m.Groups(2).Value)
            If (h * b) Mod 2 = 1 Then Exit For
            CType(Ctl(f, "NiveauFait"), ComboBox).SelectedIndex = 2
            CType(Ctl(f, "NiveauFait"), ComboBox).SelectedIndex = 1
        Next
        ' Because \ binds tighter than &, height 7 and base 3 give 21 \ 2 = 10 and so "10.5m²".
        Dim a = h * b \ 2 & ".5m²"
        Answer(f, a)
        AssertRight(f, a)
    End Sub

    <Fact>
    Public Sub LengthConversionWithItsUnit()
        Dim f = AtLevel("DevoirsMaths65", "La Conversion", "C1DevoirConversion", 0)
        Dim m = Question(f, "(\d+)([a-z]+) en ([a-z]+)$")
        Dim units = {"km", "hm", "dam", "m", "dm", "cm", "mm"}
        ' Units are indexed from km (0) to mm (6), and the value is multiplied by 10 to the power
        ' of the target index minus the source index. For example, "3hm en m" gives 3 × 10² = 300.
        Dim v = CDec(m.Groups(1).Value) * CDec(10 ^ (Array.IndexOf(units, m.Groups(3).Value) - Array.IndexOf(units, m.Groups(2).Value)))
        ' The format "0.######" drops trailing zeros and allows up to six decimals, so 300 is
        ' written "300m".
        Dim a = CDbl(v).ToString("0.######") & m.Groups(3).Value
        Answer(f, a)
        AssertRight(f, a)
    End Sub

    <Fact>
    Public Sub DecimalParts()
        Dim f = AtLevel("DevoirsMaths65", "Les Nombres décimaux", "C1DevoirDecimaux", 0)
        Dim n = CDec(Ctl(f, "Nombre1").Text), whole = Decimal.Floor(n)
        ' The decimal part, n minus its floor, goes into Reponse2 and the whole part into Reponse.
        ' For example, 12.75 gives 12 and 0.75.
        Type(f, "Reponse2", (n - whole).ToString())
        Answer(f, whole.ToString())
        AssertRight(f, whole.ToString())
    End Sub

    <Fact>
    Public Sub DecimalPartsWithAWrongDecimalPartAreWrong()
        Dim f = AtLevel("DevoirsMaths65", "Les Nombres décimaux", "C1DevoirDecimaux", 0)
        Dim whole = Decimal.Floor(CDec(Ctl(f, "Nombre1").Text)).ToString()
        Type(f, "Reponse2", "x")
        Answer(f, whole)
        Assert.True(Ctl(f, "TexteRater").Visible)
        Assert.False(Ctl(f, "TexteTrouver").Visible)
        Assert.True(Ctl(f, "BtnOperation").Enabled)
        Assert.Equal(Shipped("OptionResultat.txt", 0, 1), Rows().Single()(10))
    End Sub

    <Fact>
    Public Sub ASmallConversionIsTheDecimalAPupilWrites()
        Dim f = AtLevel("DevoirsMaths65", "La Conversion", "C1DevoirConversion", 0)
        Dim units = {"km", "hm", "dam", "m", "dm", "cm", "mm"}, m As Match = Nothing, value = 0, d = 0
        For i = 1 To 1000
            m = Question(f, "(\d+)([a-z]+) en ([a-z]+)$")
            value = CInt(m.Groups(1).Value)
            ' Here d is the source index minus the target index. Converting to a larger unit gives
            ' a positive d and divides the value by 10^d.
            d = Array.IndexOf(units, m.Groups(2).Value) - Array.IndexOf(units, m.Groups(3).Value)
            ' A value below 10^(d−4) converts to less than 0.0001. For example, "5mm en km" has d
            ' = 6, 5 < 100, and gives 0.000005.
            If value > 0 And value < 10 ^ (d - 4) Then Exit For
            CType(Ctl(f, "NiveauFait"), ComboBox).SelectedIndex = 1
            CType(Ctl(f, "NiveauFait"), ComboBox).SelectedIndex = 0
        Next
        Assert.True(value > 0 And value < 10 ^ (d - 4), "no conversion below 0.0001 was drawn")
        ' Decimal division writes 5 / 10⁶ as "0.000005", whereas a Double would print "5E-06",
        ' which is not what a pupil writes.
        Dim a = (CDec(value) / CDec(10 ^ d)).ToString() & m.Groups(3).Value
        Answer(f, a)
        AssertRight(f, a)
    End Sub

End Class

''' <summary>(e) Algebra and relative numbers: the computed expression or value is marked right.</summary>
Public Class AlgebraTests
    Inherits DevoirCycle1Base

    <Fact>
    Public Sub RelativeNumbersAtOpen()
        Dim f = FromMenu("DevoirsMaths43", "Les Nombres relatifs", "C1DevoirNbreRelatif")
        Dim m = Question(f, "^\(([+-]?\d+)\)\s+(.)\s+\(([+-]?\d+)\)$")
        Dim a = CInt(m.Groups(1).Value), b = CInt(m.Groups(3).Value)
        ' All four results are computed and the sign shown picks one; division is rounded to 2
        ' places. For example, "(+6) x (-3)" expects "-18".
        Dim ops As New Dictionary(Of String, String) From {{"+", (a + b).ToString()}, {"-", (a - b).ToString()}, {"x", (a * b).ToString()}, {":", Math.Round(a / b, 2).ToString()}}
        Answer(f, ops(m.Groups(2).Value))
        AssertRight(f, ops(m.Groups(2).Value))
    End Sub

    <Fact>
    Public Sub ReduceAnExpression()
        Dim f = AtLevel("DevoirsMaths43", "Calcul littéral", "C1DevoirCalculLitte", 0)
        Dim m = Question(f, "(\w) = ([+-]?\d+)x ([+-]) (\d+)y ([+-]) (\d+)x ([+-]) (\d+)y$")
        ' Each sign group is joined to its number before conversion. For example, "A = 3x + 2y -
        ' 5x + 4y" gives x = 3 − 5 = −2 and y = 2 + 4 = 6, so "A = -2x+6y" is expected.
        Dim x = CInt(m.Groups(2).Value) + CInt(m.Groups(5).Value & m.Groups(6).Value)
        Dim y = CInt(m.Groups(3).Value & m.Groups(4).Value) + CInt(m.Groups(7).Value & m.Groups(8).Value)
        ' A negative y coefficient carries its own minus sign, so "+" is added only when y is 0 or
        ' more.
        Dim a = m.Groups(1).Value & " = " & x & "x" & If(y < 0, "", "+") & y & "y"
        Answer(f, a)
        AssertRight(f, a)
    End Sub

    <Fact>
    Public Sub ExpandAProduct()
        Const asked = "^([+-]?\d+)\(([+-]?\d+)a ([+-]?\d+)b\)$"
        Dim f = AtLevelAsking("DevoirsMaths43", "Développer - réduire", "C1DevoirDevelop", 1, asked)
        Dim m = Question(f, asked)
        ' The factor multiplies both terms. For example, "3(2a -4b)" gives p = 6 and q = −12, so
        ' "6a-12b" is expected.
        Dim k = CInt(m.Groups(1).Value), p = k * CInt(m.Groups(2).Value), q = k * CInt(m.Groups(3).Value)
        Dim a = p & "a" & If(q < 0, "", "+") & q & "b"
        Answer(f, a)
        AssertRight(f, a)
    End Sub

    <Fact>
    Public Sub FactoriseADifferenceOfSquares()
        Const asked = "^(\d*)a² - (\d+)$"
        Dim f = AtLevelAsking("DevoirsMaths43", "La factorisation", "C1DevoirFacto", 1, asked)
        Dim m = Question(f, asked)
        ' A blank coefficient stays blank and the roots are taken otherwise. For example, "4a² -
        ' 9" expects "(2a-3)(2a+3)" and "a² - 25" expects "(a-5)(a+5)".
        Dim k = If(m.Groups(1).Value = "", "", CInt(Math.Sqrt(CInt(m.Groups(1).Value))).ToString()), r = CInt(Math.Sqrt(CInt(m.Groups(2).Value)))
        Dim a = "(" & k & "a-" & r & ")(" & k & "a+" & r & ")"
        Answer(f, a)
        AssertRight(f, a)
    End Sub

    ''' <summary>A reduction whose y terms cancel expects "+0y", as the other sums are written, and not the previous exercise's answer.</summary>
    <Fact>
    Public Sub AReductionWhoseYTermsCancelIsMarkedRight()
        Const asked = "(\w) = ([+-]?\d+)x ([+-]) (\d+)y ([+-]) (\d+)x ([+-]) (\d+)y$"
        Dim f = AtLevel("DevoirsMaths43", "Calcul littéral", "C1DevoirCalculLitte", 0), niveau = CType(Ctl(f, "NiveauFait"), ComboBox)
        ' The first pass draws by reselecting the level and the second by the Next button, with up
        ' to 1500 draws each, until the y coefficients sum to 0.
        For Each byNext In {False, True}
            Dim m As Match = Nothing
            For k = 1 To 1500
                If byNext Then
                    Answer(f, "x")
                    Click(f, "BtnOperation")
                Else
                    niveau.SelectedIndex = -1
                    niveau.SelectedIndex = 0
                End If
                m = Question(f, asked)
                If CInt(m.Groups(3).Value & m.Groups(4).Value) + CInt(m.Groups(7).Value & m.Groups(8).Value) = 0 Then Exit For
            Next
            ' For example, "B = 2x + 3y - 4x - 3y" gives x = −2, so "B = -2x+0y" is expected, with
            ' "+0y" written as any other sum would be.
            Dim a = m.Groups(1).Value & " = " & (CInt(m.Groups(2).Value) + CInt(m.Groups(5).Value & m.Groups(6).Value)) & "x+0y"
            Answer(f, a)
            AssertRight(f, a)
            Click(f, "BtnOperation")
        Next
    End Sub

    ''' <summary>A product whose middle terms cancel still has its expansion (or factorisation) as the expected answer.</summary>
    <Fact>
    Public Sub AProductWhoseMiddleTermsCancelIsMarkedRight()
        ' The pattern ends with a space before $, as the product is shown. The form switches to
        ' level 0 and back to 1 to redraw until the cross terms p1·p4 + p2·p3 cancel.
        Const expand = "^\(([+-]\d+)a ([+-]\d+)b\)\(([+-]\d+)a ([+-]\d+)b\) $"
        Dim f = AtLevel("DevoirsMaths43", "Développer - réduire", "C1DevoirDevelop", 1)
        Dim level = CType(Ctl(f, "NiveauFait"), ComboBox), m As Match = Nothing
        For n = 1 To 5000
            m = Regex.Match(Ctl(f, "OperationFait").Text, expand)
            If m.Success AndAlso CInt(m.Groups(1).Value) * CInt(m.Groups(4).Value) + CInt(m.Groups(2).Value) * CInt(m.Groups(3).Value) = 0 Then Exit For
            level.SelectedIndex = 0
            level.SelectedIndex = 1
        Next
        Dim p = CInt(m.Groups(1).Value) * CInt(m.Groups(3).Value), q = CInt(m.Groups(2).Value) * CInt(m.Groups(4).Value)
        ' For example, (+2a +3b)(+2a -3b) has cross terms 2·(−3) + 3·2 = 0, so "4a²-9b²" is
        ' expected.
        Dim a = p & "a²" & If(q < 0, "", "+") & q & "b²"
        Answer(f, a)
        AssertRight(f, a)
        CloseAll()

        ' The back-references \1, \2 and \3 require the second product to share the first factor,
        ' (\1x \2y), and to use \2 and \3 as its coefficients.
        Const factorise = "^\(([+-]\d+)x ([+-]\d+)y\)\(([+-]\d+)x ([+-]\d+)y\) \+ \(\1x \2y\)\(\2x \3y\)$"
        f = AtLevel("DevoirsMaths43", "La factorisation", "C1DevoirFacto", 0)
        level = CType(Ctl(f, "NiveauFait"), ComboBox)
        For n = 1 To 5000
            m = Regex.Match(Ctl(f, "OperationFait").Text, factorise)
            If m.Success AndAlso CInt(m.Groups(3).Value) + CInt(m.Groups(4).Value) = 0 Then Exit For
            level.SelectedIndex = 1
            level.SelectedIndex = 0
        Next
        ' The common factor is kept, and the others add to (g3 + g2)x + (g4 + g3)y, where the y
        ' part is 0. For example, (+2x -3y)(+4x -4y) + (+2x -3y)(-3x +4y) expects
        ' "(+2x-3y)(1x0y)".
        a = "(" & m.Groups(1).Value & "x" & m.Groups(2).Value & "y)(" & (CInt(m.Groups(3).Value) + CInt(m.Groups(2).Value)) & "x0y)"
        Answer(f, a)
        AssertRight(f, a)
    End Sub

    ''' <summary>After an exercise with a positive number, the next exercise can have a positive number in that place again.</summary>
    <Fact>
    Public Sub RelativeNumbersKeepBothSignsFromOneExerciseToTheNext()
        Dim f = FromMenu("DevoirsMaths43", "Les Nombres relatifs", "C1DevoirNbreRelatif")
        Dim plusAfterPlus1 = False, plusAfterPlus2 = False
        ' Up to 60 exercises are drawn, answering "x" each time, and the loop stops once a "+" has
        ' followed a "+" in each place.
        For n = 1 To 60
            Dim before1 = Ctl(f, "Nombre1").Text.StartsWith("+"), before2 = Ctl(f, "Nombre2").Text.StartsWith("+")
            Answer(f, "x")
            Click(f, "BtnOperation")
            If before1 AndAlso Ctl(f, "Nombre1").Text.StartsWith("+") Then plusAfterPlus1 = True
            If before2 AndAlso Ctl(f, "Nombre2").Text.StartsWith("+") Then plusAfterPlus2 = True
            If plusAfterPlus1 AndAlso plusAfterPlus2 Then Exit For
        Next
        Assert.True(plusAfterPlus1, "a positive first number is never followed by another")
        Assert.True(plusAfterPlus2, "a positive second number is never followed by another")
    End Sub

End Class

''' <summary>(f) Geometry on a figure: the figure is shown and the answer marked.</summary>
Public Class GeometryTests
    Inherits DevoirCycle1Base

    <Theory>
    <InlineData("La symétrie par rapport à un point", "C1DevoirSymetriePoint", "C1QuestionSymetriePoint.txt")>
    <InlineData("La symétrie par rapport à une droite", "C1DevoirSymetrieDroite", "C1QuestionSymetrieDroite.txt")>
    <InlineData("Les droites et segments", "C1DevoirDroiteSegment", "C1QuestionDroiteSegment.txt")>
    Public Sub TheQuestionOnTheFigureIsMarked(ByVal entry As String, ByVal formName As String, ByVal dataFile As String)
        Dim f = FromMenu("DevoirsMaths65", entry, formName), expected = Shipped(dataFile, 1)
        ' The figure must already be loaded when the form opens.
        Assert.NotNull(CType(Ctl(f, "Figure"), PictureBox).Image)
        Answer(f, expected)
        AssertRight(f, expected)
    End Sub

    <Fact>
    Public Sub TheMissingAngleOfATriangle()
        Dim f = AtLevelAsking("DevoirsMaths65", "Les angles", "C1DevoirAngle", 0, "^Calcule la mesure")
        ' Up to five angle labels are read, and blank ones are skipped with "°" trimmed. When only
        ' one is shown the missing angle is 90 minus it; otherwise it is 180 minus their sum. For
        ' example, 50° and 60° give "70°".
        Dim shown = {"AnglesB", "AnglesC", "AnglesA2", "AnglesB2", "AnglesC2"}.Select(Function(n) Ctl(f, n).Text).Where(Function(s) s <> "").Select(Function(s) CInt(s.TrimEnd("°"c))).ToList()
        Dim a = (If(shown.Count = 1, 90, 180) - shown.Sum()) & "°"
        Answer(f, a)
        AssertRight(f, a)
    End Sub

End Class

''' <summary>The countdown and the answer button, as every homework form runs them.</summary>
Public Class HomeworkTimingTests
    Inherits DevoirCycle1Base

    <Fact>
    Public Sub TimeOutLogsAFailure()
        Dim f = Hold(FromMenu("DevoirsFrancais65", "Les accords", "C1DevoirAccord"))
        ' Field 2 of OptionResultat is the tick limit. One tick short of it, nothing must be
        ' logged yet.
        Tick(f, "Timer1", CInt(Shipped("OptionResultat.txt", 2)) - 1)
        Assert.False(File.Exists(Results))
        ' The last tick ends the time: TempsFini is shown, Reponse is disabled, and a failure row
        ' is logged with the time in field 11.
        Tick(f, "Timer1")
        Assert.True(Ctl(f, "TempsFini").Visible)
        Assert.False(Ctl(f, "Reponse").Enabled)
        Dim row = Rows().Single()
        Assert.Equal({Shipped("OptionResultat.txt", 0, 1), Shipped("OptionResultat.txt", 2), Shipped("OptionResultat.txt", 1, 1)}, {row(10), row(11), row(12)})
        ' Even with no answer given, field 7 holds the encrypted expected answer.
        Assert.Equal(Shipped("QuestionAccord.txt", 3), Decrypt(row(7)))
    End Sub

    <Fact>
    Public Sub AnEmptyAnswerLeavesTheAnswerButtonDisabled()
        Dim f = FromMenu("DevoirsMaths65", "La symétrie par rapport à un point", "C1DevoirSymetriePoint")
        ' BtnReponse is enabled only once Reponse has text.
        Assert.False(Ctl(f, "BtnReponse").Enabled)
        Type(f, "Reponse", Shipped("C1QuestionSymetriePoint.txt", 1))
        Assert.True(Ctl(f, "BtnReponse").Enabled)
    End Sub

    ''' <summary>An operation on decimals (one answer) that times out after a whole-and-decimal-part question logs no second expected answer.</summary>
    <Fact>
    Public Sub ADecimalOperationTimedOutLogsNoSecondExpectedAnswer()
        ' Level 0 asks two answers, whole and decimal part, and answering it logs a row. Level 1
        ' then draws an operation, whose timed-out row must log "Opération" and leave field 14,
        ' the second expected answer, empty.
        Dim f = AtLevel("DevoirsMaths65", "Les Nombres décimaux", "C1DevoirDecimaux", 0)
        Type(f, "Reponse2", "x")
        Answer(f, "x")
        CType(Ctl(f, "NiveauFait"), ComboBox).SelectedIndex = 1
        Hold(f)
        Tick(f, "Timer1", CInt(Shipped("OptionResultat.txt", 2)))
        Dim row = Rows().Last()
        Assert.Equal("Opération", row(4))
        Assert.Equal("", row(14))
    End Sub

    ''' <summary>A subtraction of decimals expects the decimal a student writes, not the leftovers of the double
    ''' arithmetic, whether the level or the Operation button drew it.</summary>
    <Fact>
    Public Sub ADecimalSubtractionIsTheDecimalAStudentWrites()
        ' Each answer in the search logs a row: the results file, which New deleted, is deleted again, so later forms load it quickly.
        Try
            Dim f = AtLevel("DevoirsMaths65", "Les Nombres décimaux", "C1DevoirDecimaux", 1)
            Dim level = CType(Ctl(f, "NiveauFait"), ComboBox), a = 0.0, b = 0.0
            ' The lambda also stores the two numbers in a and b, so they hold the values drawn
            ' when a loop stops. It is true only for a subtraction whose Double difference prints
            ' differently from that difference rounded to 3 places.
            Dim leftovers = Function()
                                a = CDbl(Ctl(f, "Nombre1").Text) : b = CDbl(Ctl(f, "Nombre2").Text)
                                Return Ctl(f, "Signe").Text = "-" AndAlso (a - b).ToString() <> Math.Round(a - b, 3).ToString()
                            End Function
            ' The level is switched to 0 and back to 1 to redraw, up to 2000 times.
            For i = 1 To 2000
                If leftovers() Then Exit For
                level.SelectedIndex = 0
                level.SelectedIndex = 1
                Application.DoEvents()
            Next
            Assert.True(leftovers(), "no subtraction with leftovers was drawn by the level")
            ' Subtracting as Decimal is exact; for example, 5.3 − 2.1 gives exactly 3.2.
            ' Converting back to Double then prints the number as a student writes it.
            Dim written = CDbl(CDec(a) - CDec(b)).ToString()
            Answer(f, written)
            AssertRight(f, written)
            ' The second search draws with BtnOperation. Each miss is answered "x" so the next
            ' click draws a new exercise.
            For i = 1 To 2000
                Click(f, "BtnOperation")
                If leftovers() Then Exit For
                Answer(f, "x")
            Next
            Assert.True(leftovers(), "no subtraction with leftovers was drawn by Operation")
            written = CDbl(CDec(a) - CDec(b)).ToString()
            Answer(f, written)
            AssertRight(f, written)
        Finally
            IO.File.Delete(Results)
        End Try
    End Sub

End Class
