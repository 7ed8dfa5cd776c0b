' Runs a timed quiz on Cameroon's departments. Each click of BtnSuivant draws a number from 1 to
' 58, shows the matching question in enonce and writes a key string into the hidden label Tampon1.
' Timer1 counts Chrono down from 30 and shows the miss picture and TempsFini when the count
' reaches zero. Each radio button's CheckedChanged handler stops the timer and compares Tampon1
' with its own key. On a match it shows the found picture and the region, chef-lieu and
' arrondissements in Info1 to Info3; otherwise it shows the miss state. Tampon1 is the only state
' these handlers share, so each key written on the click must equal the literal its handler tests.
Partial Public Class DepartementCameroun
    Inherits System.Windows.Forms.Form

    Private Sub DepartementCameroun_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Sets the starting screen. The cover controls and the three info labels are shown, and
        ' every result control is hidden. BtnSuivant reads Question until the first click renames
        ' it Suivant.
        masquer1.Visible = True
        Masquer2.Visible = True
        DepartCamerCacher.Visible = True

        BtnSuivant.Visible = True
        BtnSuivant.Text = "Question"

        ImageRater.Visible = False
        ImageTrouver.Visible = False

        TexteRater.Visible = False
        TexteTrouver.Visible = False

        ' Tampon1 is never made visible anywhere here. It only carries the answer key from the
        ' click to the radio handlers.
        Tampon1.Visible = False
        TempsFini.Visible = False
        Chrono.Visible = False

        Info1.Visible = True
        Info2.Visible = True
        Info3.Visible = True

    End Sub       'This subroutine is called when the form is loaded, that is when we arrive in this window.

    ''' <summary>
    ''' Starts a new question. The order is: clear the previous pick, restart the countdown, reset
    ''' the result display, then draw the question and its key.
    ''' </summary>
    Private Sub BtnSuivant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSuivant.Click

        BtnSuivant.Text = "Suivant"
        ' Clears the previous pick before anything is reset, so every button can raise a change
        ' event for the new question.
        For Each r As RadioButton In Controls.OfType(Of RadioButton)()
            r.Checked = False
        Next
        ' The clearing loop runs before this line, and unchecking a button fires its handler,
        ' which stops Timer1 and shows the miss controls. Starting the timer and hiding those
        ' controls only after the loop undoes those side effects. Reordering would leave the timer
        ' stopped or the miss picture visible on a fresh question.
        Timer1.Start()
        ' Chrono holds the remaining count as text. Timer1_Tick does arithmetic on it, so it must
        ' stay a plain integer string.
        Chrono.Text = "30"
        enonce.Visible = True
        Chrono.Visible = True

        Info1.Visible = False

        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False

        DepartCamerCacher.Visible = False
        masquer1.Visible = False
        ' Masquer2 is shown again here because a correct answer hides it. Only a match in a radio
        ' handler hides it again.
        Masquer2.Visible = True

        Dim a As Integer
        a = 0

        ' Only indices 1 to 58 are filled, because a is 0. Slot 0 and slots 59 to 100 stay
        ' Nothing, and the draw below never reaches them. Index n must describe the same
        ' department as case n in the If chain, since one draw selects both the question and the
        ' key.
        Dim Liste(100) As String
        Liste(a + 1) = "Où est le département du Logon et chari :"
        Liste(a + 2) = "Où est le département du Mayo sava :"
        Liste(a + 3) = "Où est le département du Mayo Tsanaga :"
        Liste(a + 4) = "Où est le département du Diamé :"
        Liste(a + 5) = "Où est le département du Mayo kani :"
        Liste(a + 6) = "Où est le département du Mayo danay :"
        Liste(a + 7) = "Où est le département du Mayo Louti :"
        Liste(a + 8) = "Où est le département de la Bénoué :"
        Liste(a + 9) = "Où est le département du Faro :"
        Liste(a + 10) = "Où est le département du Mayo Rey :"
        Liste(a + 11) = "Où est le département de Faro et Deo :"
        Liste(a + 12) = "Où est le département du Mayo Banyo :"
        Liste(a + 13) = "Où est le département de Djerem :"
        Liste(a + 14) = "Où est le département de la Vina :"
        Liste(a + 15) = "Où est le département de Mbéré:"
        Liste(a + 16) = "Où est le département de Lom et Djerem :"
        Liste(a + 17) = "Où est le département du Haut Nyong :"
        Liste(a + 18) = "Où est le département de la Kadey :"
        Liste(a + 19) = "Où est le département de Boumba et Ngoko :"
        Liste(a + 20) = "Où est le département de l'Océan:"
        Liste(a + 21) = "Où est le département de la Vallée du Ntem:"
        Liste(a + 22) = "Où est le département de la Mvila:"
        Liste(a + 23) = "Où est le département du Dja et Lobo :"
        Liste(a + 24) = "Où est le département du Mbam et Kim:"
        Liste(a + 25) = "Où est le département du Mbam et Inoubou :"
        Liste(a + 26) = "Où est le département de la Haute Sanaga :"
        Liste(a + 27) = "Où est le département du Nyong et Kellé:"
        Liste(a + 28) = "Où est le département de la Lékié :"
        Liste(a + 29) = "Où est le département du Mfoundi :"
        Liste(a + 30) = "Où est le département de Mefou et Akono :"
        Liste(a + 31) = "Où est le département du Nyong et So'o :"
        Liste(a + 32) = "Où est le département de Mefou et Afamba:"
        Liste(a + 33) = "Où est le département de Nyong et Mfoumou:"
        Liste(a + 34) = "Où est le département du Moungo :"
        Liste(a + 35) = "Où est le département du Nkam :"
        Liste(a + 36) = "Où est le département du Wouri :"
        Liste(a + 37) = "Où est le département de la Sanaga Maritime:"
        Liste(a + 38) = "Où est le département du Noun:"
        Liste(a + 39) = "Où est le département de Bamboutos:"
        Liste(a + 40) = "Où est le département de la Menoua :"
        Liste(a + 41) = "Où est le département du Haut Nkam:"
        Liste(a + 42) = "Où est le département des Hauts Plateaux :"
        Liste(a + 43) = "Où est le département de la Mifi :"
        Liste(a + 44) = "Où est le département du Koung Khi :"
        Liste(a + 45) = "Où est le département du Ndé :"
        Liste(a + 46) = "Où est le département de Menchum :"
        Liste(a + 47) = "Où est le département de Momo :"
        Liste(a + 48) = "Où est le département de Mezam :"
        Liste(a + 49) = "Où est le département de Boyo :"
        Liste(a + 50) = "Où est le département de Ngo Ketunjia :"
        Liste(a + 51) = "Où est le département de Bui :"
        Liste(a + 52) = "Où est le département de Donga Mantung :"
        Liste(a + 53) = "Où est le département de Manyu :"
        Liste(a + 54) = "Où est le département de Ndian :"
        Liste(a + 55) = "Où est le département de Fako:"
        Liste(a + 56) = "Où est le département de Meme :"
        Liste(a + 57) = "Où est le département du Kupé Manengouba :"
        Liste(a + 58) = "Où est le département de Lebialem :"

        ' Randomize reseeds Rnd from the system timer on each click, so the sequence of questions
        ' differs between runs. Repeats are possible because nothing records earlier draws.
        Randomize()
        Dim nombreAleatoire1 As Integer

        ' Rnd returns a value from 0 up to but not including 1. Multiplying by 58 and truncating
        ' gives 0 to 57, and adding 1 gives 1 to 58. For example, Rnd = 0.5 gives 29 + 1 = 30
        ' (Mefou et Akono), and Rnd = 0.999 gives 57 + 1 = 58 (Lebialem).
        nombreAleatoire1 = Int((58 * Rnd()) + 0) + 1
        enonce.Text = Liste(nombreAleatoire1)

        ' Exactly one of these 58 tests matches, so Tampon1 always gets a key. Each key must be
        ' spelled exactly as its radio handler compares it; for example, draw 2 writes MayoSava,
        ' which ChkMayoSava_CheckedChanged tests.
        If nombreAleatoire1 = 1 Then Tampon1.Text = "LogonEtChari"
        If nombreAleatoire1 = 2 Then Tampon1.Text = "MayoSava"
        If nombreAleatoire1 = 3 Then Tampon1.Text = "MayoTsanaga"
        If nombreAleatoire1 = 4 Then Tampon1.Text = "Diamare"
        If nombreAleatoire1 = 5 Then Tampon1.Text = "MayoKani"
        If nombreAleatoire1 = 6 Then Tampon1.Text = "MayoDanay"
        If nombreAleatoire1 = 7 Then Tampon1.Text = "MayoLouti"
        If nombreAleatoire1 = 8 Then Tampon1.Text = "Benoue"
        If nombreAleatoire1 = 9 Then Tampon1.Text = "Faro"
        If nombreAleatoire1 = 10 Then Tampon1.Text = "MayoRey"
        If nombreAleatoire1 = 11 Then Tampon1.Text = "FaroEtDeo"
        If nombreAleatoire1 = 12 Then Tampon1.Text = "MayoBanyo"
        If nombreAleatoire1 = 13 Then Tampon1.Text = "Djerem"
        If nombreAleatoire1 = 14 Then Tampon1.Text = "Vina"
        If nombreAleatoire1 = 15 Then Tampon1.Text = "Mbere"
        If nombreAleatoire1 = 16 Then Tampon1.Text = "LomEtDjerem"
        If nombreAleatoire1 = 17 Then Tampon1.Text = "HautNyong"
        If nombreAleatoire1 = 18 Then Tampon1.Text = "Kadey"
        If nombreAleatoire1 = 19 Then Tampon1.Text = "BoumbaEtNgoko"
        If nombreAleatoire1 = 20 Then Tampon1.Text = "Ocean"
        If nombreAleatoire1 = 21 Then Tampon1.Text = "ValleeDuNtem"
        If nombreAleatoire1 = 22 Then Tampon1.Text = "Mvila"
        If nombreAleatoire1 = 23 Then Tampon1.Text = "DjaEtLobo"
        If nombreAleatoire1 = 24 Then Tampon1.Text = "MbamEtKim"
        If nombreAleatoire1 = 25 Then Tampon1.Text = "MbamEtInoubou"
        If nombreAleatoire1 = 26 Then Tampon1.Text = "HauteSanaga"
        If nombreAleatoire1 = 27 Then Tampon1.Text = "NyongEtKelle"
        If nombreAleatoire1 = 28 Then Tampon1.Text = "Lekie"
        If nombreAleatoire1 = 29 Then Tampon1.Text = "Mfoundi"
        If nombreAleatoire1 = 30 Then Tampon1.Text = "MefouEtAkono"
        If nombreAleatoire1 = 31 Then Tampon1.Text = "NyongEtSoo"
        If nombreAleatoire1 = 32 Then Tampon1.Text = "MefouEtAfamba"
        If nombreAleatoire1 = 33 Then Tampon1.Text = "NyongEtMfoumou"
        If nombreAleatoire1 = 34 Then Tampon1.Text = "Moungo"
        If nombreAleatoire1 = 35 Then Tampon1.Text = "Nkam"
        If nombreAleatoire1 = 36 Then Tampon1.Text = "Wouri"
        If nombreAleatoire1 = 37 Then Tampon1.Text = "SanagaMaritime"
        If nombreAleatoire1 = 38 Then Tampon1.Text = "Noun"
        If nombreAleatoire1 = 39 Then Tampon1.Text = "Bamboutos"
        If nombreAleatoire1 = 40 Then Tampon1.Text = "Menoua"
        If nombreAleatoire1 = 41 Then Tampon1.Text = "HautNkam"
        If nombreAleatoire1 = 42 Then Tampon1.Text = "HautsPlateaux"
        If nombreAleatoire1 = 43 Then Tampon1.Text = "Mifi"
        If nombreAleatoire1 = 44 Then Tampon1.Text = "KoungKhi"
        If nombreAleatoire1 = 45 Then Tampon1.Text = "Nde"
        If nombreAleatoire1 = 46 Then Tampon1.Text = "Menchum"
        If nombreAleatoire1 = 47 Then Tampon1.Text = "Momo"
        If nombreAleatoire1 = 48 Then Tampon1.Text = "Mezam"
        If nombreAleatoire1 = 49 Then Tampon1.Text = "Boyo"
        If nombreAleatoire1 = 50 Then Tampon1.Text = "NgoKetunjia"
        If nombreAleatoire1 = 51 Then Tampon1.Text = "Bui"
        If nombreAleatoire1 = 52 Then Tampon1.Text = "DongaMantung"
        If nombreAleatoire1 = 53 Then Tampon1.Text = "Manyu"
        If nombreAleatoire1 = 54 Then Tampon1.Text = "Ndian"
        If nombreAleatoire1 = 55 Then Tampon1.Text = "Fako"
        If nombreAleatoire1 = 56 Then Tampon1.Text = "Meme"
        If nombreAleatoire1 = 57 Then Tampon1.Text = "KupeManenguba"
        If nombreAleatoire1 = 58 Then Tampon1.Text = "Lebialem"

    End Sub

    ''' <summary>
    ''' Runs on every Timer1 tick while a question is open and decrements the count shown in Chrono.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' The subtraction relies on Visual Basic's implicit conversion: "30" becomes 30, then 29,
        ' which is stored back as the text "29". A non-numeric Chrono text would make this
        ' conversion fail.
        Chrono.Text -= 1


        ' The timer starts at 30, so this test is true after 30 ticks. Stopping here keeps the
        ' count from going negative. Only the miss picture and TempsFini appear; TexteRater stays
        ' as it was.
        If Chrono.Text = 0 Then
            Timer1.Stop()
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Info1.Visible = False

        End If
    End Sub

    ''' <summary>
    ''' Fires both when this button becomes checked and when it becomes unchecked. In either case it
    ''' ends the countdown and shows Info1.
    ''' </summary>
    Private Sub ChkLogonEtChari_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkLogonEtChari.CheckedChanged

        Timer1.Stop()
        Info1.Visible = True

        ' And evaluates both operands, but both must be true, so a match needs this button checked
        ' while the current key is LogonEtChari.
        If Tampon1.Text = "LogonEtChari" And ChkLogonEtChari.Checked Then
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            ' Hiding Masquer2 happens only on a correct answer. The next question shows it again.
            Masquer2.Visible = False
            Info1.Text = "Région : Extrême-Nord"
            Info2.Text = "Chef-lieu : KOUSSERI"
            ' The count in the text must agree with the names listed after the colon; here 10
            ' names follow.
            Info3.Text = "Arrondissements 10 : BLANGOUA - DARAK - FOTOKOLl - GOULFEY - HILE ALIFA - KOUSSERI - LOGONE-BIRNI - MAKARY - WAZA - ZINA"

        Else
            ' This branch also runs when this button loses its check, whether from the clearing
            ' loop in BtnSuivant_Click or from another choice. Info2 and Info3 are not changed
            ' here, so they keep whatever text they held before.
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            ImageRater.Visible = True
            TexteRater.Visible = True
            TempsFini.Visible = False
            Masquer2.Visible = True
            Info1.Text = "C'est pas moi. Merci"

        End If
    End Sub

    ''' <summary>
    ''' Same pattern as ChkLogonEtChari_CheckedChanged, with key MayoSava and its own region,
    ''' chef-lieu and arrondissement texts.
    ''' </summary>
    Private Sub ChkMayoSava_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkMayoSava.CheckedChanged

        Timer1.Stop()
        Info1.Visible = True

        If Tampon1.Text = "MayoSava" And ChkMayoSava.Checked Then
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Région : Extrême-Nord"
            Info2.Text = "Chef-lieu : MORA"
            ' Three arrondissements are listed, matching the count in the text.
            Info3.Text = "Arrondissements 3 : KOLOFATA - MORA - TOKOMBEBE"

        Else
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            ImageRater.Visible = True
            TexteRater.Visible = True
            TempsFini.Visible = False
            Masquer2.Visible = True
            Info1.Text = "C'est pas moi. Merci"

        End If
    End Sub

    ''' <summary>
    ''' Same pattern again, with key MayoTsanaga. The key compared here must equal the string
    ''' written for draw 3 in BtnSuivant_Click.
    ''' </summary>
    Private Sub ChkMayoTsanaga_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkMayoTsanaga.CheckedChanged

        Timer1.Stop()
        Info1.Visible = True

        If Tampon1.Text = "MayoTsanaga" And ChkMayoTsanaga.Checked Then
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Région : Extrême-Nord"
            Info2.Text = "Chef-lieu : Mokolo"
            ' Seven arrondissements are listed here, separated by commas rather than dashes.
            Info3.Text = "Arrondissements 7 : BOURRHA, HINA, KOZA, MOGODE, MOKOLO, MOZOGO, SOULEDE-ROUA"

        Else
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            ImageRater.Visible = True
            TexteRater.Visible = True
            TempsFini.Visible = False
            ' As in the other handlers, a miss or an uncheck shows Masquer2 again and replaces
            ' only Info1's text.
            Masquer2.Visible = True
            Info1.Text = "C'est pas moi. Merci"

        End If
    End Sub

End Class
