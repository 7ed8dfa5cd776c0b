''' <summary>
''' Counting window for the counts 0 to 30. A count n shows the first n pictures in the fixed order
''' un, deux ... VingtNeuf, Trente, writes the digits to Chiffre and the English word to Lettre, and
''' plays the clip for n. Three handlers set this state: the Next click, the Previous click, and
''' NbreFruit's TextChanged handler. Both clicks trigger the TextChanged handler by writing
''' NbreFruit.Text.
''' </summary>
Public Class MANombres
    Dim a As Integer
    Dim b As Integer
    Dim c As Integer
    Dim d As Integer
    Dim f As Integer
    Dim g As Integer
    Dim h As Integer
    ''' <summary>
    ''' i is the current count. Load sets it to 0, the Next and Previous clicks change it by one,
    ''' and the TextChanged handler resets it from Val(NbreFruit.Text). After any handler finishes,
    ''' i equals the rounded value of NbreFruit's text, or 0 while the box is empty.
    ''' </summary>
    Dim i As Integer
    Dim j As Integer
    Dim k As Integer
    Dim l As Integer
    Dim m As Integer
    Dim n As Integer
    Dim o As Integer
    Dim p As Integer
    Dim q As Integer
    Dim r As Integer
    Dim s As Integer
    Dim t As Integer
    Dim u As Integer
    Dim v As Integer
    Dim w As Integer
    Dim x As Integer
    Dim a1 As Integer
    Dim b1 As Integer
    Dim c1 As Integer
    Dim d1 As Integer
    Dim f1 As Integer
    Dim g1 As Integer
    Dim h1 As Integer
    Dim i1 As Integer
    Dim j1 As Integer
    Dim k1 As Integer
    Dim l1 As Integer
    Dim m1 As Integer
    Dim n1 As Integer
    Dim o1 As Integer
    Dim p1 As Integer
    Dim q1 As Integer
    Dim r1 As Integer
    Dim s1 As Integer
    Dim t1 As Integer
    Dim u1 As Integer
    Dim v1 As Integer
    Dim w1 As Integer
    Dim x1 As Integer
    Dim y1 As Integer
    Dim y2 As Integer
    Dim y3 As Integer
    Dim y4 As Integer
    Dim y5 As Integer
    Dim y6 As Integer
    Dim y7 As Integer
    Dim y8 As Integer
    Dim y9 As Integer
    Dim y10 As Integer
    Dim y11 As Integer
    Dim y12 As Integer
    Dim y13 As Integer
    Dim y14 As Integer
    Dim y15 As Integer
    Dim y16 As Integer
    Dim y17 As Integer
    Dim y18 As Integer
    Dim y19 As Integer
    Dim y20 As Integer
    Dim y21 As Integer
    Dim y22 As Integer
    Dim y23 As Integer
    Dim z1 As Integer
    Dim z2 As Integer
    Dim z3 As Integer
    Dim z4 As Integer
    Dim z5 As Integer
    Dim z6 As Integer
    Dim z7 As Integer
    Dim z8 As Integer
    Dim z9 As Integer
    Dim z10 As Integer
    Dim z11 As Integer
    Dim z12 As Integer
    Dim z13 As Integer
    Dim z14 As Integer
    Dim z15 As Integer
    Dim z16 As Integer
    Dim z17 As Integer
    Dim z18 As Integer
    Dim z19 As Integer
    Dim z20 As Integer
    Dim z21 As Integer
    Dim z22 As Integer
    Dim z23 As Integer
    Dim question As Integer
    ''' <summary>
    ''' One player per count from 0 to 30, each built from a fixed absolute path when the form is
    ''' constructed. The constructor only records the path. The file is read on the first Play, so a
    ''' missing or unreadable file raises its exception in whichever handler first plays that count.
    ''' Play returns at once and the clip plays in the background. Starting another clip cuts off
    ''' the one playing, so quick clicks only let the last clip finish.
    ''' </summary>
    Dim zerofruit = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\maths\TOCOMPTER\zerofruit.wav")
    ''' <summary>
    ''' No player field has an As clause, and a field declared at class level does not take its type
    ''' from its initializer, so every one of them is typed Object. That compiles only with Option
    ''' Strict Off. It means each lowercase play() call below is bound at run time by name, ignoring
    ''' case, to SoundPlayer.Play. A misspelled member name on one of these fields therefore builds
    ''' without error and fails only when a handler reaches that count.
    ''' </summary>
    Dim unfruit = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\maths\TOCOMPTER\unfruit.wav")
    ''' <summary>
    ''' A player is tied to its count only by the If block that calls it, not by any table or index.
    ''' Changing the clip for one count means changing the path here. Adding a count means a new
    ''' field, a new block with its own play line in the TextChanged handler, and matching blocks in
    ''' the two click handlers. Play is called for these fields from that handler alone, and for
    ''' zerofruit also from Load.
    ''' </summary>
    Dim deuxfruit = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\maths\TOCOMPTER\deuxfruit.wav")
    Dim troisfruit = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\maths\TOCOMPTER\troisfruit.wav")
    Dim quatrefruit = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\maths\TOCOMPTER\quatrefruit.wav")
    Dim cinqfruit = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\maths\TOCOMPTER\cinqfruit.wav")
    Dim sixfruit = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\maths\TOCOMPTER\sixfruit.wav")
    Dim septfruit = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\maths\TOCOMPTER\septfruit.wav")
    Dim huitfruit = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\maths\TOCOMPTER\huitfruit.wav")
    Dim neuffruit = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\maths\TOCOMPTER\neuffruit.wav")
    Dim dixfruit = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\maths\TOCOMPTER\dixfruit.wav")
    Dim onzefruit = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\maths\TOCOMPTER\onzefruit.wav")
    Dim douzefruit = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\maths\TOCOMPTER\douzefruit.wav")
    Dim treizefruit = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\maths\TOCOMPTER\treizefruit.wav")
    Dim quatorzefruit = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\maths\TOCOMPTER\quatorzefruit.wav")
    Dim quinzefruit = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\maths\TOCOMPTER\quinzefruit.wav")
    Dim seizefruit = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\maths\TOCOMPTER\seizefruit.wav")
    Dim dixseptfruit = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\maths\TOCOMPTER\dixseptfruit.wav")
    Dim dixhuitfruit = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\maths\TOCOMPTER\dixhuitfruit.wav")
    Dim dixneuffruit = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\maths\TOCOMPTER\dixneuffruit.wav")
    ''' <summary>
    ''' This one clip is read from the COMPTER folder, while every other count uses TOCOMPTER.
    ''' Moving the audio tree has to keep both folders.
    ''' </summary>
    Dim vingtfruit = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\maths\COMPTER\vingtfruit.wav")
    Dim vingtunfruit = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\maths\TOCOMPTER\vingtunfruit.wav")
    Dim vingtdeuxfruit = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\maths\TOCOMPTER\vingtdeuxfruit.wav")
    Dim vingttroisfruit = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\maths\TOCOMPTER\vingttroisfruit.wav")
    Dim vingtquatrefruit = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\maths\TOCOMPTER\vingtquatrefruit.wav")
    Dim vingtcinqfruit = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\maths\TOCOMPTER\vingtcinqfruit.wav")
    Dim vingtsixfruit = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\maths\TOCOMPTER\vingtsixfruit.wav")
    Dim vingtseptfruit = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\maths\TOCOMPTER\vingtseptfruit.wav")
    Dim vingthuitfruit = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\maths\TOCOMPTER\vingthuitfruit.wav")
    Dim vingtneuffruit = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\maths\TOCOMPTER\vingtneuffruit.wav")
    ''' <summary>
    ''' trentefruit is the last player. No field exists for a count above 30, so the count of 30 is
    ''' the top of the range that has its own clip.
    ''' </summary>
    Dim trentefruit = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\maths\TOCOMPTER\trentefruit.wav")


    ''' <summary>
    ''' Puts the window in the zero state when it opens. NbreFruit is left empty, and Val of empty
    ''' text is 0, which agrees with i = 0. The box is not written here, so the TextChanged handler
    ''' does not run and this zero state is applied directly.
    ''' </summary>
    Private Sub MANombres_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' tampon1 and tampon2 are hidden here, and no handler below sets their Visible again.
        ' Within this class they stay hidden for as long as the window is open.
        tampon1.Visible = False
        tampon2.Visible = False

        ' This writes the string "0", while the handlers write the Integer 0. Both produce the
        ' same digits, so the opening labels match the zero state that an emptied box produces
        ' later through the TextChanged handler.
        Chiffre.Text = "0"
        Lettre.Text = "zero"
        ' Previous starts disabled at zero. From then on the TextChanged handler sets both buttons
        ' from every count, typed or stepped, so the first Next click enables it.
        BtnPrecedent.Enabled = False

        ' The Next handler adds one to this value, so starting at 0 makes the first click show
        ' count 1 and play unfruit. If i were set to some other number here without writing
        ' NbreFruit, the first click would jump to that number plus one.
        i = 0

        ' If this clip cannot be loaded, Play throws before the pictures below are hidden.
        zerofruit.play()

        ' The designer leaves all thirty pictures visible, so they are hidden here to match the
        ' count of zero. Every handler keeps the rule that a picture is visible exactly when its
        ' place in the un..Trente order is at or below the count.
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
        ' Trente, the last picture in the order, belongs to count 30 alone. The i = 30 block of
        ' each of the three handlers is the only code here that makes it visible.
        Trente.Visible = False
    End Sub

    ''' <summary>
    ''' Advances the count by one. Writing NbreFruit.Text runs the TextChanged handler, which sets
    ''' the Enabled states of both buttons from the new count, applies the full display for it and
    ''' plays its clip, and the matching block below applies the visible pictures and text a second
    ''' time.
    ''' </summary>
    Private Sub BtnSuivant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSuivant.Click
        ' The only upper stop is the TextChanged handler disabling Next from 30 on, so counting up
        ' from below 30 stops at 30. A typed count of 30 or more has already disabled it. Stepping
        ' down from a typed count above 30 enables Next again at 30, and a click there gives 31.
        i = i + 1
        ' Assigning an Integer to Text converts it to its digits. Because the text always differs
        ' from the old one (i is the rounded value of that text), TextChanged is raised before the
        ' next line runs. That handler reads the same value back into i, enables Next below 30 and
        ' Previous above 0, hides the pictures above the count, sets Chiffre and Lettre and starts
        ' the clip.
        NbreFruit.Text = i

        ' At most one of these blocks matches, since nothing inside them changes i. Each block
        ' only turns pictures 1..n on; the pictures above n were already hidden by the TextChanged
        ' pass, which has also started the clip.
        If i = 1 Then ' Un couple de fruit
            ' A first click from the opening state lands here: i goes from 0 to 1 and the box
            ' reads "1". The TextChanged pass has already shown un, hidden the other twenty-nine
            ' pictures, written Chiffre and Lettre and started unfruit. After a Next click these
            ' lines are the last to write Chiffre and Lettre, so the digits and word for 1 have to
            ' agree with the TextChanged block for 1, or a clicked 1 and a typed 1 would read
            ' differently.
            un.Visible = True
            Chiffre.Text = 1
            Lettre.Text = "one"
        End If


        ' From count 1 a click arrives here with the box reading "2". The one picture that count 2
        ' adds over count 1 is deux, yet un is named again. Each block in this handler lists every
        ' picture from un up to its count instead of just the new one, so it does not rely on
        ' which count was on screen before the click.
        If i = 2 Then ' deux couple de fruit
            un.Visible = True
            deux.Visible = True
            Chiffre.Text = 2
            Lettre.Text = "two"
        End If

        ' A typed value that rounds to 2, such as "2.4", followed by one click also ends here. Val
        ' reads 2.4, the conversion to Integer gives 2, and the click makes i 3 and rewrites the
        ' box as "3", so the fraction the user typed is replaced by plain digits.
        If i = 3 Then ' trois couple de fruit
            un.Visible = True
            deux.Visible = True
            trois.Visible = True
            Chiffre.Text = 3
            Lettre.Text = "three"

        End If


        ' Reached by a click from 3. Since 4 lies strictly between 0 and 30, the TextChanged pass
        ' has left both Next and Previous enabled. It has also started quatrefruit before any of
        ' these lines run, so a click while the clip for 3 still plays cuts that clip off.
        If i = 4 Then '' quatre couple de fruit
            un.Visible = True
            deux.Visible = True
            trois.Visible = True
            quatre.Visible = True
            Chiffre.Text = 4
            Lettre.Text = "four"
        End If


        ' After a typed "-1", Next stays enabled because -1 is below 30. The first click gives 0,
        ' for which this handler has no block, so the display is the TextChanged zero state with
        ' the zero clip. The second click gives 1, and the sixth click from -1 reaches this block
        ' with five pictures.
        If i = 5 Then 'cinq couple de fruit
            un.Visible = True
            deux.Visible = True
            trois.Visible = True
            quatre.Visible = True
            cinq.Visible = True
            Chiffre.Text = 5
            Lettre.Text = "five"

        End If

        ' Chiffre.Text receives the Integer 6, which Visual Basic converts to the string "6"
        ' because Option Strict is off. The TextChanged pass wrote the same digits moments
        ' earlier, so on this path the text of Chiffre is the same before and after this line.
        If i = 6 Then 'six couple de fruit
            un.Visible = True
            deux.Visible = True
            trois.Visible = True
            quatre.Visible = True
            cinq.Visible = True
            six.Visible = True
            Chiffre.Text = 6
            Lettre.Text = "six"

        End If

        ' These Next blocks can only turn pictures on. A picture added to the form would need a
        ' True line in each Next block for the counts that show it. It would also need entries in
        ' the full True and False lists of the Previous and TextChanged handlers, since hiding it
        ' when the count drops below its place is done there, not here.
        If i = 7 Then 'sept couple de fruit
            un.Visible = True
            deux.Visible = True
            trois.Visible = True
            quatre.Visible = True
            cinq.Visible = True
            six.Visible = True
            sept.Visible = True
            Chiffre.Text = 7
            Lettre.Text = "seven"

        End If

        ' This block runs when the count before the click was 7. Typing "7.5" does not lead here:
        ' Val gives 7.5, which rounds half to even to 8, so the typed value already shows count 8
        ' through the TextChanged handler, and a click from there moves on to 9.
        If i = 8 Then ' huit couple de fruit
            un.Visible = True
            deux.Visible = True
            trois.Visible = True
            quatre.Visible = True
            cinq.Visible = True
            six.Visible = True
            sept.Visible = True
            huit.Visible = True

            Chiffre.Text = 8
            Lettre.Text = "eight"

        End If



        ' At 9 the TextChanged pass keeps both buttons enabled, as it does for any count from 1 to
        ' 29, so the count can move either way. A Previous click from here returns to 8 through
        ' that handler's block for 8, which lists all thirty pictures.
        If i = 9 Then ' neuf couple de fruit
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
            Lettre.Text = "nine"

        End If

        ' 10 is the first count with two digits, and Chiffre.Text = 10 writes "10". The word "ten"
        ' is written here, in the TextChanged block and in the Previous block for 10. After a
        ' click, the handler that ran last decides the word on screen, so the three copies have to
        ' stay the same.
        If i = 10 Then ' dix couple de fruit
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
            Lettre.Text = "ten"

        End If

        ' Typing "10.5" rounds to 10, half to even, so that box shows count 10 through the
        ' TextChanged handler. A click from there adds one, lands here with i = 11 and writes "11"
        ' to the box, replacing the typed fraction.
        If i = 11 Then ' onze couple de fruit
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
            Lettre.Text = "eleven"

        End If

        ' Typing "11.5" gives 12, because 12 is the even neighbour. It shows the same state as a
        ' click into this block, since the TextChanged block for 12 sets all thirty pictures, the
        ' digits and the word in both cases.
        If i = 12 Then ' douze couple de fruit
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
            Lettre.Text = "twelve"

        End If

        ' The picture this click adds compared with 12 is treize. Every True line here targets a
        ' picture that the TextChanged pass has already made visible, so the order of the lines
        ' inside this block does not change the final state.
        If i = 13 Then ' treize couple de fruit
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
            Lettre.Text = "thirteen"

        End If

        ' Count 14 is reached by a click from 13. If the clip for 13 is still sounding, the
        ' quatorzefruit Play called inside the TextChanged pass has already replaced it before
        ' this block runs, so quick clicks hear only part of each number.
        If i = 14 Then ' quatorze couple de fruit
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
            Lettre.Text = "fourteen"

        End If

        ' Fifteen clicks from the opening state arrive here. Each click runs one TextChanged pass
        ' and one matching block in this handler, so fifteen clips are started on the way, one for
        ' each count from 1 to 15.
        If i = 15 Then ' quinze couple de fruit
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
            Lettre.Text = "fifteen"

        End If


        ' A box typed as "015" is read by Val as 15. A click from it writes "16" back to the box,
        ' so leading zeros disappear from the box as soon as either button changes the count.
        If i = 16 Then ' seize couple de fruit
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
            Lettre.Text = "sixteen"

        End If

        ' The word "seventeen" is written here, in the TextChanged block for 17 and in the
        ' Previous block for 17. Those three lines are the only places in this class that give
        ' Lettre that word.
        If i = 17 Then ' dixsept couple de fruit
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
            Lettre.Text = "seventeen"

        End If


        ' This test reads i alone. At this point the box holds the digits of i, written just
        ' above, so a test on the box text would give the same answer for 18 as the test on i.
        If i = 18 Then ' dixhuit couple de fruit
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
            Lettre.Text = "eighteen"

        End If

        ' NbreFruit.Text was set from i just above, so the second test always agrees with i = 19.
        ' Comparing the text with the number 19 converts the text to a number.
        If i = 19 Or NbreFruit.Text = 19 Then ' dixneuf couple de fruit
            ' Because Or, unlike OrElse, evaluates both sides, the text side of this test is
            ' computed on every click, whatever i is. The text was written from i a moment ago, so
            ' it holds digits with at most a leading minus sign, and its conversion to a number
            ' succeeds.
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
            Chiffre.Text = 19
            Lettre.Text = "nineteen"

        End If

        ' Count 20 is the one whose clip, vingtfruit, is read from the COMPTER folder, and the
        ' TextChanged pass has started it before this block. If that file cannot be read, the
        ' exception leaves this click handler at its Text assignment. For that click this block
        ' does not run, although i is already 20.
        If i = 20 Then ' vingt couple de fruit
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
            Lettre.Text = "twenty"

        End If

        ' From 21 on the words have two parts written with a space, as in "twenty one". The
        ' Previous and TextChanged blocks for 21 use the same spelling, so the label does not
        ' change between a clicked and a typed 21.
        If i = 21 Then ' vingtun couple de fruit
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
            Lettre.Text = "twenty one"

        End If

        ' A clicked 22 shows the first twenty-two pictures in the un to VingtDeux order. The eight
        ' pictures from VingtTrois to Trente were hidden by the TextChanged pass, since this block
        ' sets nothing to False.
        If i = 22 Then ' vingtdeux couple de fruit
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
            Lettre.Text = "twenty two"

        End If

        ' Typing "23" runs the TextChanged handler for "2" and for "23" with no click handler
        ' involved, so this block sees 23 only after a Next click from 22.
        If i = 23 Then ' vingttrois couple de fruit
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
            Lettre.Text = "twenty three"

        End If

        ' Rounding matters near here: a typed "23.5" rounds to the even 24, so that box already
        ' shows count 24. A click from it skips this block and lands on 25.
        If i = 24 Then ' vingtquatre couple de fruit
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
            Lettre.Text = "twenty four"

        End If


        ' From 24 the one new picture is VingtCinq. The list still names all twenty-five in the
        ' same un to VingtCinq order that the Load and TextChanged handlers use, so the lists can
        ' be compared line by line.
        If i = 25 Then ' vingtcinq couple de fruit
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
            Lettre.Text = "twenty five"

        End If


        ' After this block the box reads "26" and i is 26. The two agree because the TextChanged
        ' pass set i from the very text that this handler wrote from i.
        If i = 26 Then ' vingtsix couple de fruit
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
            Lettre.Text = "twenty six"

        End If


        ' 27 is below 30, so the TextChanged pass left Next enabled for this click. Three more
        ' clicks, through 28 and 29, reach 30 and turn Next off.
        If i = 27 Then ' vingtsept couple de fruit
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
            Lettre.Text = "twenty seven"

        End If

        ' Count 28 writes "twenty eight" to Lettre. From here the clicks to 29 and then to 30 are
        ' the last two that Next allows when counting up from below 30.
        If i = 28 Then ' vingthuit couple de fruit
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
            Lettre.Text = "twenty eight"

        End If


        ' 29 is the highest count at which the TextChanged pass leaves Next enabled. One more
        ' click runs this handler with i = 30. After that, Next stays off until a Previous click
        ' or a typed value brings the count below 30 again.
        If i = 29 Then ' vingtneuf couple de dix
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
            Lettre.Text = "twenty nine"

        End If


        ' Reached only when the click started at 29. Next was disabled above before the increment,
        ' so at 30 only Previous is left to move the count.
        If i = 30 Then ' trente couple de fruit
            ' All thirty pictures are shown here and Lettre reads "thirty", the same state that
            ' the TextChanged block for 30 has just written before starting trentefruit.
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
            Lettre.Text = "thirty"

        End If


    End Sub


    ''' <summary>
    ''' Steps the count down by one. Writing NbreFruit.Text runs the TextChanged handler first, so
    ''' the pictures, Chiffre, Lettre and clip are already set for the new count when the blocks
    ''' below run. These blocks then set the same pictures and text again.
    ''' </summary>
    Private Sub BtnPrecedent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrecedent.Click
        ' The count does not go below zero. From zero or a typed negative value a click sets it to
        ' zero, and the TextChanged handler then disables Previous.
        i = If(i > 0, i - 1, 0)
        ' The new text always differs from the old one, so the TextChanged handler runs here and
        ' enables Previous above 0 and Next below 30.
        NbreFruit.Text = i

        ' The TextChanged handler has just enabled Next only below 30. This line also enables it at
        ' exactly 30, so stepping down from a typed 31 to 30 turns it back on.
        If i = 30 Then BtnSuivant.Enabled = True


        ' Only un is hidden here because, from a positive count, this button reaches zero only
        ' from 1. The TextChanged pass has already hidden all thirty pictures and set Chiffre and
        ' Lettre.
        If i = 0 Then
            ' After this block the count is 0. The TextChanged pass has turned Previous off and
            ' Next on, so the next change has to come from a Next click or from typing. The zero
            ' clip for this step was started in that pass, not here.
            un.Visible = False
            Chiffre.Text = 0
            Lettre.Text = "zero"
        End If


        ' Unlike the Next handler, these blocks write all thirty pictures. Each one leaves the
        ' full state for its count without relying on what was visible before.
        If i = 1 Then ' un couple de fruit
            ' Stepping from 2 to 1 ends here. This block and the TextChanged block for 1 write the
            ' same values to all thirty pictures and both labels, so after the click the window
            ' looks as it does after typing "1". No block in this handler plays a clip; the sound
            ' for the new count comes from the TextChanged pass.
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
            Lettre.Text = "one"
        End If


        ' A Previous click from 3 ends here: i becomes 2 and the box reads "2". trois, the picture
        ' that count 3 added, is hidden both by the TextChanged pass and again by the False line
        ' below.
        If i = 2 Then ' deux couple de fruit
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
            Lettre.Text = "two"
        End If


        ' Reached from 4, whether 4 was typed or reached by Next. It is also reached from typed
        ' values that round to 4, such as "4.4" or "3.5". In each case the click replaces the box
        ' text with "3".
        If i = 3 Then ' trois couple de fruit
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
            Lettre.Text = "three"

        End If


        ' From 5, this click hides cinq. Each block here for the counts 1 to 30 is the matching
        ' TextChanged block without its Play call. A change to the layout of one count therefore
        ' has to be made in both places to keep clicked and typed counts alike.
        If i = 4 Then '' quatre couple de fruit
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
            Lettre.Text = "four"
        End If

        ' At 5 both buttons are enabled by the TextChanged pass, as for any count from 1 to 29, so
        ' the count can leave 5 in either direction.
        If i = 5 Then 'cinq couple de fruit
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
            Lettre.Text = "five"
        End If


        ' Six Previous clicks from a typed "12" pass through 11, 10, 9, 8 and 7 and end here at 6.
        ' Each click plays the clip of the count it lands on, through the TextChanged pass.
        If i = 6 Then 'six couple de fruit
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

        ' The test i = 7 uses the value the TextChanged pass has just read back from the box.
        ' Since the box was written from i, that value equals the decremented one, for example 8 -
        ' 1 = 7.
        If i = 7 Then 'sept couple de fruit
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
            Lettre.Text = "seven"

        End If

        ' Chiffre receives the Integer 8, converted to "8". It overwrites the raw copy of the box
        ' that the TextChanged handler made first, which for a Previous click already reads "8".
        If i = 8 Then ' huit couple de fruit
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
            Lettre.Text = "eight"

        End If



        ' The False lines here start at dix, the picture that count 10 added. A click from 10 is
        ' the usual way in, and the next click would hide neuf in the block for 8.
        If i = 9 Then ' neuf couple de fruit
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
            Lettre.Text = "nine"

        End If

        ' Reached from 11, including a typed "10.6", which rounds to 11. The click then writes
        ' "10" to the box, and this block shows ten pictures.
        If i = 10 Then ' dix couple de fruit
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
            Lettre.Text = "ten"

        End If

        ' From 12, onze stays visible and douze is hidden. The block for 11 is the one place in
        ' this handler that writes "eleven" to Lettre.
        If i = 11 Then ' onze couple de fruit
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
            Lettre.Text = "eleven"

        End If

        ' The word "twelve" here matches the TextChanged block for 12. After a Previous click this
        ' assignment runs last, so it decides what stays in Lettre.
        If i = 12 Then ' douze couple de fruit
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
            Lettre.Text = "twelve"

        End If

        ' Typing "14" and then clicking Previous ends here. The TextChanged handler runs three
        ' times in all, for "1", for "14" and then for the "13" written by the click, and starts
        ' three clips.
        If i = 13 Then ' treize couple de fruit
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
            Lettre.Text = "thirteen"

        End If

        ' From 15 the change is that quinze is hidden. quatorze and the thirteen pictures before
        ' it stay visible and are set again below.
        If i = 14 Then ' quatorze couple de fruit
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
            Lettre.Text = "fourteen"

        End If

        ' Count 15 shows un to quinze. The fifteen False lines after them cover seize to Trente.
        If i = 15 Then ' quinze couple de fruit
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
            Lettre.Text = "fifteen"

        End If


        ' After the click the box reads "16". If the box had held "17abc", Val read 17 from it, so
        ' this click replaces the letters with plain digits.
        If i = 16 Then ' seize couple de fruit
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
            Lettre.Text = "sixteen"

        End If

        ' Half-to-even rounding reads both "17.5" and "18.5" as 18, so a Previous click from
        ' either typed value lands here at 17.
        If i = 17 Then ' dixsept couple de fruit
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
            Lettre.Text = "seventeen"

        End If


        ' Reached from 19. DixNeuf is the one picture hidden compared with count 19, and the
        ' labels read 18 and "eighteen".
        If i = 18 Then ' dixhuit couple de fruit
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
            Lettre.Text = "eighteen"

        End If

        ' This test compares i alone, while the Next handler's 19 test also reads the box. At this
        ' point the box holds "19", so both handlers select their 19 block under the same
        ' condition.
        If i = 19 Then ' dixneuf couple de fruit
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
            Lettre.Text = "nineteen"

        End If

        ' Stepping from 21 to 20 plays vingtfruit, the clip from the COMPTER folder, through the
        ' TextChanged pass. If that clip throws, this click handler stops at its Text assignment,
        ' so neither the Next re-enable line nor this block runs.
        If i = 20 Then ' vingt couple de fruit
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
            Lettre.Text = "twenty"

        End If

        ' VingtUn, the picture that count 21 adds over 20, is the last True line. VingtDeux to
        ' Trente are the nine pictures hidden.
        If i = 21 Then ' vingtun couple de fruit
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
            Lettre.Text = "twenty one"

        End If

        ' 22 is reached from 23 here. The words for 21 to 29 are written with a space between the
        ' tens and the unit, as in "twenty two", matching the other two handlers.
        If i = 22 Then ' vingtdeux couple de fruit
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
            Lettre.Text = "twenty two"

        End If

        ' Typing "23" reaches the same state as this block without any click, since the
        ' TextChanged block for 23 sets the same thirty pictures, digits and word.
        If i = 23 Then ' vingttrois couple de fruit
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
            Lettre.Text = "twenty three"

        End If

        ' From 25, VingtCinq is hidden. Five Previous clicks from 29 end here, passing 28, 27, 26
        ' and 25, one count per click.
        If i = 24 Then ' vingtquatre couple de fruit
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
            Lettre.Text = "twenty four"

        End If


        ' Count 25 shows twenty-five pictures and hides five, VingtSix to Trente.
        If i = 25 Then ' vingtcinq couple de fruit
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
            Lettre.Text = "twenty five"

        End If


        ' Only a click from 27 reaches this block. A typed "26.5" already reads as 26, the even
        ' neighbour, so a click from it gives 25.
        If i = 26 Then ' vingtsix couple de fruit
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
            Lettre.Text = "twenty six"

        End If


        ' After this block the count is 27. The TextChanged pass has enabled Next as well, since
        ' 27 is below 30.
        If i = 27 Then ' vingtsept couple de fruit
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
            Lettre.Text = "twenty seven"

        End If

        ' From 29, VingtNeuf is hidden. This block and the one for 29 differ from their
        ' TextChanged counterparts only in making no Play call.
        If i = 28 Then ' vingthuit couple de fruit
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
            Lettre.Text = "twenty eight"

        End If


        ' A Previous click from 30 ends here. Next was off at 30, and the TextChanged pass for 29
        ' turns it back on, so both buttons are active again.
        If i = 29 Then ' vingtneuf couple de dix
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
            Lettre.Text = "twenty nine"

        End If

        ' Reached from a box that reads 31, whether typed or reached by Next after stepping back
        ' to 30. The TextChanged block for 30 has already shown all thirty pictures and started
        ' trentefruit, and Next was turned back on just above. Typing 35 and clicking Previous
        ' five times walks through 34, 33, 32 and 31 with only Chiffre changing, and the fifth
        ' click reaches this block.
        If i = 30 Then ' trente couple de fruit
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
            Lettre.Text = "thirty"

        End If
    End Sub

    ''' <summary>
    ''' Runs on every change to NbreFruit's text. That covers each keystroke and each write by the
    ''' Next and Previous handlers. It resets i from the text and rebuilds the whole display, so it
    ''' is the one place that fully defines what a count looks like. It enables Next only below 30
    ''' and Previous only above 0. Typing 25 runs it twice: first for "2", with two pictures and
    ''' the two clip, then for "25", whose clip cuts off the first.
    ''' </summary>
    Private Sub NbreFruit_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NbreFruit.TextChanged
        ' Copies the raw text first, and a matching block below replaces it with the plain number.
        ' For a value that matches no block, such as "31" or "-2", Chiffre keeps the raw text
        ' while the pictures, Lettre and the sound stay as they were. Text "2.5" shows "2.5" here,
        ' and the i = 2 block then overwrites it with "2".
        Chiffre.Text = NbreFruit.Text
        ' Val reads the leading number and skips spaces. So "" and "abc" give 0, "12abc" gives 12,
        ' "1 2" gives 12 and "&H1E" gives 30. The Double is rounded to an Integer with halves
        ' going to the even number, so "3.5" gives 4 and "2.5" gives 2. A value beyond the Integer
        ' range, such as "99999999999", is held at the nearest Integer limit.
        i = Math.Max(Integer.MinValue, Math.Min(Integer.MaxValue, Val(NbreFruit.Text)))
        ' Every count, typed or stepped by the two buttons, sets the step buttons here.
        BtnSuivant.Enabled = i < 30
        ' The two tests split the counts into three bands. From a typed "-4", Next is on and
        ' Previous off, and four Next clicks reach 0 through -3, -2 and -1, where the zero block
        ' runs. From 1 to 29 both buttons are on. At 30 and above, Next is off and Previous on.
        BtnPrecedent.Enabled = i > 0

        ' Text with no leading number also lands here, so clearing the box or typing letters shows
        ' the zero state and plays the zero clip. NbreFruit itself keeps whatever was typed.
        If i = 0 Then
            ' Values that round to 0 land here as well, such as "0.5", which goes to the even 0,
            ' or "-0.4". The box keeps the typed text while Chiffre shows 0.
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
            ' Overrides the raw text copied above, so an empty or non-numeric box still shows 0 in
            ' Chiffre.
            Chiffre.Text = 0
            ' The word "zero" is the one Load writes, so an emptied box and a freshly opened
            ' window show the same label.
            Lettre.Text = "zero"
            ' The zero clip starts on every run that reads 0. Each keystroke that leaves the box
            ' empty or non-numeric, such as typing "a" and then "ab", starts it again.
            zerofruit.play()

        End If


        ' Each block from here on writes all thirty pictures, the digits, the word and the clip.
        ' The result for a count is the same whether it was reached by typing, by Next or by
        ' Previous.
        If i = 1 Then ' Un couple de fruit
            ' Typed "1", "0.6" and "1.4" all round to 1 and reach this block. "0.5" does not,
            ' since half goes to the even 0.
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
            Lettre.Text = "one"
            ' The clip starts after the pictures and labels are set. If its file cannot be read,
            ' the exception leaves this handler with the display for 1 already in place. Inside a
            ' Next or Previous click, the same exception also ends that click handler at its Text
            ' assignment.
            unfruit.play()
        End If


        ' A Next click from 1 and a Previous click from 3 both run this block first, inside their
        ' Text assignment, before their own blocks for 2.
        If i = 2 Then ' deux couple de fruit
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
            Lettre.Text = "two"
            ' deuxfruit starts on each run that reads 2, including the first keystroke of any
            ' number from 20 to 29. Typing one of those numbers key by key briefly plays the clip
            ' for 2 before the second digit replaces it.
            deuxfruit.play()
        End If

        ' This block also runs for the first keystroke of any typed number that starts with 3. For
        ' "31" the second run matches no block, so three pictures and the word "three" remain
        ' while Chiffre shows "31".
        If i = 3 Then ' trois couple de fruit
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
            Lettre.Text = "three"
            ' Typing 30 key by key starts this clip for the "3" and then trentefruit for the "30",
            ' which cuts this one off.
            troisfruit.play()

        End If

        ' Typed "4.4" and "3.5" both come here. For "3.5", Chiffre first receives the raw "3.5"
        ' and then "4" from the line below.
        If i = 4 Then '' quatre couple de fruit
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
            Lettre.Text = "four"
            quatrefruit.play()
        End If

        ' Besides typing, this block runs for a Next click from 4 and a Previous click from 6,
        ' before those handlers write the same state again.
        If i = 5 Then 'cinq couple de fruit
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
            Lettre.Text = "five"
            cinqfruit.play()
        End If

        ' With six pictures on, the twenty-four False lines hide sept to Trente, including any
        ' that a higher count shown earlier had made visible.
        If i = 6 Then 'six couple de fruit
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

        ' Deleting the "1" from "17" leaves "7", so this block runs and hides the ten pictures
        ' from huit to DixSept that count 17 had shown.
        If i = 7 Then 'sept couple de fruit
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
            Lettre.Text = "seven"
            septfruit.play()

        End If

        ' A typed " 8" with a leading space reads as 8, since Val skips spaces. The box keeps the
        ' space while Chiffre shows "8".
        If i = 8 Then ' huit couple de fruit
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
            Lettre.Text = "eight"
            huitfruit.play()

        End If

        ' 9 is the highest single-digit count. Adding a second digit, as in "9" then "90", moves
        ' to a value above 30 where no block matches, so the nine pictures and the word "nine"
        ' stay.
        If i = 9 Then ' neuf couple de fruit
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
            Lettre.Text = "nine"
            neuffruit.play()

        End If
        ' Both keystrokes of "10" run this handler. The "1" shows one picture and starts unfruit,
        ' then "10" shows ten pictures and starts dixfruit, which cuts the first clip off.
        If i = 10 Then 'dix  couple de fruit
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
            Lettre.Text = "ten"
            dixfruit.play()
        End If

        ' The text "1 1" reaches here too, since Val ignores the space and reads 11. Chiffre then
        ' shows "11" instead of the typed text.
        If i = 11 Then ' onze couple de fruit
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
            Lettre.Text = "eleven"
            onzefruit.play()

        End If

        ' Count 12 shows un to douze. A Previous click from 13 and a Next click from 11 both run
        ' this block first, inside their Text assignment.
        If i = 12 Then ' douze couple de fruit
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
            Lettre.Text = "twelve"
            douzefruit.play()

        End If

        ' When the box changes from "30" straight to "13" in one edit, for instance by pasting,
        ' this single run hides the seventeen pictures from quatorze to Trente.
        If i = 13 Then ' treize couple de fruit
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
            Lettre.Text = "thirteen"
            treizefruit.play()

        End If

        ' Count 14 shows un to quatorze. The Chiffre line replaces the raw copy, so a typed "014"
        ' shows "14" in Chiffre while the box keeps the zero.
        If i = 14 Then ' quatorze couple de fruit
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
            Lettre.Text = "fourteen"
            quatorzefruit.play()

        End If

        ' Fifteen True lines are followed by fifteen False lines. The split point moves by one
        ' picture per count, which is how the blocks in this handler encode their count.
        If i = 15 Then ' quinze couple de fruit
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
            Lettre.Text = "fifteen"
            quinzefruit.play()

        End If


        ' A typed "16" arrives after a run for "1", so unfruit starts and is then cut off by
        ' seizefruit below.
        If i = 16 Then ' seize couple de fruit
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
            Lettre.Text = "sixteen"
            seizefruit.play()

        End If

        ' The Next, Previous and typed paths all end in this state for 17, because each of them
        ' runs this block, and the two click blocks write the same values after it.
        If i = 17 Then ' dixsept couple de fruit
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
            Lettre.Text = "seventeen"
            dixseptfruit.play()

        End If


        ' Typed "18", "17.5" and "18.5" reach here, since both halves go to the even neighbour,
        ' 18.
        If i = 18 Then ' dixhuit couple de fruit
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
            Lettre.Text = "eighteen"
            dixhuitfruit.play()

        End If

        ' DixNeuf is the last picture shown for 19, and the eleven pictures from Vingt to Trente
        ' are hidden.
        If i = 19 Then ' dixneuf couple de fruit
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
            Lettre.Text = "nineteen"
            dixneuffruit.play()

        End If

        ' Twenty pictures are on and ten are off. vingtfruit, played at the end, is the clip taken
        ' from the COMPTER folder, so a missing file there shows up at count 20 and nowhere else.
        If i = 20 Then ' vingt couple de fruit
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
            Lettre.Text = "twenty"
            vingtfruit.play()

        End If

        ' Typing "21" runs the block for 2 and then this one, so deuxfruit from the first
        ' keystroke is cut off by vingtunfruit.
        If i = 21 Then ' vingtun couple de fruit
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
            Lettre.Text = "twenty one"
            vingtunfruit.play()

        End If

        ' The eight pictures from VingtTrois onward are hidden here, so pasting "22" over "30"
        ' leaves exactly the first twenty-two.
        If i = 22 Then ' vingtdeux couple de fruit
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
            Lettre.Text = "twenty two"
            vingtdeuxfruit.play()

        End If

        ' Reached by Next from 22, by Previous from 24, or by text that Val reads as 23, such as
        ' "23abc". In that last case Chiffre shows "23" and the box keeps the letters.
        If i = 23 Then ' vingttrois couple de fruit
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
            Lettre.Text = "twenty three"
            vingttroisfruit.play()

        End If

        ' Typed "23.5" lands here rather than at 23, because halves round to the even neighbour,
        ' 24.
        If i = 24 Then ' vingtquatre couple de fruit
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
            Lettre.Text = "twenty four"
            vingtquatrefruit.play()

        End If


        ' At 25, five pictures remain hidden: VingtSix to Trente.
        If i = 25 Then ' vingtcinq couple de fruit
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
            Lettre.Text = "twenty five"
            vingtcinqfruit.play()

        End If


        ' For 26, both buttons were enabled before this block by the two tests above the zero
        ' block, so the button state does not depend on which block matches.
        If i = 26 Then ' vingtsix couple de fruit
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
            Lettre.Text = "twenty six"
            vingtsixfruit.play()

        End If


        ' Typed "27" and a Previous click from 28 both end in this state. From here Next reaches
        ' 30 in three clicks.
        If i = 27 Then ' vingtsept couple de fruit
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
            Lettre.Text = "twenty seven"
            vingtseptfruit.play()

        End If

        ' At 28 only VingtNeuf and Trente stay hidden.
        If i = 28 Then ' vingthuit couple de fruit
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
            Lettre.Text = "twenty eight"
            vingthuitfruit.play()

        End If


        ' 29 is the highest count at which this handler leaves Next enabled. VingtNeuf is the last
        ' picture shown, and Trente is the only one hidden.
        If i = 29 Then ' vingtneuf couple de dix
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
            Lettre.Text = "twenty nine"
            vingtneuffruit.play()

        End If

        ' 30 is the highest count with pictures, a word and a clip. Higher values match none of
        ' these blocks and only change Chiffre, through the copy at the top.
        If i = 30 Then ' trente couple de fruit
            ' This is the state for a typed "30" or a Next click from 29. The tests above have
            ' already turned Next off and Previous on.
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
            Lettre.Text = "thirty"
            ' trentefruit is the clip for 30. A run for a value above 30 or below 0 starts no
            ' clip, so the last clip started keeps playing until a run reads a count from 0 to 30.
            trentefruit.play()

        End If


    End Sub

    ''' <summary>
    ''' The designer turns ControlBox off, so this button is the window's visible way to close.
    ''' </summary>
    Private Sub BtnQuitter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnQuitter.Click
        ' Disposing the form removes the window. Through the designer's Dispose override it also
        ' disposes the components container that holds Timer1.
        Dispose()
    End Sub

End Class
