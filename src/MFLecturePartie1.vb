''' <summary>
''' Runs a picture-naming reading exercise with 52 pictures and 52 matching recordings. At load it
''' shows a title, makes masquer visible and plays a spoken instruction. Each click on BtnSuivant
''' draws a number from 1 to 52, stores it in i, and makes the picture with that number visible
''' underneath masquer. BtnLecture then hides masquer and plays the recording with the same number.
''' The class-level field i is the only link between the two buttons, so the picture branches in
''' BtnSuivant_Click and the sound branches in BtnLecture_Click must keep the same number-to-word
''' pairing.
''' </summary>
Public Class MFLecturePartie1

    Dim chemin As String

    ''' <summary>
    ''' Variable qui contient le nom des fichiers audio.
    ''' </summary>
    Dim Son As Object = New System.Media.SoundPlayer(chemin & "\SYVEBEX\Audio\MOTS FRANCAIS\clique sur suivant puis sur lecture.wav")

    ''' <summary>
    ''' Index of the current picture, from 1 to 52 once BtnSuivant has been clicked. It starts at 0,
    ''' which matches no branch in either click handler. It keeps its value between clicks, so
    ''' BtnLecture always refers to the most recent draw.
    ''' </summary>
    Dim i As Integer

    ''' <summary>
    ''' Each player below is tied to one value of i in declaration order: sonane is 1, sonaigle is
    ''' 2, and so on down to sonoiseau at 52. This is the same order the pictures use in
    ''' BtnSuivant_Click. The fields are typed Object, so every play() call is late-bound and
    ''' resolved at run time, which requires Option Strict Off. A misspelt method name would only
    ''' show up when that particular branch runs.
    ''' </summary>
    Dim sonane As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\PARTIE1\sonane.wav")
    Dim sonaigle As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\PARTIE1\sonaigle.wav")
    Dim sonananas As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\PARTIE1\sonananas.wav")
    Dim sonabeille As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\PARTIE1\sonabeille.wav")
    Dim sonbaffle As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\PARTIE1\sonbaffle.wav")
    Dim sonballon As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\PARTIE1\sonballon.wav")
    Dim sonbanane As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\PARTIE1\sonbanane.wav")
    Dim sonbarrage As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\PARTIE1\sonbarrage.wav")
    Dim sonbateau As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\PARTIE1\sonbateau.wav")
    Dim sonbeignet As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\PARTIE1\sonbeignet.wav")
    Dim sonbuffle As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\PARTIE1\sonbuffle.wav")
    Dim soncacao As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\PARTIE1\soncacao.wav")
    Dim soncafe As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\PARTIE1\soncafe.wav")
    Dim soncameroun As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\PARTIE1\soncameroun.wav")
    Dim soncamion As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\PARTIE1\soncamion.wav")
    Dim soncanard As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\PARTIE1\soncanard.wav")
    Dim sonchameau As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\PARTIE1\sonchameau.wav")
    Dim sonchamp As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\PARTIE1\sonchamp.wav")
    Dim sonchat As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\PARTIE1\sonchat.wav")
    Dim sonchefferie As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\PARTIE1\sonchefferie.wav")
    Dim soncheval As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\PARTIE1\soncheval.wav")
    Dim sonchevre As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\PARTIE1\sonchevre.wav")
    Dim sonchien As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\PARTIE1\sonchien.wav")
    Dim sonchute As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\PARTIE1\sonchute.wav")
    Dim soncleUSB As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\PARTIE1\soncleUSB.wav")
    Dim soncoq As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\PARTIE1\soncoq.wav")

    ''' <summary>
    ''' Second half of the list, covering numbers 27 (sondaim) to 52 (sonoiseau). Inserting or
    ''' removing a player here shifts nothing automatically, so the matching If blocks in both click
    ''' handlers have to be renumbered together.
    ''' </summary>
    Dim sondaim As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\PARTIE1\sondaim.wav")
    Dim sondaine As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\PARTIE1\sondaine.wav")
    Dim sondindon As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\PARTIE1\sondindon.wav")
    Dim sondrapeau As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\PARTIE1\sondrapeau.wav")
    Dim sonecureuil As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\PARTIE1\sonecureuil.wav")
    Dim sonelephant As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\PARTIE1\sonelephant.wav")
    Dim sonfleur As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\PARTIE1\sonfleur.wav")
    Dim sonforet As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\PARTIE1\sonforet.wav")
    Dim sonfourmi As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\PARTIE1\sonfourmi.wav")
    Dim sonfruit As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\PARTIE1\sonfruit.wav")
    Dim songateau As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\PARTIE1\songateau.wav")
    Dim songirafe As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\PARTIE1\songirafe.wav")
    Dim sonhuile As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\PARTIE1\sonhuile.wav")
    Dim sonile As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\PARTIE1\sonile.wav")
    Dim soninsecte As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\PARTIE1\soninsecte.wav")
    Dim sonlait As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\PARTIE1\sonlait.wav")
    Dim sonlapin As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\PARTIE1\sonlapin.wav")
    Dim sonlievre As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\PARTIE1\sonlievre.wav")
    Dim sonlion As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\PARTIE1\sonlion.wav")
    Dim sonmanege As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\PARTIE1\sonmanege.wav")
    Dim sonmangue As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\PARTIE1\sonmangue.wav")
    Dim sonmontagne As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\PARTIE1\sonmontagne.wav")
    Dim sonmouton As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\PARTIE1\sonmouton.wav")
    Dim sonmusee As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\PARTIE1\sonmusee.wav")
    Dim sonoeuf As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\PARTIE1\sonoeuf.wav")
    Dim sonoiseau As Object = New System.Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\PARTIE1\sonoiseau.wav")



    ''' <summary>
    ''' Runs when the form loads. It sets up the opening screen and plays the instruction held in
    ''' Son before any picture has been drawn.
    ''' </summary>
    Private Sub MFLecturePartie1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' masquer is made visible before any picture is chosen, so the picture BtnSuivant later
        ' shows starts out hidden behind it.
        masquer.Visible = True
        ' nomImage stays hidden until the first BtnSuivant click turns it on.
        nomImage.Visible = False


        ' BtnSuivant is shown so the user can start the first draw; everything else in the
        ' exercise depends on that click setting i.
        BtnSuivant.Visible = True
        titre.Visible = True
        ' BringToFront raises titre to the top of the z-order, so it is not drawn underneath
        ' masquer or a picture.
        titre.BringToFront()

        ' SoundPlayer.Play plays on a separate thread, so Load finishes and the form appears while
        ' the instruction is still being heard.
        Son.play()

    End Sub

    ''' <summary>
    ''' Draws the next picture: it updates i, switches to the exercise screen and shows the matching
    ''' picture covered by masquer. Playing the word is left to BtnLecture_Click.
    ''' </summary>
    Private Sub BtnSuivant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSuivant.Click

        ' Hiding titre and showing nomImage switches the form from its opening screen to the
        ' exercise screen. Repeating this on later clicks has no further effect.
        titre.Visible = False
        nomImage.Visible = True

        'Choix aleatoire des images (52 photos => 52 choix)
        Randomize()
        ' Randomize reseeds Rnd from the system timer, so each session draws a different sequence.
        ' Rnd returns a value in [0, 1), so 52 * Rnd() lies in [0, 52); Int truncates it to 0..51
        ' and the +1 gives 1..52. For example, Rnd() = 0.5 gives Int(26) + 1 = 27 (daim), and
        ' Rnd() = 0.999 gives Int(51.948) + 1 = 52 (oiseau). Draws are independent, so the same
        ' number can come up twice in a row.
        i = Int(52 * Rnd()) + 1
        ' Every block follows the same pattern. The picture is made visible and brought to the
        ' front first; then masquer is made visible and brought to the front after it, so masquer
        ' ends up above the picture. Reversing the two BringToFront calls would reveal the picture
        ' before BtnLecture is pressed.
        If i = 1 Then
            Ane.Visible = True
            Ane.BringToFront()
            masquer.Visible = True
            masquer.BringToFront()

        End If
        If i = 2 Then
            aigle.Visible = True
            aigle.BringToFront()
            masquer.Visible = True
            masquer.BringToFront()
        End If
        If i = 3 Then
            ananas.Visible = True
            ananas.BringToFront()
            masquer.Visible = True
            masquer.BringToFront()
        End If
        If i = 4 Then
            abeille.Visible = True
            abeille.BringToFront()
            masquer.Visible = True
            masquer.BringToFront()
        End If
        If i = 5 Then
            baffle.Visible = True
            baffle.BringToFront()
            masquer.Visible = True
            masquer.BringToFront()
        End If
        If i = 6 Then
            Ballon.Visible = True
            Ballon.BringToFront()
            masquer.Visible = True
            masquer.BringToFront()
        End If
        If i = 7 Then
            banane.Visible = True
            banane.BringToFront()
            masquer.Visible = True
            masquer.BringToFront()
        End If
        If i = 8 Then
            barrage.Visible = True
            barrage.BringToFront()
            masquer.Visible = True
            masquer.BringToFront()
        End If
        If i = 9 Then
            bateau.Visible = True
            bateau.BringToFront()
            masquer.Visible = True
            masquer.BringToFront()
        End If
        If i = 10 Then
            beignet.Visible = True
            beignet.BringToFront()
            masquer.Visible = True
            masquer.BringToFront()
        End If
        If i = 11 Then
            buffle.Visible = True
            buffle.BringToFront()
            masquer.Visible = True
            masquer.BringToFront()
        End If
        If i = 12 Then
            cacao.Visible = True
            cacao.BringToFront()
            masquer.Visible = True
            masquer.BringToFront()
        End If

        ' The blocks are separate If statements rather than ElseIf, so all 52 comparisons run on
        ' every click. Only one can match, because i holds a single value.
        If i = 13 Then
            cafe.Visible = True
            cafe.BringToFront()
            masquer.Visible = True
            masquer.BringToFront()
        End If

        If i = 14 Then
            cameroun.Visible = True
            cameroun.BringToFront()
            masquer.Visible = True
            masquer.BringToFront()
        End If
        If i = 15 Then
            camion.Visible = True
            camion.BringToFront()
            masquer.Visible = True
            masquer.BringToFront()
        End If

        If i = 16 Then
            canard.Visible = True
            canard.BringToFront()
            masquer.Visible = True
            masquer.BringToFront()
        End If
        If i = 17 Then
            chameau.Visible = True
            chameau.BringToFront()
            masquer.Visible = True
            masquer.BringToFront()
        End If
        If i = 18 Then
            champ.Visible = True
            champ.BringToFront()
            masquer.Visible = True
            masquer.BringToFront()
        End If
        If i = 19 Then
            chat.Visible = True
            chat.BringToFront()
            masquer.Visible = True
            masquer.BringToFront()
        End If
        If i = 20 Then
            chefferie.Visible = True
            chefferie.BringToFront()
            masquer.Visible = True
            masquer.BringToFront()
        End If
        If i = 21 Then
            cheval.Visible = True
            cheval.BringToFront()
            masquer.Visible = True
            masquer.BringToFront()
        End If
        If i = 22 Then
            chevre.Visible = True
            chevre.BringToFront()
            masquer.Visible = True
            masquer.BringToFront()
        End If
        If i = 23 Then
            chien.Visible = True
            chien.BringToFront()
            masquer.Visible = True
            masquer.BringToFront()
        End If
        If i = 24 Then
            chute.Visible = True
            chute.BringToFront()
            masquer.Visible = True
            masquer.BringToFront()
        End If
        If i = 25 Then
            cleUSB.Visible = True
            cleUSB.BringToFront()
            masquer.Visible = True
            masquer.BringToFront()
        End If
        If i = 26 Then
            coq.Visible = True
            coq.BringToFront()
            masquer.Visible = True
            masquer.BringToFront()
        End If
        If i = 27 Then
            daim.Visible = True
            daim.BringToFront()
            masquer.Visible = True
            masquer.BringToFront()
        End If

        If i = 28 Then
            daine.Visible = True
            daine.BringToFront()
            masquer.Visible = True
            masquer.BringToFront()
        End If
        If i = 29 Then
            dindon.Visible = True
            dindon.BringToFront()
            masquer.Visible = True
            masquer.BringToFront()
        End If

        If i = 30 Then
            drapeau.Visible = True
            drapeau.BringToFront()
            masquer.Visible = True
            masquer.BringToFront()
        End If
        If i = 31 Then
            ecureuil.Visible = True
            ecureuil.BringToFront()
            masquer.Visible = True
            masquer.BringToFront()
        End If
        If i = 32 Then
            elephant.Visible = True
            elephant.BringToFront()
            masquer.Visible = True
            masquer.BringToFront()
        End If
        If i = 33 Then
            fleur.Visible = True
            fleur.BringToFront()
            masquer.Visible = True
            masquer.BringToFront()
        End If
        If i = 34 Then
            foret.Visible = True
            foret.BringToFront()
            masquer.Visible = True
            masquer.BringToFront()
        End If
        ' Pictures made visible on earlier clicks are not hidden again in this handler. The newest
        ' one lies above them only because of its own BringToFront call, and masquer is then
        ' raised above all of them.
        If i = 35 Then
            fourmi.Visible = True
            fourmi.BringToFront()
            masquer.Visible = True
            masquer.BringToFront()
        End If
        If i = 36 Then
            fruit.Visible = True
            fruit.BringToFront()
            masquer.Visible = True
            masquer.BringToFront()
        End If
        If i = 37 Then
            gateau.Visible = True
            gateau.BringToFront()
            masquer.Visible = True
            masquer.BringToFront()
        End If
        If i = 38 Then
            girafe.Visible = True
            girafe.BringToFront()
            masquer.Visible = True
            masquer.BringToFront()
        End If
        If i = 39 Then
            huile.Visible = True
            huile.BringToFront()
            masquer.Visible = True
            masquer.BringToFront()
        End If
        If i = 40 Then
            ile.Visible = True
            ile.BringToFront()
            masquer.Visible = True
            masquer.BringToFront()
        End If
        If i = 41 Then
            insecte.Visible = True
            insecte.BringToFront()
            masquer.Visible = True
            masquer.BringToFront()
        End If
        If i = 42 Then
            lait.Visible = True
            lait.BringToFront()
            masquer.Visible = True
            masquer.BringToFront()
        End If
        If i = 43 Then
            lapin.Visible = True
            lapin.BringToFront()
            masquer.Visible = True
            masquer.BringToFront()
        End If
        If i = 44 Then
            lievre.Visible = True
            lievre.BringToFront()
            masquer.Visible = True
            masquer.BringToFront()
        End If
        If i = 45 Then
            lion.Visible = True
            lion.BringToFront()
            masquer.Visible = True
            masquer.BringToFront()
        End If
        If i = 46 Then
            manege.Visible = True
            manege.BringToFront()
            masquer.Visible = True
            masquer.BringToFront()
        End If
        If i = 47 Then
            mangue.Visible = True
            mangue.BringToFront()
            masquer.Visible = True
            masquer.BringToFront()
        End If
        If i = 48 Then
            montagne.Visible = True
            montagne.BringToFront()
            masquer.Visible = True
            masquer.BringToFront()
        End If
        If i = 49 Then
            mouton.Visible = True
            mouton.BringToFront()
            masquer.Visible = True
            masquer.BringToFront()
        End If
        If i = 50 Then
            musee.Visible = True
            musee.BringToFront()
            masquer.Visible = True
            masquer.BringToFront()
        End If
        If i = 51 Then
            oeuf.Visible = True
            oeuf.BringToFront()
            masquer.Visible = True
            masquer.BringToFront()
        End If
        ' 52 is the largest value the formula can produce, so no picture past oiseau can be
        ' reached. Adding a picture means raising the 52 in the formula as well as adding a block
        ' here and one in BtnLecture_Click.
        If i = 52 Then
            oiseau.Visible = True
            oiseau.BringToFront()
            masquer.Visible = True
            masquer.BringToFront()
        End If
    End Sub

    ''' <summary>
    ''' Reveals the current picture and says its word. Hiding masquer uncovers the control that
    ''' BtnSuivant_Click brought to the front, and the If chain below plays the sound with the same
    ''' number.
    ''' </summary>
    Private Sub BtnLecture_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLecture.Click
        ' masquer is hidden before the sound starts, so the picture appears together with its
        ' word. If i is still 0 because BtnSuivant was never clicked, this is the only effect of
        ' the click.
        masquer.Visible = False
        ' These numbers must stay in step with BtnSuivant_Click: 1 is sonane for Ane, 2 is
        ' sonaigle for aigle, and so on. Any mismatch plays the wrong word for the picture shown.
        If i = 1 Then
            sonane.play()
        End If
        If i = 2 Then
            sonaigle.play()
        End If
        If i = 3 Then
            sonananas.play()
        End If
        If i = 4 Then
            sonabeille.play()
        End If
        If i = 5 Then
            sonbaffle.play()
        End If
        If i = 6 Then
            sonballon.play()
        End If
        If i = 7 Then
            sonbanane.play()
        End If
        If i = 8 Then
            sonbarrage.play()
        End If
        If i = 9 Then
            sonbateau.play()
        End If
        If i = 10 Then
            sonbeignet.play()
        End If
        If i = 11 Then
            sonbuffle.play()
        End If
        If i = 12 Then
            soncacao.play()
        End If
        If i = 13 Then
            soncafe.play()
        End If
        If i = 14 Then
            soncameroun.play()
        End If
        If i = 15 Then
            soncamion.play()
        End If
        If i = 16 Then
            soncanard.play()
        End If
        If i = 17 Then
            sonchameau.play()
        End If
        If i = 18 Then
            sonchamp.play()
        End If
        If i = 19 Then
            sonchat.play()
        End If
        If i = 20 Then
            sonchefferie.play()
        End If
        If i = 21 Then
            soncheval.play()
        End If
        If i = 22 Then
            sonchevre.play()
        End If
        If i = 23 Then
            sonchien.play()
        End If
        If i = 24 Then
            sonchute.play()
        End If
        If i = 25 Then
            soncleUSB.play()
        End If
        If i = 26 Then
            soncoq.play()
        End If
        If i = 27 Then
            sondaim.play()
        End If
        If i = 28 Then
            sondaine.play()
        End If
        If i = 29 Then
            sondindon.play()
        End If
        If i = 30 Then
            sondrapeau.play()
        End If


        ' Pressing BtnLecture again without a new draw replays the same recording, because only
        ' BtnSuivant_Click changes i.
        If i = 31 Then
            sonecureuil.play()
        End If
        If i = 32 Then
            sonelephant.play()
        End If
        If i = 33 Then
            sonfleur.play()
        End If
        If i = 34 Then
            sonforet.play()
        End If
        If i = 35 Then
            sonfourmi.play()
        End If
        If i = 36 Then
            sonfruit.play()
        End If
        If i = 37 Then
            songateau.play()
        End If
        If i = 38 Then
            songirafe.play()
        End If
        If i = 39 Then
            sonhuile.play()
        End If
        If i = 40 Then
            sonile.play()
        End If
        If i = 41 Then
            soninsecte.play()
        End If
        If i = 42 Then
            sonlait.play()
        End If
        If i = 43 Then
            sonlapin.play()
        End If
        If i = 44 Then
            sonlievre.play()
        End If
        If i = 45 Then
            sonlion.play()
        End If
        If i = 46 Then
            sonmanege.play()
        End If
        If i = 47 Then
            sonmangue.play()
        End If
        If i = 48 Then
            sonmontagne.play()
        End If
        If i = 49 Then
            sonmouton.play()
        End If
        If i = 50 Then
            sonmusee.play()
        End If
        If i = 51 Then
            sonoeuf.play()
        End If
        ' Play runs on a separate thread, so the handler returns at once and the form stays
        ' responsive while the word is spoken.
        If i = 52 Then
            sonoiseau.play()
        End If

    End Sub
End Class
