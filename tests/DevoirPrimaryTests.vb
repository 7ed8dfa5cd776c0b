Imports System.Security.Cryptography
Imports System.Text
Imports WindowsApplication1

''' <summary>Opens the English-section homework exercises as the program does: the Primary menu opens InterfaceDevoirPrimary, whose buttons open them.</summary>
Public Module DevoirPrimary

    ''' <summary>
    ''' Path of the results log: every answer or time-out appends one '|'-separated row to it, and
    ''' AnswerAndCheck counts and reads those rows.
    ''' </summary>
    Public ReadOnly Results As String = Data & "Questionnaire\Devoir\GestionDevoirPrimaire.txt"

    ''' <summary>Opens the homework menu from the Primary menu, clicks one of its buttons and returns the exercise window it showed.</summary>
    Public Function OpenExercise(ByVal button As String, ByVal typeName As String) As Form
        ' The Primary menu has to be open first, so that the homework menu is reached by the same
        ' clicks a user would make.
        Dim primary = Open(WindowsApplication1.My.MyProject.Forms.InterfacePrimary)
        Click(primary, "BtnDevoirPrimary")
        Dim menu = OpenForm(Of InterfaceDevoirPrimary)()
        Assert.True(menu.Visible)
        Click(menu, button)
        ' The exercise is found by its type name as a string, and the last visible match is taken,
        ' so a hidden form or an earlier one of the same type is not picked.
        Dim f = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(x) x.Visible AndAlso x.GetType().Name = typeName)
        Assert.True(f IsNot Nothing, button & " did not open " & typeName)
        Return f
    End Function

    ''' <summary>
    ''' A missing file counts as zero rows, so the first answer of a run still shows up as exactly
    ''' one new row.
    ''' </summary>
    Public Function ResultRows() As String()
        If Not File.Exists(Results) Then Return New String() {}
        Return File.ReadAllLines(Results)
    End Function

    ''' <summary>The data line whose shown fields, joined, give the question on screen; its field answerField.</summary>
    Public Function AnswerFor(ByVal f As Form, ByVal dataFile As String, ByVal shown As String, ByVal answerField As Integer) As String
        ' OperationFait holds the question text, which must equal the joined fields of exactly one
        ' data line.
        Dim question = Ctl(f, "OperationFait").Text
        For Each line In File.ReadAllLines(Data & "Questionnaire\Devoir\" & dataFile)
            Dim fields = line.Split("|"c)
            ' shown lists field indexes joined with no separator, in the order given. For example,
            ' the line "a|b|c" with shown "2,0" gives "ca". The first line that matches wins, and
            ' an index past a line's last field throws.
            If String.Concat(shown.Split(","c).Select(Function(n) fields(CInt(n)))) = question Then Return fields(answerField)
        Next
        ' No line rebuilt the question, so the test fails with the file name and the question
        ' text.
        Throw New Xunit.Sdk.XunitException("question not in " & dataFile & ": " & question)
    End Function

    ''' <summary>Types the answer, clicks Answer and checks the mark and the row added to the results file.</summary>
    Public Sub AnswerAndCheck(ByVal f As Form, ByVal answer As String, ByVal right As Boolean, Optional ByVal expected As String = Nothing)
        ' The count is taken before answering, so the check below demands exactly one appended row
        ' per answer.
        Dim before = ResultRows().Length
        Type(f, "Reponse", answer)
        ' Typing must enable the answer button, which stays disabled while the box is empty.
        Assert.True(Ctl(f, "BtnReponse").Enabled)
        Click(f, "BtnReponse")
        ' Exactly one mark shows: ImageTrouver when the answer is right, ImageRater when it is
        ' wrong.
        Assert.Equal(right, Ctl(f, "ImageTrouver").Visible)
        Assert.Equal(Not right, Ctl(f, "ImageRater").Visible)
        Dim rows = ResultRows()
        Assert.Equal(before + 1, rows.Length)
        ' The last row is the newest one. Its zero-based fields 6, 7 and 12 are the encrypted
        ' typed answer, the encrypted expected answer and the points.
        Dim row = rows.Last().Split("|"c)
        Assert.Equal(15, row.Length)
        Assert.Equal(answer, Decrypt(row(6)))
        ' The expected answer is compared only when the caller supplies one.
        If expected IsNot Nothing Then Assert.Equal(expected, Decrypt(row(7)))
        Assert.Equal(Points(If(right, 0, 1)), row(12))
    End Sub

    ''' <summary>The points that OptionResultat.txt gives on its line 0 (right) or 1 (wrong or time-out).</summary>
    Public Function Points(ByVal line As Integer) As String
        ' The value is the second '|' field of that line. A file with fewer lines than asked for
        ' throws.
        Return File.ReadAllLines(Data & "Questionnaire\Devoir\OptionResultat.txt")(line).Split("|"c)(1)
    End Function

    ''' <summary>Reads a column that the exercises store with DES under the program's key.</summary>
    Public Function Decrypt(ByVal coded As String) As String
        ' DES takes an 8-byte key, and the same bytes also serve as the IV.
        Dim key = Encoding.UTF8.GetBytes("abcde123")
        Dim des As New DESCryptoServiceProvider With {.Key = key, .IV = key}
        ' The stored column is Base64. A malformed string, or ciphertext made under other key
        ' bytes, throws here instead of returning text.
        Dim bytes = Convert.FromBase64String(coded)
        Return Encoding.UTF8.GetString(des.CreateDecryptor().TransformFinalBlock(bytes, 0, bytes.Length))
    End Function

