' Runs a timed quiz on a form that asks the player to find one of ten Cameroon regions by checking
' a radio button. Load sets up the start screen. The "Question" button draws a random region,
' writes its key into the Tampon1 label and starts Timer1. Each tick lowers the number shown in
' Chrono; at zero the timer stops and the missed state appears. Each region's CheckedChanged
' handler stops the countdown and compares Tampon1.Text with its own key to show either the found
' state with the region's facts or the missed state. Tampon1.Text (the expected answer) and
' Chrono.Text (the countdown, with "0" meaning time is up) are the only state the handlers share.
Imports System.Media
Public Class RegionCameroun
    Public Sub New()

        ' Cet appel est requis par le concepteur.
        InitializeComponent()

        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().

    End Sub
    ''' <summary>
    ''' The click handler declares its own local i, so this field is not the variable that handler
    ''' reads or writes.
    ''' </summary>
    Dim i As Integer
    ''' <summary>
    ''' Field initializers run when the form is constructed, before the body of Sub New; a
    ''' SoundPlayer built from a path only records the location and does not read the file at that
    ''' point.
    ''' </summary>
    Dim sonane = New Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\PARTIE1\sonane.wav")
    Dim sonaigle = New Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\PARTIE1\sonaigle.wav")
    Dim sonananas = New Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\PARTIE1\sonananas.wav")
    Dim sonabeille = New Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\PARTIE1\sonabeille.wav")
    Dim sonbaffle = New Media.SoundPlayer("C:\SYVEBEX\Audio\francais\Lecture\PARTIE1\sonbaffle.wav")
    ''' <summary>
    ''' Shows the start screen: both masks, the Departure overlay, the three info labels and the
    ''' button, labelled "Question". The result markers, the countdown and all ten region highlight
    ''' images start hidden.
    ''' </summary>
    Private Sub RegionCameroun_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        masquer1.Visible = True
        Masquer2.Visible = True
        DepartCamerCacher.Visible = True
        BtnSuivant.Visible = True
        BtnSuivant.Text = "Question"
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        Tampon1.Visible = False
        TempsFini.Visible = False
        Chrono.Visible = False
        Info1.Visible = True
        Info2.Visible = True
        Info3.Visible = True
        ImageAdamaoua.Visible = False
        ImageExtremeNord.Visible = False
        ImageNord.Visible = False
        ImageCentre.Visible = False
        ImageOuest.Visible = False
        ImageSudOuest.Visible = False
        ImageSud.Visible = False
        ImageLittoral.Visible = False
        ImageEst.Visible = False
        ImageNordOuest.Visible = False
    End Sub


    ''' <summary>
    ''' Starts a new question: it clears the radio buttons, resets the countdown, hides the previous
    ''' result and overlay, then draws a region at random.
    ''' </summary>
    Private Sub BtnSuivant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSuivant.Click
        BtnSuivant.Text = "Suivant"
        For Each r In Controls.OfType(Of RadioButton)() : r.Checked = False : Next

        Timer1.Start()
        ' Chrono's text is itself the counter that Timer1_Tick decrements, so the question lasts
        ' 30 ticks of Timer1.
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
        Masquer2.Visible = True

        ImageAdamaoua.Visible = False
        ImageExtremeNord.Visible = False
        ImageNord.Visible = False
        ImageCentre.Visible = False
        ImageOuest.Visible = False
        ImageSudOuest.Visible = False
        ImageSud.Visible = False
        ImageLittoral.Visible = False
        ImageEst.Visible = False
        ImageNordOuest.Visible = False

        ' The local i is still 0 here, so the prompts fill ph(1) to ph(10); the other slots of ph
        ' stay Nothing.
        Dim i, j As Integer 'i est la première variable et j sa réserve
        Dim ph(100), Ba(100) As String
        ph(i + 1) = "Où est la région de l'Extrême-Nord"
        ph(i + 2) = "Où est la région du Nord"
        ph(i + 3) = "Où est la région de l'Adamaoua"
        ph(i + 4) = "Où est la région de l'Est :"
        ph(i + 5) = "Où est la région du Sud"
        ph(i + 6) = "Où est la région du Littoral"
        ph(i + 7) = "Où est la région du Centre"
        ph(i + 8) = "Où est la région de l'Ouest"
        ph(i + 9) = "Où est la région du Nord-Ouest"
        ph(i + 10) = "Où est la région du Sud-Ouest"
        Randomize()
        ' Rnd returns a value in [0, 1), so Int(10 * Rnd()) is 0 to 9 and adding 1 gives 1 to 10,
        ' exactly the filled slots. Example: Rnd() = 0.734 gives 7.34, then 7, then 8, which is
        ' the Ouest prompt. Randomize reseeds from the system timer on every click.
        i = Int((10 * Rnd()) + 0) + 1
        enonce.Text = ph(i)

        ' Tampon1 holds the expected answer. Each key must equal, character for character, the
        ' literal compared in the matching radio handler; "NordOuest" has no hyphen even though
        ' the prompt shows "Nord-Ouest".
        If i = 1 Then Tampon1.Text = "ExtremeNord"
        If i = 2 Then Tampon1.Text = "Nord"
        If i = 3 Then Tampon1.Text = "Adamaoua"
        If i = 4 Then Tampon1.Text = "Est"
        If i = 5 Then Tampon1.Text = "Sud"
        If i = 6 Then Tampon1.Text = "Littoral"
        If i = 7 Then Tampon1.Text = "Centre"
        If i = 8 Then Tampon1.Text = "Ouest"
        If i = 9 Then Tampon1.Text = "NordOuest"
        If i = 10 Then Tampon1.Text = "SudOuest"


    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' With implicit conversions, the text "30" is read as a number, reduced by 1 and stored
        ' back as "29". After 30 ticks it becomes "0", which is the exact string the radio
        ' handlers test before doing anything.
        Chrono.Text -= 1
        ' When time runs out, only the missed image and TempsFini are shown; TexteRater stays as
        ' it was, and the handlers' early exit then ignores further checks until the next question
        ' resets Chrono.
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
    ''' CheckedChanged fires for the button that gains the check and for the one that loses it. Only
    ''' the button being checked, with the matching key, takes the correct branch; the one losing
    ''' its check runs the Else branch. Once the time is up (Chrono at 0) a call does nothing; any
    ''' other call stops the countdown.
    ''' </summary>
    Private Sub ChkExtremeNord_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkExtremeNord.CheckedChanged
        If Chrono.Text = "0" Then Exit Sub
        ' The timer stops in both branches, so any pick, right or wrong, freezes the countdown at
        ' its current value. A later pick is still evaluated, because Chrono never reaches "0"
        ' once it is frozen.
        Timer1.Stop()
        Info1.Visible = True
        If Tampon1.Text = "ExtremeNord" And ChkExtremeNord.Checked = True Then

            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            ' Masquer2 is hidden only on a correct answer; a wrong pick or a new question shows it
            ' again.
            Masquer2.Visible = False
            Info1.Text = "Capitale Régionale : Maroua"
            Info2.Text = "Superficie : 34 263 km²"
            Info3.Text = "Départements : 06         Arrondissements : 47"
            ' This highlight image stays visible until the next Question click hides all ten
            ' region images.
            ImageExtremeNord.Visible = True

        Else

            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            ImageRater.Visible = True
            TexteRater.Visible = True
            TempsFini.Visible = False
            Masquer2.Visible = True
            ' The Else branch changes only Info1's text. Info2 and Info3 keep whatever a previous
            ' correct answer wrote into them.
            Info1.Text = "C'est pas moi. Merci"
        End If

    End Sub

    Private Sub ChkNord_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkNord.CheckedChanged
        If Chrono.Text = "0" Then Exit Sub
        Timer1.Stop()
        Info1.Visible = True
        ' The comparison is exact equality, so a key of "NordOuest" does not satisfy this
        ' handler's "Nord" test.
        If Tampon1.Text = "Nord" And ChkNord.Checked = True Then

            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Capitale Régionale : Garoua"
            Info2.Text = "Superficie : 66 090 km²"
            Info3.Text = "Départements : 04         Arrondissements : 21"
            ImageNord.Visible = True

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

    Private Sub ChkSudOuest_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkSudOuest.CheckedChanged
        If Chrono.Text = "0" Then Exit Sub
        Timer1.Stop()
        Info1.Visible = True

        ' The structure matches the other region handlers; only the key, the three fact lines and
        ' the highlight image differ.
        If Tampon1.Text = "SudOuest" And ChkSudOuest.Checked = True Then
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Capitale Régionale : Buéa"
            Info2.Text = "Superficie : 25 410 km²"
            Info3.Text = "Départements : 06        Arrondissements : 31"
            ImageSudOuest.Visible = True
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

    Private Sub ChkAdamaoua_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkAdamaoua.CheckedChanged
        If Chrono.Text = "0" Then Exit Sub
        Timer1.Stop()
        Info1.Visible = True

        ' The Checked test keeps the button that is losing its check out of this branch, even when
        ' the key matches.
        If Tampon1.Text = "Adamaoua" And ChkAdamaoua.Checked = True Then

            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Capitale Régionale : Ngaoundéré"
            Info2.Text = "Superficie : 63 701 km²"
            Info3.Text = "Départements : 05        Arrondissements : 21"
            ImageAdamaoua.Visible = True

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

    Private Sub ChkOuest_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkOuest.CheckedChanged
        If Chrono.Text = "0" Then Exit Sub
        Timer1.Stop()
        Info1.Visible = True

        ' Reached when the draw produced i = 8 in the click handler, which stores "Ouest" in
        ' Tampon1.
        If Tampon1.Text = "Ouest" And ChkOuest.Checked = True Then

            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Capitale Régionale : Bafoussam"
            Info2.Text = "Superficie : 13 892 km²"
            Info3.Text = "Départements : 08        Arrondissements : 40"
            ImageOuest.Visible = True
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

    Private Sub ChkNordOuest_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkNordOuest.CheckedChanged
        If Chrono.Text = "0" Then Exit Sub
        Timer1.Stop()
        Info1.Visible = True

        ' The key compared here is "NordOuest", which the click handler stores when i = 9.
        If Tampon1.Text = "NordOuest" And ChkNordOuest.Checked = True Then

            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Capitale Régionale : Bamenda"
            Info2.Text = "Superficie : 17 300 km²"
            Info3.Text = "Départements : 07        Arrondissements : 34"
            ImageNordOuest.Visible = True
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

    Private Sub ChkLittoral_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkLittoral.CheckedChanged
        If Chrono.Text = "0" Then Exit Sub
        Timer1.Stop()
        Info1.Visible = True

        ' Reached for i = 6; the fact lines written below are the only data the Littoral answer
        ' adds to the form.
        If Tampon1.Text = "Littoral" And ChkLittoral.Checked = True Then

            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Capitale Régionale : Douala"
            Info2.Text = "Superficie : 20 248 km²"
            Info3.Text = "Départements : 04        Arrondissements 34"
            ImageLittoral.Visible = True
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

    Private Sub ChkCentre_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkCentre.CheckedChanged
        If Chrono.Text = "0" Then Exit Sub
        Timer1.Stop()
        Info1.Visible = True

        ' Reached for i = 7, which stores "Centre" in Tampon1.
        If Tampon1.Text = "Centre" And ChkCentre.Checked = True Then

            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Capitale Régionale : Yaoundé"
            Info2.Text = "Superficie : 68 953 km²"
            Info3.Text = "Départements : 10        Arrondissements 70"
            ImageCentre.Visible = True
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

    Private Sub ChkSud_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkSud.CheckedChanged
        If Chrono.Text = "0" Then Exit Sub
        Timer1.Stop()
        Info1.Visible = True

        ' "Sud" does not match "SudOuest", because the test is whole-string equality rather than a
        ' prefix check.
        If Tampon1.Text = "Sud" And ChkSud.Checked = True Then

            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Capitale Régionale : Ebolowa"
            Info2.Text = "Superficie : 47 191 km²"
            Info3.Text = "Départements : 04        Arrondissements 29"

            ImageSud.Visible = True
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

    Private Sub ChkEst_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkEst.CheckedChanged
        If Chrono.Text = "0" Then Exit Sub
        Timer1.Stop()
        Info1.Visible = True

        ' Reached for i = 4, which stores "Est"; the prompt text for that draw ends with " :".
        If Tampon1.Text = "Est" And ChkEst.Checked = True Then

            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Capitale Régionale : Bertoua"
            Info2.Text = "Superficie : 109 002 km²"
            Info3.Text = "Départements : 04             Arrondissements 33"

            ImageEst.Visible = True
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



End Class
