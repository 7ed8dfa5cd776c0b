''' <summary>
''' MFNombres shows a count from 0 to 30 as that many fruit pictures, the digits in Chiffre, the
''' French word in Lettre, and a spoken recording of the number. The count lives in i. Suivant,
''' Précédent and typing in NbreFruit all end by changing NbreFruit.Text, so NbreFruit_ValueChanged
''' sets the exact screen for every route, and the two button handlers then apply their own blocks
''' on top of it.
''' </summary>
Public Class MFNombres
    ''' <summary>
    ''' chemin is read only once, when Son is built during construction, so Son's path is fixed from
    ''' then on.
    ''' </summary>
    Dim chemin As String
    ''' <summary>
    ''' i is the count on screen. BtnSuivant_Click and BtnPrecedent_Click step it by one, and
    ''' NbreFruit_ValueChanged overwrites it from the text. After that handler runs, i equals the
    ''' text as Val reads it, rounded to a whole number.
    ''' </summary>
    Dim a, b, c, d, f, g, h, i, j, k, l, m, n, o, p, q, r, s, t, u, v, w, x As Integer
    Dim a1, b1, c1, d1, f1, g1, h1, i1, j1, k1, l1, m1, n1, o1, p1, q1, r1, s1 As Integer
    Dim t1, u1, v1, w1, x1, y1 As Integer
    Dim y2, y3, y4, y5, y6, y7, y8, y9, y10, y11, y12, y13, y14, y15, y16, y17 As Integer
    Dim y18, y19, y20, y21, y22, y23 As Integer
    Dim z1, z2, z3, z4, z5, z6, z7, z8, z9, z10, z11, z12, z13, z14, z15, z16, z17 As Integer
    Dim z18, z19, z20, z21, z22, z23 As Integer
    Dim question As Integer
    ''' <summary>
    ''' There is one player per count from zero to thirty, each on a fixed absolute path under
    ''' C:\SYVEBEX\Audio\maths\COMPTER. The constructor only records the path and the file is read on
    ''' the first Play. A missing file or a file that is not a wave therefore raises its exception
    ''' at that first Play, not when the form is built. The fields are typed Object, so every
    ''' .play() below is bound at run time. That needs Option Strict Off, and a misspelt member name
    ''' compiles but fails only when it is reached.
    ''' </summary>
    Dim zerofruit As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\maths\COMPTER\zerofruit.wav")
    ''' <summary>
    ''' unfruit through trentefruit follow zerofruit, one player for each count.
    ''' NbreFruit_ValueChanged calls play on the player for count n in its block for n.
    ''' BtnSuivant_Click and BtnPrecedent_Click have no play call of their own. They reach these
    ''' players only by writing NbreFruit.Text, which runs that handler. So clicks and typing always
    ''' start the same recording for the same count.
    ''' </summary>
    Dim unfruit As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\maths\COMPTER\unfruit.wav")
    Dim deuxfruit As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\maths\COMPTER\deuxfruit.wav")
    Dim troisfruit As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\maths\COMPTER\troisfruit.wav")
    Dim quatrefruit As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\maths\COMPTER\quatrefruit.wav")
    Dim cinqfruit As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\maths\COMPTER\cinqfruit.wav")
    Dim sixfruit As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\maths\COMPTER\sixfruit.wav")
    Dim septfruit As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\maths\COMPTER\septfruit.wav")
    Dim huitfruit As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\maths\COMPTER\huitfruit.wav")
    Dim neuffruit As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\maths\COMPTER\neuffruit.wav")
    ''' <summary>
    ''' dixfruit begins the two-digit counts. Typing reaches them only after a one-digit pass,
    ''' because every keystroke runs the handler on the whole text. Typing 1 then 0 first plays
    ''' unfruit for "1" and then dixfruit for "10". A click from 9 or 11 writes "10" in one
    ''' assignment, so only dixfruit starts.
    ''' </summary>
    Dim dixfruit As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\maths\COMPTER\dixfruit.wav")
    Dim onzefruit As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\maths\COMPTER\onzefruit.wav")
    Dim douzefruit As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\maths\COMPTER\douzefruit.wav")
    Dim treizefruit As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\maths\COMPTER\treizefruit.wav")
    Dim quatorzefruit As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\maths\COMPTER\quatorzefruit.wav")
    Dim quinzefruit As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\maths\COMPTER\quinzefruit.wav")
    Dim seizefruit As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\maths\COMPTER\seizefruit.wav")
    ''' <summary>
    ''' File names join the words of a compound count with no hyphen, as in dixseptfruit for 17,
    ''' while Lettre shows "dix-sept". The file name and the displayed word are separate strings
    ''' that nothing in the code links. A change to one leaves the other as it was.
    ''' </summary>
    Dim dixseptfruit As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\maths\COMPTER\dixseptfruit.wav")
    Dim dixhuitfruit As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\maths\COMPTER\dixhuitfruit.wav")
    Dim dixneuffruit As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\maths\COMPTER\dixneuffruit.wav")
    Dim vingtfruit As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\maths\COMPTER\vingtfruit.wav")
    ''' <summary>
    ''' vingtunfruit is played for 21, and Lettre shows "vingt-un" for that count. Each of the three
    ''' handlers writes that word separately, so the spoken file and the written word agree only as
    ''' long as each place is edited alike.
    ''' </summary>
    Dim vingtunfruit As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\maths\COMPTER\vingtunfruit.wav")
    Dim vingtdeuxfruit As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\maths\COMPTER\vingtdeuxfruit.wav")
    Dim vingttroisfruit As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\maths\COMPTER\vingttroisfruit.wav")
    Dim vingtquatrefruit As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\maths\COMPTER\vingtquatrefruit.wav")
    Dim vingtcinqfruit As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\maths\COMPTER\vingtcinqfruit.wav")
    Dim vingtsixfruit As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\maths\COMPTER\vingtsixfruit.wav")
    Dim vingtseptfruit As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\maths\COMPTER\vingtseptfruit.wav")
    Dim vingthuitfruit As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\maths\COMPTER\vingthuitfruit.wav")
    Dim vingtneuffruit As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\maths\COMPTER\vingtneuffruit.wav")
    ''' <summary>
    ''' trentefruit is the last player, for 30. The handler that plays it also sets Suivant's
    ''' Enabled to 30 &lt; 30, which is False. Stepping up with Suivant therefore ends on this
    ''' recording, and only Précédent or typing changes the count afterwards.
    ''' </summary>
    Dim trentefruit As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\maths\COMPTER\trentefruit.wav")
    ''' <summary>
    ''' Son is built by a field initializer, which runs before the constructor body and before Load.
    ''' Its path takes whatever chemin holds at that moment, and no later assignment to chemin
    ''' reaches this player.
    ''' </summary>
    Dim Son As Object = New System.Media.SoundPlayer(chemin & "\SYVEBEX\Audio\MOTS FRANCAIS\choisi un niveau et calcule.wav")

    ''' <summary>
    ''' Load puts the screen at zero: labels, buttons, i and pictures. It does not write
    ''' NbreFruit.Text, so NbreFruit_ValueChanged does not run here and the zero recording is
    ''' started directly.
    ''' </summary>
    Private Sub MFNombres_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' tampon1 and tampon2 are hidden before anything else. No handler in this class sets them
        ' visible again, so they stay hidden while the count changes.
        tampon1.Visible = False
        tampon2.Visible = False
        ' Chiffre gets the string literal "0" here, while the other handlers assign the Integer 0
        ' and let it convert. Both give the same one-character text. NbreFruit.Text is not
        ' written, so the box keeps the text the designer gave it. The box and Chiffre agree at
        ' start only when that text reads as zero.
        Chiffre.Text = "0"
        ' Lettre gets the same "zéro", accent included, that the zero blocks of BtnPrecedent_Click
        ' and NbreFruit_ValueChanged write. Every route back to zero therefore shows the same
        ' word.
        Lettre.Text = "zéro"
        ' Nothing lies below zero. After Load, NbreFruit_ValueChanged disables this button again
        ' for any count of 0 or less, typed or stepped down to.
        BtnPrecedent.Enabled = False
        ' i starts at 0 to agree with the zero shown in Chiffre and Lettre. BtnSuivant_Click adds
        ' 1 to it before showing anything, so the first click shows one fruit.
        i = 0
        ' Play returns at once without waiting for the recording to finish.
        zerofruit.play()
        ' The designer leaves all thirty pictures visible, so a zero count needs every one of them
        ' hidden here.
        un.Visible = False
        ' From deux on, the hides run in count order. Every block of the three handlers lists the
        ' pictures in this order. That makes it easy to check that the block for n turns pictures
        ' 1 to n on and n+1 to 30 off.
        deux.Visible = False
        trois.Visible = False
        quatre.Visible = False
        cinq.Visible = False
        six.Visible = False
        sept.Visible = False
        huit.Visible = False
        neuf.Visible = False
        dix.Visible = False
        onze.Visible = False
        douze.Visible = False
        treize.Visible = False
        quatorze.Visible = False
        quinze.Visible = False
        seize.Visible = False
        ' From DixSept on, the picture names are capitalised. Visual Basic ignores case in
        ' identifiers, so these are the same controls whatever case a line uses. A case-sensitive
        ' text search for "dixsept" will miss them, though.
        DixSept.Visible = False
        DixHuit.Visible = False
        DixNeuf.Visible = False
        Vingt.Visible = False
        VingtUn.Visible = False
        VingtDeux.Visible = False
        VingtTrois.Visible = False
        VingtQuatre.Visible = False
        VingtCinq.Visible = False
        VingtSix.Visible = False
        VingtSept.Visible = False
        VingtHuit.Visible = False
        VingtNeuf.Visible = False
        ' Trente, the picture for 30, ends every picture list in this class. No count above 30 has
        ' a picture of its own.
        Trente.Visible = False
        ' System sound playback handles one wave at a time. This call replaces the zero recording
        ' started above if it is still playing, so Son is the one heard to the end.
        Son.play()

    End Sub

    ''' <summary>
    ''' Steps the count up by one, and the order matters. The new count is written to
    ''' NbreFruit.Text, which runs NbreFruit_ValueChanged and sets the button states from the new
    ''' count. Only after that do the i = n blocks below run.
    ''' </summary>
    Private Sub BtnSuivant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSuivant.Click
        ' Suivant is enabled only while i is below 30, so this increment starts from 29 at most
        ' and never passes 30. A typed 99999999999, held at Integer.MaxValue, leaves the button
        ' off, so the addition cannot overflow. A typed negative value keeps it on. After "-5" a
        ' click gives -4 and the text becomes "-4". NbreFruit_ValueChanged then finds no block, so
        ' only Chiffre changes.
        i = i + 1
        ' Assigning Text raises TextChanged at once, before the next line runs, because the text
        ' always differs from the old one, of which i is the rounded value. NbreFruit_ValueChanged
        ' therefore sets i from this text (the same value) and enables Précédent above zero and
        ' Suivant below thirty, so the click that reaches thirty greys Suivant out. It also shows
        ' exactly the first i pictures, writes Chiffre and Lettre, and starts the recording for i.
        ' The Integer becomes its digits through an implicit conversion, so 7 becomes "7".
        NbreFruit.Text = i
        ' These blocks only switch pictures on and never hide any. Pictures above i are already
        ' hidden, because NbreFruit_ValueChanged has just set the full state and started the
        ' recording. Each block then writes the labels again. Counts above 30 match no block.
        If i = 1 Then

            ' The handler's i = 1 block has already shown un and hidden deux to Trente in the same
            ' pass. This line repeats that result, so the click from 0 ends with exactly one
            ' picture.
            un.Visible = True
            ' Assigning an Integer to Text relies on the implicit conversion to a string, as in
            ' every block of this class.
            Chiffre.Text = 1
            ' The word matches the one in the handler's i = 1 block, so writing it again changes
            ' nothing on screen. This block runs after the handler. A word edited here and not in
            ' NbreFruit_ValueChanged would therefore appear on clicks but not when typing.
            Lettre.Text = "un"
        End If
        ' A click from any count that rounds to 1 reaches this block, for example a typed "1.4".
        ' Val gives 1.4, so i is 1, and the click makes it 2. The text becomes "2", which drops
        ' the ".4" the user typed.
        If i = 2 Then
            un.Visible = True
            deux.Visible = True
            Chiffre.Text = 2
            Lettre.Text = "deux"
        End If
        ' From 2 the click gives 3. Before this test runs, the handler has already shown un, deux
        ' and trois, hidden the rest and started troisfruit. The block only restates that state.
        If i = 3 Then
            un.Visible = True
            deux.Visible = True
            trois.Visible = True
            ' Chiffre has already been written twice in this click, first with the raw text "3"
            ' and then with the number 3, both by the handler. This third write leaves the same
            ' text.
            Chiffre.Text = 3
            Lettre.Text = "trois"
        End If
        ' Each block repeats all of its lower pictures in full rather than relying on the block
        ' before it. The block for 4 lists un to trois again and adds quatre, so a wrong or
        ' missing line in one block affects that count alone.
        If i = 4 Then
            un.Visible = True
            deux.Visible = True
            trois.Visible = True
            quatre.Visible = True
            Chiffre.Text = 4
            Lettre.Text = "quatre"
        End If
        ' Trace of a step from 4 to 5. i becomes 5, and the text "5" runs the handler. The handler
        ' shows five pictures, enables both buttons and plays cinqfruit. Then this block turns the
        ' same five pictures on again and rewrites the labels.
        If i = 5 Then
            un.Visible = True
            deux.Visible = True
            trois.Visible = True
            quatre.Visible = True
            cinq.Visible = True
            Chiffre.Text = 5
            Lettre.Text = "cinq"
        End If
        ' Every test here is a plain If, not ElseIf, so all thirty tests after the text assignment
        ' run on every click. Only one of them can match the current i.
        If i = 6 Then
            un.Visible = True
            deux.Visible = True
            trois.Visible = True
            quatre.Visible = True
            cinq.Visible = True
            six.Visible = True
            Chiffre.Text = 6
            Lettre.Text = "six"
        End If
        ' A typed "6.6" already makes i 7, so the next click runs the block for 8, not this one.
        ' The block taken follows the rounded i, not the digits that were typed.
        If i = 7 Then
            un.Visible = True
            deux.Visible = True
            trois.Visible = True
            quatre.Visible = True
            cinq.Visible = True
            six.Visible = True
            sept.Visible = True
            Chiffre.Text = 7
            Lettre.Text = "sept"
        End If
        ' At 8, i and the text agree. The text "8" was written from i earlier in this click, and
        ' the handler read it back as 8 before this test.
        If i = 8 Then
            un.Visible = True
            deux.Visible = True
            trois.Visible = True
            quatre.Visible = True
            cinq.Visible = True
            six.Visible = True
            sept.Visible = True
            huit.Visible = True
            Chiffre.Text = 8
            Lettre.Text = "huit"
        End If
        If i = 9 Then
            un.Visible = True
            deux.Visible = True
            trois.Visible = True
            quatre.Visible = True
            cinq.Visible = True
            six.Visible = True
            sept.Visible = True
            huit.Visible = True
            neuf.Visible = True
            Chiffre.Text = 9
            Lettre.Text = "neuf"
        End If
        ' 10 is the first count whose Chiffre text has two characters. The implicit conversion
        ' writes "10", the same text the handler copied into Chiffre from NbreFruit.Text.
        If i = 10 Then
            un.Visible = True
            deux.Visible = True
            trois.Visible = True
            quatre.Visible = True
            cinq.Visible = True
            six.Visible = True
            sept.Visible = True
            huit.Visible = True
            neuf.Visible = True
            dix.Visible = True
            Chiffre.Text = 10
            Lettre.Text = "dix"
        End If
        ' From here on, each block turns on more than ten pictures. Each is still an unbroken run
        ' from un upward, so the screen for n is always the first n pictures in the order listed.
        If i = 11 Then
            un.Visible = True
            deux.Visible = True
            trois.Visible = True
            quatre.Visible = True
            cinq.Visible = True
            six.Visible = True
            sept.Visible = True
            huit.Visible = True
            neuf.Visible = True
            dix.Visible = True
            onze.Visible = True
            Chiffre.Text = 11
            Lettre.Text = "onze"
        End If
        ' From 11 the click writes "12" in a single assignment. The handler runs once for the
        ' whole text, not once per character as it does when the user types 1 and then 2.
        If i = 12 Then
            un.Visible = True
            deux.Visible = True
            trois.Visible = True
            quatre.Visible = True
            cinq.Visible = True
            six.Visible = True
            sept.Visible = True
            huit.Visible = True
            neuf.Visible = True
            dix.Visible = True
            onze.Visible = True
            douze.Visible = True
            Chiffre.Text = 12
            Lettre.Text = "douze"
        End If
        ' Stepping from 12, i becomes 13, and the handler shows thirteen pictures and plays
        ' treizefruit. This block then turns on un to treize, which are already visible.
        If i = 13 Then
            un.Visible = True
            deux.Visible = True
            trois.Visible = True
            quatre.Visible = True
            cinq.Visible = True
            six.Visible = True
            sept.Visible = True
            huit.Visible = True
            neuf.Visible = True
            dix.Visible = True
            onze.Visible = True
            douze.Visible = True
            treize.Visible = True
            Chiffre.Text = 13
            Lettre.Text = "treize"
        End If
        ' This count is reached after fourteen clicks from zero with no typing. Each click makes
        ' one handler pass and one pass through these blocks. Only the handler pass starts a
        ' recording.
        If i = 14 Then
            un.Visible = True
            deux.Visible = True
            trois.Visible = True
            quatre.Visible = True
            cinq.Visible = True
            six.Visible = True
            sept.Visible = True
            huit.Visible = True
            neuf.Visible = True
            dix.Visible = True
            onze.Visible = True
            douze.Visible = True
            treize.Visible = True
            quatorze.Visible = True
            Chiffre.Text = 14
            Lettre.Text = "quatorze"
        End If
        If i = 15 Then
            un.Visible = True
            deux.Visible = True
            trois.Visible = True
            quatre.Visible = True
            cinq.Visible = True
            six.Visible = True
            sept.Visible = True
            huit.Visible = True
            neuf.Visible = True
            dix.Visible = True
            onze.Visible = True
            douze.Visible = True
            treize.Visible = True
            quatorze.Visible = True
            quinze.Visible = True
            Chiffre.Text = 15
            Lettre.Text = "quinze"
        End If
        ' Sixteen picture lines come first, then Chiffre and Lettre. No block in this handler
        ' touches the buttons, so their state is the one the handler set from 16.
        If i = 16 Then
            un.Visible = True
            deux.Visible = True
            trois.Visible = True
            quatre.Visible = True
            cinq.Visible = True
            six.Visible = True
            sept.Visible = True
            huit.Visible = True
            neuf.Visible = True
            dix.Visible = True
            onze.Visible = True
            douze.Visible = True
            treize.Visible = True
            quatorze.Visible = True
            quinze.Visible = True
            seize.Visible = True
            Chiffre.Text = 16
            Lettre.Text = "seize"
        End If
        ' For 17, Lettre gets the hyphenated "dix-sept". The handler and BtnPrecedent_Click write
        ' the identical string for 17, so stepping up, stepping down and typing all show the same
        ' word.
        If i = 17 Then
            un.Visible = True
            deux.Visible = True
            trois.Visible = True
            quatre.Visible = True
            cinq.Visible = True
            six.Visible = True
            sept.Visible = True
            huit.Visible = True
            neuf.Visible = True
            dix.Visible = True
            onze.Visible = True
            douze.Visible = True
            treize.Visible = True
            quatorze.Visible = True
            quinze.Visible = True
            seize.Visible = True
            DixSept.Visible = True
            Chiffre.Text = 17
            Lettre.Text = "dix-sept"
        End If
        ' This is the last block here whose test looks at i alone before the block for 19. The
        ' test after it also compares the text.
        If i = 18 Then
            un.Visible = True
            deux.Visible = True
            trois.Visible = True
            quatre.Visible = True
            cinq.Visible = True
            six.Visible = True
            sept.Visible = True
            huit.Visible = True
            neuf.Visible = True
            dix.Visible = True
            onze.Visible = True
            douze.Visible = True
            treize.Visible = True
            quatorze.Visible = True
            quinze.Visible = True
            seize.Visible = True
            DixSept.Visible = True
            DixHuit.Visible = True
            Chiffre.Text = 18
            Lettre.Text = "dix-huit"
        End If
        ' NbreFruit.Text was set from i a few lines up and nothing since has changed it, so the
        ' string always holds a number here. The comparison converts it to a number, which makes
        ' this test true exactly when i = 19.
        If i = 19 Or NbreFruit.Text = 19 Then
            un.Visible = True
            deux.Visible = True
            trois.Visible = True
            quatre.Visible = True
            cinq.Visible = True
            six.Visible = True
            sept.Visible = True
            huit.Visible = True
            neuf.Visible = True
            dix.Visible = True
            onze.Visible = True
            douze.Visible = True
            treize.Visible = True
            quatorze.Visible = True
            quinze.Visible = True
            seize.Visible = True
            DixSept.Visible = True
            DixHuit.Visible = True
            DixNeuf.Visible = True
            ' Chiffre gets 19 again through the implicit conversion. That is the same "19" the
            ' handler wrote a moment before.
            Chiffre.Text = 19
            Lettre.Text = "dix-neuf"
        End If
        ' Twenty pictures are shown here: Vingt joins the nineteen of the block above. Every block
        ' in this handler follows that pattern of one more picture than the block before.
        If i = 20 Then
            un.Visible = True
            deux.Visible = True
            trois.Visible = True
            quatre.Visible = True
            cinq.Visible = True
            six.Visible = True
            sept.Visible = True
            huit.Visible = True
            neuf.Visible = True
            dix.Visible = True
            onze.Visible = True
            douze.Visible = True
            treize.Visible = True
            quatorze.Visible = True
            quinze.Visible = True
            seize.Visible = True
            DixSept.Visible = True
            DixHuit.Visible = True
            DixNeuf.Visible = True
            Vingt.Visible = True
            Chiffre.Text = 20
            Lettre.Text = "vingt"
        End If

        ' From 20 a click gives 21. A typed "20.5" also leads here, because Val gives 20.5, which
        ' rounds to the even 20, and the click then adds one.
        If i = 21 Then
            un.Visible = True
            deux.Visible = True
            trois.Visible = True
            quatre.Visible = True
            cinq.Visible = True
            six.Visible = True
            sept.Visible = True
            huit.Visible = True
            neuf.Visible = True
            dix.Visible = True
            onze.Visible = True
            douze.Visible = True
            treize.Visible = True
            quatorze.Visible = True
            quinze.Visible = True
            seize.Visible = True
            DixSept.Visible = True
            DixHuit.Visible = True
            DixNeuf.Visible = True
            Vingt.Visible = True
            VingtUn.Visible = True
            Chiffre.Text = 21
            Lettre.Text = "vingt-un"
        End If
        If i = 22 Then
            un.Visible = True
            deux.Visible = True
            trois.Visible = True
            quatre.Visible = True
            cinq.Visible = True
            six.Visible = True
            sept.Visible = True
            huit.Visible = True
            neuf.Visible = True
            dix.Visible = True
            onze.Visible = True
            douze.Visible = True
            treize.Visible = True
            quatorze.Visible = True
            quinze.Visible = True
            seize.Visible = True
            DixSept.Visible = True
            DixHuit.Visible = True
            DixNeuf.Visible = True
            Vingt.Visible = True
            VingtUn.Visible = True
            VingtDeux.Visible = True
            Chiffre.Text = 22
            Lettre.Text = "vingt-deux"
        End If
        ' A click from 22 writes "23" in one step. Typing "23" instead first runs the handler for
        ' "2", which shows two pictures and plays deuxfruit, and only then runs it for "23".
        If i = 23 Then
            un.Visible = True
            deux.Visible = True
            trois.Visible = True
            quatre.Visible = True
            cinq.Visible = True
            six.Visible = True
            sept.Visible = True
            huit.Visible = True
            neuf.Visible = True
            dix.Visible = True
            onze.Visible = True
            douze.Visible = True
            treize.Visible = True
            quatorze.Visible = True
            quinze.Visible = True
            seize.Visible = True
            DixSept.Visible = True
            DixHuit.Visible = True
            DixNeuf.Visible = True
            Vingt.Visible = True
            VingtUn.Visible = True
            VingtDeux.Visible = True
            VingtTrois.Visible = True
            Chiffre.Text = 23
            Lettre.Text = "vingt-trois"
        End If
        ' From 23, i becomes 24. Before this test the handler has already set Suivant on because
        ' 24 < 30, and Précédent on because 24 > 0.
        If i = 24 Then
            un.Visible = True
            deux.Visible = True
            trois.Visible = True
            quatre.Visible = True
            cinq.Visible = True
            six.Visible = True
            sept.Visible = True
            huit.Visible = True
            neuf.Visible = True
            dix.Visible = True
            onze.Visible = True
            douze.Visible = True
            treize.Visible = True
            quatorze.Visible = True
            quinze.Visible = True
            seize.Visible = True
            DixSept.Visible = True
            DixHuit.Visible = True
            DixNeuf.Visible = True
            Vingt.Visible = True
            VingtUn.Visible = True
            VingtDeux.Visible = True
            VingtTrois.Visible = True
            VingtQuatre.Visible = True
            Chiffre.Text = 24
            Lettre.Text = "vingt-quatre"
        End If
        If i = 25 Then
            un.Visible = True
            deux.Visible = True
            trois.Visible = True
            quatre.Visible = True
            cinq.Visible = True
            six.Visible = True
            sept.Visible = True
            huit.Visible = True
            neuf.Visible = True
            dix.Visible = True
            onze.Visible = True
            douze.Visible = True
            treize.Visible = True
            quatorze.Visible = True
            quinze.Visible = True
            seize.Visible = True
            DixSept.Visible = True
            DixHuit.Visible = True
            DixNeuf.Visible = True
            Vingt.Visible = True
            VingtUn.Visible = True
            VingtDeux.Visible = True
            VingtTrois.Visible = True
            VingtQuatre.Visible = True
            VingtCinq.Visible = True
            Chiffre.Text = 25
            Lettre.Text = "vingt-cinq"
        End If
        ' A click from 25 writes "26". A typed "25.5" would already be 26, since the half rounds
        ' to even, so a click from it gives 27 and lands on the next block.
        If i = 26 Then
            un.Visible = True
            deux.Visible = True
            trois.Visible = True
            quatre.Visible = True
            cinq.Visible = True
            six.Visible = True
            sept.Visible = True
            huit.Visible = True
            neuf.Visible = True
            dix.Visible = True
            onze.Visible = True
            douze.Visible = True
            treize.Visible = True
            quatorze.Visible = True
            quinze.Visible = True
            seize.Visible = True
            DixSept.Visible = True
            DixHuit.Visible = True
            DixNeuf.Visible = True
            Vingt.Visible = True
            VingtUn.Visible = True
            VingtDeux.Visible = True
            VingtTrois.Visible = True
            VingtQuatre.Visible = True
            VingtCinq.Visible = True
            VingtSix.Visible = True
            Chiffre.Text = 26
            Lettre.Text = "vingt-six"
        End If
        If i = 27 Then
            un.Visible = True
            deux.Visible = True
            trois.Visible = True
            quatre.Visible = True
            cinq.Visible = True
            six.Visible = True
            sept.Visible = True
            huit.Visible = True
            neuf.Visible = True
            dix.Visible = True
            onze.Visible = True
            douze.Visible = True
            treize.Visible = True
            quatorze.Visible = True
            quinze.Visible = True
            seize.Visible = True
            DixSept.Visible = True
            DixHuit.Visible = True
            DixNeuf.Visible = True
            Vingt.Visible = True
            VingtUn.Visible = True
            VingtDeux.Visible = True
            VingtTrois.Visible = True
            VingtQuatre.Visible = True
            VingtCinq.Visible = True
            VingtSix.Visible = True
            VingtSept.Visible = True
            Chiffre.Text = 27
            Lettre.Text = "vingt-sept"
        End If
        ' At 28, two more clicks reach 30. Each of them makes one handler pass and one pass
        ' through these blocks.
        If i = 28 Then
            un.Visible = True
            deux.Visible = True
            trois.Visible = True
            quatre.Visible = True
            cinq.Visible = True
            six.Visible = True
            sept.Visible = True
            huit.Visible = True
            neuf.Visible = True
            dix.Visible = True
            onze.Visible = True
            douze.Visible = True
            treize.Visible = True
            quatorze.Visible = True
            quinze.Visible = True
            seize.Visible = True
            DixSept.Visible = True
            DixHuit.Visible = True
            DixNeuf.Visible = True
            Vingt.Visible = True
            VingtUn.Visible = True
            VingtDeux.Visible = True
            VingtTrois.Visible = True
            VingtQuatre.Visible = True
            VingtCinq.Visible = True
            VingtSix.Visible = True
            VingtSept.Visible = True
            VingtHuit.Visible = True
            Chiffre.Text = 28
            Lettre.Text = "vingt-huit"
        End If
        ' This block is reached from 28. The handler leaves Suivant on because 29 < 30, and the
        ' next click, to 30, is the one that turns it off.
        If i = 29 Then
            un.Visible = True
            deux.Visible = True
            trois.Visible = True
            quatre.Visible = True
            cinq.Visible = True
            six.Visible = True
            sept.Visible = True
            huit.Visible = True
            neuf.Visible = True
            dix.Visible = True
            onze.Visible = True
            douze.Visible = True
            treize.Visible = True
            quatorze.Visible = True
            quinze.Visible = True
            seize.Visible = True
            DixSept.Visible = True
            DixHuit.Visible = True
            DixNeuf.Visible = True
            Vingt.Visible = True
            VingtUn.Visible = True
            VingtDeux.Visible = True
            VingtTrois.Visible = True
            VingtQuatre.Visible = True
            VingtCinq.Visible = True
            VingtSix.Visible = True
            VingtSept.Visible = True
            VingtHuit.Visible = True
            VingtNeuf.Visible = True
            Chiffre.Text = 29
            Lettre.Text = "vingt-neuf"
        End If
        ' Thirty is the highest count with pictures and a recording. The click that reaches it
        ' from 29 has already disabled Suivant, through the test made before the increment.
        If i = 30 Then
            un.Visible = True
            deux.Visible = True
            trois.Visible = True
            quatre.Visible = True
            cinq.Visible = True
            six.Visible = True
            sept.Visible = True
            huit.Visible = True
            neuf.Visible = True
            dix.Visible = True
            onze.Visible = True
            douze.Visible = True
            treize.Visible = True
            quatorze.Visible = True
            quinze.Visible = True
            seize.Visible = True
            DixSept.Visible = True
            DixHuit.Visible = True
            DixNeuf.Visible = True
            Vingt.Visible = True
            VingtUn.Visible = True
            VingtDeux.Visible = True
            VingtTrois.Visible = True
            VingtQuatre.Visible = True
            VingtCinq.Visible = True
            VingtSix.Visible = True
            VingtSept.Visible = True
            VingtHuit.Visible = True
            VingtNeuf.Visible = True
            ' Trente is the only picture that this block turns on and no earlier block does. The
            ' handler's i = 30 block has already shown it.
            Trente.Visible = True
            Chiffre.Text = 30
            ' "trente" is the last word. After this click Suivant is off, so only Précédent or
            ' typing changes the count.
            Lettre.Text = "trente"
        End If
    End Sub

    ''' <summary>
    ''' Steps the count down by one. As in BtnSuivant_Click, writing NbreFruit.Text runs
    ''' NbreFruit_ValueChanged before the lines below. For 0 to 30, the pictures, labels and
    ''' recording are therefore already set when the blocks here set the pictures and labels again. The only lower stop
    ''' is that the button is disabled when the count reaches zero.
    ''' </summary>
    Private Sub BtnPrecedent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrecedent.Click
        ' The count does not go below zero: from zero or a typed negative value a click sets it to
        ' zero, and NbreFruit_ValueChanged then disables Précédent.
        i = If(i > 0, i - 1, 0)
        ' This assignment raises TextChanged before the next line. For example, going from 4 to 3
        ' has already hidden quatre and started troisfruit by the time the line after runs. That
        ' handler also enables Précédent above zero and disables it at zero.
        NbreFruit.Text = i


        ' NbreFruit_ValueChanged has just enabled Suivant only below thirty. This line also enables
        ' it at exactly thirty, so stepping down from a typed 31 to 30 turns it back on.
        If i = 30 Then BtnSuivant.Enabled = True
        ' Only un is hidden here because a step down to zero always comes from a count of one.
        ' NbreFruit_ValueChanged has also already hidden all thirty pictures when the text became
        ' "0", and disabled Précédent, which is the lower stop of the counter.
        If i = 0 Then
            ' Trace from a typed "1.2". i is 1, and the click gives 0. The text "0" runs the
            ' handler's zero block, which hides every picture and plays zerofruit. Then this line
            ' hides un once more.
            un.Visible = False
            Chiffre.Text = 0
            Lettre.Text = "zéro"
        End If
        ' Unlike the blocks in BtnSuivant_Click, the blocks here set all thirty pictures on or
        ' off. Each block gives the exact picture state for its count no matter what was shown
        ' before. Stepping down has to hide the picture for the count just left: going from 5 to 4
        ' hides cinq.
        If i = 1 Then

            ' This block sets un on and deux through Trente off by itself. Stepping from 2 to 1
            ' therefore ends with one picture whatever the handler pass left on screen.
            un.Visible = True
            deux.Visible = False
            trois.Visible = False
            quatre.Visible = False
            cinq.Visible = False
            six.Visible = False
            sept.Visible = False
            huit.Visible = False
            neuf.Visible = False
            dix.Visible = False
            onze.Visible = False
            douze.Visible = False
            treize.Visible = False
            quatorze.Visible = False
            quinze.Visible = False
            seize.Visible = False
            DixSept.Visible = False
            DixHuit.Visible = False
            DixNeuf.Visible = False
            Vingt.Visible = False
            VingtUn.Visible = False
            VingtDeux.Visible = False
            VingtTrois.Visible = False
            VingtQuatre.Visible = False
            VingtCinq.Visible = False
            VingtSix.Visible = False
            VingtSept.Visible = False
            VingtHuit.Visible = False
            VingtNeuf.Visible = False
            Trente.Visible = False
            Chiffre.Text = 1
            Lettre.Text = "un"

        End If

        ' Stepping from 3 to 2, the handler has already hidden trois and started deuxfruit. This
        ' block then shows un and deux and hides trois through Trente again.
        If i = 2 Then

            un.Visible = True
            deux.Visible = True
            trois.Visible = False
            quatre.Visible = False
            cinq.Visible = False
            six.Visible = False
            sept.Visible = False
            huit.Visible = False
            neuf.Visible = False
            dix.Visible = False
            onze.Visible = False
            douze.Visible = False
            treize.Visible = False
            quatorze.Visible = False
            quinze.Visible = False
            seize.Visible = False
            DixSept.Visible = False
            DixHuit.Visible = False
            DixNeuf.Visible = False
            Vingt.Visible = False
            VingtUn.Visible = False
            VingtDeux.Visible = False
            VingtTrois.Visible = False
            VingtQuatre.Visible = False
            VingtCinq.Visible = False
            VingtSix.Visible = False
            VingtSept.Visible = False
            VingtHuit.Visible = False
            VingtNeuf.Visible = False
            Trente.Visible = False
            Chiffre.Text = 2
            Lettre.Text = "deux"
        End If
        If i = 3 Then
            un.Visible = True
            deux.Visible = True
            trois.Visible = True
            quatre.Visible = False
            cinq.Visible = False
            six.Visible = False
            sept.Visible = False
            huit.Visible = False
            neuf.Visible = False
            dix.Visible = False
            onze.Visible = False
            douze.Visible = False
            treize.Visible = False
            quatorze.Visible = False
            quinze.Visible = False
            seize.Visible = False
            DixSept.Visible = False
            DixHuit.Visible = False
            DixNeuf.Visible = False
            Vingt.Visible = False
            VingtUn.Visible = False
            VingtDeux.Visible = False
            VingtTrois.Visible = False
            VingtQuatre.Visible = False
            VingtCinq.Visible = False
            VingtSix.Visible = False
            VingtSept.Visible = False
            VingtHuit.Visible = False
            VingtNeuf.Visible = False
            Trente.Visible = False
            Chiffre.Text = 3
            Lettre.Text = "trois"
        End If
        ' This block is reached from 5, or from a typed "5.4" that rounds to 5. The text becomes
        ' "4", which drops the decimal part, and the handler plays quatrefruit.
        If i = 4 Then
            un.Visible = True
            deux.Visible = True
            trois.Visible = True
            quatre.Visible = True
            cinq.Visible = False
            six.Visible = False
            sept.Visible = False
            huit.Visible = False
            neuf.Visible = False
            dix.Visible = False
            onze.Visible = False
            douze.Visible = False
            treize.Visible = False
            quatorze.Visible = False
            quinze.Visible = False
            seize.Visible = False
            DixSept.Visible = False
            DixHuit.Visible = False
            DixNeuf.Visible = False
            Vingt.Visible = False
            VingtUn.Visible = False
            VingtDeux.Visible = False
            VingtTrois.Visible = False
            VingtQuatre.Visible = False
            VingtCinq.Visible = False
            VingtSix.Visible = False
            VingtSept.Visible = False
            VingtHuit.Visible = False
            VingtNeuf.Visible = False
            Trente.Visible = False
            Chiffre.Text = 4
            Lettre.Text = "quatre"
        End If
        ' Each block in this handler sets thirty Visible values. One step down to a count from 1
        ' to 30 therefore writes sixty picture states: thirty in the handler pass and thirty here.
        If i = 5 Then
            un.Visible = True
            deux.Visible = True
            trois.Visible = True
            quatre.Visible = True
            cinq.Visible = True
            six.Visible = False
            sept.Visible = False
            huit.Visible = False
            neuf.Visible = False
            dix.Visible = False
            onze.Visible = False
            douze.Visible = False
            treize.Visible = False
            quatorze.Visible = False
            quinze.Visible = False
            seize.Visible = False
            DixSept.Visible = False
            DixHuit.Visible = False
            DixNeuf.Visible = False
            Vingt.Visible = False
            VingtUn.Visible = False
            VingtDeux.Visible = False
            VingtTrois.Visible = False
            VingtQuatre.Visible = False
            VingtCinq.Visible = False
            VingtSix.Visible = False
            VingtSept.Visible = False
            VingtHuit.Visible = False
            VingtNeuf.Visible = False
            Trente.Visible = False
            Chiffre.Text = 5
            Lettre.Text = "cinq"
        End If
        If i = 6 Then
            un.Visible = True
            deux.Visible = True
            trois.Visible = True
            quatre.Visible = True
            cinq.Visible = True
            six.Visible = True
            sept.Visible = False
            huit.Visible = False
            neuf.Visible = False
            dix.Visible = False
            onze.Visible = False
            douze.Visible = False
            treize.Visible = False
            quatorze.Visible = False
            quinze.Visible = False
            seize.Visible = False
            DixSept.Visible = False
            DixHuit.Visible = False
            DixNeuf.Visible = False
            Vingt.Visible = False
            VingtUn.Visible = False
            VingtDeux.Visible = False
            VingtTrois.Visible = False
            VingtQuatre.Visible = False
            VingtCinq.Visible = False
            VingtSix.Visible = False
            VingtSept.Visible = False
            VingtHuit.Visible = False
            VingtNeuf.Visible = False
            Trente.Visible = False
            Chiffre.Text = 6
            Lettre.Text = "six"
        End If
        ' By the time this test runs after a step from 8, the handler has already hidden huit and
        ' started septfruit. This block hides huit again along with everything above it.
        If i = 7 Then
            un.Visible = True
            deux.Visible = True
            trois.Visible = True
            quatre.Visible = True
            cinq.Visible = True
            six.Visible = True
            sept.Visible = True
            huit.Visible = False
            neuf.Visible = False
            dix.Visible = False
            onze.Visible = False
            douze.Visible = False
            treize.Visible = False
            quatorze.Visible = False
            quinze.Visible = False
            seize.Visible = False
            DixSept.Visible = False
            DixHuit.Visible = False
            DixNeuf.Visible = False
            Vingt.Visible = False
            VingtUn.Visible = False
            VingtDeux.Visible = False
            VingtTrois.Visible = False
            VingtQuatre.Visible = False
            VingtCinq.Visible = False
            VingtSix.Visible = False
            VingtSept.Visible = False
            VingtHuit.Visible = False
            VingtNeuf.Visible = False
            Trente.Visible = False
            Chiffre.Text = 7
            Lettre.Text = "sept"
        End If
        If i = 8 Then
            un.Visible = True
            deux.Visible = True
            trois.Visible = True
            quatre.Visible = True
            cinq.Visible = True
            six.Visible = True
            sept.Visible = True
            huit.Visible = True
            neuf.Visible = False
            dix.Visible = False
            onze.Visible = False
            douze.Visible = False
            treize.Visible = False
            quatorze.Visible = False
            quinze.Visible = False
            seize.Visible = False
            DixSept.Visible = False
            DixHuit.Visible = False
            DixNeuf.Visible = False
            Vingt.Visible = False
            VingtUn.Visible = False
            VingtDeux.Visible = False
            VingtTrois.Visible = False
            VingtQuatre.Visible = False
            VingtCinq.Visible = False
            VingtSix.Visible = False
            VingtSept.Visible = False
            VingtHuit.Visible = False
            VingtNeuf.Visible = False
            Trente.Visible = False
            Chiffre.Text = 8
            Lettre.Text = "huit"
        End If
        ' A step from 10 lands here and hides dix. The text goes back to the single character "9".
        If i = 9 Then
            un.Visible = True
            deux.Visible = True
            trois.Visible = True
            quatre.Visible = True
            cinq.Visible = True
            six.Visible = True
            sept.Visible = True
            huit.Visible = True
            neuf.Visible = True
            dix.Visible = False
            onze.Visible = False
            douze.Visible = False
            treize.Visible = False
            quatorze.Visible = False
            quinze.Visible = False
            seize.Visible = False
            DixSept.Visible = False
            DixHuit.Visible = False
            DixNeuf.Visible = False
            Vingt.Visible = False
            VingtUn.Visible = False
            VingtDeux.Visible = False
            VingtTrois.Visible = False
            VingtQuatre.Visible = False
            VingtCinq.Visible = False
            VingtSix.Visible = False
            VingtSept.Visible = False
            VingtHuit.Visible = False
            VingtNeuf.Visible = False
            Trente.Visible = False
            Chiffre.Text = 9
            Lettre.Text = "neuf"
        End If
        ' Going from 11 down to 10 puts the two-character "10" back in the text. onze is hidden
        ' both in the handler pass and here.
        If i = 10 Then
            un.Visible = True
            deux.Visible = True
            trois.Visible = True
            quatre.Visible = True
            cinq.Visible = True
            six.Visible = True
            sept.Visible = True
            huit.Visible = True
            neuf.Visible = True
            dix.Visible = True
            onze.Visible = False
            douze.Visible = False
            treize.Visible = False
            quatorze.Visible = False
            quinze.Visible = False
            seize.Visible = False
            DixSept.Visible = False
            DixHuit.Visible = False
            DixNeuf.Visible = False
            Vingt.Visible = False
            VingtUn.Visible = False
            VingtDeux.Visible = False
            VingtTrois.Visible = False
            VingtQuatre.Visible = False
            VingtCinq.Visible = False
            VingtSix.Visible = False
            VingtSept.Visible = False
            VingtHuit.Visible = False
            VingtNeuf.Visible = False
            Trente.Visible = False
            Chiffre.Text = 10
            Lettre.Text = "dix"
        End If
        If i = 11 Then
            un.Visible = True
            deux.Visible = True
            trois.Visible = True
            quatre.Visible = True
            cinq.Visible = True
            six.Visible = True
            sept.Visible = True
            huit.Visible = True
            neuf.Visible = True
            dix.Visible = True
            onze.Visible = True
            douze.Visible = False
            treize.Visible = False
            quatorze.Visible = False
            quinze.Visible = False
            seize.Visible = False
            DixSept.Visible = False
            DixHuit.Visible = False
            DixNeuf.Visible = False
            Vingt.Visible = False
            VingtUn.Visible = False
            VingtDeux.Visible = False
            VingtTrois.Visible = False
            VingtQuatre.Visible = False
            VingtCinq.Visible = False
            VingtSix.Visible = False
            VingtSept.Visible = False
            VingtHuit.Visible = False
            VingtNeuf.Visible = False
            Trente.Visible = False
            Chiffre.Text = 11
            Lettre.Text = "onze"
        End If
        ' This block differs from the one for 11 only in that douze is turned on. Every pair of
        ' neighbouring blocks differs in its pictures by just the picture for the higher count.
        If i = 12 Then
            un.Visible = True
            deux.Visible = True
            trois.Visible = True
            quatre.Visible = True
            cinq.Visible = True
            six.Visible = True
            sept.Visible = True
            huit.Visible = True
            neuf.Visible = True
            dix.Visible = True
            onze.Visible = True
            douze.Visible = True
            treize.Visible = False
            quatorze.Visible = False
            quinze.Visible = False
            seize.Visible = False
            DixSept.Visible = False
            DixHuit.Visible = False
            DixNeuf.Visible = False
            Vingt.Visible = False
            VingtUn.Visible = False
            VingtDeux.Visible = False
            VingtTrois.Visible = False
            VingtQuatre.Visible = False
            VingtCinq.Visible = False
            VingtSix.Visible = False
            VingtSept.Visible = False
            VingtHuit.Visible = False
            VingtNeuf.Visible = False
            Trente.Visible = False
            Chiffre.Text = 12
            Lettre.Text = "douze"
        End If
        ' Stepping from 14 writes "13" in one assignment. The handler runs once for the whole
        ' text, so no one-digit state such as "1" is shown on the way, as it would be when typing.
        If i = 13 Then
            un.Visible = True
            deux.Visible = True
            trois.Visible = True
            quatre.Visible = True
            cinq.Visible = True
            six.Visible = True
            sept.Visible = True
            huit.Visible = True
            neuf.Visible = True
            dix.Visible = True
            onze.Visible = True
            douze.Visible = True
            treize.Visible = True
            quatorze.Visible = False
            quinze.Visible = False
            seize.Visible = False
            DixSept.Visible = False
            DixHuit.Visible = False
            DixNeuf.Visible = False
            Vingt.Visible = False
            VingtUn.Visible = False
            VingtDeux.Visible = False
            VingtTrois.Visible = False
            VingtQuatre.Visible = False
            VingtCinq.Visible = False
            VingtSix.Visible = False
            VingtSept.Visible = False
            VingtHuit.Visible = False
            VingtNeuf.Visible = False
            Trente.Visible = False
            Chiffre.Text = 13
            Lettre.Text = "treize"
        End If
        ' A typed "14.5" does not lead to this block. That text rounds to 14, the even neighbour,
        ' and a click then steps to 13.
        If i = 14 Then
            un.Visible = True
            deux.Visible = True
            trois.Visible = True
            quatre.Visible = True
            cinq.Visible = True
            six.Visible = True
            sept.Visible = True
            huit.Visible = True
            neuf.Visible = True
            dix.Visible = True
            onze.Visible = True
            douze.Visible = True
            treize.Visible = True
            quatorze.Visible = True
            quinze.Visible = False
            seize.Visible = False
            DixSept.Visible = False
            DixHuit.Visible = False
            DixNeuf.Visible = False
            Vingt.Visible = False
            VingtUn.Visible = False
            VingtDeux.Visible = False
            VingtTrois.Visible = False
            VingtQuatre.Visible = False
            VingtCinq.Visible = False
            VingtSix.Visible = False
            VingtSept.Visible = False
            VingtHuit.Visible = False
            VingtNeuf.Visible = False
            Trente.Visible = False
            Chiffre.Text = 14
            Lettre.Text = "quatorze"
        End If
        If i = 15 Then
            un.Visible = True
            deux.Visible = True
            trois.Visible = True
            quatre.Visible = True
            cinq.Visible = True
            six.Visible = True
            sept.Visible = True
            huit.Visible = True
            neuf.Visible = True
            dix.Visible = True
            onze.Visible = True
            douze.Visible = True
            treize.Visible = True
            quatorze.Visible = True
            quinze.Visible = True
            seize.Visible = False
            DixSept.Visible = False
            DixHuit.Visible = False
            DixNeuf.Visible = False
            Vingt.Visible = False
            VingtUn.Visible = False
            VingtDeux.Visible = False
            VingtTrois.Visible = False
            VingtQuatre.Visible = False
            VingtCinq.Visible = False
            VingtSix.Visible = False
            VingtSept.Visible = False
            VingtHuit.Visible = False
            VingtNeuf.Visible = False
            Trente.Visible = False
            Chiffre.Text = 15
            Lettre.Text = "quinze"
        End If
        ' A click from 17 lands here. Both this block and the handler pass hide DixSept, and
        ' Suivant stays on because 16 < 30.
        If i = 16 Then
            un.Visible = True
            deux.Visible = True
            trois.Visible = True
            quatre.Visible = True
            cinq.Visible = True
            six.Visible = True
            sept.Visible = True
            huit.Visible = True
            neuf.Visible = True
            dix.Visible = True
            onze.Visible = True
            douze.Visible = True
            treize.Visible = True
            quatorze.Visible = True
            quinze.Visible = True
            seize.Visible = True
            DixSept.Visible = False
            DixHuit.Visible = False
            DixNeuf.Visible = False
            Vingt.Visible = False
            VingtUn.Visible = False
            VingtDeux.Visible = False
            VingtTrois.Visible = False
            VingtQuatre.Visible = False
            VingtCinq.Visible = False
            VingtSix.Visible = False
            VingtSept.Visible = False
            VingtHuit.Visible = False
            VingtNeuf.Visible = False
            Trente.Visible = False
            Chiffre.Text = 16
            Lettre.Text = "seize"
        End If
        ' The block for 17 shows DixSept and the sixteen pictures below it, and hides DixHuit to
        ' Trente. A step down from 18 needs exactly that.
        If i = 17 Then
            un.Visible = True
            deux.Visible = True
            trois.Visible = True
            quatre.Visible = True
            cinq.Visible = True
            six.Visible = True
            sept.Visible = True
            huit.Visible = True
            neuf.Visible = True
            dix.Visible = True
            onze.Visible = True
            douze.Visible = True
            treize.Visible = True
            quatorze.Visible = True
            quinze.Visible = True
            seize.Visible = True
            DixSept.Visible = True
            DixHuit.Visible = False
            DixNeuf.Visible = False
            Vingt.Visible = False
            VingtUn.Visible = False
            VingtDeux.Visible = False
            VingtTrois.Visible = False
            VingtQuatre.Visible = False
            VingtCinq.Visible = False
            VingtSix.Visible = False
            VingtSept.Visible = False
            VingtHuit.Visible = False
            VingtNeuf.Visible = False
            Trente.Visible = False
            Chiffre.Text = 17
            Lettre.Text = "dix-sept"
        End If
        If i = 18 Then
            un.Visible = True
            deux.Visible = True
            trois.Visible = True
            quatre.Visible = True
            cinq.Visible = True
            six.Visible = True
            sept.Visible = True
            huit.Visible = True
            neuf.Visible = True
            dix.Visible = True
            onze.Visible = True
            douze.Visible = True
            treize.Visible = True
            quatorze.Visible = True
            quinze.Visible = True
            seize.Visible = True
            DixSept.Visible = True
            DixHuit.Visible = True
            DixNeuf.Visible = False
            Vingt.Visible = False
            VingtUn.Visible = False
            VingtDeux.Visible = False
            VingtTrois.Visible = False
            VingtQuatre.Visible = False
            VingtCinq.Visible = False
            VingtSix.Visible = False
            VingtSept.Visible = False
            VingtHuit.Visible = False
            VingtNeuf.Visible = False
            Trente.Visible = False
            Chiffre.Text = 18
            Lettre.Text = "dix-huit"
        End If
        ' Unlike the block for 19 in BtnSuivant_Click, this test looks at i alone. The text holds
        ' the same number, so both handlers still pick their block from i.
        If i = 19 Then
            un.Visible = True
            deux.Visible = True
            trois.Visible = True
            quatre.Visible = True
            cinq.Visible = True
            six.Visible = True
            sept.Visible = True
            huit.Visible = True
            neuf.Visible = True
            dix.Visible = True
            onze.Visible = True
            douze.Visible = True
            treize.Visible = True
            quatorze.Visible = True
            quinze.Visible = True
            seize.Visible = True
            DixSept.Visible = True
            DixHuit.Visible = True
            DixNeuf.Visible = True
            Vingt.Visible = False
            VingtUn.Visible = False
            VingtDeux.Visible = False
            VingtTrois.Visible = False
            VingtQuatre.Visible = False
            VingtCinq.Visible = False
            VingtSix.Visible = False
            VingtSept.Visible = False
            VingtHuit.Visible = False
            VingtNeuf.Visible = False
            Trente.Visible = False
            Chiffre.Text = 19
            Lettre.Text = "dix-neuf"
        End If
        ' Stepping from 21 to 20 hides VingtUn. This block hides every picture from VingtUn to
        ' Trente, whatever count came before.
        If i = 20 Then
            un.Visible = True
            deux.Visible = True
            trois.Visible = True
            quatre.Visible = True
            cinq.Visible = True
            six.Visible = True
            sept.Visible = True
            huit.Visible = True
            neuf.Visible = True
            dix.Visible = True
            onze.Visible = True
            douze.Visible = True
            treize.Visible = True
            quatorze.Visible = True
            quinze.Visible = True
            seize.Visible = True
            DixSept.Visible = True
            DixHuit.Visible = True
            DixNeuf.Visible = True
            Vingt.Visible = True
            VingtUn.Visible = False
            VingtDeux.Visible = False
            VingtTrois.Visible = False
            VingtQuatre.Visible = False
            VingtCinq.Visible = False
            VingtSix.Visible = False
            VingtSept.Visible = False
            VingtHuit.Visible = False
            VingtNeuf.Visible = False
            Trente.Visible = False
            Chiffre.Text = 20
            Lettre.Text = "vingt"
        End If
        If i = 21 Then
            un.Visible = True
            deux.Visible = True
            trois.Visible = True
            quatre.Visible = True
            cinq.Visible = True
            six.Visible = True
            sept.Visible = True
            huit.Visible = True
            neuf.Visible = True
            dix.Visible = True
            onze.Visible = True
            douze.Visible = True
            treize.Visible = True
            quatorze.Visible = True
            quinze.Visible = True
            seize.Visible = True
            DixSept.Visible = True
            DixHuit.Visible = True
            DixNeuf.Visible = True
            Vingt.Visible = True
            VingtUn.Visible = True
            VingtDeux.Visible = False
            VingtTrois.Visible = False
            VingtQuatre.Visible = False
            VingtCinq.Visible = False
            VingtSix.Visible = False
            VingtSept.Visible = False
            VingtHuit.Visible = False
            VingtNeuf.Visible = False
            Trente.Visible = False
            Chiffre.Text = 21
            Lettre.Text = "vingt-un"
        End If
        If i = 22 Then
            un.Visible = True
            deux.Visible = True
            trois.Visible = True
            quatre.Visible = True
            cinq.Visible = True
            six.Visible = True
            sept.Visible = True
            huit.Visible = True
            neuf.Visible = True
            dix.Visible = True
            onze.Visible = True
            douze.Visible = True
            treize.Visible = True
            quatorze.Visible = True
            quinze.Visible = True
            seize.Visible = True
            DixSept.Visible = True
            DixHuit.Visible = True
            DixNeuf.Visible = True
            Vingt.Visible = True
            VingtUn.Visible = True
            VingtDeux.Visible = True
            VingtTrois.Visible = False
            VingtQuatre.Visible = False
            VingtCinq.Visible = False
            VingtSix.Visible = False
            VingtSept.Visible = False
            VingtHuit.Visible = False
            VingtNeuf.Visible = False
            Trente.Visible = False
            Chiffre.Text = 22
            Lettre.Text = "vingt-deux"
        End If
        ' Each block here ends with the two label writes and starts no recording. The only
        ' recording for a step down is the one the handler started when the text changed.
        If i = 23 Then
            un.Visible = True
            deux.Visible = True
            trois.Visible = True
            quatre.Visible = True
            cinq.Visible = True
            six.Visible = True
            sept.Visible = True
            huit.Visible = True
            neuf.Visible = True
            dix.Visible = True
            onze.Visible = True
            douze.Visible = True
            treize.Visible = True
            quatorze.Visible = True
            quinze.Visible = True
            seize.Visible = True
            DixSept.Visible = True
            DixHuit.Visible = True
            DixNeuf.Visible = True
            Vingt.Visible = True
            VingtUn.Visible = True
            VingtDeux.Visible = True
            VingtTrois.Visible = True
            VingtQuatre.Visible = False
            VingtCinq.Visible = False
            VingtSix.Visible = False
            VingtSept.Visible = False
            VingtHuit.Visible = False
            VingtNeuf.Visible = False
            Trente.Visible = False
            Chiffre.Text = 23
            Lettre.Text = "vingt-trois"
        End If
        ' A click from 25 reaches this block, and so does one from any text that rounds to 25,
        ' such as "24.6". The step uses i, not the typed digits.
        If i = 24 Then
            un.Visible = True
            deux.Visible = True
            trois.Visible = True
            quatre.Visible = True
            cinq.Visible = True
            six.Visible = True
            sept.Visible = True
            huit.Visible = True
            neuf.Visible = True
            dix.Visible = True
            onze.Visible = True
            douze.Visible = True
            treize.Visible = True
            quatorze.Visible = True
            quinze.Visible = True
            seize.Visible = True
            DixSept.Visible = True
            DixHuit.Visible = True
            DixNeuf.Visible = True
            Vingt.Visible = True
            VingtUn.Visible = True
            VingtDeux.Visible = True
            VingtTrois.Visible = True
            VingtQuatre.Visible = True
            VingtCinq.Visible = False
            VingtSix.Visible = False
            VingtSept.Visible = False
            VingtHuit.Visible = False
            VingtNeuf.Visible = False
            Trente.Visible = False
            Chiffre.Text = 24
            Lettre.Text = "vingt-quatre"
        End If
        If i = 25 Then
            un.Visible = True
            deux.Visible = True
            trois.Visible = True
            quatre.Visible = True
            cinq.Visible = True
            six.Visible = True
            sept.Visible = True
            huit.Visible = True
            neuf.Visible = True
            dix.Visible = True
            onze.Visible = True
            douze.Visible = True
            treize.Visible = True
            quatorze.Visible = True
            quinze.Visible = True
            seize.Visible = True
            DixSept.Visible = True
            DixHuit.Visible = True
            DixNeuf.Visible = True
            Vingt.Visible = True
            VingtUn.Visible = True
            VingtDeux.Visible = True
            VingtTrois.Visible = True
            VingtQuatre.Visible = True
            VingtCinq.Visible = True
            VingtSix.Visible = False
            VingtSept.Visible = False
            VingtHuit.Visible = False
            VingtNeuf.Visible = False
            Trente.Visible = False
            Chiffre.Text = 25
            Lettre.Text = "vingt-cinq"
        End If
        ' A click from 27 gives 26. The handler turns Suivant on because 26 < 30, so the user can
        ' step back up straight away.
        If i = 26 Then
            un.Visible = True
            deux.Visible = True
            trois.Visible = True
            quatre.Visible = True
            cinq.Visible = True
            six.Visible = True
            sept.Visible = True
            huit.Visible = True
            neuf.Visible = True
            dix.Visible = True
            onze.Visible = True
            douze.Visible = True
            treize.Visible = True
            quatorze.Visible = True
            quinze.Visible = True
            seize.Visible = True
            DixSept.Visible = True
            DixHuit.Visible = True
            DixNeuf.Visible = True
            Vingt.Visible = True
            VingtUn.Visible = True
            VingtDeux.Visible = True
            VingtTrois.Visible = True
            VingtQuatre.Visible = True
            VingtCinq.Visible = True
            VingtSix.Visible = True
            VingtSept.Visible = False
            VingtHuit.Visible = False
            VingtNeuf.Visible = False
            Trente.Visible = False
            Chiffre.Text = 26
            Lettre.Text = "vingt-six"
        End If
        If i = 27 Then
            un.Visible = True
            deux.Visible = True
            trois.Visible = True
            quatre.Visible = True
            cinq.Visible = True
            six.Visible = True
            sept.Visible = True
            huit.Visible = True
            neuf.Visible = True
            dix.Visible = True
            onze.Visible = True
            douze.Visible = True
            treize.Visible = True
            quatorze.Visible = True
            quinze.Visible = True
            seize.Visible = True
            DixSept.Visible = True
            DixHuit.Visible = True
            DixNeuf.Visible = True
            Vingt.Visible = True
            VingtUn.Visible = True
            VingtDeux.Visible = True
            VingtTrois.Visible = True
            VingtQuatre.Visible = True
            VingtCinq.Visible = True
            VingtSix.Visible = True
            VingtSept.Visible = True
            VingtHuit.Visible = False
            VingtNeuf.Visible = False
            Trente.Visible = False
            Chiffre.Text = 27
            Lettre.Text = "vingt-sept"
        End If
        ' From 29 a click gives 28. The i = 30 line near the top does not match, so Suivant keeps
        ' the state the handler gave it, which is on.
        If i = 28 Then
            un.Visible = True
            deux.Visible = True
            trois.Visible = True
            quatre.Visible = True
            cinq.Visible = True
            six.Visible = True
            sept.Visible = True
            huit.Visible = True
            neuf.Visible = True
            dix.Visible = True
            onze.Visible = True
            douze.Visible = True
            treize.Visible = True
            quatorze.Visible = True
            quinze.Visible = True
            seize.Visible = True
            DixSept.Visible = True
            DixHuit.Visible = True
            DixNeuf.Visible = True
            Vingt.Visible = True
            VingtUn.Visible = True
            VingtDeux.Visible = True
            VingtTrois.Visible = True
            VingtQuatre.Visible = True
            VingtCinq.Visible = True
            VingtSix.Visible = True
            VingtSept.Visible = True
            VingtHuit.Visible = True
            VingtNeuf.Visible = False
            Trente.Visible = False
            Chiffre.Text = 28
            Lettre.Text = "vingt-huit"
        End If
        ' This block is reached from 30 with one click. The handler turns Suivant back on because
        ' 29 < 30, so the count can climb again.
        If i = 29 Then
            un.Visible = True
            deux.Visible = True
            trois.Visible = True
            quatre.Visible = True
            cinq.Visible = True
            six.Visible = True
            sept.Visible = True
            huit.Visible = True
            neuf.Visible = True
            dix.Visible = True
            onze.Visible = True
            douze.Visible = True
            treize.Visible = True
            quatorze.Visible = True
            quinze.Visible = True
            seize.Visible = True
            DixSept.Visible = True
            DixHuit.Visible = True
            DixNeuf.Visible = True
            Vingt.Visible = True
            VingtUn.Visible = True
            VingtDeux.Visible = True
            VingtTrois.Visible = True
            VingtQuatre.Visible = True
            VingtCinq.Visible = True
            VingtSix.Visible = True
            VingtSept.Visible = True
            VingtHuit.Visible = True
            VingtNeuf.Visible = True
            Trente.Visible = False
            Chiffre.Text = 29
            Lettre.Text = "vingt-neuf"
        End If
        ' A step lands here only from i = 31, typed or rounded, such as "31" or "30.6". The
        ' handler shows all thirty pictures and plays trentefruit, and this block shows them
        ' again.
        If i = 30 Then
            un.Visible = True
            deux.Visible = True
            trois.Visible = True
            quatre.Visible = True
            cinq.Visible = True
            six.Visible = True
            sept.Visible = True
            huit.Visible = True
            neuf.Visible = True
            dix.Visible = True
            onze.Visible = True
            douze.Visible = True
            treize.Visible = True
            quatorze.Visible = True
            quinze.Visible = True
            seize.Visible = True
            DixSept.Visible = True
            DixHuit.Visible = True
            DixNeuf.Visible = True
            Vingt.Visible = True
            VingtUn.Visible = True
            VingtDeux.Visible = True
            VingtTrois.Visible = True
            VingtQuatre.Visible = True
            VingtCinq.Visible = True
            VingtSix.Visible = True
            VingtSept.Visible = True
            VingtHuit.Visible = True
            VingtNeuf.Visible = True
            ' Trente stays on only at 30. Every other block in this handler turns it off.
            Trente.Visible = True
            Chiffre.Text = 30
            Lettre.Text = "trente"
        End If

    End Sub

    ''' <summary>
    ''' This handler runs on every change of NbreFruit.Text, whether from typing or from the two
    ''' button handlers assigning it. It never writes NbreFruit.Text itself, so it does not run
    ''' again from inside. Every keystroke counts: typing 2 then 5 first shows two fruits and plays
    ''' deux, then shows twenty-five and plays vingt-cinq. It enables Suivant only below thirty and
    ''' Précédent only above zero.
    ''' </summary>
    Private Sub NbreFruit_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NbreFruit.TextChanged
        ' Chiffre first takes the raw text. For counts 0 to 30, the matching block below
        ' overwrites it with the number. For anything else that Val does not read as zero, such as
        ' "45" or "-3", the raw text stays while the pictures, Lettre and the recording keep their
        ' previous state.
        Chiffre.Text = NbreFruit.Text
        ' Val reads leading digits, skips spaces and stops at the first character it cannot use,
        ' and it always takes "." as the decimal point. So "12abc" gives 12, "1 2" gives 12, "abc"
        ' gives 0 and "2,5" gives 2. Storing the Double in the Integer i rounds to the nearest
        ' whole number, with halves going to the even one: "2.5" gives 2, "3.5" gives 4 and "28.7"
        ' gives 29. Text worth more than an Integer can hold, such as "99999999999", is held at the
        ' nearest Integer limit.
        i = Math.Max(Integer.MinValue, Math.Min(Integer.MaxValue, Val(NbreFruit.Text)))
        ' Every count, typed or stepped by the two buttons, sets the step buttons here.
        BtnSuivant.Enabled = i < 30
        ' Together with the line above, the buttons follow i alone. At 0 only Suivant is on, at 30
        ' only Précédent, and from 1 to 29 both. A typed 45 leaves only Précédent on and a typed
        ' -3 only Suivant, so each such count can be stepped back toward 0 to 30.
        BtnPrecedent.Enabled = i > 0
        ' Text that Val reads as zero lands here too, not only "0". For example, "abc" resets the
        ' screen to zero, replaces the raw text in Chiffre with 0 and plays the zero recording.
        If i = 0 Then
            ' The zero block hides every picture because a typed change can come from any count,
            ' not only from 1. Typing "0" over "30" clears all thirty pictures in this one pass.
            un.Visible = False
            deux.Visible = False
            trois.Visible = False
            quatre.Visible = False
            cinq.Visible = False
            six.Visible = False
            sept.Visible = False
            huit.Visible = False
            neuf.Visible = False
            dix.Visible = False
            onze.Visible = False
            douze.Visible = False
            treize.Visible = False
            quatorze.Visible = False
            quinze.Visible = False
            seize.Visible = False
            DixSept.Visible = False
            DixHuit.Visible = False
            DixNeuf.Visible = False
            Vingt.Visible = False
            VingtUn.Visible = False
            VingtDeux.Visible = False
            VingtTrois.Visible = False
            VingtQuatre.Visible = False
            VingtCinq.Visible = False
            VingtSix.Visible = False
            VingtSept.Visible = False
            VingtHuit.Visible = False
            VingtNeuf.Visible = False
            Trente.Visible = False
            ' The number 0 replaces the raw text Chiffre got at the top. "0.4" and "-0.3" both
            ' round to 0, so either one leaves Chiffre reading "0".
            Chiffre.Text = 0
            Lettre.Text = "zéro"
            ' Any text change that rounds to zero restarts this recording, even when i was already
            ' 0. Going from "0" to "00" runs this block again and plays zerofruit a second time.
            zerofruit.play()
        End If
        ' Each If tests one exact value and they are not chained, so at most one block runs. Every
        ' block sets all thirty pictures, so the result does not depend on what was shown before,
        ' whether the change came from a keystroke or a button.
        If i = 1 Then

            ' A typed "1" reaches this block before any further digit. Typing "15" runs this block
            ' and plays unfruit for "1", then runs the block for 15.
            un.Visible = True
            deux.Visible = False
            trois.Visible = False
            quatre.Visible = False
            cinq.Visible = False
            six.Visible = False
            sept.Visible = False
            huit.Visible = False
            neuf.Visible = False
            dix.Visible = False
            onze.Visible = False
            douze.Visible = False
            treize.Visible = False
            quatorze.Visible = False
            quinze.Visible = False
            seize.Visible = False
            DixSept.Visible = False
            DixHuit.Visible = False
            DixNeuf.Visible = False
            Vingt.Visible = False
            VingtUn.Visible = False
            VingtDeux.Visible = False
            VingtTrois.Visible = False
            VingtQuatre.Visible = False
            VingtCinq.Visible = False
            VingtSix.Visible = False
            VingtSept.Visible = False
            VingtHuit.Visible = False
            VingtNeuf.Visible = False
            Trente.Visible = False
            ' This overwrites the raw text copied at the top. With "1.2" in the box, Chiffre shows
            ' 1.
            Chiffre.Text = 1
            Lettre.Text = "un"
            ' unfruit starts here on every route to 1. A click from 0 or from 2 writes "1" into
            ' the text, and this pass plays it.
            unfruit.play()

        End If

        ' Typing "2.5" lands here three times: for "2", for "2." (Val reads 2) and for "2.5" (the
        ' half rounds to the even 2). deuxfruit starts again on each pass.
        If i = 2 Then

            un.Visible = True
            deux.Visible = True
            trois.Visible = False
            quatre.Visible = False
            cinq.Visible = False
            six.Visible = False
            sept.Visible = False
            huit.Visible = False
            neuf.Visible = False
            dix.Visible = False
            onze.Visible = False
            douze.Visible = False
            treize.Visible = False
            quatorze.Visible = False
            quinze.Visible = False
            seize.Visible = False
            DixSept.Visible = False
            DixHuit.Visible = False
            DixNeuf.Visible = False
            Vingt.Visible = False
            VingtUn.Visible = False
            VingtDeux.Visible = False
            VingtTrois.Visible = False
            VingtQuatre.Visible = False
            VingtCinq.Visible = False
            VingtSix.Visible = False
            VingtSept.Visible = False
            VingtHuit.Visible = False
            VingtNeuf.Visible = False
            Trente.Visible = False
            Chiffre.Text = 2
            Lettre.Text = "deux"

            deuxfruit.play()

        End If

        ' A 3 typed after a 1 gives "13", not this block. Each keystroke is judged on the whole
        ' text, not on the key just pressed.
        If i = 3 Then

            un.Visible = True
            deux.Visible = True
            trois.Visible = True
            quatre.Visible = False
            cinq.Visible = False
            six.Visible = False
            sept.Visible = False
            huit.Visible = False
            neuf.Visible = False
            dix.Visible = False
            onze.Visible = False
            douze.Visible = False
            treize.Visible = False
            quatorze.Visible = False
            quinze.Visible = False
            seize.Visible = False
            DixSept.Visible = False
            DixHuit.Visible = False
            DixNeuf.Visible = False
            Vingt.Visible = False
            VingtUn.Visible = False
            VingtDeux.Visible = False
            VingtTrois.Visible = False
            VingtQuatre.Visible = False
            VingtCinq.Visible = False
            VingtSix.Visible = False
            VingtSept.Visible = False
            VingtHuit.Visible = False
            VingtNeuf.Visible = False
            Trente.Visible = False
            Chiffre.Text = 3
            Lettre.Text = "trois"
            troisfruit.play()

        End If


        ' "04" also lands here, because Val reads the leading zero as part of the number. Typing 0
        ' then 4 plays zerofruit and then quatrefruit.
        If i = 4 Then

            un.Visible = True
            deux.Visible = True
            trois.Visible = True
            quatre.Visible = True
            cinq.Visible = False
            six.Visible = False
            sept.Visible = False
            huit.Visible = False
            neuf.Visible = False
            dix.Visible = False
            onze.Visible = False
            douze.Visible = False
            treize.Visible = False
            quatorze.Visible = False
            quinze.Visible = False
            seize.Visible = False
            DixSept.Visible = False
            DixHuit.Visible = False
            DixNeuf.Visible = False
            Vingt.Visible = False
            VingtUn.Visible = False
            VingtDeux.Visible = False
            VingtTrois.Visible = False
            VingtQuatre.Visible = False
            VingtCinq.Visible = False
            VingtSix.Visible = False
            VingtSept.Visible = False
            VingtHuit.Visible = False
            VingtNeuf.Visible = False
            Trente.Visible = False
            Chiffre.Text = 4
            Lettre.Text = "quatre"
            quatrefruit.play()

        End If

        ' Typing "4.5" ends on 4, not here, because the half rounds to the even 4. "5.5" ends on
        ' 6.
        If i = 5 Then

            un.Visible = True
            deux.Visible = True
            trois.Visible = True
            quatre.Visible = True
            cinq.Visible = True
            six.Visible = False
            sept.Visible = False
            huit.Visible = False
            neuf.Visible = False
            dix.Visible = False
            onze.Visible = False
            douze.Visible = False
            treize.Visible = False
            quatorze.Visible = False
            quinze.Visible = False
            seize.Visible = False
            DixSept.Visible = False
            DixHuit.Visible = False
            DixNeuf.Visible = False
            Vingt.Visible = False
            VingtUn.Visible = False
            VingtDeux.Visible = False
            VingtTrois.Visible = False
            VingtQuatre.Visible = False
            VingtCinq.Visible = False
            VingtSix.Visible = False
            VingtSept.Visible = False
            VingtHuit.Visible = False
            VingtNeuf.Visible = False
            Trente.Visible = False
            Chiffre.Text = 5
            Lettre.Text = "cinq"
            cinqfruit.play()

        End If

        ' A step from 5 or 7 with the buttons writes "6" and lands here. sixfruit therefore plays
        ' on clicks as well as on typing.
        If i = 6 Then

            un.Visible = True
            deux.Visible = True
            trois.Visible = True
            quatre.Visible = True
            cinq.Visible = True
            six.Visible = True
            sept.Visible = False
            huit.Visible = False
            neuf.Visible = False
            dix.Visible = False
            onze.Visible = False
            douze.Visible = False
            treize.Visible = False
            quatorze.Visible = False
            quinze.Visible = False
            seize.Visible = False
            DixSept.Visible = False
            DixHuit.Visible = False
            DixNeuf.Visible = False
            Vingt.Visible = False
            VingtUn.Visible = False
            VingtDeux.Visible = False
            VingtTrois.Visible = False
            VingtQuatre.Visible = False
            VingtCinq.Visible = False
            VingtSix.Visible = False
            VingtSept.Visible = False
            VingtHuit.Visible = False
            VingtNeuf.Visible = False
            Trente.Visible = False
            Chiffre.Text = 6
            Lettre.Text = "six"
            sixfruit.play()

        End If

        If i = 7 Then

            un.Visible = True
            deux.Visible = True
            trois.Visible = True
            quatre.Visible = True
            cinq.Visible = True
            six.Visible = True
            sept.Visible = True
            huit.Visible = False
            neuf.Visible = False
            dix.Visible = False
            onze.Visible = False
            douze.Visible = False
            treize.Visible = False
            quatorze.Visible = False
            quinze.Visible = False
            seize.Visible = False
            DixSept.Visible = False
            DixHuit.Visible = False
            DixNeuf.Visible = False
            Vingt.Visible = False
            VingtUn.Visible = False
            VingtDeux.Visible = False
            VingtTrois.Visible = False
            VingtQuatre.Visible = False
            VingtCinq.Visible = False
            VingtSix.Visible = False
            VingtSept.Visible = False
            VingtHuit.Visible = False
            VingtNeuf.Visible = False
            Trente.Visible = False
            Chiffre.Text = 7
            Lettre.Text = "sept"
            septfruit.play()

        End If

        ' Any value from 7.5 to 8.5, both ends included, lands here, because both halves round to
        ' the even 8.
        If i = 8 Then

            un.Visible = True
            deux.Visible = True
            trois.Visible = True
            quatre.Visible = True
            cinq.Visible = True
            six.Visible = True
            sept.Visible = True
            huit.Visible = True
            neuf.Visible = False
            dix.Visible = False
            onze.Visible = False
            douze.Visible = False
            treize.Visible = False
            quatorze.Visible = False
            quinze.Visible = False
            seize.Visible = False
            DixSept.Visible = False
            DixHuit.Visible = False
            DixNeuf.Visible = False
            Vingt.Visible = False
            VingtUn.Visible = False
            VingtDeux.Visible = False
            VingtTrois.Visible = False
            VingtQuatre.Visible = False
            VingtCinq.Visible = False
            VingtSix.Visible = False
            VingtSept.Visible = False
            VingtHuit.Visible = False
            VingtNeuf.Visible = False
            Trente.Visible = False
            Chiffre.Text = 8
            Lettre.Text = "huit"
            huitfruit.play()

        End If

        ' For 9 the range is open at both ends. 8.5 rounds to 8 and 9.5 rounds to 10, so only
        ' values strictly between them reach this block.
        If i = 9 Then

            un.Visible = True
            deux.Visible = True
            trois.Visible = True
            quatre.Visible = True
            cinq.Visible = True
            six.Visible = True
            sept.Visible = True
            huit.Visible = True
            neuf.Visible = True
            dix.Visible = False
            onze.Visible = False
            douze.Visible = False
            treize.Visible = False
            quatorze.Visible = False
            quinze.Visible = False
            seize.Visible = False
            DixSept.Visible = False
            DixHuit.Visible = False
            DixNeuf.Visible = False
            Vingt.Visible = False
            VingtUn.Visible = False
            VingtDeux.Visible = False
            VingtTrois.Visible = False
            VingtQuatre.Visible = False
            VingtCinq.Visible = False
            VingtSix.Visible = False
            VingtSept.Visible = False
            VingtHuit.Visible = False
            VingtNeuf.Visible = False
            Trente.Visible = False
            Chiffre.Text = 9
            Lettre.Text = "neuf"
            neuffruit.play()

        End If

        ' Typing "10" passes through "1", which shows one picture and plays unfruit, before this
        ' block runs and plays dixfruit.
        If i = 10 Then

            un.Visible = True
            deux.Visible = True
            trois.Visible = True
            quatre.Visible = True
            cinq.Visible = True
            six.Visible = True
            sept.Visible = True
            huit.Visible = True
            neuf.Visible = True
            dix.Visible = True
            onze.Visible = False
            douze.Visible = False
            treize.Visible = False
            quatorze.Visible = False
            quinze.Visible = False
            seize.Visible = False
            DixSept.Visible = False
            DixHuit.Visible = False
            DixNeuf.Visible = False
            Vingt.Visible = False
            VingtUn.Visible = False
            VingtDeux.Visible = False
            VingtTrois.Visible = False
            VingtQuatre.Visible = False
            VingtCinq.Visible = False
            VingtSix.Visible = False
            VingtSept.Visible = False
            VingtHuit.Visible = False
            VingtNeuf.Visible = False
            Trente.Visible = False
            Chiffre.Text = 10
            Lettre.Text = "dix"
            dixfruit.play()

        End If

        If i = 11 Then

            un.Visible = True
            deux.Visible = True
            trois.Visible = True
            quatre.Visible = True
            cinq.Visible = True
            six.Visible = True
            sept.Visible = True
            huit.Visible = True
            neuf.Visible = True
            dix.Visible = True
            onze.Visible = True
            douze.Visible = False
            treize.Visible = False
            quatorze.Visible = False
            quinze.Visible = False
            seize.Visible = False
            DixSept.Visible = False
            DixHuit.Visible = False
            DixNeuf.Visible = False
            Vingt.Visible = False
            VingtUn.Visible = False
            VingtDeux.Visible = False
            VingtTrois.Visible = False
            VingtQuatre.Visible = False
            VingtCinq.Visible = False
            VingtSix.Visible = False
            VingtSept.Visible = False
            VingtHuit.Visible = False
            VingtNeuf.Visible = False
            Trente.Visible = False
            Chiffre.Text = 11
            Lettre.Text = "onze"
            onzefruit.play()

        End If

        ' A box holding "&HC" also reaches this block, because Val reads the &H prefix as
        ' hexadecimal and &HC is 12.
        If i = 12 Then

            un.Visible = True
            deux.Visible = True
            trois.Visible = True
            quatre.Visible = True
            cinq.Visible = True
            six.Visible = True
            sept.Visible = True
            huit.Visible = True
            neuf.Visible = True
            dix.Visible = True
            onze.Visible = True
            douze.Visible = True
            treize.Visible = False
            quatorze.Visible = False
            quinze.Visible = False
            seize.Visible = False
            DixSept.Visible = False
            DixHuit.Visible = False
            DixNeuf.Visible = False
            Vingt.Visible = False
            VingtUn.Visible = False
            VingtDeux.Visible = False
            VingtTrois.Visible = False
            VingtQuatre.Visible = False
            VingtCinq.Visible = False
            VingtSix.Visible = False
            VingtSept.Visible = False
            VingtHuit.Visible = False
            VingtNeuf.Visible = False
            Trente.Visible = False
            Chiffre.Text = 12
            Lettre.Text = "douze"
            douzefruit.play()

        End If

        If i = 13 Then

            un.Visible = True
            deux.Visible = True
            trois.Visible = True
            quatre.Visible = True
            cinq.Visible = True
            six.Visible = True
            sept.Visible = True
            huit.Visible = True
            neuf.Visible = True
            dix.Visible = True
            onze.Visible = True
            douze.Visible = True
            treize.Visible = True
            quatorze.Visible = False
            quinze.Visible = False
            seize.Visible = False
            DixSept.Visible = False
            DixHuit.Visible = False
            DixNeuf.Visible = False
            Vingt.Visible = False
            VingtUn.Visible = False
            VingtDeux.Visible = False
            VingtTrois.Visible = False
            VingtQuatre.Visible = False
            VingtCinq.Visible = False
            VingtSix.Visible = False
            VingtSept.Visible = False
            VingtHuit.Visible = False
            VingtNeuf.Visible = False
            Trente.Visible = False
            Chiffre.Text = 13
            Lettre.Text = "treize"
            treizefruit.play()

        End If

        ' The block for 14 differs from the one for 13 only in that quatorze is turned on.
        ' Renaming a picture means changing every block of the three handlers that lists it, and
        ' Load as well.
        If i = 14 Then

            un.Visible = True
            deux.Visible = True
            trois.Visible = True
            quatre.Visible = True
            cinq.Visible = True
            six.Visible = True
            sept.Visible = True
            huit.Visible = True
            neuf.Visible = True
            dix.Visible = True
            onze.Visible = True
            douze.Visible = True
            treize.Visible = True
            quatorze.Visible = True
            quinze.Visible = False
            seize.Visible = False
            DixSept.Visible = False
            DixHuit.Visible = False
            DixNeuf.Visible = False
            Vingt.Visible = False
            VingtUn.Visible = False
            VingtDeux.Visible = False
            VingtTrois.Visible = False
            VingtQuatre.Visible = False
            VingtCinq.Visible = False
            VingtSix.Visible = False
            VingtSept.Visible = False
            VingtHuit.Visible = False
            VingtNeuf.Visible = False
            Trente.Visible = False
            Chiffre.Text = 14
            Lettre.Text = "quatorze"
            quatorzefruit.play()

        End If

        If i = 15 Then

            un.Visible = True
            deux.Visible = True
            trois.Visible = True
            quatre.Visible = True
            cinq.Visible = True
            six.Visible = True
            sept.Visible = True
            huit.Visible = True
            neuf.Visible = True
            dix.Visible = True
            onze.Visible = True
            douze.Visible = True
            treize.Visible = True
            quatorze.Visible = True
            quinze.Visible = True
            seize.Visible = False
            DixSept.Visible = False
            DixHuit.Visible = False
            DixNeuf.Visible = False
            Vingt.Visible = False
            VingtUn.Visible = False
            VingtDeux.Visible = False
            VingtTrois.Visible = False
            VingtQuatre.Visible = False
            VingtCinq.Visible = False
            VingtSix.Visible = False
            VingtSept.Visible = False
            VingtHuit.Visible = False
            VingtNeuf.Visible = False
            Trente.Visible = False
            Chiffre.Text = 15
            Lettre.Text = "quinze"
            quinzefruit.play()

        End If

        If i = 16 Then

            un.Visible = True
            deux.Visible = True
            trois.Visible = True
            quatre.Visible = True
            cinq.Visible = True
            six.Visible = True
            sept.Visible = True
            huit.Visible = True
            neuf.Visible = True
            dix.Visible = True
            onze.Visible = True
            douze.Visible = True
            treize.Visible = True
            quatorze.Visible = True
            quinze.Visible = True
            seize.Visible = True
            DixSept.Visible = False
            DixHuit.Visible = False
            DixNeuf.Visible = False
            Vingt.Visible = False
            VingtUn.Visible = False
            VingtDeux.Visible = False
            VingtTrois.Visible = False
            VingtQuatre.Visible = False
            VingtCinq.Visible = False
            VingtSix.Visible = False
            VingtSept.Visible = False
            VingtHuit.Visible = False
            VingtNeuf.Visible = False
            Trente.Visible = False
            Chiffre.Text = 16
            Lettre.Text = "seize"
            seizefruit.play()

        End If

        ' Seventeen pictures are on and thirteen off. In every block the number of False lines is
        ' 30 minus the count, which gives a quick check when editing.
        If i = 17 Then

            un.Visible = True
            deux.Visible = True
            trois.Visible = True
            quatre.Visible = True
            cinq.Visible = True
            six.Visible = True
            sept.Visible = True
            huit.Visible = True
            neuf.Visible = True
            dix.Visible = True
            onze.Visible = True
            douze.Visible = True
            treize.Visible = True
            quatorze.Visible = True
            quinze.Visible = True
            seize.Visible = True
            DixSept.Visible = True
            DixHuit.Visible = False
            DixNeuf.Visible = False
            Vingt.Visible = False
            VingtUn.Visible = False
            VingtDeux.Visible = False
            VingtTrois.Visible = False
            VingtQuatre.Visible = False
            VingtCinq.Visible = False
            VingtSix.Visible = False
            VingtSept.Visible = False
            VingtHuit.Visible = False
            VingtNeuf.Visible = False
            Trente.Visible = False
            Chiffre.Text = 17
            Lettre.Text = "dix-sept"
            dixseptfruit.play()

        End If

        ' The text "18", written by Suivant from 17 or by Précédent from 19, lands here. That
        ' button's own block for 18 then writes the same pictures and labels again.
        If i = 18 Then

            un.Visible = True
            deux.Visible = True
            trois.Visible = True
            quatre.Visible = True
            cinq.Visible = True
            six.Visible = True
            sept.Visible = True
            huit.Visible = True
            neuf.Visible = True
            dix.Visible = True
            onze.Visible = True
            douze.Visible = True
            treize.Visible = True
            quatorze.Visible = True
            quinze.Visible = True
            seize.Visible = True
            DixSept.Visible = True
            DixHuit.Visible = True
            DixNeuf.Visible = False
            Vingt.Visible = False
            VingtUn.Visible = False
            VingtDeux.Visible = False
            VingtTrois.Visible = False
            VingtQuatre.Visible = False
            VingtCinq.Visible = False
            VingtSix.Visible = False
            VingtSept.Visible = False
            VingtHuit.Visible = False
            VingtNeuf.Visible = False
            Trente.Visible = False
            Chiffre.Text = 18
            Lettre.Text = "dix-huit"
            dixhuitfruit.play()

        End If

        ' "19" lands here, and so do "19.4" and "18.6", since both round to 19. In this handler
        ' only this block writes "dix-neuf" and plays dixneuffruit.
        If i = 19 Then

            un.Visible = True
            deux.Visible = True
            trois.Visible = True
            quatre.Visible = True
            cinq.Visible = True
            six.Visible = True
            sept.Visible = True
            huit.Visible = True
            neuf.Visible = True
            dix.Visible = True
            onze.Visible = True
            douze.Visible = True
            treize.Visible = True
            quatorze.Visible = True
            quinze.Visible = True
            seize.Visible = True
            DixSept.Visible = True
            DixHuit.Visible = True
            DixNeuf.Visible = True
            Vingt.Visible = False
            VingtUn.Visible = False
            VingtDeux.Visible = False
            VingtTrois.Visible = False
            VingtQuatre.Visible = False
            VingtCinq.Visible = False
            VingtSix.Visible = False
            VingtSept.Visible = False
            VingtHuit.Visible = False
            VingtNeuf.Visible = False
            Trente.Visible = False
            Chiffre.Text = 19
            Lettre.Text = "dix-neuf"
            dixneuffruit.play()

        End If

        ' Typing "20" goes through "2", which shows two pictures and plays deuxfruit, before this
        ' block shows twenty and plays vingtfruit.
        If i = 20 Then

            un.Visible = True
            deux.Visible = True
            trois.Visible = True
            quatre.Visible = True
            cinq.Visible = True
            six.Visible = True
            sept.Visible = True
            huit.Visible = True
            neuf.Visible = True
            dix.Visible = True
            onze.Visible = True
            douze.Visible = True
            treize.Visible = True
            quatorze.Visible = True
            quinze.Visible = True
            seize.Visible = True
            DixSept.Visible = True
            DixHuit.Visible = True
            DixNeuf.Visible = True
            Vingt.Visible = True
            VingtUn.Visible = False
            VingtDeux.Visible = False
            VingtTrois.Visible = False
            VingtQuatre.Visible = False
            VingtCinq.Visible = False
            VingtSix.Visible = False
            VingtSept.Visible = False
            VingtHuit.Visible = False
            VingtNeuf.Visible = False
            Trente.Visible = False
            Chiffre.Text = 20
            Lettre.Text = "vingt"
            vingtfruit.play()

        End If
        ' "vingt-un" in Lettre and the vingtunfruit recording are set in the same block. On this
        ' path, what is written and what is played always change together.
        If i = 21 Then

            un.Visible = True
            deux.Visible = True
            trois.Visible = True
            quatre.Visible = True
            cinq.Visible = True
            six.Visible = True
            sept.Visible = True
            huit.Visible = True
            neuf.Visible = True
            dix.Visible = True
            onze.Visible = True
            douze.Visible = True
            treize.Visible = True
            quatorze.Visible = True
            quinze.Visible = True
            seize.Visible = True
            DixSept.Visible = True
            DixHuit.Visible = True
            DixNeuf.Visible = True
            Vingt.Visible = True
            VingtUn.Visible = True
            VingtDeux.Visible = False
            VingtTrois.Visible = False
            VingtQuatre.Visible = False
            VingtCinq.Visible = False
            VingtSix.Visible = False
            VingtSept.Visible = False
            VingtHuit.Visible = False
            VingtNeuf.Visible = False
            Trente.Visible = False
            Chiffre.Text = 21
            Lettre.Text = "vingt-un"
            vingtunfruit.play()
        End If
        If i = 22 Then

            un.Visible = True
            deux.Visible = True
            trois.Visible = True
            quatre.Visible = True
            cinq.Visible = True
            six.Visible = True
            sept.Visible = True
            huit.Visible = True
            neuf.Visible = True
            dix.Visible = True
            onze.Visible = True
            douze.Visible = True
            treize.Visible = True
            quatorze.Visible = True
            quinze.Visible = True
            seize.Visible = True
            DixSept.Visible = True
            DixHuit.Visible = True
            DixNeuf.Visible = True
            Vingt.Visible = True
            VingtUn.Visible = True
            VingtDeux.Visible = True
            VingtTrois.Visible = False
            VingtQuatre.Visible = False
            VingtCinq.Visible = False
            VingtSix.Visible = False
            VingtSept.Visible = False
            VingtHuit.Visible = False
            VingtNeuf.Visible = False
            Trente.Visible = False
            Chiffre.Text = 22
            Lettre.Text = "vingt-deux"
            vingtdeuxfruit.play()
        End If

        ' "23abc" lands here because Val stops at the "a" and gives 23. Chiffre shows the raw
        ' "23abc" only until this block writes 23 over it.
        If i = 23 Then

            un.Visible = True
            deux.Visible = True
            trois.Visible = True
            quatre.Visible = True
            cinq.Visible = True
            six.Visible = True
            sept.Visible = True
            huit.Visible = True
            neuf.Visible = True
            dix.Visible = True
            onze.Visible = True
            douze.Visible = True
            treize.Visible = True
            quatorze.Visible = True
            quinze.Visible = True
            seize.Visible = True
            DixSept.Visible = True
            DixHuit.Visible = True
            DixNeuf.Visible = True
            Vingt.Visible = True
            VingtUn.Visible = True
            VingtDeux.Visible = True
            VingtTrois.Visible = True
            VingtQuatre.Visible = False
            VingtCinq.Visible = False
            VingtSix.Visible = False
            VingtSept.Visible = False
            VingtHuit.Visible = False
            VingtNeuf.Visible = False
            Trente.Visible = False
            Chiffre.Text = 23
            Lettre.Text = "vingt-trois"
            vingttroisfruit.play()
        End If
        ' "24" and "024" both reach this block, since the leading zero adds nothing. Each
        ' keystroke on the way runs an earlier block first.
        If i = 24 Then

            un.Visible = True
            deux.Visible = True
            trois.Visible = True
            quatre.Visible = True
            cinq.Visible = True
            six.Visible = True
            sept.Visible = True
            huit.Visible = True
            neuf.Visible = True
            dix.Visible = True
            onze.Visible = True
            douze.Visible = True
            treize.Visible = True
            quatorze.Visible = True
            quinze.Visible = True
            seize.Visible = True
            DixSept.Visible = True
            DixHuit.Visible = True
            DixNeuf.Visible = True
            Vingt.Visible = True
            VingtUn.Visible = True
            VingtDeux.Visible = True
            VingtTrois.Visible = True
            VingtQuatre.Visible = True
            VingtCinq.Visible = False
            VingtSix.Visible = False
            VingtSept.Visible = False
            VingtHuit.Visible = False
            VingtNeuf.Visible = False
            Trente.Visible = False
            Chiffre.Text = 24
            Lettre.Text = "vingt-quatre"
            vingtquatrefruit.play()
        End If
        ' Halves round to even, so "25.5" reaches the block for 26 and "24.5" the block for 24.
        ' This block takes only values strictly between 24.5 and 25.5.
        If i = 25 Then

            un.Visible = True
            deux.Visible = True
            trois.Visible = True
            quatre.Visible = True
            cinq.Visible = True
            six.Visible = True
            sept.Visible = True
            huit.Visible = True
            neuf.Visible = True
            dix.Visible = True
            onze.Visible = True
            douze.Visible = True
            treize.Visible = True
            quatorze.Visible = True
            quinze.Visible = True
            seize.Visible = True
            DixSept.Visible = True
            DixHuit.Visible = True
            DixNeuf.Visible = True
            Vingt.Visible = True
            VingtUn.Visible = True
            VingtDeux.Visible = True
            VingtTrois.Visible = True
            VingtQuatre.Visible = True
            VingtCinq.Visible = True
            VingtSix.Visible = False
            VingtSept.Visible = False
            VingtHuit.Visible = False
            VingtNeuf.Visible = False
            Trente.Visible = False
            Chiffre.Text = 25
            Lettre.Text = "vingt-cinq"
            vingtcinqfruit.play()
        End If
        If i = 26 Then

            un.Visible = True
            deux.Visible = True
            trois.Visible = True
            quatre.Visible = True
            cinq.Visible = True
            six.Visible = True
            sept.Visible = True
            huit.Visible = True
            neuf.Visible = True
            dix.Visible = True
            onze.Visible = True
            douze.Visible = True
            treize.Visible = True
            quatorze.Visible = True
            quinze.Visible = True
            seize.Visible = True
            DixSept.Visible = True
            DixHuit.Visible = True
            DixNeuf.Visible = True
            Vingt.Visible = True
            VingtUn.Visible = True
            VingtDeux.Visible = True
            VingtTrois.Visible = True
            VingtQuatre.Visible = True
            VingtCinq.Visible = True
            VingtSix.Visible = True
            VingtSept.Visible = False
            VingtHuit.Visible = False
            VingtNeuf.Visible = False
            Trente.Visible = False
            Chiffre.Text = 26
            Lettre.Text = "vingt-six"
            vingtsixfruit.play()
        End If
        ' A typed "27" passes through "2" and then lands here. Both buttons end up on, because 27
        ' lies between 0 and 30.
        If i = 27 Then

            un.Visible = True
            deux.Visible = True
            trois.Visible = True
            quatre.Visible = True
            cinq.Visible = True
            six.Visible = True
            sept.Visible = True
            huit.Visible = True
            neuf.Visible = True
            dix.Visible = True
            onze.Visible = True
            douze.Visible = True
            treize.Visible = True
            quatorze.Visible = True
            quinze.Visible = True
            seize.Visible = True
            DixSept.Visible = True
            DixHuit.Visible = True
            DixNeuf.Visible = True
            Vingt.Visible = True
            VingtUn.Visible = True
            VingtDeux.Visible = True
            VingtTrois.Visible = True
            VingtQuatre.Visible = True
            VingtCinq.Visible = True
            VingtSix.Visible = True
            VingtSept.Visible = True
            VingtHuit.Visible = False
            VingtNeuf.Visible = False
            Trente.Visible = False
            Chiffre.Text = 27
            Lettre.Text = "vingt-sept"
            vingtseptfruit.play()
        End If
        ' Typing "28" after "2" goes from two pictures to twenty-eight in one pass, because the
        ' block sets all thirty states.
        If i = 28 Then

            un.Visible = True
            deux.Visible = True
            trois.Visible = True
            quatre.Visible = True
            cinq.Visible = True
            six.Visible = True
            sept.Visible = True
            huit.Visible = True
            neuf.Visible = True
            dix.Visible = True
            onze.Visible = True
            douze.Visible = True
            treize.Visible = True
            quatorze.Visible = True
            quinze.Visible = True
            seize.Visible = True
            DixSept.Visible = True
            DixHuit.Visible = True
            DixNeuf.Visible = True
            Vingt.Visible = True
            VingtUn.Visible = True
            VingtDeux.Visible = True
            VingtTrois.Visible = True
            VingtQuatre.Visible = True
            VingtCinq.Visible = True
            VingtSix.Visible = True
            VingtSept.Visible = True
            VingtHuit.Visible = True
            VingtNeuf.Visible = False
            Trente.Visible = False
            Chiffre.Text = 28
            Lettre.Text = "vingt-huit"
            vingthuitfruit.play()
        End If
        ' At 29 Suivant is still on, so one more click or a typed "30" reaches the last block.
        If i = 29 Then

            un.Visible = True
            deux.Visible = True
            trois.Visible = True
            quatre.Visible = True
            cinq.Visible = True
            six.Visible = True
            sept.Visible = True
            huit.Visible = True
            neuf.Visible = True
            dix.Visible = True
            onze.Visible = True
            douze.Visible = True
            treize.Visible = True
            quatorze.Visible = True
            quinze.Visible = True
            seize.Visible = True
            DixSept.Visible = True
            DixHuit.Visible = True
            DixNeuf.Visible = True
            Vingt.Visible = True
            VingtUn.Visible = True
            VingtDeux.Visible = True
            VingtTrois.Visible = True
            VingtQuatre.Visible = True
            VingtCinq.Visible = True
            VingtSix.Visible = True
            VingtSept.Visible = True
            VingtHuit.Visible = True
            VingtNeuf.Visible = True
            Trente.Visible = False
            Chiffre.Text = 29
            Lettre.Text = "vingt-neuf"
            vingtneuffruit.play()
        End If
        ' Besides "30", texts such as "29.6", "30.5" (the half goes to even) and "30xyz" land
        ' here. "31" and above match no block. Typing "301" after "30" keeps the thirty pictures
        ' and "trente", while Chiffre shows "301".
        If i = 30 Then

            un.Visible = True
            deux.Visible = True
            trois.Visible = True
            quatre.Visible = True
            cinq.Visible = True
            six.Visible = True
            sept.Visible = True
            huit.Visible = True
            neuf.Visible = True
            dix.Visible = True
            onze.Visible = True
            douze.Visible = True
            treize.Visible = True
            quatorze.Visible = True
            quinze.Visible = True
            seize.Visible = True
            DixSept.Visible = True
            DixHuit.Visible = True
            DixNeuf.Visible = True
            Vingt.Visible = True
            VingtUn.Visible = True
            VingtDeux.Visible = True
            VingtTrois.Visible = True
            VingtQuatre.Visible = True
            VingtCinq.Visible = True
            VingtSix.Visible = True
            VingtSept.Visible = True
            VingtHuit.Visible = True
            VingtNeuf.Visible = True
            Trente.Visible = True
            Chiffre.Text = 30
            Lettre.Text = "trente"
            ' trentefruit plays even when the count was already 30. Typing a decimal point, which
            ' takes the text from "30" to "30.", restarts it.
            trentefruit.play()
        End If

    End Sub

    ''' <summary>
    ''' Nothing is saved when the form goes: the count in i is lost with it. A new MFNombres starts
    ''' over from its field initializers and Load, at zero with every picture hidden.
    ''' </summary>
    Private Sub BtnQuitter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnQuitter.Click
        ' The designer sets ControlBox to False, so the title bar has no close button and this
        ' button is the form's own way out. Dispose destroys the form and its window directly, and
        ' unlike Close it does not raise FormClosing or FormClosed. The designer's Dispose
        ' disposes only what is in components. The SoundPlayer fields are not added to it.
        Dispose()
    End Sub

End Class
