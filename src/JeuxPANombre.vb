''' <summary>
''' Runs a timed quiz on reading numbers. A combo box picks a level: some levels show digits and
''' expect the English word, others show words and expect digits, and the last level shows one
''' phrase about hundreds to billions and expects its digits. Choosing a level, or pressing
''' BtnOperation, builds two parallel lookup arrays and draws random indices into them. It writes
''' the prompts into Nbre1 to Nbre3, puts the expected answers into the hidden Tampon labels and
''' restarts the countdown in Chrono at 180. BtnReponse copies the expected answers into the
''' Reponse1Ok to Reponse3Ok labels; unless the countdown already reached zero, it then compares the
''' typed boxes with them and shows the found or missed indicators, while Timer1_Tick lowers Chrono
''' by one per tick and ends the round at zero. All shared state lives in the controls: the selected
''' combo index decides which branch every handler takes, and the Tampon texts carry the answers
''' from the round generator to the checker.
''' </summary>
Public Class JeuxPANombre
    ''' <summary>
    ''' Puts the form in an idle state before any level is chosen. The result indicators are hidden,
    ''' the three answer boxes are disabled and nothing is drawn yet, so no answer can be typed. It
    ''' then fills the level list and selects its first entry, which is a prompt rather than a
    ''' playable level.
    ''' </summary>
    Private Sub JeuxPANombre_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' ImageRater and TexteRater mark a missed round, and ImageTrouver and TexteTrouver mark a
        ' found one. Hiding all four, plus TempsFini, means no outcome is on screen before a round
        ' has actually been played.
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        ' Both buttons are visible from the start. While SelectedIndex is 0, neither button
        ' handler matches any of its branches, so pressing them before a level is chosen changes
        ' nothing on the form.
        BtnOperation.Visible = True
        BtnReponse.Visible = True
        ' The entry boxes stay disabled here. Every round-starting branch re-enables them (only
        ' Reponse1 for the last level), and that is what lets the player type an answer at all.
        Reponse1.Enabled = False
        Reponse2.Enabled = False
        Reponse3.Enabled = False
        ' The Tampon labels carry the expected answer for each slot. They stay hidden during a
        ' round, but BtnReponse compares against their Text, so they must hold the answers even
        ' though the player cannot see them.
        Tampon1Ok.Visible = False
        Tampon2Ok.Visible = False
        Tampon3Ok.Visible = False
        ' Only the first answer box and its solution label are cleared here. The second and third
        ' slots are cleared by whichever branch starts a round.
        Reponse1Ok.Text = ""
        Reponse1.Text = ""


        ' The order of these eight strings fixes the SelectedIndex that each handler tests. Index
        ' 0 is the prompt. Indices 1 to 3 show digits and expect words up to 20, 50 and 100,
        ' indices 4 to 6 show words and expect digits over the same ranges, and index 7 is the
        ' large-number level. Reordering or inserting entries would send the player into a
        ' different branch than the label suggests.
        Dim PayLoadvariable1 As String = "Choice"
        Dim PayLoadvariable2 As String = "Niveau1 Letter"
        Dim PayLoadvariable3 As String = "Niveau2 Letter"
        Dim PayLoadvariable4 As String = "Niveau3 Letter"
        Dim PayLoadvariable5 As String = "Niveau1 Figure"
        Dim PayLoadvariable6 As String = "Niveau2 Figure"
        Dim PayLoadvariable7 As String = "Niveau3 Figure"
        Dim PayLoadvariable8 As String = "Hundred, thousand, million, billion"
        ' AddRange appends the items in array order, so in an empty list they take indices 0 to 7
        ' in the order declared above.
        Nombre.Items.AddRange(New Object() {PayLoadvariable1, PayLoadvariable2, PayLoadvariable3, PayLoadvariable4, PayLoadvariable5, PayLoadvariable6, PayLoadvariable7, PayLoadvariable8})
        ' Changing the index from none to 0 raises SelectedIndexChanged. No branch there tests 0,
        ' so the handler runs without drawing anything or starting Timer1, and the form stays
        ' idle.
        Nombre.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Starts a new round whenever a level is picked in the list. The handler is a chain of
    ''' separate If blocks keyed on SelectedIndex; only one can match per call, and index 0 matches
    ''' none. Each block resets the display, restarts the countdown, builds its own local lookup
    ''' arrays and then draws random indices into them. BtnOperation_Click repeats these blocks one
    ''' for one, so a change to a level's tables or range must be made in both handlers for the two
    ''' ways of starting a round to agree.
    ''' </summary>
    Private Sub Nombre_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Nombre.SelectedIndexChanged
        ' Level 1 shows three numbers from 0 to 20 as digits, and the expected answers are their
        ' English words.
        If Nombre.SelectedIndex = 1 Then
            ' Clears the previous round: outcome indicators, prompts, typed answers and revealed
            ' solutions. Without this, text from the last level would still be on screen and could
            ' be compared by BtnReponse.
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            Nbre1.Text = ""
            Nbre2.Text = ""
            Nbre3.Text = ""
            Reponse1.Text = ""
            Reponse2.Text = ""
            Reponse3.Text = ""
            Reponse1Ok.Text = ""
            Reponse2Ok.Text = ""
            Reponse3Ok.Text = ""
            ' Re-hiding the Tampon labels keeps the new answers invisible until BtnReponse reveals
            ' them through the Reponse1Ok to Reponse3Ok labels.
            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False
            Tampon3Ok.Visible = False
            ' The countdown restarts at 180 whatever state the last round left it in. Timer1_Tick
            ' decrements this same text and ends the round at 0, and BtnReponse reads it to tell a
            ' timed-out round from a live one.
            Timer1.Start()
            Chrono.Text = "180"
            TempsFini.Visible = False
            ' Both buttons are made visible again, so a further round can always be started from
            ' either the list or BtnOperation.
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            ' All three boxes are enabled because level 1 asks for three answers. BtnReponse and
            ' Timer1_Tick disable them again when the round ends.
            Reponse1.Enabled = True
            Reponse2.Enabled = True
            Reponse3.Enabled = True
            Reponse1Ok.Text = ""
            Reponse1.Text = ""
            ' These locals are Integer and therefore start at 0, and the fill steps below depend
            ' on that starting value.
            Dim Nombre1 As Integer
            Dim Nombre2 As Integer
            Dim Nombre3 As Integer
            ' Dim X(21) gives indices 0 to 21, which is 22 slots. The fill writes indices 0 to 20
            ' and the draw never yields 21, so the last slot stays Nothing and is never read.
            Dim MotsJeton1(21) As String
            Dim MotsJeton2(21) As String

            ' Nombre1 is still 0 here, so Nombre1 + k is just k and each digit string lands at its
            ' own value; for example, index 7 holds "7". The draw that changes Nombre1 comes after
            ' both tables are filled. Moving it in front of the fill would shift every entry by
            ' the drawn value and push some writes past index 21.
            MotsJeton1(Nombre1 + 0) = "0"
            MotsJeton1(Nombre1 + 1) = "1"
            MotsJeton1(Nombre1 + 2) = "2"
            MotsJeton1(Nombre1 + 3) = "3"
            MotsJeton1(Nombre1 + 4) = "4"
            MotsJeton1(Nombre1 + 5) = "5"
            MotsJeton1(Nombre1 + 6) = "6"
            MotsJeton1(Nombre1 + 7) = "7"
            MotsJeton1(Nombre1 + 8) = "8"
            MotsJeton1(Nombre1 + 9) = "9"
            MotsJeton1(Nombre1 + 10) = "10"
            MotsJeton1(Nombre1 + 11) = "11"
            MotsJeton1(Nombre1 + 12) = "12"
            MotsJeton1(Nombre1 + 13) = "13"
            MotsJeton1(Nombre1 + 14) = "14"
            MotsJeton1(Nombre1 + 15) = "15"
            MotsJeton1(Nombre1 + 16) = "16"
            MotsJeton1(Nombre1 + 17) = "17"
            MotsJeton1(Nombre1 + 18) = "18"
            MotsJeton1(Nombre1 + 19) = "19"
            MotsJeton1(Nombre1 + 20) = "20"
            ' Word table parallel to the digit table: the same index gives the same number in both
            ' forms, and that is how a prompt and its expected answer stay in step. Index 0 holds
            ' "Zero" with a capital letter, unlike every other entry, and BtnReponse compares the
            ' typed answer against exactly this stored text.
            MotsJeton2(Nombre1 + 0) = "Zero"
            MotsJeton2(Nombre1 + 1) = "one"
            MotsJeton2(Nombre1 + 2) = "two"
            MotsJeton2(Nombre1 + 3) = "three"
            MotsJeton2(Nombre1 + 4) = "four"
            MotsJeton2(Nombre1 + 5) = "five"
            MotsJeton2(Nombre1 + 6) = "six"
            MotsJeton2(Nombre1 + 7) = "seven"
            MotsJeton2(Nombre1 + 8) = "eight"
            MotsJeton2(Nombre1 + 9) = "nine"
            MotsJeton2(Nombre1 + 10) = "ten"
            MotsJeton2(Nombre1 + 11) = "eleven"
            MotsJeton2(Nombre1 + 12) = "twelve"
            MotsJeton2(Nombre1 + 13) = "thirteen"
            MotsJeton2(Nombre1 + 14) = "fourteen"
            MotsJeton2(Nombre1 + 15) = "fifteen"
            MotsJeton2(Nombre1 + 16) = "sixteen"
            MotsJeton2(Nombre1 + 17) = "seventeen"
            MotsJeton2(Nombre1 + 18) = "eighteen"
            MotsJeton2(Nombre1 + 19) = "nineteen"
            MotsJeton2(Nombre1 + 20) = "twenty"

            ' Randomize seeds Rnd from the system timer, so each round draws a different sequence
            ' instead of repeating the same numbers on every run.
            Randomize()
            Nombre1 = Nombre1 + 1
            ' Rnd returns a Single in [0, 1), so 21 * Rnd lies in [0, 21), and Int floors it to
            ' 0..20, exactly the filled indices. Example: Rnd = 0.5 gives 10.5, which floors to
            ' 10, reading "10" and expecting "ten". Rnd = 0.999 gives 20.979, which floors to 20,
            ' the top entry.
            Nombre1 = CInt(Int((21 * Rnd()) + 0))
            ' The three draws are independent, so two or even all three slots can show the same
            ' number in one round.
            Nombre2 = CInt(Int((21 * Rnd()) + 0))
            Nombre3 = CInt(Int((21 * Rnd()) + 0))

            ' The prompt slots get the digit form, and the Tampon label in the same position gets
            ' the word at the same index. So slot 1's expected answer is always
            ' MotsJeton2(Nombre1), slot 2's is MotsJeton2(Nombre2), and so on.
            Nbre1.Text = MotsJeton1(Nombre1)
            Nbre2.Text = MotsJeton1(Nombre2)
            Nbre3.Text = MotsJeton1(Nombre3)
            Tampon1Ok.Text = MotsJeton2(Nombre1)
            Tampon2Ok.Text = MotsJeton2(Nombre2)
            Tampon3Ok.Text = MotsJeton2(Nombre3)
        End If


        ' Level 2 works like level 1 but over 0 to 50, so both tables grow to 51 filled entries
        ' and the draw widens to match.
        If Nombre.SelectedIndex = 2 Then
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            Nbre1.Text = ""
            Nbre2.Text = ""
            Nbre3.Text = ""
            Reponse1.Text = ""
            Reponse2.Text = ""
            Reponse3.Text = ""
            Reponse1Ok.Text = ""
            Reponse2Ok.Text = ""
            Reponse3Ok.Text = ""
            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False
            Tampon3Ok.Visible = False
            ' The same countdown reset as level 1: Timer1 runs again and Chrono goes back to 180,
            ' whatever the previous round ended on.
            Timer1.Start()
            Chrono.Text = "180"
            TempsFini.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse1.Enabled = True
            Reponse2.Enabled = True
            Reponse3.Enabled = True
            Reponse1Ok.Text = ""
            Reponse1.Text = ""
            Dim Nombre1 As Integer
            Dim Nombre2 As Integer
            Dim Nombre3 As Integer
            ' Bounds of 51 give slots 0 to 51. Only 0 to 50 are filled and drawn, so the last slot
            ' is never read.
            Dim MotsJeton1(51) As String
            Dim MotsJeton2(51) As String

            MotsJeton1(Nombre1 + 0) = "0"
            MotsJeton1(Nombre1 + 1) = "1"
            MotsJeton1(Nombre1 + 2) = "2"
            MotsJeton1(Nombre1 + 3) = "3"
            MotsJeton1(Nombre1 + 4) = "4"
            MotsJeton1(Nombre1 + 5) = "5"
            MotsJeton1(Nombre1 + 6) = "6"
            MotsJeton1(Nombre1 + 7) = "7"
            MotsJeton1(Nombre1 + 8) = "8"
            MotsJeton1(Nombre1 + 9) = "9"
            MotsJeton1(Nombre1 + 10) = "10"
            MotsJeton1(Nombre1 + 11) = "11"
            MotsJeton1(Nombre1 + 12) = "12"
            MotsJeton1(Nombre1 + 13) = "13"
            MotsJeton1(Nombre1 + 14) = "14"
            MotsJeton1(Nombre1 + 15) = "15"
            MotsJeton1(Nombre1 + 16) = "16"
            MotsJeton1(Nombre1 + 17) = "17"
            MotsJeton1(Nombre1 + 18) = "18"
            MotsJeton1(Nombre1 + 19) = "19"
            MotsJeton1(Nombre1 + 20) = "20"
            MotsJeton1(Nombre1 + 21) = "21"
            MotsJeton1(Nombre1 + 22) = "22"
            MotsJeton1(Nombre1 + 23) = "23"
            MotsJeton1(Nombre1 + 24) = "24"
            MotsJeton1(Nombre1 + 25) = "25"
            MotsJeton1(Nombre1 + 26) = "26"
            MotsJeton1(Nombre1 + 27) = "27"
            MotsJeton1(Nombre1 + 28) = "28"
            MotsJeton1(Nombre1 + 29) = "29"
            MotsJeton1(Nombre1 + 30) = "30"
            MotsJeton1(Nombre1 + 31) = "31"
            MotsJeton1(Nombre1 + 32) = "32"
            MotsJeton1(Nombre1 + 33) = "33"
            MotsJeton1(Nombre1 + 34) = "34"
            MotsJeton1(Nombre1 + 35) = "35"
            MotsJeton1(Nombre1 + 36) = "36"
            MotsJeton1(Nombre1 + 37) = "37"
            MotsJeton1(Nombre1 + 38) = "38"
            MotsJeton1(Nombre1 + 39) = "39"
            MotsJeton1(Nombre1 + 40) = "40"
            MotsJeton1(Nombre1 + 41) = "41"
            MotsJeton1(Nombre1 + 42) = "42"
            MotsJeton1(Nombre1 + 43) = "43"
            MotsJeton1(Nombre1 + 44) = "44"
            MotsJeton1(Nombre1 + 45) = "45"
            MotsJeton1(Nombre1 + 46) = "46"
            MotsJeton1(Nombre1 + 47) = "47"
            MotsJeton1(Nombre1 + 48) = "48"
            MotsJeton1(Nombre1 + 49) = "49"
            MotsJeton1(Nombre1 + 50) = "50"

            ' From 21 on, the words use a hyphen, as in "twenty-one". BtnReponse compares text
            ' with =, so an answer typed as "twenty one" does not match the stored form.
            MotsJeton2(Nombre1 + 0) = "Zero"
            MotsJeton2(Nombre1 + 1) = "one"
            MotsJeton2(Nombre1 + 2) = "two"
            MotsJeton2(Nombre1 + 3) = "three"
            MotsJeton2(Nombre1 + 4) = "four"
            MotsJeton2(Nombre1 + 5) = "five"
            MotsJeton2(Nombre1 + 6) = "six"
            MotsJeton2(Nombre1 + 7) = "seven"
            MotsJeton2(Nombre1 + 8) = "eight"
            MotsJeton2(Nombre1 + 9) = "nine"
            MotsJeton2(Nombre1 + 10) = "ten"
            MotsJeton2(Nombre1 + 11) = "eleven"
            MotsJeton2(Nombre1 + 12) = "twelve"
            MotsJeton2(Nombre1 + 13) = "thirteen"
            MotsJeton2(Nombre1 + 14) = "fourteen"
            MotsJeton2(Nombre1 + 15) = "fifteen"
            MotsJeton2(Nombre1 + 16) = "sixteen"
            MotsJeton2(Nombre1 + 17) = "seventeen"
            MotsJeton2(Nombre1 + 18) = "eighteen"
            MotsJeton2(Nombre1 + 19) = "nineteen"
            MotsJeton2(Nombre1 + 20) = "twenty"
            MotsJeton2(Nombre1 + 21) = "twenty-one"
            MotsJeton2(Nombre1 + 22) = "twenty-two"
            MotsJeton2(Nombre1 + 23) = "twenty-three"
            MotsJeton2(Nombre1 + 24) = "twenty-four"
            MotsJeton2(Nombre1 + 25) = "twenty-five"
            MotsJeton2(Nombre1 + 26) = "twenty-six"
            MotsJeton2(Nombre1 + 27) = "twenty-seven"
            MotsJeton2(Nombre1 + 28) = "twenty-eight"
            MotsJeton2(Nombre1 + 29) = "twenty-nine"
            MotsJeton2(Nombre1 + 30) = "thirty"
            MotsJeton2(Nombre1 + 31) = "thirty-one"
            MotsJeton2(Nombre1 + 32) = "thirty-two"
            MotsJeton2(Nombre1 + 33) = "thirty-three"
            MotsJeton2(Nombre1 + 34) = "thirty-four"
            MotsJeton2(Nombre1 + 35) = "thirty-five"
            MotsJeton2(Nombre1 + 36) = "thirty-six"
            MotsJeton2(Nombre1 + 37) = "thirty-seven"
            MotsJeton2(Nombre1 + 38) = "thirty-eight"
            MotsJeton2(Nombre1 + 39) = "thirty-nine"
            MotsJeton2(Nombre1 + 40) = "forty"
            MotsJeton2(Nombre1 + 41) = "forty-one"
            MotsJeton2(Nombre1 + 42) = "forty-two"
            MotsJeton2(Nombre1 + 43) = "forty-three"
            MotsJeton2(Nombre1 + 44) = "forty-four"
            MotsJeton2(Nombre1 + 45) = "forty-five"
            MotsJeton2(Nombre1 + 46) = "forty-six"
            MotsJeton2(Nombre1 + 47) = "forty-seven"
            MotsJeton2(Nombre1 + 48) = "forty-eight"
            MotsJeton2(Nombre1 + 49) = "forty-nine"
            MotsJeton2(Nombre1 + 50) = "fifty"

            Randomize()
            Nombre1 = Nombre1 + 1
            ' Int(51 * Rnd) ranges over 0 to 50. Rnd = 0.2 gives 10.2, which floors to 10: prompt
            ' "10", expected "ten". Rnd = 0.99 gives 50.49, which floors to 50, expecting "fifty".
            Nombre1 = CInt(Int((51 * Rnd()) + 0))
            Nombre2 = CInt(Int((51 * Rnd()) + 0))
            Nombre3 = CInt(Int((51 * Rnd()) + 0))

            ' Digits are shown and words are expected, paired through the index shared by the two
            ' tables.
            Nbre1.Text = MotsJeton1(Nombre1)
            Nbre2.Text = MotsJeton1(Nombre2)
            Nbre3.Text = MotsJeton1(Nombre3)
            Tampon1Ok.Text = MotsJeton2(Nombre1)
            Tampon2Ok.Text = MotsJeton2(Nombre2)
            Tampon3Ok.Text = MotsJeton2(Nombre3)

        End If

        ' Level 3 shows digits from 0 to 100 and expects words. At this level the words come from
        ' MotsJeton5, which holds the full 0 to 100 range.
        If Nombre.SelectedIndex = 3 Then
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            Nbre1.Text = ""
            Nbre2.Text = ""
            Nbre3.Text = ""
            Reponse1.Text = ""
            Reponse2.Text = ""
            Reponse3.Text = ""
            Reponse1Ok.Text = ""
            Reponse2Ok.Text = ""
            Reponse3Ok.Text = ""
            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False
            Tampon3Ok.Visible = False
            ' The countdown is reset exactly as in the lower levels, so every level gets the same
            ' 180 ticks regardless of its range.
            Timer1.Start()
            Chrono.Text = "180"
            TempsFini.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse1.Enabled = True
            Reponse2.Enabled = True
            Reponse3.Enabled = True
            Reponse1Ok.Text = ""
            Reponse1.Text = ""
            Dim Nombre1 As Integer
            Dim Nombre2 As Integer
            Dim Nombre3 As Integer
            ' MotsJeton1 and MotsJeton5 are the two tables this level reads. Bounds of 101 allow
            ' indices 0 to 101, of which 0 to 100 are filled.
            Dim MotsJeton1(101) As String
            Dim MotsJeton2(10) As String
            Dim MotsJeton3(10) As String
            Dim MotsJeton4(10) As String

            Dim MotsJeton5(101) As String


            ' As in the lower levels, Nombre1 is 0 during the fill, so each digit string is
            ' written at its own value, up to "100" at index 100.
            MotsJeton1(Nombre1 + 0) = "0"
            MotsJeton1(Nombre1 + 1) = "1"
            MotsJeton1(Nombre1 + 2) = "2"
            MotsJeton1(Nombre1 + 3) = "3"
            MotsJeton1(Nombre1 + 4) = "4"
            MotsJeton1(Nombre1 + 5) = "5"
            MotsJeton1(Nombre1 + 6) = "6"
            MotsJeton1(Nombre1 + 7) = "7"
            MotsJeton1(Nombre1 + 8) = "8"
            MotsJeton1(Nombre1 + 9) = "9"
            MotsJeton1(Nombre1 + 10) = "10"
            MotsJeton1(Nombre1 + 11) = "11"
            MotsJeton1(Nombre1 + 12) = "12"
            MotsJeton1(Nombre1 + 13) = "13"
            MotsJeton1(Nombre1 + 14) = "14"
            MotsJeton1(Nombre1 + 15) = "15"
            MotsJeton1(Nombre1 + 16) = "16"
            MotsJeton1(Nombre1 + 17) = "17"
            MotsJeton1(Nombre1 + 18) = "18"
            MotsJeton1(Nombre1 + 19) = "19"
            MotsJeton1(Nombre1 + 20) = "20"
            MotsJeton1(Nombre1 + 21) = "21"
            MotsJeton1(Nombre1 + 22) = "22"
            MotsJeton1(Nombre1 + 23) = "23"
            MotsJeton1(Nombre1 + 24) = "24"
            MotsJeton1(Nombre1 + 25) = "25"
            MotsJeton1(Nombre1 + 26) = "26"
            MotsJeton1(Nombre1 + 27) = "27"
            MotsJeton1(Nombre1 + 28) = "28"
            MotsJeton1(Nombre1 + 29) = "29"
            MotsJeton1(Nombre1 + 30) = "30"
            MotsJeton1(Nombre1 + 31) = "31"
            MotsJeton1(Nombre1 + 32) = "32"
            MotsJeton1(Nombre1 + 33) = "33"
            MotsJeton1(Nombre1 + 34) = "34"
            MotsJeton1(Nombre1 + 35) = "35"
            MotsJeton1(Nombre1 + 36) = "36"
            MotsJeton1(Nombre1 + 37) = "37"
            MotsJeton1(Nombre1 + 38) = "38"
            MotsJeton1(Nombre1 + 39) = "39"
            MotsJeton1(Nombre1 + 40) = "40"
            MotsJeton1(Nombre1 + 41) = "41"
            MotsJeton1(Nombre1 + 42) = "42"
            MotsJeton1(Nombre1 + 43) = "43"
            MotsJeton1(Nombre1 + 44) = "44"
            MotsJeton1(Nombre1 + 45) = "45"
            MotsJeton1(Nombre1 + 46) = "46"
            MotsJeton1(Nombre1 + 47) = "47"
            MotsJeton1(Nombre1 + 48) = "48"
            MotsJeton1(Nombre1 + 49) = "49"
            MotsJeton1(Nombre1 + 50) = "50"
            MotsJeton1(Nombre1 + 51) = "51"
            MotsJeton1(Nombre1 + 52) = "52"
            MotsJeton1(Nombre1 + 53) = "53"
            MotsJeton1(Nombre1 + 54) = "54"
            MotsJeton1(Nombre1 + 55) = "55"
            MotsJeton1(Nombre1 + 56) = "56"
            MotsJeton1(Nombre1 + 57) = "57"
            MotsJeton1(Nombre1 + 58) = "58"
            MotsJeton1(Nombre1 + 59) = "59"
            MotsJeton1(Nombre1 + 60) = "60"
            MotsJeton1(Nombre1 + 61) = "61"
            MotsJeton1(Nombre1 + 62) = "62"
            MotsJeton1(Nombre1 + 63) = "63"
            MotsJeton1(Nombre1 + 64) = "64"
            MotsJeton1(Nombre1 + 65) = "65"
            MotsJeton1(Nombre1 + 66) = "66"
            MotsJeton1(Nombre1 + 67) = "67"
            MotsJeton1(Nombre1 + 68) = "68"
            MotsJeton1(Nombre1 + 69) = "69"
            MotsJeton1(Nombre1 + 70) = "70"
            MotsJeton1(Nombre1 + 71) = "71"
            MotsJeton1(Nombre1 + 72) = "72"
            MotsJeton1(Nombre1 + 73) = "73"
            MotsJeton1(Nombre1 + 74) = "74"
            MotsJeton1(Nombre1 + 75) = "75"
            MotsJeton1(Nombre1 + 76) = "76"
            MotsJeton1(Nombre1 + 77) = "77"
            MotsJeton1(Nombre1 + 78) = "78"
            MotsJeton1(Nombre1 + 79) = "79"
            MotsJeton1(Nombre1 + 80) = "80"
            MotsJeton1(Nombre1 + 81) = "81"
            MotsJeton1(Nombre1 + 82) = "82"
            MotsJeton1(Nombre1 + 83) = "83"
            MotsJeton1(Nombre1 + 84) = "84"
            MotsJeton1(Nombre1 + 85) = "85"
            MotsJeton1(Nombre1 + 86) = "86"
            MotsJeton1(Nombre1 + 87) = "87"
            MotsJeton1(Nombre1 + 88) = "88"
            MotsJeton1(Nombre1 + 89) = "89"
            MotsJeton1(Nombre1 + 90) = "90"
            MotsJeton1(Nombre1 + 91) = "91"
            MotsJeton1(Nombre1 + 92) = "92"
            MotsJeton1(Nombre1 + 93) = "93"
            MotsJeton1(Nombre1 + 94) = "94"
            MotsJeton1(Nombre1 + 95) = "95"
            MotsJeton1(Nombre1 + 96) = "96"
            MotsJeton1(Nombre1 + 97) = "97"
            MotsJeton1(Nombre1 + 98) = "98"
            MotsJeton1(Nombre1 + 99) = "99"
            MotsJeton1(Nombre1 + 100) = "100"


            ' Word forms for 0 to 100, index-aligned with MotsJeton1. The entry for 100 is the
            ' single word "hundred", so that is the only answer accepted when 100 is drawn.
            MotsJeton5(Nombre1 + 0) = "Zero"
            MotsJeton5(Nombre1 + 1) = "one"
            MotsJeton5(Nombre1 + 2) = "two"
            MotsJeton5(Nombre1 + 3) = "three"
            MotsJeton5(Nombre1 + 4) = "four"
            MotsJeton5(Nombre1 + 5) = "five"
            MotsJeton5(Nombre1 + 6) = "six"
            MotsJeton5(Nombre1 + 7) = "seven"
            MotsJeton5(Nombre1 + 8) = "eight"
            MotsJeton5(Nombre1 + 9) = "nine"
            MotsJeton5(Nombre1 + 10) = "ten"
            MotsJeton5(Nombre1 + 11) = "eleven"
            MotsJeton5(Nombre1 + 12) = "twelve"
            MotsJeton5(Nombre1 + 13) = "thirteen"
            MotsJeton5(Nombre1 + 14) = "fourteen"
            MotsJeton5(Nombre1 + 15) = "fifteen"
            MotsJeton5(Nombre1 + 16) = "sixteen"
            MotsJeton5(Nombre1 + 17) = "seventeen"
            MotsJeton5(Nombre1 + 18) = "eighteen"
            MotsJeton5(Nombre1 + 19) = "nineteen"
            MotsJeton5(Nombre1 + 20) = "twenty"
            MotsJeton5(Nombre1 + 21) = "twenty-one"
            MotsJeton5(Nombre1 + 22) = "twenty-two"
            MotsJeton5(Nombre1 + 23) = "twenty-three"
            MotsJeton5(Nombre1 + 24) = "twenty-four"
            MotsJeton5(Nombre1 + 25) = "twenty-five"
            MotsJeton5(Nombre1 + 26) = "twenty-six"
            MotsJeton5(Nombre1 + 27) = "twenty-seven"
            MotsJeton5(Nombre1 + 28) = "twenty-eight"
            MotsJeton5(Nombre1 + 29) = "twenty-nine"
            MotsJeton5(Nombre1 + 30) = "thirty"
            MotsJeton5(Nombre1 + 31) = "thirty-one"
            MotsJeton5(Nombre1 + 32) = "thirty-two"
            MotsJeton5(Nombre1 + 33) = "thirty-three"
            MotsJeton5(Nombre1 + 34) = "thirty-four"
            MotsJeton5(Nombre1 + 35) = "thirty-five"
            MotsJeton5(Nombre1 + 36) = "thirty-six"
            MotsJeton5(Nombre1 + 37) = "thirty-seven"
            MotsJeton5(Nombre1 + 38) = "thirty-eight"
            MotsJeton5(Nombre1 + 39) = "thirty-nine"
            MotsJeton5(Nombre1 + 40) = "forty"
            MotsJeton5(Nombre1 + 41) = "forty-one"
            MotsJeton5(Nombre1 + 42) = "forty-two"
            MotsJeton5(Nombre1 + 43) = "forty-three"
            MotsJeton5(Nombre1 + 44) = "forty-four"
            MotsJeton5(Nombre1 + 45) = "forty-five"
            MotsJeton5(Nombre1 + 46) = "forty-six"
            MotsJeton5(Nombre1 + 47) = "forty-seven"
            MotsJeton5(Nombre1 + 48) = "forty-eight"
            MotsJeton5(Nombre1 + 49) = "forty-nine"
            MotsJeton5(Nombre1 + 50) = "fifty"
            MotsJeton5(Nombre1 + 51) = "fifty-one"
            MotsJeton5(Nombre1 + 52) = "fifty-two"
            MotsJeton5(Nombre1 + 53) = "fifty-three"
            MotsJeton5(Nombre1 + 54) = "fifty-four"
            MotsJeton5(Nombre1 + 55) = "fifty-five"
            MotsJeton5(Nombre1 + 56) = "fifty-six"
            MotsJeton5(Nombre1 + 57) = "fifty-seven"
            MotsJeton5(Nombre1 + 58) = "fifty-eight"
            MotsJeton5(Nombre1 + 59) = "fifty-nine"
            MotsJeton5(Nombre1 + 60) = "sixty"
            MotsJeton5(Nombre1 + 61) = "sixty-one"
            MotsJeton5(Nombre1 + 62) = "sixty-two"
            MotsJeton5(Nombre1 + 63) = "sixty-three"
            MotsJeton5(Nombre1 + 64) = "sixty-four"
            MotsJeton5(Nombre1 + 65) = "sixty-five"
            MotsJeton5(Nombre1 + 66) = "sixty-six"
            MotsJeton5(Nombre1 + 67) = "sixty-seven"
            MotsJeton5(Nombre1 + 68) = "sixty-eight"
            MotsJeton5(Nombre1 + 69) = "sixty-nine"
            MotsJeton5(Nombre1 + 70) = "seventy"
            MotsJeton5(Nombre1 + 71) = "seventy-one"
            MotsJeton5(Nombre1 + 72) = "seventy-two"
            MotsJeton5(Nombre1 + 73) = "seventy-three"
            MotsJeton5(Nombre1 + 74) = "seventy-four"
            MotsJeton5(Nombre1 + 75) = "seventy-five"
            MotsJeton5(Nombre1 + 76) = "seventy-six"
            MotsJeton5(Nombre1 + 77) = "seventy-seven"
            MotsJeton5(Nombre1 + 78) = "seventy-eight"
            MotsJeton5(Nombre1 + 79) = "seventy-nine"
            MotsJeton5(Nombre1 + 80) = "eighty"
            MotsJeton5(Nombre1 + 81) = "eighty-one"
            MotsJeton5(Nombre1 + 82) = "eighty-two"
            MotsJeton5(Nombre1 + 83) = "eighty-three"
            MotsJeton5(Nombre1 + 84) = "eighty-four"
            MotsJeton5(Nombre1 + 85) = "eighty-five"
            MotsJeton5(Nombre1 + 86) = "eighty-six"
            MotsJeton5(Nombre1 + 87) = "eighty-seven"
            MotsJeton5(Nombre1 + 88) = "eighty-eight"
            MotsJeton5(Nombre1 + 89) = "eighty-nine"
            MotsJeton5(Nombre1 + 90) = "ninety"
            MotsJeton5(Nombre1 + 91) = "ninety-one"
            MotsJeton5(Nombre1 + 92) = "ninety-two"
            MotsJeton5(Nombre1 + 93) = "ninety-three"
            MotsJeton5(Nombre1 + 94) = "ninety-four"
            MotsJeton5(Nombre1 + 95) = "ninety-five"
            MotsJeton5(Nombre1 + 96) = "ninety-six"
            MotsJeton5(Nombre1 + 97) = "ninety-seven"
            MotsJeton5(Nombre1 + 98) = "ninety-eight"
            MotsJeton5(Nombre1 + 99) = "ninety-nine"
            MotsJeton5(Nombre1 + 100) = "hundred"

            Randomize()
            Nombre1 = Nombre1 + 1
            ' Int(101 * Rnd) yields 0 to 100. Rnd = 0.4 gives 40.4, which floors to 40: prompt
            ' "40", expected "forty". Rnd = 0.995 gives 100.495, which floors to 100, expecting
            ' "hundred".
            Nombre1 = CInt(Int((101 * Rnd()) + 0))
            Nombre2 = CInt(Int((101 * Rnd()) + 0))
            Nombre3 = CInt(Int((101 * Rnd()) + 0))

            ' The digits from MotsJeton1 go to the prompts, and the matching MotsJeton5 words go
            ' to the hidden answer labels.
            Nbre1.Text = MotsJeton1(Nombre1)
            Nbre2.Text = MotsJeton1(Nombre2)
            Nbre3.Text = MotsJeton1(Nombre3)
            Tampon1Ok.Text = MotsJeton5(Nombre1)
            Tampon2Ok.Text = MotsJeton5(Nombre2)
            Tampon3Ok.Text = MotsJeton5(Nombre3)

        End If

        ' Level 4 reverses level 1. The same 0 to 20 tables are built, but the prompt shows the
        ' word and the expected answer is the digit string.
        If Nombre.SelectedIndex = 4 Then
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            Nbre1.Text = ""
            Nbre2.Text = ""
            Nbre3.Text = ""
            Reponse1.Text = ""
            Reponse2.Text = ""
            Reponse3.Text = ""
            Reponse1Ok.Text = ""
            Reponse2Ok.Text = ""
            Reponse3Ok.Text = ""
            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False
            Tampon3Ok.Visible = False
            ' Countdown reset identical to the other levels; the timer only stops again through
            ' BtnReponse or the tick reaching 0.
            Timer1.Start()
            Chrono.Text = "180"
            TempsFini.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse1.Enabled = True
            Reponse2.Enabled = True
            Reponse3.Enabled = True
            Reponse1Ok.Text = ""
            Reponse1.Text = ""
            Dim Nombre1 As Integer
            Dim Nombre2 As Integer
            Dim Nombre3 As Integer
            Dim MotsJeton1(21) As String
            Dim MotsJeton2(21) As String

            MotsJeton1(Nombre1 + 0) = "0"
            MotsJeton1(Nombre1 + 1) = "1"
            MotsJeton1(Nombre1 + 2) = "2"
            MotsJeton1(Nombre1 + 3) = "3"
            MotsJeton1(Nombre1 + 4) = "4"
            MotsJeton1(Nombre1 + 5) = "5"
            MotsJeton1(Nombre1 + 6) = "6"
            MotsJeton1(Nombre1 + 7) = "7"
            MotsJeton1(Nombre1 + 8) = "8"
            MotsJeton1(Nombre1 + 9) = "9"
            MotsJeton1(Nombre1 + 10) = "10"
            MotsJeton1(Nombre1 + 11) = "11"
            MotsJeton1(Nombre1 + 12) = "12"
            MotsJeton1(Nombre1 + 13) = "13"
            MotsJeton1(Nombre1 + 14) = "14"
            MotsJeton1(Nombre1 + 15) = "15"
            MotsJeton1(Nombre1 + 16) = "16"
            MotsJeton1(Nombre1 + 17) = "17"
            MotsJeton1(Nombre1 + 18) = "18"
            MotsJeton1(Nombre1 + 19) = "19"
            MotsJeton1(Nombre1 + 20) = "20"
            ' This is the same word table as level 1, but here it supplies the prompts instead of
            ' the answers.
            MotsJeton2(Nombre1 + 0) = "Zero"
            MotsJeton2(Nombre1 + 1) = "one"
            MotsJeton2(Nombre1 + 2) = "two"
            MotsJeton2(Nombre1 + 3) = "three"
            MotsJeton2(Nombre1 + 4) = "four"
            MotsJeton2(Nombre1 + 5) = "five"
            MotsJeton2(Nombre1 + 6) = "six"
            MotsJeton2(Nombre1 + 7) = "seven"
            MotsJeton2(Nombre1 + 8) = "eight"
            MotsJeton2(Nombre1 + 9) = "nine"
            MotsJeton2(Nombre1 + 10) = "ten"
            MotsJeton2(Nombre1 + 11) = "eleven"
            MotsJeton2(Nombre1 + 12) = "twelve"
            MotsJeton2(Nombre1 + 13) = "thirteen"
            MotsJeton2(Nombre1 + 14) = "fourteen"
            MotsJeton2(Nombre1 + 15) = "fifteen"
            MotsJeton2(Nombre1 + 16) = "sixteen"
            MotsJeton2(Nombre1 + 17) = "seventeen"
            MotsJeton2(Nombre1 + 18) = "eighteen"
            MotsJeton2(Nombre1 + 19) = "nineteen"
            MotsJeton2(Nombre1 + 20) = "twenty"

            Randomize()
            Nombre1 = Nombre1 + 1
            ' Same 0..20 draw as level 1. Rnd = 0.3 gives 6.3, which floors to 6, so the prompt
            ' reads "six" and the answer must be "6".
            Nombre1 = CInt(Int((21 * Rnd()) + 0))
            Nombre2 = CInt(Int((21 * Rnd()) + 0))
            Nombre3 = CInt(Int((21 * Rnd()) + 0))

            ' The roles of the two tables are swapped relative to level 1: MotsJeton2 feeds Nbre
            ' and MotsJeton1 feeds the Tampon answers. The answer is compared as text, so "06" or
            ' "6 " does not match "6".
            Nbre1.Text = MotsJeton2(Nombre1)
            Nbre2.Text = MotsJeton2(Nombre2)
            Nbre3.Text = MotsJeton2(Nombre3)
            Tampon1Ok.Text = MotsJeton1(Nombre1)
            Tampon2Ok.Text = MotsJeton1(Nombre2)
            Tampon3Ok.Text = MotsJeton1(Nombre3)

        End If
        ' Level 5 reverses level 2: words for 0 to 50 are shown and digits are expected.
        If Nombre.SelectedIndex = 5 Then
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            Nbre1.Text = ""
            Nbre2.Text = ""
            Nbre3.Text = ""
            Reponse1.Text = ""
            Reponse2.Text = ""
            Reponse3.Text = ""
            Reponse1Ok.Text = ""
            Reponse2Ok.Text = ""
            Reponse3Ok.Text = ""
            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False
            Tampon3Ok.Visible = False
            ' Countdown reset as in every level, so switching from a timed-out round to this level
            ' starts it live at 180.
            Timer1.Start()
            Chrono.Text = "180"
            TempsFini.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse1.Enabled = True
            Reponse2.Enabled = True
            Reponse3.Enabled = True
            Reponse1Ok.Text = ""
            Reponse1.Text = ""
            Dim Nombre1 As Integer
            Dim Nombre2 As Integer
            Dim Nombre3 As Integer
            Dim MotsJeton1(51) As String
            Dim MotsJeton2(51) As String

            MotsJeton1(Nombre1 + 0) = "0"
            MotsJeton1(Nombre1 + 1) = "1"
            MotsJeton1(Nombre1 + 2) = "2"
            MotsJeton1(Nombre1 + 3) = "3"
            MotsJeton1(Nombre1 + 4) = "4"
            MotsJeton1(Nombre1 + 5) = "5"
            MotsJeton1(Nombre1 + 6) = "6"
            MotsJeton1(Nombre1 + 7) = "7"
            MotsJeton1(Nombre1 + 8) = "8"
            MotsJeton1(Nombre1 + 9) = "9"
            MotsJeton1(Nombre1 + 10) = "10"
            MotsJeton1(Nombre1 + 11) = "11"
            MotsJeton1(Nombre1 + 12) = "12"
            MotsJeton1(Nombre1 + 13) = "13"
            MotsJeton1(Nombre1 + 14) = "14"
            MotsJeton1(Nombre1 + 15) = "15"
            MotsJeton1(Nombre1 + 16) = "16"
            MotsJeton1(Nombre1 + 17) = "17"
            MotsJeton1(Nombre1 + 18) = "18"
            MotsJeton1(Nombre1 + 19) = "19"
            MotsJeton1(Nombre1 + 20) = "20"
            MotsJeton1(Nombre1 + 21) = "21"
            MotsJeton1(Nombre1 + 22) = "22"
            MotsJeton1(Nombre1 + 23) = "23"
            MotsJeton1(Nombre1 + 24) = "24"
            MotsJeton1(Nombre1 + 25) = "25"
            MotsJeton1(Nombre1 + 26) = "26"
            MotsJeton1(Nombre1 + 27) = "27"
            MotsJeton1(Nombre1 + 28) = "28"
            MotsJeton1(Nombre1 + 29) = "29"
            MotsJeton1(Nombre1 + 30) = "30"
            MotsJeton1(Nombre1 + 31) = "31"
            MotsJeton1(Nombre1 + 32) = "32"
            MotsJeton1(Nombre1 + 33) = "33"
            MotsJeton1(Nombre1 + 34) = "34"
            MotsJeton1(Nombre1 + 35) = "35"
            MotsJeton1(Nombre1 + 36) = "36"
            MotsJeton1(Nombre1 + 37) = "37"
            MotsJeton1(Nombre1 + 38) = "38"
            MotsJeton1(Nombre1 + 39) = "39"
            MotsJeton1(Nombre1 + 40) = "40"
            MotsJeton1(Nombre1 + 41) = "41"
            MotsJeton1(Nombre1 + 42) = "42"
            MotsJeton1(Nombre1 + 43) = "43"
            MotsJeton1(Nombre1 + 44) = "44"
            MotsJeton1(Nombre1 + 45) = "45"
            MotsJeton1(Nombre1 + 46) = "46"
            MotsJeton1(Nombre1 + 47) = "47"
            MotsJeton1(Nombre1 + 48) = "48"
            MotsJeton1(Nombre1 + 49) = "49"
            MotsJeton1(Nombre1 + 50) = "50"

            ' Hyphenated words here are only displayed, so their spelling no longer has to be
            ' typed. The digit answer is what the player must enter.
            MotsJeton2(Nombre1 + 0) = "Zero"
            MotsJeton2(Nombre1 + 1) = "one"
            MotsJeton2(Nombre1 + 2) = "two"
            MotsJeton2(Nombre1 + 3) = "three"
            MotsJeton2(Nombre1 + 4) = "four"
            MotsJeton2(Nombre1 + 5) = "five"
            MotsJeton2(Nombre1 + 6) = "six"
            MotsJeton2(Nombre1 + 7) = "seven"
            MotsJeton2(Nombre1 + 8) = "eight"
            MotsJeton2(Nombre1 + 9) = "nine"
            MotsJeton2(Nombre1 + 10) = "ten"
            MotsJeton2(Nombre1 + 11) = "eleven"
            MotsJeton2(Nombre1 + 12) = "twelve"
            MotsJeton2(Nombre1 + 13) = "thirteen"
            MotsJeton2(Nombre1 + 14) = "fourteen"
            MotsJeton2(Nombre1 + 15) = "fifteen"
            MotsJeton2(Nombre1 + 16) = "sixteen"
            MotsJeton2(Nombre1 + 17) = "seventeen"
            MotsJeton2(Nombre1 + 18) = "eighteen"
            MotsJeton2(Nombre1 + 19) = "nineteen"
            MotsJeton2(Nombre1 + 20) = "twenty"
            MotsJeton2(Nombre1 + 21) = "twenty-one"
            MotsJeton2(Nombre1 + 22) = "twenty-two"
            MotsJeton2(Nombre1 + 23) = "twenty-three"
            MotsJeton2(Nombre1 + 24) = "twenty-four"
            MotsJeton2(Nombre1 + 25) = "twenty-five"
            MotsJeton2(Nombre1 + 26) = "twenty-six"
            MotsJeton2(Nombre1 + 27) = "twenty-seven"
            MotsJeton2(Nombre1 + 28) = "twenty-eight"
            MotsJeton2(Nombre1 + 29) = "twenty-nine"
            MotsJeton2(Nombre1 + 30) = "thirty"
            MotsJeton2(Nombre1 + 31) = "thirty-one"
            MotsJeton2(Nombre1 + 32) = "thirty-two"
            MotsJeton2(Nombre1 + 33) = "thirty-three"
            MotsJeton2(Nombre1 + 34) = "thirty-four"
            MotsJeton2(Nombre1 + 35) = "thirty-five"
            MotsJeton2(Nombre1 + 36) = "thirty-six"
            MotsJeton2(Nombre1 + 37) = "thirty-seven"
            MotsJeton2(Nombre1 + 38) = "thirty-eight"
            MotsJeton2(Nombre1 + 39) = "thirty-nine"
            MotsJeton2(Nombre1 + 40) = "forty"
            MotsJeton2(Nombre1 + 41) = "forty-one"
            MotsJeton2(Nombre1 + 42) = "forty-two"
            MotsJeton2(Nombre1 + 43) = "forty-three"
            MotsJeton2(Nombre1 + 44) = "forty-four"
            MotsJeton2(Nombre1 + 45) = "forty-five"
            MotsJeton2(Nombre1 + 46) = "forty-six"
            MotsJeton2(Nombre1 + 47) = "forty-seven"
            MotsJeton2(Nombre1 + 48) = "forty-eight"
            MotsJeton2(Nombre1 + 49) = "forty-nine"
            MotsJeton2(Nombre1 + 50) = "fifty"

            Randomize()
            Nombre1 = Nombre1 + 1
            ' The draw covers 0..50. Rnd = 0.7 gives 35.7, which floors to 35: prompt
            ' "thirty-five", expected "35".
            Nombre1 = CInt(Int((51 * Rnd()) + 0))
            Nombre2 = CInt(Int((51 * Rnd()) + 0))
            Nombre3 = CInt(Int((51 * Rnd()) + 0))

            ' Word prompt, digit answer, with the same index used in both tables.
            Nbre1.Text = MotsJeton2(Nombre1)
            Nbre2.Text = MotsJeton2(Nombre2)
            Nbre3.Text = MotsJeton2(Nombre3)
            Tampon1Ok.Text = MotsJeton1(Nombre1)
            Tampon2Ok.Text = MotsJeton1(Nombre2)
            Tampon3Ok.Text = MotsJeton1(Nombre3)

        End If

        ' Level 6 reverses level 3: words for 0 to 100 from MotsJeton5 are shown, and digits from
        ' MotsJeton1 are expected.
        If Nombre.SelectedIndex = 6 Then
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            Nbre1.Text = ""
            Nbre2.Text = ""
            Nbre3.Text = ""
            Reponse1.Text = ""
            Reponse2.Text = ""
            Reponse3.Text = ""
            Reponse1Ok.Text = ""
            Reponse2Ok.Text = ""
            Reponse3Ok.Text = ""
            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False
            Tampon3Ok.Visible = False
            Timer1.Start()
            Chrono.Text = "180"
            Timer1.Start()
            Chrono.Text = "180"
            TempsFini.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse1.Enabled = True
            Reponse2.Enabled = True
            Reponse3.Enabled = True
            Reponse1Ok.Text = ""
            Reponse1.Text = ""
            Dim Nombre1 As Integer
            Dim Nombre2 As Integer
            Dim Nombre3 As Integer
            Dim MotsJeton1(101) As String
            Dim MotsJeton2(10) As String
            Dim MotsJeton3(10) As String
            Dim MotsJeton4(10) As String

            Dim MotsJeton5(101) As String


            MotsJeton1(Nombre1 + 0) = "0"
            MotsJeton1(Nombre1 + 1) = "1"
            MotsJeton1(Nombre1 + 2) = "2"
            MotsJeton1(Nombre1 + 3) = "3"
            MotsJeton1(Nombre1 + 4) = "4"
            MotsJeton1(Nombre1 + 5) = "5"
            MotsJeton1(Nombre1 + 6) = "6"
            MotsJeton1(Nombre1 + 7) = "7"
            MotsJeton1(Nombre1 + 8) = "8"
            MotsJeton1(Nombre1 + 9) = "9"
            MotsJeton1(Nombre1 + 10) = "10"
            MotsJeton1(Nombre1 + 11) = "11"
            MotsJeton1(Nombre1 + 12) = "12"
            MotsJeton1(Nombre1 + 13) = "13"
            MotsJeton1(Nombre1 + 14) = "14"
            MotsJeton1(Nombre1 + 15) = "15"
            MotsJeton1(Nombre1 + 16) = "16"
            MotsJeton1(Nombre1 + 17) = "17"
            MotsJeton1(Nombre1 + 18) = "18"
            MotsJeton1(Nombre1 + 19) = "19"
            MotsJeton1(Nombre1 + 20) = "20"
            MotsJeton1(Nombre1 + 21) = "21"
            MotsJeton1(Nombre1 + 22) = "22"
            MotsJeton1(Nombre1 + 23) = "23"
            MotsJeton1(Nombre1 + 24) = "24"
            MotsJeton1(Nombre1 + 25) = "25"
            MotsJeton1(Nombre1 + 26) = "26"
            MotsJeton1(Nombre1 + 27) = "27"
            MotsJeton1(Nombre1 + 28) = "28"
            MotsJeton1(Nombre1 + 29) = "29"
            MotsJeton1(Nombre1 + 30) = "30"
            MotsJeton1(Nombre1 + 31) = "31"
            MotsJeton1(Nombre1 + 32) = "32"
            MotsJeton1(Nombre1 + 33) = "33"
            MotsJeton1(Nombre1 + 34) = "34"
            MotsJeton1(Nombre1 + 35) = "35"
            MotsJeton1(Nombre1 + 36) = "36"
            MotsJeton1(Nombre1 + 37) = "37"
            MotsJeton1(Nombre1 + 38) = "38"
            MotsJeton1(Nombre1 + 39) = "39"
            MotsJeton1(Nombre1 + 40) = "40"
            MotsJeton1(Nombre1 + 41) = "41"
            MotsJeton1(Nombre1 + 42) = "42"
            MotsJeton1(Nombre1 + 43) = "43"
            MotsJeton1(Nombre1 + 44) = "44"
            MotsJeton1(Nombre1 + 45) = "45"
            MotsJeton1(Nombre1 + 46) = "46"
            MotsJeton1(Nombre1 + 47) = "47"
            MotsJeton1(Nombre1 + 48) = "48"
            MotsJeton1(Nombre1 + 49) = "49"
            MotsJeton1(Nombre1 + 50) = "50"
            MotsJeton1(Nombre1 + 51) = "51"
            MotsJeton1(Nombre1 + 52) = "52"
            MotsJeton1(Nombre1 + 53) = "53"
            MotsJeton1(Nombre1 + 54) = "54"
            MotsJeton1(Nombre1 + 55) = "55"
            MotsJeton1(Nombre1 + 56) = "56"
            MotsJeton1(Nombre1 + 57) = "57"
            MotsJeton1(Nombre1 + 58) = "58"
            MotsJeton1(Nombre1 + 59) = "59"
            MotsJeton1(Nombre1 + 60) = "60"
            MotsJeton1(Nombre1 + 61) = "61"
            MotsJeton1(Nombre1 + 62) = "62"
            MotsJeton1(Nombre1 + 63) = "63"
            MotsJeton1(Nombre1 + 64) = "64"
            MotsJeton1(Nombre1 + 65) = "65"
            MotsJeton1(Nombre1 + 66) = "66"
            MotsJeton1(Nombre1 + 67) = "67"
            MotsJeton1(Nombre1 + 68) = "68"
            MotsJeton1(Nombre1 + 69) = "69"
            MotsJeton1(Nombre1 + 70) = "70"
            MotsJeton1(Nombre1 + 71) = "71"
            MotsJeton1(Nombre1 + 72) = "72"
            MotsJeton1(Nombre1 + 73) = "73"
            MotsJeton1(Nombre1 + 74) = "74"
            MotsJeton1(Nombre1 + 75) = "75"
            MotsJeton1(Nombre1 + 76) = "76"
            MotsJeton1(Nombre1 + 77) = "77"
            MotsJeton1(Nombre1 + 78) = "78"
            MotsJeton1(Nombre1 + 79) = "79"
            MotsJeton1(Nombre1 + 80) = "80"
            MotsJeton1(Nombre1 + 81) = "81"
            MotsJeton1(Nombre1 + 82) = "82"
            MotsJeton1(Nombre1 + 83) = "83"
            MotsJeton1(Nombre1 + 84) = "84"
            MotsJeton1(Nombre1 + 85) = "85"
            MotsJeton1(Nombre1 + 86) = "86"
            MotsJeton1(Nombre1 + 87) = "87"
            MotsJeton1(Nombre1 + 88) = "88"
            MotsJeton1(Nombre1 + 89) = "89"
            MotsJeton1(Nombre1 + 90) = "90"
            MotsJeton1(Nombre1 + 91) = "91"
            MotsJeton1(Nombre1 + 92) = "92"
            MotsJeton1(Nombre1 + 93) = "93"
            MotsJeton1(Nombre1 + 94) = "94"
            MotsJeton1(Nombre1 + 95) = "95"
            MotsJeton1(Nombre1 + 96) = "96"
            MotsJeton1(Nombre1 + 97) = "97"
            MotsJeton1(Nombre1 + 98) = "98"
            MotsJeton1(Nombre1 + 99) = "99"
            MotsJeton1(Nombre1 + 100) = "100"

            ' Index 100 holds "hundred", so when 100 is drawn the prompt reads "hundred" and the
            ' expected answer is "100".
            MotsJeton5(Nombre1 + 0) = "Zero"
            MotsJeton5(Nombre1 + 1) = "one"
            MotsJeton5(Nombre1 + 2) = "two"
            MotsJeton5(Nombre1 + 3) = "three"
            MotsJeton5(Nombre1 + 4) = "four"
            MotsJeton5(Nombre1 + 5) = "five"
            MotsJeton5(Nombre1 + 6) = "six"
            MotsJeton5(Nombre1 + 7) = "seven"
            MotsJeton5(Nombre1 + 8) = "eight"
            MotsJeton5(Nombre1 + 9) = "nine"
            MotsJeton5(Nombre1 + 10) = "ten"
            MotsJeton5(Nombre1 + 11) = "eleven"
            MotsJeton5(Nombre1 + 12) = "twelve"
            MotsJeton5(Nombre1 + 13) = "thirteen"
            MotsJeton5(Nombre1 + 14) = "fourteen"
            MotsJeton5(Nombre1 + 15) = "fifteen"
            MotsJeton5(Nombre1 + 16) = "sixteen"
            MotsJeton5(Nombre1 + 17) = "seventeen"
            MotsJeton5(Nombre1 + 18) = "eighteen"
            MotsJeton5(Nombre1 + 19) = "nineteen"
            MotsJeton5(Nombre1 + 20) = "twenty"
            MotsJeton5(Nombre1 + 21) = "twenty-one"
            MotsJeton5(Nombre1 + 22) = "twenty-two"
            MotsJeton5(Nombre1 + 23) = "twenty-three"
            MotsJeton5(Nombre1 + 24) = "twenty-four"
            MotsJeton5(Nombre1 + 25) = "twenty-five"
            MotsJeton5(Nombre1 + 26) = "twenty-six"
            MotsJeton5(Nombre1 + 27) = "twenty-seven"
            MotsJeton5(Nombre1 + 28) = "twenty-eight"
            MotsJeton5(Nombre1 + 29) = "twenty-nine"
            MotsJeton5(Nombre1 + 30) = "thirty"
            MotsJeton5(Nombre1 + 31) = "thirty-one"
            MotsJeton5(Nombre1 + 32) = "thirty-two"
            MotsJeton5(Nombre1 + 33) = "thirty-three"
            MotsJeton5(Nombre1 + 34) = "thirty-four"
            MotsJeton5(Nombre1 + 35) = "thirty-five"
            MotsJeton5(Nombre1 + 36) = "thirty-six"
            MotsJeton5(Nombre1 + 37) = "thirty-seven"
            MotsJeton5(Nombre1 + 38) = "thirty-eight"
            MotsJeton5(Nombre1 + 39) = "thirty-nine"
            MotsJeton5(Nombre1 + 40) = "forty"
            MotsJeton5(Nombre1 + 41) = "forty-one"
            MotsJeton5(Nombre1 + 42) = "forty-two"
            MotsJeton5(Nombre1 + 43) = "forty-three"
            MotsJeton5(Nombre1 + 44) = "forty-four"
            MotsJeton5(Nombre1 + 45) = "forty-five"
            MotsJeton5(Nombre1 + 46) = "forty-six"
            MotsJeton5(Nombre1 + 47) = "forty-seven"
            MotsJeton5(Nombre1 + 48) = "forty-eight"
            MotsJeton5(Nombre1 + 49) = "forty-nine"
            MotsJeton5(Nombre1 + 50) = "fifty"
            MotsJeton5(Nombre1 + 51) = "fifty-one"
            MotsJeton5(Nombre1 + 52) = "fifty-two"
            MotsJeton5(Nombre1 + 53) = "fifty-three"
            MotsJeton5(Nombre1 + 54) = "fifty-four"
            MotsJeton5(Nombre1 + 55) = "fifty-five"
            MotsJeton5(Nombre1 + 56) = "fifty-six"
            MotsJeton5(Nombre1 + 57) = "fifty-seven"
            MotsJeton5(Nombre1 + 58) = "fifty-eight"
            MotsJeton5(Nombre1 + 59) = "fifty-nine"
            MotsJeton5(Nombre1 + 60) = "sixty"
            MotsJeton5(Nombre1 + 61) = "sixty-one"
            MotsJeton5(Nombre1 + 62) = "sixty-two"
            MotsJeton5(Nombre1 + 63) = "sixty-three"
            MotsJeton5(Nombre1 + 64) = "sixty-four"
            MotsJeton5(Nombre1 + 65) = "sixty-five"
            MotsJeton5(Nombre1 + 66) = "sixty-six"
            MotsJeton5(Nombre1 + 67) = "sixty-seven"
            MotsJeton5(Nombre1 + 68) = "sixty-eight"
            MotsJeton5(Nombre1 + 69) = "sixty-nine"
            MotsJeton5(Nombre1 + 70) = "seventy"
            MotsJeton5(Nombre1 + 71) = "seventy-one"
            MotsJeton5(Nombre1 + 72) = "seventy-two"
            MotsJeton5(Nombre1 + 73) = "seventy-three"
            MotsJeton5(Nombre1 + 74) = "seventy-four"
            MotsJeton5(Nombre1 + 75) = "seventy-five"
            MotsJeton5(Nombre1 + 76) = "seventy-six"
            MotsJeton5(Nombre1 + 77) = "seventy-seven"
            MotsJeton5(Nombre1 + 78) = "seventy-eight"
            MotsJeton5(Nombre1 + 79) = "seventy-nine"
            MotsJeton5(Nombre1 + 80) = "eighty"
            MotsJeton5(Nombre1 + 81) = "eighty-one"
            MotsJeton5(Nombre1 + 82) = "eighty-two"
            MotsJeton5(Nombre1 + 83) = "eighty-three"
            MotsJeton5(Nombre1 + 84) = "eighty-four"
            MotsJeton5(Nombre1 + 85) = "eighty-five"
            MotsJeton5(Nombre1 + 86) = "eighty-six"
            MotsJeton5(Nombre1 + 87) = "eighty-seven"
            MotsJeton5(Nombre1 + 88) = "eighty-eight"
            MotsJeton5(Nombre1 + 89) = "eighty-nine"
            MotsJeton5(Nombre1 + 90) = "ninety"
            MotsJeton5(Nombre1 + 91) = "ninety-one"
            MotsJeton5(Nombre1 + 92) = "ninety-two"
            MotsJeton5(Nombre1 + 93) = "ninety-three"
            MotsJeton5(Nombre1 + 94) = "ninety-four"
            MotsJeton5(Nombre1 + 95) = "ninety-five"
            MotsJeton5(Nombre1 + 96) = "ninety-six"
            MotsJeton5(Nombre1 + 97) = "ninety-seven"
            MotsJeton5(Nombre1 + 98) = "ninety-eight"
            MotsJeton5(Nombre1 + 99) = "ninety-nine"
            MotsJeton5(Nombre1 + 100) = "hundred"

            Randomize()
            Nombre1 = Nombre1 + 1
            ' The draw covers 0..100. Rnd = 0.25 gives 25.25, which floors to 25: prompt
            ' "twenty-five", expected "25".
            Nombre1 = CInt(Int((101 * Rnd()) + 0))
            Nombre2 = CInt(Int((101 * Rnd()) + 0))
            Nombre3 = CInt(Int((101 * Rnd()) + 0))

            ' MotsJeton5 words become the prompts and MotsJeton1 digits become the hidden answers,
            ' the reverse of level 3.
            Nbre1.Text = MotsJeton5(Nombre1)
            Nbre2.Text = MotsJeton5(Nombre2)
            Nbre3.Text = MotsJeton5(Nombre3)
            Tampon1Ok.Text = MotsJeton1(Nombre1)
            Tampon2Ok.Text = MotsJeton1(Nombre2)
            Tampon3Ok.Text = MotsJeton1(Nombre3)

        End If


        ' Level 7 asks for a single answer: a phrase naming a number built from hundreds,
        ' thousands, millions or billions, to be written in digits. Only the first slot is used.
        If Nombre.SelectedIndex = 7 Then
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            Nbre1.Text = ""
            Nbre2.Text = ""
            Nbre3.Text = ""
            Reponse1.Text = ""
            Reponse2.Text = ""
            Reponse3.Text = ""
            Reponse1Ok.Text = ""
            Reponse2Ok.Text = ""
            Reponse3Ok.Text = ""
            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False
            Tampon3Ok.Visible = False
            Timer1.Start()
            Chrono.Text = "180"
            TempsFini.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            ' Only Reponse1 is enabled. The second and third boxes stay disabled and empty, and
            ' BtnReponse checks only the first slot at this level.
            Reponse1.Enabled = True
            Reponse2.Enabled = False
            Reponse3.Enabled = False
            Reponse1Ok.Text = ""
            Reponse1.Text = ""
            Dim Nombre1 As Integer
            Dim Nombre2 As Integer
            Dim Nombre3 As Integer
            Dim MotsJeton1(21) As String
            Dim MotsJeton2(21) As String

            ' 21 phrases at indices 0 to 20. The array again has one spare slot at 21 that is
            ' never filled or drawn.
            MotsJeton1(Nombre1 + 0) = "one hundred and two"
            MotsJeton1(Nombre1 + 1) = "three hundreds"
            MotsJeton1(Nombre1 + 2) = "one hundred and twenty seven"
            MotsJeton1(Nombre1 + 3) = "one hundred and thousand"
            MotsJeton1(Nombre1 + 4) = "thousand six hundreds"
            MotsJeton1(Nombre1 + 5) = "one million"
            MotsJeton1(Nombre1 + 6) = "thousand"
            MotsJeton1(Nombre1 + 7) = "twenty million"
            MotsJeton1(Nombre1 + 8) = "hundred million"
            MotsJeton1(Nombre1 + 9) = "nine hundred and five"
            MotsJeton1(Nombre1 + 10) = "one billion"
            MotsJeton1(Nombre1 + 11) = "four billion"
            MotsJeton1(Nombre1 + 12) = "eight hundred billion"
            MotsJeton1(Nombre1 + 13) = "two billion hundreds"
            MotsJeton1(Nombre1 + 14) = "five hundred billion"
            MotsJeton1(Nombre1 + 15) = "six hundred and thousand"
            MotsJeton1(Nombre1 + 16) = "thousand one"
            MotsJeton1(Nombre1 + 17) = "one million thousand"
            MotsJeton1(Nombre1 + 18) = "ten billion a million"
            MotsJeton1(Nombre1 + 19) = "seven million hundreds"
            MotsJeton1(Nombre1 + 20) = "eleven thousand hundred and ten"

            ' Digit answers paired with the phrases by index; for example, index 9 shows "nine
            ' hundred and five" and expects "905". They are kept as strings, so even the
            ' twelve-digit entries need no numeric type and are compared character for character
            ' with what is typed. Digit-group separators such as spaces or commas therefore do not
            ' match.
            MotsJeton2(Nombre1 + 0) = "102"
            MotsJeton2(Nombre1 + 1) = "300"
            MotsJeton2(Nombre1 + 2) = "127"
            MotsJeton2(Nombre1 + 3) = "100000"
            MotsJeton2(Nombre1 + 4) = "1600"
            MotsJeton2(Nombre1 + 5) = "1000000"
            MotsJeton2(Nombre1 + 6) = "1000"
            MotsJeton2(Nombre1 + 7) = "20000000"
            MotsJeton2(Nombre1 + 8) = "100000000"
            MotsJeton2(Nombre1 + 9) = "905"
            MotsJeton2(Nombre1 + 10) = "1000000000"
            MotsJeton2(Nombre1 + 11) = "4000000000"
            MotsJeton2(Nombre1 + 12) = "800000000000"
            MotsJeton2(Nombre1 + 13) = "2000000100"
            MotsJeton2(Nombre1 + 14) = "500000000000"
            MotsJeton2(Nombre1 + 15) = "600000"
            MotsJeton2(Nombre1 + 16) = "1001"
            MotsJeton2(Nombre1 + 17) = "1001000"
            MotsJeton2(Nombre1 + 18) = "10001000000"
            MotsJeton2(Nombre1 + 19) = "7000100"
            MotsJeton2(Nombre1 + 20) = "11110"

            Randomize()
            Nombre1 = Nombre1 + 1
            ' A single draw picks one of the 21 phrases. Rnd = 0.6 gives 12.6, which floors to 12,
            ' so the prompt reads "eight hundred billion" and the expected answer is
            ' "800000000000".
            Nombre1 = CInt(Int((21 * Rnd()) + 0))
            ' Nbre2 and Nbre3 were cleared above and stay empty at this level.
            Nbre1.Text = MotsJeton1(Nombre1)
            ' Tampon1Ok receives the digit string paired with that phrase, and BtnReponse compares
            ' Reponse1 against it.
            Tampon1Ok.Text = MotsJeton2(Nombre1)

        End If
    End Sub

    ''' <summary>
    ''' Checks the current round. For the selected level it first reveals the expected answers by
    ''' copying each Tampon text into the matching solution label. Then, if time has not run out, it
    ''' compares the typed answers with the Tampon texts and shows either the found or the missed
    ''' indicators. Either way the timer stops and the answer boxes are disabled, so one press ends
    ''' the round, and a new round needs BtnOperation or a new level choice. With index 0 selected,
    ''' no block matches and nothing happens.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click

        ' Levels 1 to 6 use the same three-slot check; they differ only in the index that selects
        ' them and in the kind of text expected.
        If Nombre.SelectedIndex = 1 Then
            ' The reveal happens before the time-up test, so the solutions appear both for a live
            ' round and after the countdown has ended.
            Reponse1Ok.Text = Tampon1Ok.Text
            Reponse2Ok.Text = Tampon2Ok.Text
            Reponse3Ok.Text = Tampon3Ok.Text
            ' After time-up the solution is shown, but the time-up result stays.
            If Chrono.Text = 0 Then Exit Sub

            ' All three slots must match exactly as text. VB's And evaluates every operand, which
            ' is harmless here because each comparison only reads Text.
            If Reponse1.Text = Tampon1Ok.Text And Reponse2.Text = Tampon2Ok.Text And Reponse3.Text = Tampon3Ok.Text Then
                ' Stopping the timer freezes Chrono at the remaining count, so Timer1_Tick cannot
                ' later overwrite this outcome with the time-up display.
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse1.Enabled = False
                Reponse2.Enabled = False
                Reponse3.Enabled = False
                ' The Tampon labels stay hidden; the solutions are shown through the solution
                ' labels set above.
                Tampon1Ok.Visible = False
                Tampon2Ok.Visible = False
                Tampon3Ok.Visible = False
            End If
            ' This condition is the exact negation of the one above (by De Morgan), so after a
            ' live check exactly one of the two blocks runs. Example: answers "one", "two", "six"
            ' against expected "one", "two", "seven" fail the And test and pass this Or test, so
            ' the missed indicators appear.
            If Reponse1.Text <> Tampon1Ok.Text Or Reponse2.Text <> Tampon2Ok.Text Or Reponse3.Text <> Tampon3Ok.Text Then
                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
                Reponse1.Enabled = False
                Reponse2.Enabled = False
                Reponse3.Enabled = False
                Tampon1Ok.Visible = False
                Tampon2Ok.Visible = False
                Tampon3Ok.Visible = False
            End If

        End If
        ' Level 2 gets the same three-slot check; words up to fifty must match, including their
        ' hyphens.
        If Nombre.SelectedIndex = 2 Then
            Reponse1Ok.Text = Tampon1Ok.Text
            Reponse2Ok.Text = Tampon2Ok.Text
            Reponse3Ok.Text = Tampon3Ok.Text
            ' After time-up the solution is shown, but the time-up result stays.
            If Chrono.Text = 0 Then Exit Sub

            If Reponse1.Text = Tampon1Ok.Text And Reponse2.Text = Tampon2Ok.Text And Reponse3.Text = Tampon3Ok.Text Then
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse1.Enabled = False
                Reponse2.Enabled = False
                Reponse3.Enabled = False
                Tampon1Ok.Visible = False
                Tampon2Ok.Visible = False
                Tampon3Ok.Visible = False
            End If
            If Reponse1.Text <> Tampon1Ok.Text Or Reponse2.Text <> Tampon2Ok.Text Or Reponse3.Text <> Tampon3Ok.Text Then
                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
                Reponse1.Enabled = False
                Reponse2.Enabled = False
                Reponse3.Enabled = False
                Tampon1Ok.Visible = False
                Tampon2Ok.Visible = False
                Tampon3Ok.Visible = False
            End If

        End If


        ' Level 3 gets the same check; when 100 was drawn, the expected word is "hundred".
        If Nombre.SelectedIndex = 3 Then
            Reponse1Ok.Text = Tampon1Ok.Text
            Reponse2Ok.Text = Tampon2Ok.Text
            Reponse3Ok.Text = Tampon3Ok.Text
            ' After time-up the solution is shown, but the time-up result stays.
            If Chrono.Text = 0 Then Exit Sub

            If Reponse1.Text = Tampon1Ok.Text And Reponse2.Text = Tampon2Ok.Text And Reponse3.Text = Tampon3Ok.Text Then
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse1.Enabled = False
                Reponse2.Enabled = False
                Reponse3.Enabled = False
                Tampon1Ok.Visible = False
                Tampon2Ok.Visible = False
                Tampon3Ok.Visible = False
            End If
            If Reponse1.Text <> Tampon1Ok.Text Or Reponse2.Text <> Tampon2Ok.Text Or Reponse3.Text <> Tampon3Ok.Text Then
                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
                Reponse1.Enabled = False
                Reponse2.Enabled = False
                Reponse3.Enabled = False
                Tampon1Ok.Visible = False
                Tampon2Ok.Visible = False
                Tampon3Ok.Visible = False
            End If

        End If

        ' Level 4 gets the same check, but the expected texts are digit strings such as "13".
        If Nombre.SelectedIndex = 4 Then
            Reponse1Ok.Text = Tampon1Ok.Text
            Reponse2Ok.Text = Tampon2Ok.Text
            Reponse3Ok.Text = Tampon3Ok.Text
            ' After time-up the solution is shown, but the time-up result stays.
            If Chrono.Text = 0 Then Exit Sub

            If Reponse1.Text = Tampon1Ok.Text And Reponse2.Text = Tampon2Ok.Text And Reponse3.Text = Tampon3Ok.Text Then
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse1.Enabled = False
                Reponse2.Enabled = False
                Reponse3.Enabled = False
                Tampon1Ok.Visible = False
                Tampon2Ok.Visible = False
                Tampon3Ok.Visible = False
            End If
            If Reponse1.Text <> Tampon1Ok.Text Or Reponse2.Text <> Tampon2Ok.Text Or Reponse3.Text <> Tampon3Ok.Text Then
                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
                Reponse1.Enabled = False
                Reponse2.Enabled = False
                Reponse3.Enabled = False
                Tampon1Ok.Visible = False
                Tampon2Ok.Visible = False
                Tampon3Ok.Visible = False
            End If

        End If

        ' Level 5 checks digit answers from 0 to 50 in the same way.
        If Nombre.SelectedIndex = 5 Then
            Reponse1Ok.Text = Tampon1Ok.Text
            Reponse2Ok.Text = Tampon2Ok.Text
            Reponse3Ok.Text = Tampon3Ok.Text
            ' After time-up the solution is shown, but the time-up result stays.
            If Chrono.Text = 0 Then Exit Sub

            If Reponse1.Text = Tampon1Ok.Text And Reponse2.Text = Tampon2Ok.Text And Reponse3.Text = Tampon3Ok.Text Then
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse1.Enabled = False
                Reponse2.Enabled = False
                Reponse3.Enabled = False
                Tampon1Ok.Visible = False
                Tampon2Ok.Visible = False
                Tampon3Ok.Visible = False
            End If
            If Reponse1.Text <> Tampon1Ok.Text Or Reponse2.Text <> Tampon2Ok.Text Or Reponse3.Text <> Tampon3Ok.Text Then
                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
                Reponse1.Enabled = False
                Reponse2.Enabled = False
                Reponse3.Enabled = False
                Tampon1Ok.Visible = False
                Tampon2Ok.Visible = False
                Tampon3Ok.Visible = False
            End If

        End If

        ' Level 6 checks digit answers from 0 to 100 in the same way.
        If Nombre.SelectedIndex = 6 Then
            Reponse1Ok.Text = Tampon1Ok.Text
            Reponse2Ok.Text = Tampon2Ok.Text
            Reponse3Ok.Text = Tampon3Ok.Text
            ' After time-up the solution is shown, but the time-up result stays.
            If Chrono.Text = 0 Then Exit Sub

            If Reponse1.Text = Tampon1Ok.Text And Reponse2.Text = Tampon2Ok.Text And Reponse3.Text = Tampon3Ok.Text Then
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse1.Enabled = False
                Reponse2.Enabled = False
                Reponse3.Enabled = False
                Tampon1Ok.Visible = False
                Tampon2Ok.Visible = False
                Tampon3Ok.Visible = False
            End If
            If Reponse1.Text <> Tampon1Ok.Text Or Reponse2.Text <> Tampon2Ok.Text Or Reponse3.Text <> Tampon3Ok.Text Then
                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
                Reponse1.Enabled = False
                Reponse2.Enabled = False
                Reponse3.Enabled = False
                Tampon1Ok.Visible = False
                Tampon2Ok.Visible = False
                Tampon3Ok.Visible = False
            End If

        End If

        ' Level 7 checks only slot 1. The other two solution labels stay as the round start left
        ' them.
        If Nombre.SelectedIndex = 7 Then
            Reponse1Ok.Text = Tampon1Ok.Text
            ' After time-up the solution is shown, but the time-up result stays.
            If Chrono.Text = 0 Then Exit Sub

            ' Example: the prompt "one billion" expects "1000000000". Typing exactly that string
            ' shows the found indicators, while "1,000,000,000" or "1000000000 " does not match
            ' and falls to the next block.
            If Reponse1.Text = Tampon1Ok.Text Then
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse1.Enabled = False
                Tampon1Ok.Visible = False
                Tampon2Ok.Visible = False
                Tampon3Ok.Visible = False
            End If
            ' Negation of the test above, so exactly one of the two blocks runs after a live
            ' check.
            If Reponse1.Text <> Tampon1Ok.Text Then
                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
                Reponse1.Enabled = False
                Reponse2.Enabled = False
                Reponse3.Enabled = False
                Tampon1Ok.Visible = False
                Tampon2Ok.Visible = False
                Tampon3Ok.Visible = False
            End If

        End If


    End Sub

    ''' <summary>
    ''' Starts a fresh round at the level already selected, without touching the list. Each block
    ''' copies the same-index block in Nombre_SelectedIndexChanged: reset the display, restart the
    ''' countdown, rebuild the level's local tables and draw new indices. The tables are local and
    ''' rebuilt on every press, so nothing is cached between rounds, and the only state carried over
    ''' is the combo index. The two handlers must be kept in step for a level to behave the same
    ''' however its round is started.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click
        ' A level 1 round: digits 0 to 20 shown, words expected.
        If Nombre.SelectedIndex = 1 Then
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            Nbre1.Text = ""
            Nbre2.Text = ""
            Nbre3.Text = ""
            Reponse1.Text = ""
            Reponse2.Text = ""
            Reponse3.Text = ""
            Reponse1Ok.Text = ""
            Reponse2Ok.Text = ""
            Reponse3Ok.Text = ""
            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False
            Tampon3Ok.Visible = False
            ' Restarting here is what lets the player play again after a found, missed or
            ' timed-out round, since each of those outcomes stopped Timer1.
            Timer1.Start()
            Chrono.Text = "180"
            TempsFini.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse1.Enabled = True
            Reponse2.Enabled = True
            Reponse3.Enabled = True
            Reponse1Ok.Text = ""
            Reponse1.Text = ""
            ' The locals are fresh on each press. Nombre1 is 0 until the draw, so the fills below
            ' are written at their literal indices.
            Dim Nombre1 As Integer
            Dim Nombre2 As Integer
            Dim Nombre3 As Integer
            Dim MotsJeton1(21) As String
            Dim MotsJeton2(21) As String

            MotsJeton1(Nombre1 + 0) = "0"
            MotsJeton1(Nombre1 + 1) = "1"
            MotsJeton1(Nombre1 + 2) = "2"
            MotsJeton1(Nombre1 + 3) = "3"
            MotsJeton1(Nombre1 + 4) = "4"
            MotsJeton1(Nombre1 + 5) = "5"
            MotsJeton1(Nombre1 + 6) = "6"
            MotsJeton1(Nombre1 + 7) = "7"
            MotsJeton1(Nombre1 + 8) = "8"
            MotsJeton1(Nombre1 + 9) = "9"
            MotsJeton1(Nombre1 + 10) = "10"
            MotsJeton1(Nombre1 + 11) = "11"
            MotsJeton1(Nombre1 + 12) = "12"
            MotsJeton1(Nombre1 + 13) = "13"
            MotsJeton1(Nombre1 + 14) = "14"
            MotsJeton1(Nombre1 + 15) = "15"
            MotsJeton1(Nombre1 + 16) = "16"
            MotsJeton1(Nombre1 + 17) = "17"
            MotsJeton1(Nombre1 + 18) = "18"
            MotsJeton1(Nombre1 + 19) = "19"
            MotsJeton1(Nombre1 + 20) = "20"
            MotsJeton2(Nombre1 + 0) = "Zero"
            MotsJeton2(Nombre1 + 1) = "one"
            MotsJeton2(Nombre1 + 2) = "two"
            MotsJeton2(Nombre1 + 3) = "three"
            MotsJeton2(Nombre1 + 4) = "four"
            MotsJeton2(Nombre1 + 5) = "five"
            MotsJeton2(Nombre1 + 6) = "six"
            MotsJeton2(Nombre1 + 7) = "seven"
            MotsJeton2(Nombre1 + 8) = "eight"
            MotsJeton2(Nombre1 + 9) = "nine"
            MotsJeton2(Nombre1 + 10) = "ten"
            MotsJeton2(Nombre1 + 11) = "eleven"
            MotsJeton2(Nombre1 + 12) = "twelve"
            MotsJeton2(Nombre1 + 13) = "thirteen"
            MotsJeton2(Nombre1 + 14) = "fourteen"
            MotsJeton2(Nombre1 + 15) = "fifteen"
            MotsJeton2(Nombre1 + 16) = "sixteen"
            MotsJeton2(Nombre1 + 17) = "seventeen"
            MotsJeton2(Nombre1 + 18) = "eighteen"
            MotsJeton2(Nombre1 + 19) = "nineteen"
            MotsJeton2(Nombre1 + 20) = "twenty"

            Randomize()
            Nombre1 = Nombre1 + 1
            ' Example draw: Rnd = 0.05 gives 1.05, which floors to 1, so the prompt is "1" and the
            ' expected answer is "one".
            Nombre1 = CInt(Int((21 * Rnd()) + 0))
            Nombre2 = CInt(Int((21 * Rnd()) + 0))
            Nombre3 = CInt(Int((21 * Rnd()) + 0))

            ' The digits go to the prompts and the paired words to the hidden answer labels, as in
            ' the list handler's level 1.
            Nbre1.Text = MotsJeton1(Nombre1)
            Nbre2.Text = MotsJeton1(Nombre2)
            Nbre3.Text = MotsJeton1(Nombre3)
            Tampon1Ok.Text = MotsJeton2(Nombre1)
            Tampon2Ok.Text = MotsJeton2(Nombre2)
            Tampon3Ok.Text = MotsJeton2(Nombre3)
        End If


        ' A level 2 round: digits 0 to 50 shown, words expected.
        If Nombre.SelectedIndex = 2 Then
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            Nbre1.Text = ""
            Nbre2.Text = ""
            Nbre3.Text = ""
            Reponse1.Text = ""
            Reponse2.Text = ""
            Reponse3.Text = ""
            Reponse1Ok.Text = ""
            Reponse2Ok.Text = ""
            Reponse3Ok.Text = ""
            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False
            Tampon3Ok.Visible = False
            ' Countdown back to 180 for the new round; any earlier timeout or result is cleared by
            ' the resets above.
            Timer1.Start()
            Chrono.Text = "180"
            TempsFini.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse1.Enabled = True
            Reponse2.Enabled = True
            Reponse3.Enabled = True
            Reponse1Ok.Text = ""
            Reponse1.Text = ""
            Dim Nombre1 As Integer
            Dim Nombre2 As Integer
            Dim Nombre3 As Integer
            Dim MotsJeton1(51) As String
            Dim MotsJeton2(51) As String

            MotsJeton1(Nombre1 + 0) = "0"
            MotsJeton1(Nombre1 + 1) = "1"
            MotsJeton1(Nombre1 + 2) = "2"
            MotsJeton1(Nombre1 + 3) = "3"
            MotsJeton1(Nombre1 + 4) = "4"
            MotsJeton1(Nombre1 + 5) = "5"
            MotsJeton1(Nombre1 + 6) = "6"
            MotsJeton1(Nombre1 + 7) = "7"
            MotsJeton1(Nombre1 + 8) = "8"
            MotsJeton1(Nombre1 + 9) = "9"
            MotsJeton1(Nombre1 + 10) = "10"
            MotsJeton1(Nombre1 + 11) = "11"
            MotsJeton1(Nombre1 + 12) = "12"
            MotsJeton1(Nombre1 + 13) = "13"
            MotsJeton1(Nombre1 + 14) = "14"
            MotsJeton1(Nombre1 + 15) = "15"
            MotsJeton1(Nombre1 + 16) = "16"
            MotsJeton1(Nombre1 + 17) = "17"
            MotsJeton1(Nombre1 + 18) = "18"
            MotsJeton1(Nombre1 + 19) = "19"
            MotsJeton1(Nombre1 + 20) = "20"
            MotsJeton1(Nombre1 + 21) = "21"
            MotsJeton1(Nombre1 + 22) = "22"
            MotsJeton1(Nombre1 + 23) = "23"
            MotsJeton1(Nombre1 + 24) = "24"
            MotsJeton1(Nombre1 + 25) = "25"
            MotsJeton1(Nombre1 + 26) = "26"
            MotsJeton1(Nombre1 + 27) = "27"
            MotsJeton1(Nombre1 + 28) = "28"
            MotsJeton1(Nombre1 + 29) = "29"
            MotsJeton1(Nombre1 + 30) = "30"
            MotsJeton1(Nombre1 + 31) = "31"
            MotsJeton1(Nombre1 + 32) = "32"
            MotsJeton1(Nombre1 + 33) = "33"
            MotsJeton1(Nombre1 + 34) = "34"
            MotsJeton1(Nombre1 + 35) = "35"
            MotsJeton1(Nombre1 + 36) = "36"
            MotsJeton1(Nombre1 + 37) = "37"
            MotsJeton1(Nombre1 + 38) = "38"
            MotsJeton1(Nombre1 + 39) = "39"
            MotsJeton1(Nombre1 + 40) = "40"
            MotsJeton1(Nombre1 + 41) = "41"
            MotsJeton1(Nombre1 + 42) = "42"
            MotsJeton1(Nombre1 + 43) = "43"
            MotsJeton1(Nombre1 + 44) = "44"
            MotsJeton1(Nombre1 + 45) = "45"
            MotsJeton1(Nombre1 + 46) = "46"
            MotsJeton1(Nombre1 + 47) = "47"
            MotsJeton1(Nombre1 + 48) = "48"
            MotsJeton1(Nombre1 + 49) = "49"
            MotsJeton1(Nombre1 + 50) = "50"

            MotsJeton2(Nombre1 + 0) = "Zero"
            MotsJeton2(Nombre1 + 1) = "one"
            MotsJeton2(Nombre1 + 2) = "two"
            MotsJeton2(Nombre1 + 3) = "three"
            MotsJeton2(Nombre1 + 4) = "four"
            MotsJeton2(Nombre1 + 5) = "five"
            MotsJeton2(Nombre1 + 6) = "six"
            MotsJeton2(Nombre1 + 7) = "seven"
            MotsJeton2(Nombre1 + 8) = "eight"
            MotsJeton2(Nombre1 + 9) = "nine"
            MotsJeton2(Nombre1 + 10) = "ten"
            MotsJeton2(Nombre1 + 11) = "eleven"
            MotsJeton2(Nombre1 + 12) = "twelve"
            MotsJeton2(Nombre1 + 13) = "thirteen"
            MotsJeton2(Nombre1 + 14) = "fourteen"
            MotsJeton2(Nombre1 + 15) = "fifteen"
            MotsJeton2(Nombre1 + 16) = "sixteen"
            MotsJeton2(Nombre1 + 17) = "seventeen"
            MotsJeton2(Nombre1 + 18) = "eighteen"
            MotsJeton2(Nombre1 + 19) = "nineteen"
            MotsJeton2(Nombre1 + 20) = "twenty"
            MotsJeton2(Nombre1 + 21) = "twenty-one"
            MotsJeton2(Nombre1 + 22) = "twenty-two"
            MotsJeton2(Nombre1 + 23) = "twenty-three"
            MotsJeton2(Nombre1 + 24) = "twenty-four"
            MotsJeton2(Nombre1 + 25) = "twenty-five"
            MotsJeton2(Nombre1 + 26) = "twenty-six"
            MotsJeton2(Nombre1 + 27) = "twenty-seven"
            MotsJeton2(Nombre1 + 28) = "twenty-eight"
            MotsJeton2(Nombre1 + 29) = "twenty-nine"
            MotsJeton2(Nombre1 + 30) = "thirty"
            MotsJeton2(Nombre1 + 31) = "thirty-one"
            MotsJeton2(Nombre1 + 32) = "thirty-two"
            MotsJeton2(Nombre1 + 33) = "thirty-three"
            MotsJeton2(Nombre1 + 34) = "thirty-four"
            MotsJeton2(Nombre1 + 35) = "thirty-five"
            MotsJeton2(Nombre1 + 36) = "thirty-six"
            MotsJeton2(Nombre1 + 37) = "thirty-seven"
            MotsJeton2(Nombre1 + 38) = "thirty-eight"
            MotsJeton2(Nombre1 + 39) = "thirty-nine"
            MotsJeton2(Nombre1 + 40) = "forty"
            MotsJeton2(Nombre1 + 41) = "forty-one"
            MotsJeton2(Nombre1 + 42) = "forty-two"
            MotsJeton2(Nombre1 + 43) = "forty-three"
            MotsJeton2(Nombre1 + 44) = "forty-four"
            MotsJeton2(Nombre1 + 45) = "forty-five"
            MotsJeton2(Nombre1 + 46) = "forty-six"
            MotsJeton2(Nombre1 + 47) = "forty-seven"
            MotsJeton2(Nombre1 + 48) = "forty-eight"
            MotsJeton2(Nombre1 + 49) = "forty-nine"
            MotsJeton2(Nombre1 + 50) = "fifty"

            Randomize()
            Nombre1 = Nombre1 + 1
            ' Example draw: Rnd = 0.5 gives 25.5, which floors to 25, so the prompt is "25" and
            ' the expected answer is "twenty-five".
            Nombre1 = CInt(Int((51 * Rnd()) + 0))
            Nombre2 = CInt(Int((51 * Rnd()) + 0))
            Nombre3 = CInt(Int((51 * Rnd()) + 0))

            ' The digit prompt and the word answer share the drawn index.
            Nbre1.Text = MotsJeton1(Nombre1)
            Nbre2.Text = MotsJeton1(Nombre2)
            Nbre3.Text = MotsJeton1(Nombre3)
            Tampon1Ok.Text = MotsJeton2(Nombre1)
            Tampon2Ok.Text = MotsJeton2(Nombre2)
            Tampon3Ok.Text = MotsJeton2(Nombre3)

        End If

        ' A level 3 round: digits 0 to 100 shown, words from MotsJeton5 expected.
        If Nombre.SelectedIndex = 3 Then
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            Nbre1.Text = ""
            Nbre2.Text = ""
            Nbre3.Text = ""
            Reponse1.Text = ""
            Reponse2.Text = ""
            Reponse3.Text = ""
            Reponse1Ok.Text = ""
            Reponse2Ok.Text = ""
            Reponse3Ok.Text = ""
            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False
            Tampon3Ok.Visible = False
            Timer1.Start()
            Chrono.Text = "180"
            TempsFini.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse1.Enabled = True
            Reponse2.Enabled = True
            Reponse3.Enabled = True
            Reponse1Ok.Text = ""
            Reponse1.Text = ""
            Dim Nombre1 As Integer
            Dim Nombre2 As Integer
            Dim Nombre3 As Integer
            Dim MotsJeton1(101) As String
            Dim MotsJeton2(10) As String
            Dim MotsJeton3(10) As String
            Dim MotsJeton4(10) As String

            Dim MotsJeton5(101) As String


            MotsJeton1(Nombre1 + 0) = "0"
            MotsJeton1(Nombre1 + 1) = "1"
            MotsJeton1(Nombre1 + 2) = "2"
            MotsJeton1(Nombre1 + 3) = "3"
            MotsJeton1(Nombre1 + 4) = "4"
            MotsJeton1(Nombre1 + 5) = "5"
            MotsJeton1(Nombre1 + 6) = "6"
            MotsJeton1(Nombre1 + 7) = "7"
            MotsJeton1(Nombre1 + 8) = "8"
            MotsJeton1(Nombre1 + 9) = "9"
            MotsJeton1(Nombre1 + 10) = "10"
            MotsJeton1(Nombre1 + 11) = "11"
            MotsJeton1(Nombre1 + 12) = "12"
            MotsJeton1(Nombre1 + 13) = "13"
            MotsJeton1(Nombre1 + 14) = "14"
            MotsJeton1(Nombre1 + 15) = "15"
            MotsJeton1(Nombre1 + 16) = "16"
            MotsJeton1(Nombre1 + 17) = "17"
            MotsJeton1(Nombre1 + 18) = "18"
            MotsJeton1(Nombre1 + 19) = "19"
            MotsJeton1(Nombre1 + 20) = "20"
            MotsJeton1(Nombre1 + 21) = "21"
            MotsJeton1(Nombre1 + 22) = "22"
            MotsJeton1(Nombre1 + 23) = "23"
            MotsJeton1(Nombre1 + 24) = "24"
            MotsJeton1(Nombre1 + 25) = "25"
            MotsJeton1(Nombre1 + 26) = "26"
            MotsJeton1(Nombre1 + 27) = "27"
            MotsJeton1(Nombre1 + 28) = "28"
            MotsJeton1(Nombre1 + 29) = "29"
            MotsJeton1(Nombre1 + 30) = "30"
            MotsJeton1(Nombre1 + 31) = "31"
            MotsJeton1(Nombre1 + 32) = "32"
            MotsJeton1(Nombre1 + 33) = "33"
            MotsJeton1(Nombre1 + 34) = "34"
            MotsJeton1(Nombre1 + 35) = "35"
            MotsJeton1(Nombre1 + 36) = "36"
            MotsJeton1(Nombre1 + 37) = "37"
            MotsJeton1(Nombre1 + 38) = "38"
            MotsJeton1(Nombre1 + 39) = "39"
            MotsJeton1(Nombre1 + 40) = "40"
            MotsJeton1(Nombre1 + 41) = "41"
            MotsJeton1(Nombre1 + 42) = "42"
            MotsJeton1(Nombre1 + 43) = "43"
            MotsJeton1(Nombre1 + 44) = "44"
            MotsJeton1(Nombre1 + 45) = "45"
            MotsJeton1(Nombre1 + 46) = "46"
            MotsJeton1(Nombre1 + 47) = "47"
            MotsJeton1(Nombre1 + 48) = "48"
            MotsJeton1(Nombre1 + 49) = "49"
            MotsJeton1(Nombre1 + 50) = "50"
            MotsJeton1(Nombre1 + 51) = "51"
            MotsJeton1(Nombre1 + 52) = "52"
            MotsJeton1(Nombre1 + 53) = "53"
            MotsJeton1(Nombre1 + 54) = "54"
            MotsJeton1(Nombre1 + 55) = "55"
            MotsJeton1(Nombre1 + 56) = "56"
            MotsJeton1(Nombre1 + 57) = "57"
            MotsJeton1(Nombre1 + 58) = "58"
            MotsJeton1(Nombre1 + 59) = "59"
            MotsJeton1(Nombre1 + 60) = "60"
            MotsJeton1(Nombre1 + 61) = "61"
            MotsJeton1(Nombre1 + 62) = "62"
            MotsJeton1(Nombre1 + 63) = "63"
            MotsJeton1(Nombre1 + 64) = "64"
            MotsJeton1(Nombre1 + 65) = "65"
            MotsJeton1(Nombre1 + 66) = "66"
            MotsJeton1(Nombre1 + 67) = "67"
            MotsJeton1(Nombre1 + 68) = "68"
            MotsJeton1(Nombre1 + 69) = "69"
            MotsJeton1(Nombre1 + 70) = "70"
            MotsJeton1(Nombre1 + 71) = "71"
            MotsJeton1(Nombre1 + 72) = "72"
            MotsJeton1(Nombre1 + 73) = "73"
            MotsJeton1(Nombre1 + 74) = "74"
            MotsJeton1(Nombre1 + 75) = "75"
            MotsJeton1(Nombre1 + 76) = "76"
            MotsJeton1(Nombre1 + 77) = "77"
            MotsJeton1(Nombre1 + 78) = "78"
            MotsJeton1(Nombre1 + 79) = "79"
            MotsJeton1(Nombre1 + 80) = "80"
            MotsJeton1(Nombre1 + 81) = "81"
            MotsJeton1(Nombre1 + 82) = "82"
            MotsJeton1(Nombre1 + 83) = "83"
            MotsJeton1(Nombre1 + 84) = "84"
            MotsJeton1(Nombre1 + 85) = "85"
            MotsJeton1(Nombre1 + 86) = "86"
            MotsJeton1(Nombre1 + 87) = "87"
            MotsJeton1(Nombre1 + 88) = "88"
            MotsJeton1(Nombre1 + 89) = "89"
            MotsJeton1(Nombre1 + 90) = "90"
            MotsJeton1(Nombre1 + 91) = "91"
            MotsJeton1(Nombre1 + 92) = "92"
            MotsJeton1(Nombre1 + 93) = "93"
            MotsJeton1(Nombre1 + 94) = "94"
            MotsJeton1(Nombre1 + 95) = "95"
            MotsJeton1(Nombre1 + 96) = "96"
            MotsJeton1(Nombre1 + 97) = "97"
            MotsJeton1(Nombre1 + 98) = "98"
            MotsJeton1(Nombre1 + 99) = "99"
            MotsJeton1(Nombre1 + 100) = "100"

            ' The same 0 to 100 word table as the list handler's level 3; both copies must hold
            ' identical text for the two entry points to expect the same answers.
            MotsJeton5(Nombre1 + 0) = "Zero"
            MotsJeton5(Nombre1 + 1) = "one"
            MotsJeton5(Nombre1 + 2) = "two"
            MotsJeton5(Nombre1 + 3) = "three"
            MotsJeton5(Nombre1 + 4) = "four"
            MotsJeton5(Nombre1 + 5) = "five"
            MotsJeton5(Nombre1 + 6) = "six"
            MotsJeton5(Nombre1 + 7) = "seven"
            MotsJeton5(Nombre1 + 8) = "eight"
            MotsJeton5(Nombre1 + 9) = "nine"
            MotsJeton5(Nombre1 + 10) = "ten"
            MotsJeton5(Nombre1 + 11) = "eleven"
            MotsJeton5(Nombre1 + 12) = "twelve"
            MotsJeton5(Nombre1 + 13) = "thirteen"
            MotsJeton5(Nombre1 + 14) = "fourteen"
            MotsJeton5(Nombre1 + 15) = "fifteen"
            MotsJeton5(Nombre1 + 16) = "sixteen"
            MotsJeton5(Nombre1 + 17) = "seventeen"
            MotsJeton5(Nombre1 + 18) = "eighteen"
            MotsJeton5(Nombre1 + 19) = "nineteen"
            MotsJeton5(Nombre1 + 20) = "twenty"
            MotsJeton5(Nombre1 + 21) = "twenty-one"
            MotsJeton5(Nombre1 + 22) = "twenty-two"
            MotsJeton5(Nombre1 + 23) = "twenty-three"
            MotsJeton5(Nombre1 + 24) = "twenty-four"
            MotsJeton5(Nombre1 + 25) = "twenty-five"
            MotsJeton5(Nombre1 + 26) = "twenty-six"
            MotsJeton5(Nombre1 + 27) = "twenty-seven"
            MotsJeton5(Nombre1 + 28) = "twenty-eight"
            MotsJeton5(Nombre1 + 29) = "twenty-nine"
            MotsJeton5(Nombre1 + 30) = "thirty"
            MotsJeton5(Nombre1 + 31) = "thirty-one"
            MotsJeton5(Nombre1 + 32) = "thirty-two"
            MotsJeton5(Nombre1 + 33) = "thirty-three"
            MotsJeton5(Nombre1 + 34) = "thirty-four"
            MotsJeton5(Nombre1 + 35) = "thirty-five"
            MotsJeton5(Nombre1 + 36) = "thirty-six"
            MotsJeton5(Nombre1 + 37) = "thirty-seven"
            MotsJeton5(Nombre1 + 38) = "thirty-eight"
            MotsJeton5(Nombre1 + 39) = "thirty-nine"
            MotsJeton5(Nombre1 + 40) = "forty"
            MotsJeton5(Nombre1 + 41) = "forty-one"
            MotsJeton5(Nombre1 + 42) = "forty-two"
            MotsJeton5(Nombre1 + 43) = "forty-three"
            MotsJeton5(Nombre1 + 44) = "forty-four"
            MotsJeton5(Nombre1 + 45) = "forty-five"
            MotsJeton5(Nombre1 + 46) = "forty-six"
            MotsJeton5(Nombre1 + 47) = "forty-seven"
            MotsJeton5(Nombre1 + 48) = "forty-eight"
            MotsJeton5(Nombre1 + 49) = "forty-nine"
            MotsJeton5(Nombre1 + 50) = "fifty"
            MotsJeton5(Nombre1 + 51) = "fifty-one"
            MotsJeton5(Nombre1 + 52) = "fifty-two"
            MotsJeton5(Nombre1 + 53) = "fifty-three"
            MotsJeton5(Nombre1 + 54) = "fifty-four"
            MotsJeton5(Nombre1 + 55) = "fifty-five"
            MotsJeton5(Nombre1 + 56) = "fifty-six"
            MotsJeton5(Nombre1 + 57) = "fifty-seven"
            MotsJeton5(Nombre1 + 58) = "fifty-eight"
            MotsJeton5(Nombre1 + 59) = "fifty-nine"
            MotsJeton5(Nombre1 + 60) = "sixty"
            MotsJeton5(Nombre1 + 61) = "sixty-one"
            MotsJeton5(Nombre1 + 62) = "sixty-two"
            MotsJeton5(Nombre1 + 63) = "sixty-three"
            MotsJeton5(Nombre1 + 64) = "sixty-four"
            MotsJeton5(Nombre1 + 65) = "sixty-five"
            MotsJeton5(Nombre1 + 66) = "sixty-six"
            MotsJeton5(Nombre1 + 67) = "sixty-seven"
            MotsJeton5(Nombre1 + 68) = "sixty-eight"
            MotsJeton5(Nombre1 + 69) = "sixty-nine"
            MotsJeton5(Nombre1 + 70) = "seventy"
            MotsJeton5(Nombre1 + 71) = "seventy-one"
            MotsJeton5(Nombre1 + 72) = "seventy-two"
            MotsJeton5(Nombre1 + 73) = "seventy-three"
            MotsJeton5(Nombre1 + 74) = "seventy-four"
            MotsJeton5(Nombre1 + 75) = "seventy-five"
            MotsJeton5(Nombre1 + 76) = "seventy-six"
            MotsJeton5(Nombre1 + 77) = "seventy-seven"
            MotsJeton5(Nombre1 + 78) = "seventy-eight"
            MotsJeton5(Nombre1 + 79) = "seventy-nine"
            MotsJeton5(Nombre1 + 80) = "eighty"
            MotsJeton5(Nombre1 + 81) = "eighty-one"
            MotsJeton5(Nombre1 + 82) = "eighty-two"
            MotsJeton5(Nombre1 + 83) = "eighty-three"
            MotsJeton5(Nombre1 + 84) = "eighty-four"
            MotsJeton5(Nombre1 + 85) = "eighty-five"
            MotsJeton5(Nombre1 + 86) = "eighty-six"
            MotsJeton5(Nombre1 + 87) = "eighty-seven"
            MotsJeton5(Nombre1 + 88) = "eighty-eight"
            MotsJeton5(Nombre1 + 89) = "eighty-nine"
            MotsJeton5(Nombre1 + 90) = "ninety"
            MotsJeton5(Nombre1 + 91) = "ninety-one"
            MotsJeton5(Nombre1 + 92) = "ninety-two"
            MotsJeton5(Nombre1 + 93) = "ninety-three"
            MotsJeton5(Nombre1 + 94) = "ninety-four"
            MotsJeton5(Nombre1 + 95) = "ninety-five"
            MotsJeton5(Nombre1 + 96) = "ninety-six"
            MotsJeton5(Nombre1 + 97) = "ninety-seven"
            MotsJeton5(Nombre1 + 98) = "ninety-eight"
            MotsJeton5(Nombre1 + 99) = "ninety-nine"
            MotsJeton5(Nombre1 + 100) = "hundred"

            Randomize()
            Nombre1 = Nombre1 + 1
            ' Example draw: Rnd = 0.8 gives 80.8, which floors to 80, so the prompt is "80" and
            ' the expected answer is "eighty".
            Nombre1 = CInt(Int((101 * Rnd()) + 0))
            Nombre2 = CInt(Int((101 * Rnd()) + 0))
            Nombre3 = CInt(Int((101 * Rnd()) + 0))

            ' MotsJeton1 supplies the prompts and MotsJeton5 the answers.
            Nbre1.Text = MotsJeton1(Nombre1)
            Nbre2.Text = MotsJeton1(Nombre2)
            Nbre3.Text = MotsJeton1(Nombre3)
            Tampon1Ok.Text = MotsJeton5(Nombre1)
            Tampon2Ok.Text = MotsJeton5(Nombre2)
            Tampon3Ok.Text = MotsJeton5(Nombre3)

        End If


        ' A level 4 round: words 0 to 20 shown, digits expected.
        If Nombre.SelectedIndex = 4 Then
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            Nbre1.Text = ""
            Nbre2.Text = ""
            Nbre3.Text = ""
            Reponse1.Text = ""
            Reponse2.Text = ""
            Reponse3.Text = ""
            Reponse1Ok.Text = ""
            Reponse2Ok.Text = ""
            Reponse3Ok.Text = ""
            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False
            Tampon3Ok.Visible = False
            Timer1.Start()
            Chrono.Text = "180"
            TempsFini.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse1.Enabled = True
            Reponse2.Enabled = True
            Reponse3.Enabled = True
            Reponse1Ok.Text = ""
            Reponse1.Text = ""
            Dim Nombre1 As Integer
            Dim Nombre2 As Integer
            Dim Nombre3 As Integer
            Dim MotsJeton1(21) As String
            Dim MotsJeton2(21) As String

            MotsJeton1(Nombre1 + 0) = "0"
            MotsJeton1(Nombre1 + 1) = "1"
            MotsJeton1(Nombre1 + 2) = "2"
            MotsJeton1(Nombre1 + 3) = "3"
            MotsJeton1(Nombre1 + 4) = "4"
            MotsJeton1(Nombre1 + 5) = "5"
            MotsJeton1(Nombre1 + 6) = "6"
            MotsJeton1(Nombre1 + 7) = "7"
            MotsJeton1(Nombre1 + 8) = "8"
            MotsJeton1(Nombre1 + 9) = "9"
            MotsJeton1(Nombre1 + 10) = "10"
            MotsJeton1(Nombre1 + 11) = "11"
            MotsJeton1(Nombre1 + 12) = "12"
            MotsJeton1(Nombre1 + 13) = "13"
            MotsJeton1(Nombre1 + 14) = "14"
            MotsJeton1(Nombre1 + 15) = "15"
            MotsJeton1(Nombre1 + 16) = "16"
            MotsJeton1(Nombre1 + 17) = "17"
            MotsJeton1(Nombre1 + 18) = "18"
            MotsJeton1(Nombre1 + 19) = "19"
            MotsJeton1(Nombre1 + 20) = "20"
            MotsJeton2(Nombre1 + 0) = "Zero"
            MotsJeton2(Nombre1 + 1) = "one"
            MotsJeton2(Nombre1 + 2) = "two"
            MotsJeton2(Nombre1 + 3) = "three"
            MotsJeton2(Nombre1 + 4) = "four"
            MotsJeton2(Nombre1 + 5) = "five"
            MotsJeton2(Nombre1 + 6) = "six"
            MotsJeton2(Nombre1 + 7) = "seven"
            MotsJeton2(Nombre1 + 8) = "eight"
            MotsJeton2(Nombre1 + 9) = "nine"
            MotsJeton2(Nombre1 + 10) = "ten"
            MotsJeton2(Nombre1 + 11) = "eleven"
            MotsJeton2(Nombre1 + 12) = "twelve"
            MotsJeton2(Nombre1 + 13) = "thirteen"
            MotsJeton2(Nombre1 + 14) = "fourteen"
            MotsJeton2(Nombre1 + 15) = "fifteen"
            MotsJeton2(Nombre1 + 16) = "sixteen"
            MotsJeton2(Nombre1 + 17) = "seventeen"
            MotsJeton2(Nombre1 + 18) = "eighteen"
            MotsJeton2(Nombre1 + 19) = "nineteen"
            MotsJeton2(Nombre1 + 20) = "twenty"

            Randomize()
            Nombre1 = Nombre1 + 1
            ' Example draw: Rnd = 0.9 gives 18.9, which floors to 18, so the prompt is "eighteen"
            ' and the expected answer is "18".
            Nombre1 = CInt(Int((21 * Rnd()) + 0))
            Nombre2 = CInt(Int((21 * Rnd()) + 0))
            Nombre3 = CInt(Int((21 * Rnd()) + 0))

            ' The word prompt and the digit answer share the drawn index.
            Nbre1.Text = MotsJeton2(Nombre1)
            Nbre2.Text = MotsJeton2(Nombre2)
            Nbre3.Text = MotsJeton2(Nombre3)
            Tampon1Ok.Text = MotsJeton1(Nombre1)
            Tampon2Ok.Text = MotsJeton1(Nombre2)
            Tampon3Ok.Text = MotsJeton1(Nombre3)

        End If

        ' A level 5 round: words 0 to 50 shown, digits expected.
        If Nombre.SelectedIndex = 5 Then
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            Nbre1.Text = ""
            Nbre2.Text = ""
            Nbre3.Text = ""
            Reponse1.Text = ""
            Reponse2.Text = ""
            Reponse3.Text = ""
            Reponse1Ok.Text = ""
            Reponse2Ok.Text = ""
            Reponse3Ok.Text = ""
            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False
            Tampon3Ok.Visible = False
            Timer1.Start()
            Chrono.Text = "180"
            TempsFini.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse1.Enabled = True
            Reponse2.Enabled = True
            Reponse3.Enabled = True
            Reponse1Ok.Text = ""
            Reponse1.Text = ""
            Dim Nombre1 As Integer
            Dim Nombre2 As Integer
            Dim Nombre3 As Integer
            Dim MotsJeton1(51) As String
            Dim MotsJeton2(51) As String

            MotsJeton1(Nombre1 + 0) = "0"
            MotsJeton1(Nombre1 + 1) = "1"
            MotsJeton1(Nombre1 + 2) = "2"
            MotsJeton1(Nombre1 + 3) = "3"
            MotsJeton1(Nombre1 + 4) = "4"
            MotsJeton1(Nombre1 + 5) = "5"
            MotsJeton1(Nombre1 + 6) = "6"
            MotsJeton1(Nombre1 + 7) = "7"
            MotsJeton1(Nombre1 + 8) = "8"
            MotsJeton1(Nombre1 + 9) = "9"
            MotsJeton1(Nombre1 + 10) = "10"
            MotsJeton1(Nombre1 + 11) = "11"
            MotsJeton1(Nombre1 + 12) = "12"
            MotsJeton1(Nombre1 + 13) = "13"
            MotsJeton1(Nombre1 + 14) = "14"
            MotsJeton1(Nombre1 + 15) = "15"
            MotsJeton1(Nombre1 + 16) = "16"
            MotsJeton1(Nombre1 + 17) = "17"
            MotsJeton1(Nombre1 + 18) = "18"
            MotsJeton1(Nombre1 + 19) = "19"
            MotsJeton1(Nombre1 + 20) = "20"
            MotsJeton1(Nombre1 + 21) = "21"
            MotsJeton1(Nombre1 + 22) = "22"
            MotsJeton1(Nombre1 + 23) = "23"
            MotsJeton1(Nombre1 + 24) = "24"
            MotsJeton1(Nombre1 + 25) = "25"
            MotsJeton1(Nombre1 + 26) = "26"
            MotsJeton1(Nombre1 + 27) = "27"
            MotsJeton1(Nombre1 + 28) = "28"
            MotsJeton1(Nombre1 + 29) = "29"
            MotsJeton1(Nombre1 + 30) = "30"
            MotsJeton1(Nombre1 + 31) = "31"
            MotsJeton1(Nombre1 + 32) = "32"
            MotsJeton1(Nombre1 + 33) = "33"
            MotsJeton1(Nombre1 + 34) = "34"
            MotsJeton1(Nombre1 + 35) = "35"
            MotsJeton1(Nombre1 + 36) = "36"
            MotsJeton1(Nombre1 + 37) = "37"
            MotsJeton1(Nombre1 + 38) = "38"
            MotsJeton1(Nombre1 + 39) = "39"
            MotsJeton1(Nombre1 + 40) = "40"
            MotsJeton1(Nombre1 + 41) = "41"
            MotsJeton1(Nombre1 + 42) = "42"
            MotsJeton1(Nombre1 + 43) = "43"
            MotsJeton1(Nombre1 + 44) = "44"
            MotsJeton1(Nombre1 + 45) = "45"
            MotsJeton1(Nombre1 + 46) = "46"
            MotsJeton1(Nombre1 + 47) = "47"
            MotsJeton1(Nombre1 + 48) = "48"
            MotsJeton1(Nombre1 + 49) = "49"
            MotsJeton1(Nombre1 + 50) = "50"

            MotsJeton2(Nombre1 + 0) = "Zero"
            MotsJeton2(Nombre1 + 1) = "one"
            MotsJeton2(Nombre1 + 2) = "two"
            MotsJeton2(Nombre1 + 3) = "three"
            MotsJeton2(Nombre1 + 4) = "four"
            MotsJeton2(Nombre1 + 5) = "five"
            MotsJeton2(Nombre1 + 6) = "six"
            MotsJeton2(Nombre1 + 7) = "seven"
            MotsJeton2(Nombre1 + 8) = "eight"
            MotsJeton2(Nombre1 + 9) = "nine"
            MotsJeton2(Nombre1 + 10) = "ten"
            MotsJeton2(Nombre1 + 11) = "eleven"
            MotsJeton2(Nombre1 + 12) = "twelve"
            MotsJeton2(Nombre1 + 13) = "thirteen"
            MotsJeton2(Nombre1 + 14) = "fourteen"
            MotsJeton2(Nombre1 + 15) = "fifteen"
            MotsJeton2(Nombre1 + 16) = "sixteen"
            MotsJeton2(Nombre1 + 17) = "seventeen"
            MotsJeton2(Nombre1 + 18) = "eighteen"
            MotsJeton2(Nombre1 + 19) = "nineteen"
            MotsJeton2(Nombre1 + 20) = "twenty"
            MotsJeton2(Nombre1 + 21) = "twenty-one"
            MotsJeton2(Nombre1 + 22) = "twenty-two"
            MotsJeton2(Nombre1 + 23) = "twenty-three"
            MotsJeton2(Nombre1 + 24) = "twenty-four"
            MotsJeton2(Nombre1 + 25) = "twenty-five"
            MotsJeton2(Nombre1 + 26) = "twenty-six"
            MotsJeton2(Nombre1 + 27) = "twenty-seven"
            MotsJeton2(Nombre1 + 28) = "twenty-eight"
            MotsJeton2(Nombre1 + 29) = "twenty-nine"
            MotsJeton2(Nombre1 + 30) = "thirty"
            MotsJeton2(Nombre1 + 31) = "thirty-one"
            MotsJeton2(Nombre1 + 32) = "thirty-two"
            MotsJeton2(Nombre1 + 33) = "thirty-three"
            MotsJeton2(Nombre1 + 34) = "thirty-four"
            MotsJeton2(Nombre1 + 35) = "thirty-five"
            MotsJeton2(Nombre1 + 36) = "thirty-six"
            MotsJeton2(Nombre1 + 37) = "thirty-seven"
            MotsJeton2(Nombre1 + 38) = "thirty-eight"
            MotsJeton2(Nombre1 + 39) = "thirty-nine"
            MotsJeton2(Nombre1 + 40) = "forty"
            MotsJeton2(Nombre1 + 41) = "forty-one"
            MotsJeton2(Nombre1 + 42) = "forty-two"
            MotsJeton2(Nombre1 + 43) = "forty-three"
            MotsJeton2(Nombre1 + 44) = "forty-four"
            MotsJeton2(Nombre1 + 45) = "forty-five"
            MotsJeton2(Nombre1 + 46) = "forty-six"
            MotsJeton2(Nombre1 + 47) = "forty-seven"
            MotsJeton2(Nombre1 + 48) = "forty-eight"
            MotsJeton2(Nombre1 + 49) = "forty-nine"
            MotsJeton2(Nombre1 + 50) = "fifty"

            Randomize()
            Nombre1 = Nombre1 + 1
            ' Example draw: Rnd = 0.1 gives 5.1, which floors to 5, so the prompt is "five" and
            ' the expected answer is "5".
            Nombre1 = CInt(Int((51 * Rnd()) + 0))
            Nombre2 = CInt(Int((51 * Rnd()) + 0))
            Nombre3 = CInt(Int((51 * Rnd()) + 0))

            ' MotsJeton2 supplies the prompts and MotsJeton1 the answers.
            Nbre1.Text = MotsJeton2(Nombre1)
            Nbre2.Text = MotsJeton2(Nombre2)
            Nbre3.Text = MotsJeton2(Nombre3)
            Tampon1Ok.Text = MotsJeton1(Nombre1)
            Tampon2Ok.Text = MotsJeton1(Nombre2)
            Tampon3Ok.Text = MotsJeton1(Nombre3)

        End If

        ' A level 6 round: words 0 to 100 shown, digits expected.
        If Nombre.SelectedIndex = 6 Then
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            Nbre1.Text = ""
            Nbre2.Text = ""
            Nbre3.Text = ""
            Reponse1.Text = ""
            Reponse2.Text = ""
            Reponse3.Text = ""
            Reponse1Ok.Text = ""
            Reponse2Ok.Text = ""
            Reponse3Ok.Text = ""
            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False
            Tampon3Ok.Visible = False
            Timer1.Start()
            Chrono.Text = "180"
            Timer1.Start()
            Chrono.Text = "180"
            TempsFini.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse1.Enabled = True
            Reponse2.Enabled = True
            Reponse3.Enabled = True
            Reponse1Ok.Text = ""
            Reponse1.Text = ""
            Dim Nombre1 As Integer
            Dim Nombre2 As Integer
            Dim Nombre3 As Integer
            Dim MotsJeton1(101) As String
            Dim MotsJeton2(10) As String
            Dim MotsJeton3(10) As String
            Dim MotsJeton4(10) As String

            Dim MotsJeton5(101) As String


            MotsJeton1(Nombre1 + 0) = "0"
            MotsJeton1(Nombre1 + 1) = "1"
            MotsJeton1(Nombre1 + 2) = "2"
            MotsJeton1(Nombre1 + 3) = "3"
            MotsJeton1(Nombre1 + 4) = "4"
            MotsJeton1(Nombre1 + 5) = "5"
            MotsJeton1(Nombre1 + 6) = "6"
            MotsJeton1(Nombre1 + 7) = "7"
            MotsJeton1(Nombre1 + 8) = "8"
            MotsJeton1(Nombre1 + 9) = "9"
            MotsJeton1(Nombre1 + 10) = "10"
            MotsJeton1(Nombre1 + 11) = "11"
            MotsJeton1(Nombre1 + 12) = "12"
            MotsJeton1(Nombre1 + 13) = "13"
            MotsJeton1(Nombre1 + 14) = "14"
            MotsJeton1(Nombre1 + 15) = "15"
            MotsJeton1(Nombre1 + 16) = "16"
            MotsJeton1(Nombre1 + 17) = "17"
            MotsJeton1(Nombre1 + 18) = "18"
            MotsJeton1(Nombre1 + 19) = "19"
            MotsJeton1(Nombre1 + 20) = "20"
            MotsJeton1(Nombre1 + 21) = "21"
            MotsJeton1(Nombre1 + 22) = "22"
            MotsJeton1(Nombre1 + 23) = "23"
            MotsJeton1(Nombre1 + 24) = "24"
            MotsJeton1(Nombre1 + 25) = "25"
            MotsJeton1(Nombre1 + 26) = "26"
            MotsJeton1(Nombre1 + 27) = "27"
            MotsJeton1(Nombre1 + 28) = "28"
            MotsJeton1(Nombre1 + 29) = "29"
            MotsJeton1(Nombre1 + 30) = "30"
            MotsJeton1(Nombre1 + 31) = "31"
            MotsJeton1(Nombre1 + 32) = "32"
            MotsJeton1(Nombre1 + 33) = "33"
            MotsJeton1(Nombre1 + 34) = "34"
            MotsJeton1(Nombre1 + 35) = "35"
            MotsJeton1(Nombre1 + 36) = "36"
            MotsJeton1(Nombre1 + 37) = "37"
            MotsJeton1(Nombre1 + 38) = "38"
            MotsJeton1(Nombre1 + 39) = "39"
            MotsJeton1(Nombre1 + 40) = "40"
            MotsJeton1(Nombre1 + 41) = "41"
            MotsJeton1(Nombre1 + 42) = "42"
            MotsJeton1(Nombre1 + 43) = "43"
            MotsJeton1(Nombre1 + 44) = "44"
            MotsJeton1(Nombre1 + 45) = "45"
            MotsJeton1(Nombre1 + 46) = "46"
            MotsJeton1(Nombre1 + 47) = "47"
            MotsJeton1(Nombre1 + 48) = "48"
            MotsJeton1(Nombre1 + 49) = "49"
            MotsJeton1(Nombre1 + 50) = "50"
            MotsJeton1(Nombre1 + 51) = "51"
            MotsJeton1(Nombre1 + 52) = "52"
            MotsJeton1(Nombre1 + 53) = "53"
            MotsJeton1(Nombre1 + 54) = "54"
            MotsJeton1(Nombre1 + 55) = "55"
            MotsJeton1(Nombre1 + 56) = "56"
            MotsJeton1(Nombre1 + 57) = "57"
            MotsJeton1(Nombre1 + 58) = "58"
            MotsJeton1(Nombre1 + 59) = "59"
            MotsJeton1(Nombre1 + 60) = "60"
            MotsJeton1(Nombre1 + 61) = "61"
            MotsJeton1(Nombre1 + 62) = "62"
            MotsJeton1(Nombre1 + 63) = "63"
            MotsJeton1(Nombre1 + 64) = "64"
            MotsJeton1(Nombre1 + 65) = "65"
            MotsJeton1(Nombre1 + 66) = "66"
            MotsJeton1(Nombre1 + 67) = "67"
            MotsJeton1(Nombre1 + 68) = "68"
            MotsJeton1(Nombre1 + 69) = "69"
            MotsJeton1(Nombre1 + 70) = "70"
            MotsJeton1(Nombre1 + 71) = "71"
            MotsJeton1(Nombre1 + 72) = "72"
            MotsJeton1(Nombre1 + 73) = "73"
            MotsJeton1(Nombre1 + 74) = "74"
            MotsJeton1(Nombre1 + 75) = "75"
            MotsJeton1(Nombre1 + 76) = "76"
            MotsJeton1(Nombre1 + 77) = "77"
            MotsJeton1(Nombre1 + 78) = "78"
            MotsJeton1(Nombre1 + 79) = "79"
            MotsJeton1(Nombre1 + 80) = "80"
            MotsJeton1(Nombre1 + 81) = "81"
            MotsJeton1(Nombre1 + 82) = "82"
            MotsJeton1(Nombre1 + 83) = "83"
            MotsJeton1(Nombre1 + 84) = "84"
            MotsJeton1(Nombre1 + 85) = "85"
            MotsJeton1(Nombre1 + 86) = "86"
            MotsJeton1(Nombre1 + 87) = "87"
            MotsJeton1(Nombre1 + 88) = "88"
            MotsJeton1(Nombre1 + 89) = "89"
            MotsJeton1(Nombre1 + 90) = "90"
            MotsJeton1(Nombre1 + 91) = "91"
            MotsJeton1(Nombre1 + 92) = "92"
            MotsJeton1(Nombre1 + 93) = "93"
            MotsJeton1(Nombre1 + 94) = "94"
            MotsJeton1(Nombre1 + 95) = "95"
            MotsJeton1(Nombre1 + 96) = "96"
            MotsJeton1(Nombre1 + 97) = "97"
            MotsJeton1(Nombre1 + 98) = "98"
            MotsJeton1(Nombre1 + 99) = "99"
            MotsJeton1(Nombre1 + 100) = "100"

            MotsJeton5(Nombre1 + 0) = "Zero"
            MotsJeton5(Nombre1 + 1) = "one"
            MotsJeton5(Nombre1 + 2) = "two"
            MotsJeton5(Nombre1 + 3) = "three"
            MotsJeton5(Nombre1 + 4) = "four"
            MotsJeton5(Nombre1 + 5) = "five"
            MotsJeton5(Nombre1 + 6) = "six"
            MotsJeton5(Nombre1 + 7) = "seven"
            MotsJeton5(Nombre1 + 8) = "eight"
            MotsJeton5(Nombre1 + 9) = "nine"
            MotsJeton5(Nombre1 + 10) = "ten"
            MotsJeton5(Nombre1 + 11) = "eleven"
            MotsJeton5(Nombre1 + 12) = "twelve"
            MotsJeton5(Nombre1 + 13) = "thirteen"
            MotsJeton5(Nombre1 + 14) = "fourteen"
            MotsJeton5(Nombre1 + 15) = "fifteen"
            MotsJeton5(Nombre1 + 16) = "sixteen"
            MotsJeton5(Nombre1 + 17) = "seventeen"
            MotsJeton5(Nombre1 + 18) = "eighteen"
            MotsJeton5(Nombre1 + 19) = "nineteen"
            MotsJeton5(Nombre1 + 20) = "twenty"
            MotsJeton5(Nombre1 + 21) = "twenty-one"
            MotsJeton5(Nombre1 + 22) = "twenty-two"
            MotsJeton5(Nombre1 + 23) = "twenty-three"
            MotsJeton5(Nombre1 + 24) = "twenty-four"
            MotsJeton5(Nombre1 + 25) = "twenty-five"
            MotsJeton5(Nombre1 + 26) = "twenty-six"
            MotsJeton5(Nombre1 + 27) = "twenty-seven"
            MotsJeton5(Nombre1 + 28) = "twenty-eight"
            MotsJeton5(Nombre1 + 29) = "twenty-nine"
            MotsJeton5(Nombre1 + 30) = "thirty"
            MotsJeton5(Nombre1 + 31) = "thirty-one"
            MotsJeton5(Nombre1 + 32) = "thirty-two"
            MotsJeton5(Nombre1 + 33) = "thirty-three"
            MotsJeton5(Nombre1 + 34) = "thirty-four"
            MotsJeton5(Nombre1 + 35) = "thirty-five"
            MotsJeton5(Nombre1 + 36) = "thirty-six"
            MotsJeton5(Nombre1 + 37) = "thirty-seven"
            MotsJeton5(Nombre1 + 38) = "thirty-eight"
            MotsJeton5(Nombre1 + 39) = "thirty-nine"
            MotsJeton5(Nombre1 + 40) = "forty"
            MotsJeton5(Nombre1 + 41) = "forty-one"
            MotsJeton5(Nombre1 + 42) = "forty-two"
            MotsJeton5(Nombre1 + 43) = "forty-three"
            MotsJeton5(Nombre1 + 44) = "forty-four"
            MotsJeton5(Nombre1 + 45) = "forty-five"
            MotsJeton5(Nombre1 + 46) = "forty-six"
            MotsJeton5(Nombre1 + 47) = "forty-seven"
            MotsJeton5(Nombre1 + 48) = "forty-eight"
            MotsJeton5(Nombre1 + 49) = "forty-nine"
            MotsJeton5(Nombre1 + 50) = "fifty"
            MotsJeton5(Nombre1 + 51) = "fifty-one"
            MotsJeton5(Nombre1 + 52) = "fifty-two"
            MotsJeton5(Nombre1 + 53) = "fifty-three"
            MotsJeton5(Nombre1 + 54) = "fifty-four"
            MotsJeton5(Nombre1 + 55) = "fifty-five"
            MotsJeton5(Nombre1 + 56) = "fifty-six"
            MotsJeton5(Nombre1 + 57) = "fifty-seven"
            MotsJeton5(Nombre1 + 58) = "fifty-eight"
            MotsJeton5(Nombre1 + 59) = "fifty-nine"
            MotsJeton5(Nombre1 + 60) = "sixty"
            MotsJeton5(Nombre1 + 61) = "sixty-one"
            MotsJeton5(Nombre1 + 62) = "sixty-two"
            MotsJeton5(Nombre1 + 63) = "sixty-three"
            MotsJeton5(Nombre1 + 64) = "sixty-four"
            MotsJeton5(Nombre1 + 65) = "sixty-five"
            MotsJeton5(Nombre1 + 66) = "sixty-six"
            MotsJeton5(Nombre1 + 67) = "sixty-seven"
            MotsJeton5(Nombre1 + 68) = "sixty-eight"
            MotsJeton5(Nombre1 + 69) = "sixty-nine"
            MotsJeton5(Nombre1 + 70) = "seventy"
            MotsJeton5(Nombre1 + 71) = "seventy-one"
            MotsJeton5(Nombre1 + 72) = "seventy-two"
            MotsJeton5(Nombre1 + 73) = "seventy-three"
            MotsJeton5(Nombre1 + 74) = "seventy-four"
            MotsJeton5(Nombre1 + 75) = "seventy-five"
            MotsJeton5(Nombre1 + 76) = "seventy-six"
            MotsJeton5(Nombre1 + 77) = "seventy-seven"
            MotsJeton5(Nombre1 + 78) = "seventy-eight"
            MotsJeton5(Nombre1 + 79) = "seventy-nine"
            MotsJeton5(Nombre1 + 80) = "eighty"
            MotsJeton5(Nombre1 + 81) = "eighty-one"
            MotsJeton5(Nombre1 + 82) = "eighty-two"
            MotsJeton5(Nombre1 + 83) = "eighty-three"
            MotsJeton5(Nombre1 + 84) = "eighty-four"
            MotsJeton5(Nombre1 + 85) = "eighty-five"
            MotsJeton5(Nombre1 + 86) = "eighty-six"
            MotsJeton5(Nombre1 + 87) = "eighty-seven"
            MotsJeton5(Nombre1 + 88) = "eighty-eight"
            MotsJeton5(Nombre1 + 89) = "eighty-nine"
            MotsJeton5(Nombre1 + 90) = "ninety"
            MotsJeton5(Nombre1 + 91) = "ninety-one"
            MotsJeton5(Nombre1 + 92) = "ninety-two"
            MotsJeton5(Nombre1 + 93) = "ninety-three"
            MotsJeton5(Nombre1 + 94) = "ninety-four"
            MotsJeton5(Nombre1 + 95) = "ninety-five"
            MotsJeton5(Nombre1 + 96) = "ninety-six"
            MotsJeton5(Nombre1 + 97) = "ninety-seven"
            MotsJeton5(Nombre1 + 98) = "ninety-eight"
            MotsJeton5(Nombre1 + 99) = "ninety-nine"
            MotsJeton5(Nombre1 + 100) = "hundred"

            Randomize()
            Nombre1 = Nombre1 + 1
            ' Example draw: Rnd = 0.65 gives 65.65, which floors to 65, so the prompt is
            ' "sixty-five" and the expected answer is "65".
            Nombre1 = CInt(Int((101 * Rnd()) + 0))
            Nombre2 = CInt(Int((101 * Rnd()) + 0))
            Nombre3 = CInt(Int((101 * Rnd()) + 0))

            ' MotsJeton5 words become the prompts and MotsJeton1 digits the answers.
            Nbre1.Text = MotsJeton5(Nombre1)
            Nbre2.Text = MotsJeton5(Nombre2)
            Nbre3.Text = MotsJeton5(Nombre3)
            Tampon1Ok.Text = MotsJeton1(Nombre1)
            Tampon2Ok.Text = MotsJeton1(Nombre2)
            Tampon3Ok.Text = MotsJeton1(Nombre3)

        End If

        ' A level 7 round: one large-number phrase shown, its digit string expected in the first
        ' slot only.
        If Nombre.SelectedIndex = 7 Then
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            Nbre1.Text = ""
            Nbre2.Text = ""
            Nbre3.Text = ""
            Reponse1.Text = ""
            Reponse2.Text = ""
            Reponse3.Text = ""
            Reponse1Ok.Text = ""
            Reponse2Ok.Text = ""
            Reponse3Ok.Text = ""
            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False
            Tampon3Ok.Visible = False
            Timer1.Start()
            Chrono.Text = "180"
            TempsFini.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            ' Only the first box is opened, matching the single-slot check that BtnReponse applies
            ' at this level.
            Reponse1.Enabled = True
            Reponse2.Enabled = False
            Reponse3.Enabled = False
            Reponse1Ok.Text = ""
            Reponse1.Text = ""
            Dim Nombre1 As Integer
            Dim Nombre2 As Integer
            Dim Nombre3 As Integer
            Dim MotsJeton1(21) As String
            Dim MotsJeton2(21) As String

            ' The same phrase table as in the list handler, index-aligned with the answers below.
            MotsJeton1(Nombre1 + 0) = "one hundred and two"
            MotsJeton1(Nombre1 + 1) = "three hundreds"
            MotsJeton1(Nombre1 + 2) = "one hundred and twenty seven"
            MotsJeton1(Nombre1 + 3) = "one hundred and thousand"
            MotsJeton1(Nombre1 + 4) = "thousand six hundreds"
            MotsJeton1(Nombre1 + 5) = "one million"
            MotsJeton1(Nombre1 + 6) = "thousand"
            MotsJeton1(Nombre1 + 7) = "twenty million"
            MotsJeton1(Nombre1 + 8) = "hundred million"
            MotsJeton1(Nombre1 + 9) = "nine hundred and five"
            MotsJeton1(Nombre1 + 10) = "one billion"
            MotsJeton1(Nombre1 + 11) = "four billion"
            MotsJeton1(Nombre1 + 12) = "eight hundred billion"
            MotsJeton1(Nombre1 + 13) = "two billion hundreds"
            MotsJeton1(Nombre1 + 14) = "five hundred billion"
            MotsJeton1(Nombre1 + 15) = "six hundred and thousand"
            MotsJeton1(Nombre1 + 16) = "thousand one"
            MotsJeton1(Nombre1 + 17) = "one million thousand"
            MotsJeton1(Nombre1 + 18) = "ten billion a million"
            MotsJeton1(Nombre1 + 19) = "seven million hundreds"
            MotsJeton1(Nombre1 + 20) = "eleven thousand hundred and ten"

            ' The answers stay as strings, so their length does not matter to the check, which
            ' compares text only.
            MotsJeton2(Nombre1 + 0) = "102"
            MotsJeton2(Nombre1 + 1) = "300"
            MotsJeton2(Nombre1 + 2) = "127"
            MotsJeton2(Nombre1 + 3) = "100000"
            MotsJeton2(Nombre1 + 4) = "1600"
            MotsJeton2(Nombre1 + 5) = "1000000"
            MotsJeton2(Nombre1 + 6) = "1000"
            MotsJeton2(Nombre1 + 7) = "20000000"
            MotsJeton2(Nombre1 + 8) = "100000000"
            MotsJeton2(Nombre1 + 9) = "905"
            MotsJeton2(Nombre1 + 10) = "1000000000"
            MotsJeton2(Nombre1 + 11) = "4000000000"
            MotsJeton2(Nombre1 + 12) = "800000000000"
            MotsJeton2(Nombre1 + 13) = "2000000100"
            MotsJeton2(Nombre1 + 14) = "500000000000"
            MotsJeton2(Nombre1 + 15) = "600000"
            MotsJeton2(Nombre1 + 16) = "1001"
            MotsJeton2(Nombre1 + 17) = "1001000"
            MotsJeton2(Nombre1 + 18) = "10001000000"
            MotsJeton2(Nombre1 + 19) = "7000100"
            MotsJeton2(Nombre1 + 20) = "11110"

            Randomize()
            Nombre1 = Nombre1 + 1
            ' Example draw: Rnd = 0.48 gives 10.08, which floors to 10, so the prompt is "one
            ' billion" and the expected answer is "1000000000".
            Nombre1 = CInt(Int((21 * Rnd()) + 0))
            ' Only the first prompt and the first hidden answer are set; the other prompts remain
            ' empty from the reset above.
            Nbre1.Text = MotsJeton1(Nombre1)
            Tampon1Ok.Text = MotsJeton2(Nombre1)

        End If
    End Sub

    ''' <summary>
    ''' Counts the round down. Each tick lowers the number in Chrono by one, and reaching 0 ends the
    ''' round as a timeout. Starting from 180, this takes 180 ticks; how long that is depends on
    ''' Timer1's interval.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Chrono holds text, so this line relies on VB's implicit conversions: "180" is read as a
        ' number, 1 is subtracted, and 179 is written back as the text "179".
        Chrono.Text -= 1
        ' The text is converted again for this numeric comparison, so "0" matches. BtnReponse uses
        ' the same test to skip grading once this point is reached.
        If Chrono.Text = 0 Then

            ' Stopping here keeps Chrono at 0, so the timed-out state lasts until a new round
            ' writes 180 again.
            Timer1.Stop()
            ' A timeout shows the missed image together with TempsFini rather than TexteRater, and
            ' hides any found indicator.
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            ' The entry boxes are closed, but BtnReponse stays visible. Pressing it after time
            ' runs out still reveals the correct answers, and TempsFini stays.
            Reponse1.Enabled = False
            Reponse2.Enabled = False
            Reponse3.Enabled = False
        End If

    End Sub
End Class
