Imports WindowsApplication1

''' <summary>The culture branch (InterfaceCulture), the search forms and the tools.</summary>
Public Class CultureTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit creates and disposes one instance of this class per test, so CloseAll runs after every
    ''' test and the next test opens its forms afresh.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    ''' <summary>Opens a leaf of the French culture menu as the program does.</summary>
    Private Shared Function FromCulture(Of T As Form)(ByVal button As String) As T
        ' The French culture menu is reached through BtnAutoEcole of InterfaceCulture, which
        ' brings up the Culture form. The leaf button named by the caller is clicked on that form,
        ' and the form of type T is returned.
        Click(Open(WindowsApplication1.My.MyProject.Forms.InterfaceCulture), "BtnAutoEcole")
        Click(OpenForm(Of Culture)(), button)
        Return OpenForm(Of T)()
    End Function

    ''' <summary>Asks questions until the given department comes, then ticks its box.</summary>
    Private Shared Sub AnswerDepartment(ByVal f As Form, ByVal key As String, ByVal box As String)
        ' The department is drawn in an order the test cannot set, so Suivant is pressed up to
        ' 2000 times until Tampon1 shows the key. If the key never comes, the loop simply ends and
        ' the Assert below fails, reporting the last key shown.
        For i = 1 To 2000
            Click(f, "BtnSuivant")
            If Ctl(f, "Tampon1").Text = key Then Exit For
        Next
        Assert.Equal(key, Ctl(f, "Tampon1").Text)
        ' Ticking a department's box is the answer itself. DoEvents then processes pending window
        ' messages so that display changes caused by the answer are applied before the caller
        ' reads the labels.
        CType(Ctl(f, box), RadioButton).Checked = True
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub TheAskedDepartmentIsRecognisedAndAnotherFails()
        Dim f = FromCulture(Of DepartementCameroun)("BtnDepartementCameroun")
        ' Diamare answered with its own box is marked found and shows its chef-lieu. KupeManenguba
        ' answered with ChkMayoSava, another department's box, is marked missed.
        AnswerDepartment(f, "Diamare", "ChkDiamare")
        Assert.True(Ctl(f, "TexteTrouver").Visible)
        Assert.Equal("Chef-lieu : Maroua", Ctl(f, "Info2").Text)
        AnswerDepartment(f, "KupeManenguba", "ChkMayoSava")
        Assert.True(Ctl(f, "TexteRater").Visible)
        ' FDepartementCameroun is opened as a new instance rather than through the menu, and is
        ' checked the same way with its own box name, ChkkoungKhi.
        Dim g = Open(New FDepartementCameroun())
        AnswerDepartment(g, "KoungKhi", "ChkkoungKhi")
        Assert.True(Ctl(g, "TexteTrouver").Visible)
    End Sub

    <Fact>
    Public Sub APickedRegionShowsItsFacts()
        Dim f = FromCulture(Of RegionCamerounRecherche)("BtnRegionCamerounRecherche")
        ' The test relies on the list order: index 1 of ChoixRegion must be the region whose
        ' regional capital is Garoua.
        CType(Ctl(f, "ChoixRegion"), ComboBox).SelectedIndex = 1
        Assert.Equal("Capitale Régionale : Garoua", Ctl(f, "Info1").Text)
    End Sub

    <Fact>
    Public Sub ADepartmentFoundByTypingShowsItsOwnFacts()
        Dim f = FromCulture(Of DepartementCamerounRecherche)("BtnDepartementCamerounRecherche")
        ' Typing "danay" must narrow the ListView to exactly one item; Single throws if none or
        ' several remain.
        Type(f, "ChoixDepartement", "danay")
        Dim list = CType(Ctl(f, "ListView1"), ListView)
        Assert.Equal("Mayo danay", list.Items.Cast(Of ListViewItem)().Single().Text)
        ' Selecting the item is not enough to show its facts; the click on ListView1 is what must
        ' fill Info2 with that item's chef-lieu.
        list.Items(0).Selected = True
        Click(f, "ListView1")
        Assert.Equal("Chef-lieu : YAGOUA", Ctl(f, "Info2").Text)
    End Sub

    <Fact>
    Public Sub AFlashCardShowsItsAnswer()
        Dim f = FromCulture(Of Bilinguisme)("BtnBilinguisme")
        ' Lesson 1 may show either of two prompts, so the expected answer follows the prompt:
        ' "maison" expects "house" and any other prompt expects "book".
        CType(Ctl(f, "Lecons"), ComboBox).SelectedIndex = 1
        Dim prompt = Ctl(f, "Enonce").Text
        Click(f, "BtnReponse")
        Assert.Equal(If(prompt = "maison", "house", "book"), Ctl(f, "Reponse").Text)
    End Sub

    <Fact>
    Public Sub TheEnglishCultureMenuOpensTheFlashCardsToo()
        ' Button1 of InterfaceCulture opens the English menu FCulture, whose BtnBilinguisme must
        ' show the default Bilinguisme instance as well.
        Click(Open(WindowsApplication1.My.MyProject.Forms.InterfaceCulture), "Button1")
        Click(OpenForm(Of FCulture)(), "BtnBilinguisme")
        Assert.True(WindowsApplication1.My.MyProject.Forms.Bilinguisme.Visible)
    End Sub

    <Fact>
    Public Sub APickedCountryShowsItsFacts()
        Dim f = FromCulture(Of IdentificationPays)("BtnIdentitePays")
        Pick(f, "ChoixPays", "Sénégal")
        Assert.Equal("Dakar", Ctl(f, "Texte1").Text)
    End Sub

    <Fact>
    Public Sub AClickDrawsAnAnimalAndDescribesIt()
        Dim f = FromCulture(Of CrisAnimaux)("CrisDesAnimaux")
        Click(f, "BtnOperation")
        ' The description of the drawn animal may be in Enonce or in Texte, so both are searched
        ' (Find with True also descends into child controls). Any text longer than 20 characters
        ' passes.
        Assert.Contains(f.Controls.Find("Enonce", True).Concat(f.Controls.Find("Texte", True)), Function(c) c.Text.Length > 20)
    End Sub

    <Fact>
    Public Sub TypingFiltersTheDictionaryAndAClickShowsTheDefinition()
        Dim f = Open(WindowsApplication1.My.MyProject.Forms.RechercheGenerale)
        PickTheOnlyMatch(f, "volc")
        Assert.StartsWith("Montagne", Ctl(f, "Definition").Text)
    End Sub

    <Fact>
    Public Sub TheObjectsDictionaryFiltersAndShowsBothNames()
        ' BtnObjets of InterfaceMaternelle opens Recherche. The single match for "meub" must show
        ' its French name in NomObjet and its English name in NameObject.
        Click(Open(WindowsApplication1.My.MyProject.Forms.InterfaceMaternelle), "BtnObjets")
        Dim f = OpenForm(Of Recherche)()
        PickTheOnlyMatch(f, "meub")
        Assert.Equal("chaise", Ctl(f, "NomObjet").Text)
        Assert.Equal("chair", Ctl(f, "NameObject").Text)
    End Sub

    <Fact>
    Public Sub AWordAddedToTheSearchBaseIsFoundWithBothDefinitions()
        Click(Open(WindowsApplication1.My.MyProject.Forms.InterfaceAdministration), "BtnBDRecherche")
        Dim editor = OpenForm(Of BDRecherche)()
        ' The values fill Colonne1 to Colonne6 in order: word, word, French definition, English
        ' word, English definition, image path.
        Dim values = {"soleil", "soleil", "Étoile du système solaire.", "sun", "The star of the solar system.", "/SYVEBEX/Questionnaire/Devoir/ImagesRecherche/ordinateur.png"}
        For k = 0 To 5
            Type(editor, "Colonne" & (k + 1), values(k))
        Next
        Click(editor, "BtnAdd")
        ' Save comes after Add, so the row is expected to be stored by the time a new
        ' MoteurRecherche is opened and searched.
        Click(editor, "BtnSave")
        Dim f = Open(New MoteurRecherche())
        Pick(f, "MotAChercher", "soleil")
        Assert.Equal("Étoile du système solaire.", Ctl(f, "DefFrancais").Text)
        Assert.Equal("sun", Ctl(f, "MotAnglais").Text)
        Assert.Equal("The star of the solar system.", Ctl(f, "DefAnglais").Text)
    End Sub

    ''' <summary>
    ''' Calculate sets the topic in Choix and, only when value is above 0, the quantity in
    ''' ValeurACalculer; with 0 that selection is left as it is. The inputs fill Nbre1, Nbre2 and so
    ''' on in order, Valider and then Reponse are clicked, and the text of Reponse is returned.
    ''' </summary>
    Private Shared Function Calculate(ByVal topic As Integer, ByVal value As Integer, ParamArray inputs() As String) As String
        AnswerMessageBoxes()
        Dim f = Open(WindowsApplication1.My.MyProject.Forms.CalculatriceSYVEBEX)
        CType(Ctl(f, "Choix"), ComboBox).SelectedIndex = topic
        If value > 0 Then CType(Ctl(f, "ValeurACalculer"), ComboBox).SelectedIndex = value
        For k = 0 To inputs.Length - 1
            Type(f, "Nbre" & (k + 1), inputs(k))
        Next
        Click(f, "BtnValider")
        Click(f, "BtnReponse")
        Return Ctl(f, "Reponse").Text
    End Function

    <Fact>
    Public Sub TheCalculatorSolvesPythagorasAndASystem()
        ' With Nbre1 blank and legs 4 and 3, the hypotenuse is √(16 + 9) = 5. The second case,
        ' given 5, 4 and 3, expects 3 / 5 = 0.6.
        Assert.Equal("5", Calculate(2, 1, "", "4", "3"))
        Assert.Equal("0.6", Calculate(2, 5, "5", "4", "3"))
        ' The six inputs agree with x + y − 3 = 0 and 2x − y + 0 = 0. From 2x = y and 3x = 3
        ' follow x = 1 and y = 2, which is the text expected.
        Assert.Equal("x = 1 ; y = 2", Calculate(1, 0, "1", "1", "-3", "2", "-1", "0"))
    End Sub

    <Fact>
    Public Sub TheTypingTutorScoresAndOffersAnEditedLine()
        Dim f = Open(New TapTouchSYVEBEX())
        ' Level 0 draws its target from a, s and d only, and typing the target into EspaceSaisir1
        ' scores 1.
        CType(Ctl(f, "Niveau"), ComboBox).SelectedIndex = 0
        Dim target = Ctl(f, "MotASaisir").Text
        Assert.Contains(target, {"a", "s", "d"})
        Type(f, "EspaceSaisir1", target)
        Assert.Equal("1", Ctl(f, "ScoreRealise").Text)
        Dim list = CType(Ctl(f, "ListView1"), ListView)
        ' Every item of the level list is removed before "z" is added and saved. A new tutor at
        ' level 3 must then show "z", which proves that level reads the saved list.
        While list.Items.Count > 0
            list.Items(0).Remove()
        End While
        Type(f, "MotASaisir", "z")
        Raise(Ctl(f, "BtnAdd"), "OnClick", EventArgs.Empty)
        Raise(Ctl(f, "BtnSave"), "OnClick", EventArgs.Empty)
        Dim g = Open(New TapTouchSYVEBEX())
        CType(Ctl(g, "Niveau"), ComboBox).SelectedIndex = 3
        Assert.Equal("z", Ctl(g, "MotASaisir").Text)
    End Sub

    <Fact>
    Public Sub AWrongLetterAtLevelFourCostsOneMiss()
        Dim f = Open(New TapTouchSYVEBEX())
        ' At level 4 a wrong letter is not accepted into TamponLettre1 and scores −1 out of 1.
        ' Typing the right letter into Lettre1 then adds 1, and a wrong one in Lettre2 takes 1
        ' away, giving −1 + 1 − 1 = −1 out of 3.
        CType(Ctl(f, "Niveau"), ComboBox).SelectedIndex = 4
        Type(f, "Lettre1", "x")
        Assert.NotEqual("x", Ctl(f, "TamponLettre1").Text)
        Assert.Equal("-1", Ctl(f, "ScoreRealise").Text)
        Assert.Equal("1", Ctl(f, "ScoreTotal").Text)
        Type(f, "Lettre1", Ctl(f, "TamponLettre1").Text)
        Type(f, "Lettre2", "x")
        Assert.Equal("-1", Ctl(f, "ScoreRealise").Text)
        Assert.Equal("3", Ctl(f, "ScoreTotal").Text)
    End Sub

    <Fact>
    Public Sub TheScreenIsCaptured()
        Dim f = Open(New CaptureEcranSYVEBEX())
        CType(f, CaptureEcranSYVEBEX).TakeScreenshot()
        Assert.NotNull(CType(Ctl(f, "PictureBox1"), PictureBox).Image)
    End Sub

    <Fact>
    Public Sub LeavingTheThemeStopsTheCountdown()
        Dim f = FromCulture(Of CultureMonde)("BtnCultureMonde")
        Dim g = CType(Open(New FCultureMonde()), FCultureMonde)
        ' Both the menu's CultureMonde and a new FCultureMonde go to lesson 1 and back to lesson
        ' 0. Going back to lesson 0 must leave Timer1 disabled.
        CType(Ctl(f, "Lecons"), ComboBox).SelectedIndex = 1
        CType(Ctl(g, "Lecons"), ComboBox).SelectedIndex = 1
        CType(Ctl(f, "Lecons"), ComboBox).SelectedIndex = 0
        CType(Ctl(g, "Lecons"), ComboBox).SelectedIndex = 0
        Assert.False(f.Timer1.Enabled)
        Assert.False(g.Timer1.Enabled)
    End Sub

    <Fact>
    Public Sub AFractionWithABlankTermCannotBeValidated()
        AnswerMessageBoxes()
        Dim f = Open(WindowsApplication1.My.MyProject.Forms.CalculatriceSYVEBEX)
        ' Choix index 12 with quantity 1 is the fraction case. With only Entree1 filled,
        ' BtnValider must stay disabled.
        CType(Ctl(f, "Choix"), ComboBox).SelectedIndex = 12
        CType(Ctl(f, "ValeurACalculer"), ComboBox).SelectedIndex = 1
        Type(f, "Entree1", "6")
        Assert.False(Ctl(f, "BtnValider").Enabled)
    End Sub

    <Fact>
    Public Sub ADepartmentAskedAgainWhileItsBoxIsTickedCanBeFound()
        ' On both forms Mfoundi is answered twice. The second time its box is already checked, and
        ' setting Checked to True again raises no CheckedChanged, yet the answer must still be
        ' marked found.
        For Each f As Form In {FromCulture(Of DepartementCameroun)("BtnDepartementCameroun"), Open(New FDepartementCameroun())}
            AnswerDepartment(f, "Mfoundi", "ChkMfoundi")
            AnswerDepartment(f, "Mfoundi", "ChkMfoundi")
            Assert.True(Ctl(f, "TexteTrouver").Visible)
        Next
    End Sub

    <Fact>
    Public Sub ADepartmentReachedWithTheArrowKeysShowsItsOwnFacts()
        Dim f = FromCulture(Of DepartementCamerounRecherche)("BtnDepartementCamerounRecherche")
        ' "mayo" matches several departments, with Mayo Banyo at index 6. Item 5 is clicked first,
        ' then the selection moves to 6 and KeyUp is raised with Down, as the arrow key would
        ' raise it. Info3 must then show Mayo Banyo's arrondissements rather than those of item 5.
        Type(f, "ChoixDepartement", "mayo")
        Dim list = CType(Ctl(f, "ListView1"), ListView)
        Assert.Equal("Mayo Banyo", list.Items(6).Text)
        list.Items(5).Selected = True
        Click(f, "ListView1")
        list.Items(5).Selected = False
        list.Items(6).Selected = True
        Raise(list, "OnKeyUp", New KeyEventArgs(Keys.Down))
        Application.DoEvents()
        Assert.Equal("Arrondissements 3 : BANKIM, BANYO, MAYO-DARLE", Ctl(f, "Info3").Text)
    End Sub

End Class