End Module

''' <summary>
''' xUnit creates a new instance for each test and disposes it afterwards, so CloseAll runs after
''' every test and no form is left open for the next one.
''' </summary>
Public Class DevoirPrimaryArithmeticTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    ''' <summary>
    ''' Levels 1 and 3 are numeric. Level 2 is a word problem, which the next theory checks.
    ''' </summary>
    <Theory>
    <InlineData("BtnAdditionPrimaire", "PrimaryDevoirAddition", "+")>
    <InlineData("BtnSoustractionPrimaire", "PrimaryDevoirSoustraction", "-")>
    <InlineData("BtnMultiplicationPrimaire", "PrimaryDevoirMultiplivation", "x")>
    <InlineData("BtnDivisionPrimaire", "PrimaryDevoirDivision", "/")>
    Public Sub TheComputedResultIsRightAndAnotherIsWrong(button As String, typeName As String, op As String)
        Dim f = OpenExercise(button, typeName)
        For Each level In {"1", "3"}
            Pick(f, "NiveauFait", level)
            ' Both operands must be whole numbers; CLng throws on any other text.
            Dim n1 = CLng(Ctl(f, "Nombre1").Text), n2 = CLng(Ctl(f, "Nombre2").Text)
            Dim r As Long = If(op = "+", n1 + n2, If(op = "-", n1 - n2, If(op = "x", n1 * n2, n1 \ n2)))
            ' For division the drawn numbers must divide exactly, so integer division gives the
            ' true quotient. For example, 12 and 4 give 3.
            If op = "/" Then Assert.Equal(0L, n1 Mod n2)
            ' The computed result is passed as the expected answer too, so the logged expected
            ' field must equal it.
            AnswerAndCheck(f, CStr(r), True, CStr(r))
            ' BtnOperation draws a new question at the same level; "x" can never be right.
            Click(f, "BtnOperation")
            AnswerAndCheck(f, "x", False)
        Next
    End Sub

    <Theory>
    <InlineData("BtnAdditionPrimaire", "PrimaryDevoirAddition")>
    <InlineData("BtnSoustractionPrimaire", "PrimaryDevoirSoustraction")>
    Public Sub TheLevel2SentenceNamesWhoHasTheMarbles(button As String, typeName As String)
        Dim f = OpenExercise(button, typeName)
        Pick(f, "NiveauFait", "2")
        ' The pattern is anchored only at the start, so any text may follow the sentence.
        Assert.Matches("^\w+ has \d+ marbles and \w+ \d+ marbles\.", Ctl(f, "OperationFait").Text)
    End Sub

    <Fact>
    Public Sub MultiplicationProblemsAreAskedInEnglish()
        ' Both level sentences are anchored at both ends, so no extra words may appear before or
        ' after them.
        Dim f = OpenExercise("BtnMultiplicationPrimaire", "PrimaryDevoirMultiplivation")
        Pick(f, "NiveauFait", "2")
        Assert.Matches("^\w+ buys \d+ packs of \d+ sweets\. How many sweets in all\?$", Ctl(f, "OperationFait").Text)
        ' A wrong answer is logged between the two level changes, so switching levels happens
        ' after an answer.
        AnswerAndCheck(f, "x", False)
        Pick(f, "NiveauFait", "3")
        Assert.Matches("^\w+ arranges \d+ rows of \d+ chairs\. How many chairs in all\?$", Ctl(f, "OperationFait").Text)
    End Sub

    <Fact>
    Public Sub DecimalsTakeTheWholeAndTheDecimalPartInTwoBoxes()
        Dim f = OpenExercise("BtnDecimauxPrimaire", "PrimaryDevoirDecimaux")
        ' The level is selected by its exact item text, spelling included.
        Pick(f, "NiveauFait", "Whole part and partue decimal")
        Dim n = CDbl(Ctl(f, "Nombre1").Text)
        ' The decimal part is rounded to three places to drop double noise. For example, 12.345 -
        ' 12 gives 0.34499999999999886, which rounds to 0.345. CStr writes it with the current
        ' culture's decimal separator.
        Type(f, "Reponse2", CStr(Math.Round(n - Math.Floor(n), 3)))
        ' The whole part goes into Reponse and the decimal part into Reponse2; both together make
        ' the answer right.
        AnswerAndCheck(f, CStr(Math.Floor(n)), True)
        Click(f, "BtnOperation")
        ' The wrong case also puts "x" in the decimal box, so neither part matches.
        Type(f, "Reponse2", "x")
        AnswerAndCheck(f, "x", False)
    End Sub

    <Fact>
    Public Sub DecimalPartsWithAWrongDecimalPartAreWrong()
        Dim f = OpenExercise("BtnDecimauxPrimaire", "PrimaryDevoirDecimaux")
        Pick(f, "NiveauFait", "Whole part and partue decimal")
        Type(f, "Reponse2", "x")
        ' Tampon1Ok holds the form's own expected first answer. Giving it while the decimal part
        ' is wrong must still be marked wrong.
        AnswerAndCheck(f, Ctl(f, "Tampon1Ok").Text, False)
    End Sub

    <Fact>
    Public Sub AConversionIsRightWithItsTargetUnit()
        Dim f = OpenExercise("BtnConversionPrimaire", "PrimaryDevoirConversion")
        Pick(f, "NiveauFait", "Length")
        ' The right answer is the number followed by the target unit taken from Nombre2, with no
        ' space. For example, "250" and "cm" give "250cm".
        Dim expected = Ctl(f, "Tampon1Ok").Text & Ctl(f, "Nombre2").Text
        Assert.Contains(Ctl(f, "Nombre2").Text, Ctl(f, "OperationFait").Text)
        AnswerAndCheck(f, expected, True, expected)
        Click(f, "BtnOperation")
        ' The bare number without its unit counts as wrong.
        AnswerAndCheck(f, Ctl(f, "Tampon1Ok").Text, False)
    End Sub

End Class

Public Class DevoirPrimaryGeometryTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    ''' <summary>
    ''' The expected text ends with its unit. The same text with the unit cut off must be wrong. The
    ''' "Benefit or loss " level name keeps its trailing space, because it must match the item
    ''' exactly.
    ''' </summary>
    <Theory>
    <InlineData("BtnCarrePrimaire", "PrimaryDevoirCarre", "Surface", "m²")>
    <InlineData("BtnRectanglePrimaire", "PrimaryDevoirRectangle", "Périmètre", "m")>
    <InlineData("BtnCerclePrimaire", "PrimaryDevoirCercle", "Calculation of the diameter", "m")>
    <InlineData("BtnTrianglePrimaire", "PrimaryDevoirTriangle", "Side", "m")>
    <InlineData("BtnCommerce", "PrimaryDevoirCommerce", "Cost price", "F")>
    <InlineData("BtnCommerce", "PrimaryDevoirCommerce", "Benefit or loss ", "F")>
    Public Sub TheAnswerWithItsUnitIsRightWithoutItWrong(button As String, typeName As String, level As String, unit As String)
        Dim f = OpenExercise(button, typeName)
        Pick(f, "NiveauFait", level)
        Dim expected = Ctl(f, "Tampon1Ok").Text
        Assert.EndsWith(unit, expected)
        AnswerAndCheck(f, expected, True, expected)
        Click(f, "BtnOperation")
        ' Tampon1Ok is read again after BtnOperation, because the new question has its own answer.
        expected = Ctl(f, "Tampon1Ok").Text
        ' Cutting the unit's length from the end leaves the number. For example, "16m²" less the
        ' two characters of "m²" gives "16".
        AnswerAndCheck(f, expected.Substring(0, expected.Length - unit.Length), False)
    End Sub

    ''' <summary>Each level's logged sentence opens with the name of what it computes, as the French rows do.</summary>
    <Theory>
    <InlineData("BtnRectanglePrimaire", "PrimaryDevoirRectangle", "Width")>
    <InlineData("BtnTrianglePrimaire", "PrimaryDevoirTriangle", "Side")>
    Public Sub EachLevelsLoggedSentenceNamesWhatItComputes(button As String, typeName As String, third As String)
        Dim f = OpenExercise(button, typeName)
        For i = 0 To 2
            ' The level is chosen by index here, not by name, and DoEvents processes any queued
            ' messages before the answer is typed.
            DirectCast(Ctl(f, "NiveauFait"), ComboBox).SelectedIndex = i
            Application.DoEvents()
            AnswerAndCheck(f, "x", False)
            ' Field 8 is the logged sentence. Index i selects "Perimeter", "Area" or the level's
            ' own third name.
            Assert.StartsWith({"Perimeter", "Area", third}(i) & " = ", ResultRows().Last().Split("|"c)(8))
        Next
    End Sub

    <Fact>
    Public Sub ATriangleAreaOfOddBaseTimesHeightKeepsItsHalf()
        Dim f = OpenExercise("BtnTrianglePrimaire", "PrimaryDevoirTriangle"), h = 0, b = 0
        ' Switching to Side and back to Surface draws a new area question, for up to 200 tries,
        ' until height times base is odd.
        For i = 1 To 200
            Pick(f, "NiveauFait", "Side")
            Pick(f, "NiveauFait", "Surface")
            Dim m = System.Text.RegularExpressions.Regex.Match(Ctl(f, "OperationFait").Text, "height of (\d+)m and a base of (\d+)m")
            h = CInt(m.Groups(1).Value) : b = CInt(m.Groups(2).Value)
            If (h * b) Mod 2 = 1 Then Exit For
        Next
        ' An odd product halves to a number ending in .5. For example, h = 3 and b = 5 give 15 \ 2
        ' = 7, so the answer is "7.5m²"; & binds looser than * and \.
        Dim area = h * b \ 2 & ".5m²"
        AnswerAndCheck(f, area, True, area)
    End Sub

    <Fact>
    Public Sub TheTradeProblemNamesEachSumThenAsksTheLevelsQuestion()
        Dim f = OpenExercise("BtnCommerce", "PrimaryDevoirCommerce")
        Pick(f, "NiveauFait", "Benefit or loss ")
        ' The sentence is checked only at its end: the sums, the damaged bags, the sale price and
        ' the question.
        Assert.Matches("for transport and, for storage, \d+F\. \d+ bags are damaged; he sells the other bags at \d+F a bag\. What is his profit or loss\?$", Ctl(f, "OperationFait").Text)
    End Sub

    <Fact>
    Public Sub TheThirdSideCorrectionReadsAsItsStatement()
        Dim f = OpenExercise("BtnTrianglePrimaire", "PrimaryDevoirTriangle")
        Pick(f, "NiveauFait", "Side")
        Dim expected = Ctl(f, "Tampon1Ok").Text
        AnswerAndCheck(f, "x", False, expected)
        Dim row = ResultRows().Last().Split("|"c)
        ' After a wrong answer, field 9 (the correction) is field 8 with the typed "x" replaced by
        ' the expected value.
        Assert.Equal(row(8).Replace("= x", "= " & expected), row(9))
        Click(f, "BtnOperation")
        expected = Ctl(f, "Tampon1Ok").Text
        ' Sixty ticks of Timer1 time the question out, as TimeOutLogsAFailure also relies on. The
        ' time-out row's field 9 is then field 8 followed directly by the expected value.
        Tick(f, "Timer1", 60)
        row = ResultRows().Last().Split("|"c)
        Assert.Equal(row(8) & expected, row(9))
    End Sub

End Class

Public Class DevoirPrimaryLevelDrillTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    ''' <summary>
    ''' Each row gives the level, the data file, the field indexes that make up the question, and
    ''' the field that holds its answer.
    ''' </summary>
    <Theory>
    <InlineData("BtnLettrePrimaire", "PrimaryDevoirLettreMot", "Formation des Mots", "QuestionLettreMot.txt", "7,6", 8)>
    <InlineData("BtnAdjectifsPrimaire", "PrimaryDevoirAdjectifs", "Les Consonnes", "QuestionLettreMot.txt", "3", 4)>
    <InlineData("BtnAnalyseGrammaticalePrimaire", "PrimaryDevoirAnalyseGrammaticale", "Les Voyelles", "QuestionLettreMot.txt", "0", 1)>
    <InlineData("BtnOrthographeAdverbePrimaire", "PrimaryDevoirOrthographeAdverbe", "Les Voyelles", "QuestionLettreMot.txt", "0", 1)>
    <InlineData("BtnArticleGenrePrimaire", "PrimaryDevoirArticleGenre", "L'article d'un mot", "QuestionArticleGenre.txt", "10,11", 12)>
    <InlineData("BtnAntoSynoHomoPrimaire", "PrimaryDevoirAntoSynoHomo", "Synonyme", "QuestionAntoSynoHomo.txt", "11,12,13", 16)>
    <InlineData("BtnPronomPrimaire", "PrimaryDevoirPronom", "Les Pronoms personnels", "QuestionPronom.txt", "0,1", 2)>
    <InlineData("BtnPresentSimpleIndicaPrimaire", "PrimaryDevoirPresentSimpleIndicatif", "Auxiliaire être", "QuestionPresentSimpleIndicatif.txt", "0,1,2,3", 4)>
    <InlineData("BtnFuturSimpleIndicaPrimaire", "PrimaryDevoirFuturSimpleIndicatif", "Auxiliaire avoir", "QuestionFuturSimpleIndicatif.txt", "0,5,6,7", 8)>
    <InlineData("BtnImparfaitSimpleIndicaPrimaire", "PrimaryDevoirImparfaitSimpleIndicatif", "Verbe du premier groupe", "QuestionImparfaitSimpleIndicatif.txt", "0,9,10,11", 12)>
    <InlineData("BtnPasseSimpleIndicaPrimaire", "PrimaryDevoirPasseSimpleIndicatif", "Verbe du deuxième groupe", "QuestionPasseSimpleIndicatif.txt", "0,13,14,15", 16)>
    <InlineData("BtnPasseComposeIndicaPrimaire", "PrimaryDevoirPasseComposeIndicatif", "Verbe du troisième groupe", "QuestionPasseComposeIndicatif.txt", "0,17,18,19", 20)>
    Public Sub TheLevelsQuestionIsRightWithItsAnswerWrongWithAnother(button As String, typeName As String, level As String, dataFile As String, shown As String, answerField As Integer)
        Dim f = OpenExercise(button, typeName)
        ' The answer box stays disabled until a level is chosen.
        Assert.False(Ctl(f, "Reponse").Enabled)
        Pick(f, "NiveauFait", level)
        Dim answer = AnswerFor(f, dataFile, shown, answerField)
        AnswerAndCheck(f, answer, True, answer)
        Click(f, "BtnOperation")
        ' This call fails the test unless the new question also comes from the data file.
        AnswerFor(f, dataFile, shown, answerField)
        AnswerAndCheck(f, answer & "x", False, answer)
    End Sub

    ''' <summary>The question on screen and the corrected sentence in the log, with {0} {1} the numbers drawn and {2} the answer.</summary>
    <Theory>
    <InlineData("BtnEnglishPresentTensePrimary", "PrimaryEnglishDevoirPresent", "", "Give the present tense of ""to be"": I ... happy.", "I am happy.")>
    <InlineData("BtnEnglishAntonymPrimary", "PrimaryEnglishDevoirAntonym", "", "Give the antonym of ""hot""", """hot"" is the antonym of cold")>
    <InlineData("BtnEnglishHomonymPrimary", "PrimaryEnglishDevoirHomonym", "", "Give the homonym of ""sea""", """sea"" is a homonym of see")>
    <InlineData("BtnEnglishPastTensePrimary", "PrimaryEnglishDevoirPastTense", "", "Give the past tense of ""go""", """go"" in the past tense is went")>
    <InlineData("BtnEnglishPastParticiplePrimary", "PrimaryEnglishDevoirPastParticiple", "", "Give the past participle of ""eat""", """eat"" has the past participle eaten")>
    <InlineData("BtnPlurielPrimaire", "PrimaryDevoirPluriel", "", "Donne le pluriel de « cheval »", "Pluriel de « cheval » : chevaux")>
    <InlineData("BtnAntoSynoHomoPrimaire", "PrimaryDevoirAntoSynoHomo", "Antonyme", "Donne l'antonyme de « grand »", "Antonyme de « grand » : petit")>
    <InlineData("BtnAntoSynoHomoPrimaire", "PrimaryDevoirAntoSynoHomo", "Homonyme", "Quel est l'homonyme de « vert » (couleur) qui désigne un récipient ?", "Homonyme de « vert » : verre")>
    <InlineData("BtnAntoSynoHomoPrimaire", "PrimaryDevoirAntoSynoHomo", "Synonyme", "Quel est le synonyme de « joli » ?", "Synonyme de « joli » : beau")>
    <InlineData("BtnArticleGenrePrimaire", "PrimaryDevoirArticleGenre", "L'article d'un mot", "Donne l'article du nom maison", "la maison")>
    <InlineData("BtnArticleGenrePrimaire", "PrimaryDevoirArticleGenre", "Le féminin des noms", "Donne le féminin de « chat »", "Féminin de « chat » : chatte")>
    <InlineData("BtnArticleGenrePrimaire", "PrimaryDevoirArticleGenre", "Le masculin des noms", "Donne le masculin de « lionne »", "Masculin de « lionne » : lion")>
    <InlineData("BtnDecimauxPrimaire", "PrimaryDevoirDecimaux", "Comparison", "Compare {0} and {1}", "The answer is {2}")>
    Public Sub TheQuestionAndTheLoggedSentenceReadWithoutFiller(button As String, typeName As String, level As String, question As String, sentence As String)
        Dim f = OpenExercise(button, typeName)
        ' An empty level means the form asks its question as soon as it opens, with no level to
        ' pick.
        If level <> "" Then Pick(f, "NiveauFait", level)
        Dim n1 = Ctl(f, "Nombre1").Text, n2 = Ctl(f, "Nombre2").Text, answer = Ctl(f, "Tampon1Ok").Text
        ' String.Format leaves a question without placeholders unchanged. For decimal comparison,
        ' {0} and {1} become the two drawn numbers.
        Assert.Equal(String.Format(question, n1, n2), Ctl(f, "OperationFait").Text)
        AnswerAndCheck(f, answer, True, answer)
        ' Field 9 holds the corrected sentence, with {2} replaced by the expected answer.
        Assert.Equal(String.Format(sentence, n1, n2, answer), ResultRows().Last().Split("|"c)(9))
    End Sub

End Class

Public Class DevoirPrimarySingleLevelDrillTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    ''' <summary>
    ''' These forms have no levels: the question is already on screen when the form opens.
    ''' </summary>
    <Theory>
    <InlineData("BtnLesAccords", "PrimaryDevoirAccords", "QuestionAccord.txt", "0,1,2,4", 3)>
    <InlineData("BtnAccordPrimaire", "PrimaryDevoirAccord", "QuestionAccord.txt", "0,1,2,4", 3)>
    <InlineData("BtnPlurielPrimaire", "PrimaryDevoirPluriel", "QuestionPluriel.txt", "0,1", 4)>
    <InlineData("BtnLesVerbes", "PrimaryDevoirVerbe", "QuestionVerbe.txt", "0,1,2", 3)>
    <InlineData("BtnEnglishArticlesPrimary", "PrimaryEnglishDevoirArticle", "EnglishQuestionDevoirArticle.txt", "0,1,2,4", 3)>
    <InlineData("BtnEnglishAntonymPrimary", "PrimaryEnglishDevoirAntonym", "EnglishQuestionDevoirAntonym.txt", "0,1", 3)>
    <InlineData("BtnEnglishHomonymPrimary", "PrimaryEnglishDevoirHomonym", "EnglishQuestionDevoirHomonym.txt", "0,1", 3)>
    <InlineData("BtnEnglishPresentTensePrimary", "PrimaryEnglishDevoirPresent", "EnglishQuestionDevoirPresent.txt", "0,1,2,4", 3)>
    <InlineData("BtnEnglishPastTensePrimary", "PrimaryEnglishDevoirPastTense", "EnglishQuestionDevoirPastTense.txt", "0,1", 3)>
    <InlineData("BtnEnglishPastParticiplePrimary", "PrimaryEnglishDevoirPastParticiple", "EnglishQuestionDevoirPastParticiple.txt", "0,1", 3)>
    <InlineData("BtnFrancaisAnglais", "PrimaryDevoirFrancaisAnglais", "QuestionFrancaisAnglais.txt", "0,2", 1)>
    <InlineData("BtnAnglaisFrancais", "PrimaryDevoirAnglaisFrancais", "QuestionAnglaisFrancais.txt", "0,1", 2)>
    <InlineData("BtnCultureGenerale1", "PrimaryDevoirCultureGenerale", "PrimaryQuestionCultureGenerale.txt", "0", 1)>
    <InlineData("BtnCultureGenerale2", "PrimaryDevoirCultureGeneraleN2", "PrimaryQuestionCultureGeneraleN2.txt", "0", 1)>
    <InlineData("BtnTicN1", "PrimaryDevoirTIC", "PrimaryQuestionTIC.txt", "0", 1)>
    <InlineData("BtnTicN2", "PrimaryDevoirTICN2", "PrimaryQuestionTICN2.txt", "0", 1)>
    Public Sub TheShownQuestionIsRightWithItsAnswerAndNextGivesAnother(button As String, typeName As String, dataFile As String, shown As String, answerField As Integer)
        Dim f = OpenExercise(button, typeName)
        Dim answer = AnswerFor(f, dataFile, shown, answerField)
        AnswerAndCheck(f, answer, True, answer)
        Click(f, "BtnOperation")
        ' BtnOperation must re-enable the answer box and hide the previous right mark before the
        ' next question is answered.
        Assert.True(Ctl(f, "Reponse").Enabled)
        Assert.False(Ctl(f, "ImageTrouver").Visible)
        ' The second answer is looked up afresh, because the new question may come from a
        ' different data line.
        AnswerAndCheck(f, AnswerFor(f, dataFile, shown, answerField), True)
    End Sub

End Class

Public Class DevoirPrimaryRuleTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    <Fact>
    Public Sub TimeOutLogsAFailure()
        Dim f = OpenExercise("BtnTicN1", "PrimaryDevoirTIC")
        ' The expected answer is read before the time-out, while the question is still on screen.
        Dim answer = AnswerFor(f, "PrimaryQuestionTIC.txt", "0", 1)
        Dim before = ResultRows().Length
        ' Sixty ticks end the question with no answer typed; TempsFini and the wrong mark must
        ' then show.
        Tick(f, "Timer1", 60)
        Assert.True(Ctl(f, "TempsFini").Visible)
        Assert.True(Ctl(f, "ImageRater").Visible)
        Dim row = ResultRows().Last().Split("|"c)
        Assert.Equal(before + 1, ResultRows().Length)
        Assert.Equal(answer, Decrypt(row(7)))
        Assert.Equal(Points(1), row(12))
    End Sub

    <Theory>
    <InlineData("BtnLesAccords", "PrimaryDevoirAccords", "", "Français", "Les accords", "Les accords")>
    <InlineData("BtnAccordPrimaire", "PrimaryDevoirAccord", "", "Français", "Les accords", "Les accords")>
    <InlineData("BtnLesVerbes", "PrimaryDevoirVerbe", "", "Français", "Les verbes", "Les verbes")>
    <InlineData("BtnDivisionPrimaire", "PrimaryDevoirDivision", "1", "Mathématiques", "Division", "1")>
    <InlineData("BtnTicN1", "PrimaryDevoirTIC", "", "TIC", "TIC", "1")>
    <InlineData("BtnTicN2", "PrimaryDevoirTICN2", "", "TIC", "TIC", "2")>
    Public Sub TheRowNamesTheSubjectLessonAndLevelOfItsForm(button As String, typeName As String, level As String, subject As String, lesson As String, logged As String)
        Dim f = OpenExercise(button, typeName)
        If level <> "" Then Pick(f, "NiveauFait", level)
        AnswerAndCheck(f, "x", False)
        ' Fields 2 to 4 are subject, lesson and logged level. For example, the second TIC form
        ' logs level "2" and division at level 1 logs "1".
        Assert.Equal({subject, lesson, logged}, ResultRows().Last().Split("|"c).Skip(2).Take(3).ToArray())
    End Sub

    <Fact>
    Public Sub AnEmptyAnswerLeavesAnswerDisabled()
        Dim f = OpenExercise("BtnMultiplicationPrimaire", "PrimaryDevoirMultiplivation")
        Pick(f, "NiveauFait", "2")
        Assert.True(Ctl(f, "Reponse").Enabled)
        ' With a level chosen but nothing typed, the box is usable while the answer button stays
        ' disabled.
        Assert.False(Ctl(f, "BtnReponse").Enabled)
    End Sub

    ''' <summary>An operation on decimals (one answer) that times out after a whole-and-decimal-part question logs no second expected answer.</summary>
    <Fact>
    Public Sub ADecimalOperationTimedOutLogsNoSecondExpectedAnswer()
        Dim f = OpenExercise("BtnDecimauxPrimaire", "PrimaryDevoirDecimaux")
        Pick(f, "NiveauFait", "Whole part and partue decimal")
        Type(f, "Reponse2", "x")
        ' The whole-and-decimal question is answered first, so the next question follows a two-box
        ' one.
        AnswerAndCheck(f, "x", False)
        Pick(f, "NiveauFait", "Operation")
        Hold(f)
        ' Chrono's text gives the number of ticks left, so this runs the timer exactly to the
        ' time-out.
        Tick(f, "Timer1", CInt(Ctl(f, "Chrono").Text))
        Dim row = ResultRows().Last().Split("|"c)
        Assert.Equal("Operation", row(4))
        ' Field 4 names the level, and field 14, the second expected answer, must stay empty for a
        ' one-answer operation.
        Assert.Equal("", row(14))
    End Sub

    ''' <summary>A subtraction of decimals expects the decimal a pupil writes, not the leftovers of the double
    ''' arithmetic, whether the level or the Operation button drew it.</summary>
    <Fact>
    Public Sub ADecimalSubtractionIsTheDecimalAPupilWrites()
        ' Each answer in the search logs a row: the results file goes back as it was, so later forms load it quickly.
        Dim kept = IO.File.ReadAllBytes(Results)
        Try
            Dim f = OpenExercise("BtnDecimauxPrimaire", "PrimaryDevoirDecimaux")
            Dim a = 0.0, b = 0.0
            ' Returns True only for a subtraction whose double result prints with leftovers. For
            ' example, 0.3 - 0.1 prints 0.19999999999999998, while the value rounded to three
            ' places prints 0.2. It also stores both operands for the answers below.
            Dim leftovers = Function()
                                a = CDbl(Ctl(f, "Nombre1").Text) : b = CDbl(Ctl(f, "Nombre2").Text)
                                Return Ctl(f, "Signe").Text = "-" AndAlso (a - b).ToString() <> Math.Round(a - b, 3).ToString()
                            End Function
            ' Up to 2000 draws through the level, re-picking the level each time to force a new
            ' question.
            For i = 1 To 2000
                Pick(f, "NiveauFait", "Whole part and partue decimal")
                Pick(f, "NiveauFait", "Operation")
                If leftovers() Then Exit For
            Next
            Assert.True(leftovers(), "no subtraction with leftovers was drawn by the level")
            ' Decimal arithmetic gives the value a pupil would write: CDec(0.3) - CDec(0.1) is
            ' 0.2, which converts back to the double 0.2.
            AnswerAndCheck(f, CDbl(CDec(a) - CDec(b)).ToString(), True)
            For i = 1 To 2000
                Click(f, "BtnOperation")
                If leftovers() Then Exit For
                ' Each rejected draw is answered wrong before the next click, and every such
                ' answer logs a row.
                AnswerAndCheck(f, "x", False)
            Next
            Assert.True(leftovers(), "no subtraction with leftovers was drawn by Operation")
            AnswerAndCheck(f, CDbl(CDec(a) - CDec(b)).ToString(), True)
        Finally
            ' Finally restores the saved bytes even when an assertion above failed.
            IO.File.WriteAllBytes(Results, kept)
        End Try
    End Sub

    ''' <summary>Before the first answer there is no results file yet: the form opens as usual and says nothing of it.</summary>
    <Theory>
    <InlineData("BtnAdditionPrimaire", "PrimaryDevoirAddition")>
    <InlineData("BtnAccordPrimaire", "PrimaryDevoirAccord")>
    Public Sub AFormOpensSilentlyBeforeTheFirstResultIsLogged(button As String, typeName As String)
        ' The private copy of the data, by its own path: the links beside the tests name the shipped files.
        Dim copy = Results.Replace("\"c, "/"c), kept = IO.File.ReadAllBytes(copy)
        ' With the file gone, ResultRows sees nothing, so this is the state before any result has
        ' been logged.
        IO.File.Delete(copy)
        Try
            ' Message boxes are answered and gathered in Messages before the form opens, so that
            ' the check below can see none was shown.
            AnswerMessageBoxes()
            Dim f = OpenExercise(button, typeName)
            Assert.False(f.IsDisposed)
            Assert.Empty(Messages)
        Finally
            ' The saved bytes are written back whether or not the test passed.
            IO.File.WriteAllBytes(copy, kept)
        End Try
    End Sub

    ''' <summary>A question file missing when the form opens: the form says which, closes, and the program goes on.</summary>
    <Theory>
    <InlineData("BtnRectanglePrimaire", "PrimaryQuestionRectangle.txt", "PrimaryDevoirRectangle")>
    <InlineData("BtnPronomPrimaire", "QuestionPronom.txt", "PrimaryDevoirPronom")>
    Public Sub AMissingQuestionFileIsReportedAndTheMenuStays(ByVal button As String, ByVal questions As String, ByVal typeName As String)
        Dim copy = (Data & "Questionnaire\Devoir\" & questions).Replace("\"c, "/"c)
        ' The question file is moved aside under a ".away" name, so it can be put back unchanged.
        IO.File.Move(copy, copy & ".away")
        Try
            AnswerMessageBoxes()
            Dim primary = Open(WindowsApplication1.My.MyProject.Forms.InterfacePrimary)
            Click(primary, "BtnDevoirPrimary")
            Dim menu = OpenForm(Of InterfaceDevoirPrimary)()
            Click(menu, button)
            ' The message must name the missing file, the menu must survive, and no visible form
            ' of that type may remain.
            Assert.Contains(Messages, Function(m) m.Contains(questions))
            Assert.False(menu.IsDisposed)
            Assert.DoesNotContain(Application.OpenForms.Cast(Of Form)(), Function(f) f.Visible AndAlso f.GetType().Name = typeName)
        Finally
            ' The file is moved back before any later step, even when an assertion failed.
            IO.File.Move(copy & ".away", copy)
        End Try
        ' With the file back, the same button must open the exercise again, which shows the
        ' program kept running.
        OpenExercise(button, typeName)
    End Sub

End Class
