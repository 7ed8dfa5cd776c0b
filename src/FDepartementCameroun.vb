' Runs a timed quiz on Cameroon's departments. Each round picks one of 58 departments at random,
' shows its question in enonce and stores a matching key in the hidden Tampon1 label. Timer1
' counts Chrono down from 180, one unit per tick, and shows the time-up state at zero. The
' radio-button CheckedChanged handlers stop the countdown and compare their own key with Tampon1,
' showing the found or missed state and, on a match, the region, chief town and districts in Info1
' to Info3. Tampon1's text is the only state linking round setup to those handlers, so each key
' written here must equal the literal tested in its handler.
Partial Public Class FDepartementCameroun
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets the state before the first round: masks and the start button are shown, and every
    ''' found, missed and timer indicator is hidden until BtnSuivant_Click runs.
    ''' </summary>
    Private Sub FDepartementCameroun_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        masquer1.Visible = True
        Masquer2.Visible = True
        DepartCamerCacher.Visible = True

        BtnSuivant.Visible = True
        BtnSuivant.Text = "Question"

        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        ' Tampon1 holds the answer key for the round, so it stays hidden for the whole session;
        ' only its text is used.
        Tampon1.Visible = False
        TempsFini.Visible = False
        Chrono.Visible = False
        Info1.Visible = True
        Info2.Visible = True
        Info3.Visible = True
    End Sub
    ''' <summary>
    ''' Each click starts a fresh round. The radio buttons are cleared first, so the one left checked
    ''' from the last round raises CheckedChanged again if it is the answer. Departments can repeat
    ''' between rounds.
    ''' </summary>
    Private Sub BtnSuivant_Click(sender As System.Object, e As System.EventArgs) Handles BtnSuivant.Click
        BtnSuivant.Text = "Next"
        ' This loop must run before the timer start and the resets below. Unchecking the previous
        ' pick raises its handler, which stops Timer1, shows the missed state and rewrites Info1.
        ' The lines after this loop undo all of that. Controls only lists the form's direct
        ' children, so radio buttons inside a container are not cleared here.
        For Each r As RadioButton In Controls.OfType(Of RadioButton)()
            r.Checked = False
        Next
        ' Restarting the timer after the clearing loop matters, because any handler raised by that
        ' loop has already stopped it.
        Timer1.Start()
        ' The countdown restarts at 180 ticks whatever value the last round left, including zero
        ' after a time-out.
        Chrono.Text = "180"
        enonce.Visible = True
        Chrono.Visible = True
        Info1.Visible = False
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        ' Resetting the masks here also covers a previous success, where the handler hid Masquer2.
        DepartCamerCacher.Visible = False
        masquer1.Visible = False
        Masquer2.Visible = True

        ' nombreAleatoire is still zero while the questions below are filled in, so
        ' choix(nombreAleatoire + k) is simply choix(k). It only gets its random value afterwards.
        Dim nombreAleatoire As Integer
        ' Both arrays run from index 0 to 100. Only choix indexes 1 to 58 are filled, which is
        ' exactly the range the random pick below can produce.
        Dim choix(100) As String
        Dim reponse(100) As String

        choix(nombreAleatoire + 1) = "Where is the department of Logon et chari :"
        choix(nombreAleatoire + 2) = "Where is the department of Mayo sava :"
        choix(nombreAleatoire + 3) = "Where is the department of Mayo Tsanaga :"
        choix(nombreAleatoire + 4) = "Where is the department of Diamé :"
        choix(nombreAleatoire + 5) = "Where is the department of Mayo kani :"
        choix(nombreAleatoire + 6) = "Where is the department of Mayo danay :"
        choix(nombreAleatoire + 7) = "Where is the department of Mayo Louti :"
        choix(nombreAleatoire + 8) = "Where is the department of Bénoué :"
        choix(nombreAleatoire + 9) = "Where is the department of Faro :"
        choix(nombreAleatoire + 10) = "Where is the department of Mayo Rey :"
        choix(nombreAleatoire + 11) = "Where is the department of Faro et Deo :"
        choix(nombreAleatoire + 12) = "Where is the department of Mayo Banyo :"
        choix(nombreAleatoire + 13) = "Where is the department of Djerem :"
        choix(nombreAleatoire + 14) = "Where is the department of la Vina :"
        choix(nombreAleatoire + 15) = "Where is the department of Mbéré:"
        choix(nombreAleatoire + 16) = "Where is the department of Lom et Djerem :"
        choix(nombreAleatoire + 17) = "Where is the department of Haut Nyong :"
        choix(nombreAleatoire + 18) = "Where is the department of la Kadey :"
        choix(nombreAleatoire + 19) = "Where is the department of Boumba et Ngoko :"
        choix(nombreAleatoire + 20) = "Where is the department of Océan:"
        choix(nombreAleatoire + 21) = "Where is the department of Vallée du Ntem:"
        choix(nombreAleatoire + 22) = "Where is the department of Mvila:"
        choix(nombreAleatoire + 23) = "Where is the department of Dja et Lobo :"
        choix(nombreAleatoire + 24) = "Where is the department of Mbam et Kim:"
        choix(nombreAleatoire + 25) = "Where is the department of Mbam et Inoubou :"
        choix(nombreAleatoire + 26) = "Where is the department of Haute Sanaga :"
        choix(nombreAleatoire + 27) = "Where is the department of Nyong et Kellé:"
        choix(nombreAleatoire + 28) = "Where is the department of Lékié :"
        choix(nombreAleatoire + 29) = "Where is the department of Mfoundi :"
        choix(nombreAleatoire + 30) = "Where is the department of Mefou et Akono :"
        choix(nombreAleatoire + 31) = "Where is the department of Nyong et So'o :"
        choix(nombreAleatoire + 32) = "Where is the department of Mefou et Afamba:"
        choix(nombreAleatoire + 33) = "Where is the department of Nyong et Mfoumou:"
        choix(nombreAleatoire + 34) = "Where is the department of Moungo :"
        choix(nombreAleatoire + 35) = "Where is the department of Nkam :"
        choix(nombreAleatoire + 36) = "Where is the department of Wouri :"
        choix(nombreAleatoire + 37) = "Where is the department of Sanaga Maritime:"
        choix(nombreAleatoire + 38) = "Where is the department of Noun:"
        choix(nombreAleatoire + 39) = "Where is the department of Bamboutos:"
        choix(nombreAleatoire + 40) = "Where is the department of Menoua :"
        choix(nombreAleatoire + 41) = "Where is the department of Haut Nkam:"
        choix(nombreAleatoire + 42) = "Where is the department of Hauts Plateaux :"
        choix(nombreAleatoire + 43) = "Where is the department of Mifi :"
        choix(nombreAleatoire + 44) = "Where is the department of Koung Khi :"
        choix(nombreAleatoire + 45) = "Where is the department of Ndé :"
        choix(nombreAleatoire + 46) = "Where is the department of Menchum :"
        choix(nombreAleatoire + 47) = "Where is the department of Momo :"
        choix(nombreAleatoire + 48) = "Where is the department of Mezam :"
        choix(nombreAleatoire + 49) = "Where is the department of Boyo :"
        choix(nombreAleatoire + 50) = "Where is the department of Ngo Ketunjia :"
        choix(nombreAleatoire + 51) = "Where is the department of Bui :"
        choix(nombreAleatoire + 52) = "Where is the department of Donga Mantung :"
        choix(nombreAleatoire + 53) = "Where is the department of Manyu :"
        choix(nombreAleatoire + 54) = "Where is the department of Ndian :"
        choix(nombreAleatoire + 55) = "Where is the department of Fako:"
        choix(nombreAleatoire + 56) = "Where is the department of Meme :"
        choix(nombreAleatoire + 57) = "Where is the department of Kupé Manengouba :"
        choix(nombreAleatoire + 58) = "Where is the department of Lebialem :"

        ' Randomize reseeds Rnd from the system timer on every click, so the department sequence
        ' differs between runs. A department can come up in two rounds in a row.
        Randomize()
        ' Rnd returns a value from 0 up to but not including 1. 58 * Rnd therefore lies in 0 to
        ' under 58, Int gives 0 to 57, and the +1 shifts this to 1 to 58. For example, Rnd = 0.5
        ' gives 29, then 30, which is Mefou et Akono with key "MefouEtAkono".
        nombreAleatoire = Int((58 * Rnd()) + 0) + 1
        enonce.Text = choix(nombreAleatoire)
        ' Exactly one of these tests is true for a given pick. The key it writes must match
        ' character for character the string compared in the department's CheckedChanged handler,
        ' or that department can never be answered correctly.
        If nombreAleatoire = 1 Then Tampon1.Text = "LogonEtChari"
        If nombreAleatoire = 2 Then Tampon1.Text = "MayoSava"
        If nombreAleatoire = 3 Then Tampon1.Text = "MayoTsanaga"
        If nombreAleatoire = 4 Then Tampon1.Text = "Diamare"
        If nombreAleatoire = 5 Then Tampon1.Text = "MayoKani"
        If nombreAleatoire = 6 Then Tampon1.Text = "MayoDanay"
        If nombreAleatoire = 7 Then Tampon1.Text = "MayoLouti"
        If nombreAleatoire = 8 Then Tampon1.Text = "Benoue"
        If nombreAleatoire = 9 Then Tampon1.Text = "Faro"
        If nombreAleatoire = 10 Then Tampon1.Text = "MayoRey"
        If nombreAleatoire = 11 Then Tampon1.Text = "FaroEtDeo"
        If nombreAleatoire = 12 Then Tampon1.Text = "MayoBanyo"
        If nombreAleatoire = 13 Then Tampon1.Text = "Djerem"
        If nombreAleatoire = 14 Then Tampon1.Text = "Vina"
        If nombreAleatoire = 15 Then Tampon1.Text = "Mbere"
        If nombreAleatoire = 16 Then Tampon1.Text = "LomEtDjerem"
        If nombreAleatoire = 17 Then Tampon1.Text = "HautNyong"
        If nombreAleatoire = 18 Then Tampon1.Text = "Kadey"
        If nombreAleatoire = 19 Then Tampon1.Text = "BoumbaEtNgoko"
        If nombreAleatoire = 20 Then Tampon1.Text = "Ocean"
        If nombreAleatoire = 21 Then Tampon1.Text = "ValleeDuNtem"
        If nombreAleatoire = 22 Then Tampon1.Text = "Mvila"
        If nombreAleatoire = 23 Then Tampon1.Text = "DjaEtLobo"
        If nombreAleatoire = 24 Then Tampon1.Text = "MbamEtKim"
        If nombreAleatoire = 25 Then Tampon1.Text = "MbamEtInoubou"
        If nombreAleatoire = 26 Then Tampon1.Text = "HauteSanaga"
        If nombreAleatoire = 27 Then Tampon1.Text = "NyongEtKelle"
        If nombreAleatoire = 28 Then Tampon1.Text = "Lekie"
        If nombreAleatoire = 29 Then Tampon1.Text = "Mfoundi"
        If nombreAleatoire = 30 Then Tampon1.Text = "MefouEtAkono"
        If nombreAleatoire = 31 Then Tampon1.Text = "NyongEtSoo"
        If nombreAleatoire = 32 Then Tampon1.Text = "MefouEtAfamba"
        If nombreAleatoire = 33 Then Tampon1.Text = "NyongEtMfoumou"
        If nombreAleatoire = 34 Then Tampon1.Text = "Moungo"
        If nombreAleatoire = 35 Then Tampon1.Text = "Nkam"
        If nombreAleatoire = 36 Then Tampon1.Text = "Wouri"
        If nombreAleatoire = 37 Then Tampon1.Text = "SanagaMaritime"
        If nombreAleatoire = 38 Then Tampon1.Text = "Noun"
        If nombreAleatoire = 39 Then Tampon1.Text = "Bamboutos"
        If nombreAleatoire = 40 Then Tampon1.Text = "Menoua"
        If nombreAleatoire = 41 Then Tampon1.Text = "HautNkam"
        If nombreAleatoire = 42 Then Tampon1.Text = "HautsPlateaux"
        If nombreAleatoire = 43 Then Tampon1.Text = "Mifi"
        If nombreAleatoire = 44 Then Tampon1.Text = "KoungKhi"
        If nombreAleatoire = 45 Then Tampon1.Text = "Nde"
        If nombreAleatoire = 46 Then Tampon1.Text = "Menchum"
        If nombreAleatoire = 47 Then Tampon1.Text = "Momo"
        If nombreAleatoire = 48 Then Tampon1.Text = "Mezam"
        If nombreAleatoire = 49 Then Tampon1.Text = "Boyo"
        If nombreAleatoire = 50 Then Tampon1.Text = "NgoKetunjia"
        If nombreAleatoire = 51 Then Tampon1.Text = "Bui"
        If nombreAleatoire = 52 Then Tampon1.Text = "DongaMantung"
        If nombreAleatoire = 53 Then Tampon1.Text = "Manyu"
        If nombreAleatoire = 54 Then Tampon1.Text = "Ndian"
        If nombreAleatoire = 55 Then Tampon1.Text = "Fako"
        If nombreAleatoire = 56 Then Tampon1.Text = "Meme"
        If nombreAleatoire = 57 Then Tampon1.Text = "KupeManenguba"
        If nombreAleatoire = 58 Then Tampon1.Text = "Lebialem"
    End Sub

    ''' <summary>
    ''' Each tick lowers the counter by one. The tick length comes from Timer1's Interval, which is
    ''' set outside this code.
    ''' </summary>
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        ' Chrono.Text is a string. The subtraction relies on Visual Basic's implicit conversion to
        ' a number and back, so the label must always hold a plain integer.
        Chrono.Text -= 1
        ' This comparison is also numeric through implicit conversion. Stopping the timer at zero
        ' keeps the counter from going negative.
        If Chrono.Text = 0 Then
            Timer1.Stop()
            ' The time-up state shows ImageRater and TempsFini but not TexteRater. The found
            ' indicators are hidden in case they were showing.
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Info1.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Runs on both checking and unchecking. Any change stops the countdown, so a wrong pick ends
    ''' the timed part of the round, although other buttons can still be tried until Next is
    ''' clicked.
    ''' </summary>
    Private Sub ChkLogonEtChari_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkLogonEtChari.CheckedChanged
        Timer1.Stop()
        Info1.Visible = True
        ' Both conditions are needed because unchecking the correct button also raises this event.
        ' With Checked False, that case falls through to the missed branch.
        If Tampon1.Text = "LogonEtChari" And ChkLogonEtChari.Checked = True Then
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            ' Hiding Masquer2 is done only on a correct answer. The missed branch and the next
            ' round show it again.
            Masquer2.Visible = False
            Info1.Text = "Region : Far North"
            Info2.Text = "Chief town : KOUSSERI"
            ' Info1 to Info3 carry the department facts only in this branch, overwriting whatever
            ' the previous round left.
            Info3.Text = "District 10 : BLANGOUA - DARAK - FOTOKOLl - GOULFEY - HILE ALIFA - KOUSSERI - LOGONE-BIRNI - MAKARY - WAZA - ZINA"
        Else
            ' Missed branch, reached for a wrong department, for an uncheck, and during the
            ' clearing loop in BtnSuivant_Click.
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            ImageRater.Visible = True
            TexteRater.Visible = True
            TempsFini.Visible = False
            Masquer2.Visible = True
            ' Only Info1 gets the failure message. Info2 and Info3 keep their earlier text,
            ' whether from form design or from a previous correct answer.
            Info1.Text = "It is not me. Thank you"
        End If
    End Sub
    ''' <summary>
    ''' Same pattern as the Logon et Chari handler, keyed on "MayoSava", the value BtnSuivant_Click
    ''' writes for pick 2.
    ''' </summary>
    Private Sub ChkMayoSava_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkMayoSava.CheckedChanged
        Timer1.Stop()
        Info1.Visible = True
        If Tampon1.Text = "MayoSava" And ChkMayoSava.Checked = True Then
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Region : Far North"
            Info2.Text = "Chief town : MORA"
            Info3.Text = "Districts 3 : KOLOFATA - MORA - TOKOMBEBE"
        Else
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            ImageRater.Visible = True
            TexteRater.Visible = True
            TempsFini.Visible = False
            Masquer2.Visible = True
            Info1.Text = "It is not me. Thank you"
        End If
    End Sub
    ''' <summary>
    ''' Same pattern again, keyed on "MayoTsanaga", the value written for pick 3. A change to that
    ''' key in the round setup must be made here as well.
    ''' </summary>
    Private Sub ChkMayoTsanaga_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkMayoTsanaga.CheckedChanged
        Timer1.Stop()
        Info1.Visible = True
        If Tampon1.Text = "MayoTsanaga" And ChkMayoTsanaga.Checked = True Then
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Region : Far North"
            Info2.Text = "Chief town : Mokolo"
            Info3.Text = "Districts 7 : BOURRHA, HINA, KOZA, MOGODE, MOKOLO, MOZOGO, SOULEDE-ROUA"
        Else
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            ImageRater.Visible = True
            TexteRater.Visible = True
            TempsFini.Visible = False
            Masquer2.Visible = True
            Info1.Text = "It is not me. Thank you"
        End If
    End Sub
End Class
