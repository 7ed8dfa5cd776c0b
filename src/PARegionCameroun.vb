''' <summary>
''' Runs a timed map quiz on the regions of Cameroon. Each press of BtnSuivant picks one of ten
''' regions at random, shows its question in enonce, stores the expected region key in the hidden
''' label Tampon1 and restarts a 180-tick countdown in Chrono. Timer1_Tick lowers that count and, on
''' reaching zero, stops the timer and shows the missed and time-out visuals. Each region's radio
''' button handler stops the timer and compares its own key against Tampon1, revealing that region's
''' image and facts on a match or the miss visuals otherwise. Tampon1 is the only state shared
''' between the question step and the answer handlers, so the keys written there must match the
''' strings the handlers test, character for character.
''' </summary>
Public Class PARegionCameroun
    ''' <summary>
    ''' The question handler declares its own local i, so no question index is held here between
    ''' clicks.
    ''' </summary>
    Dim i As Integer
    ''' <summary>
    ''' Sets the start screen: both masks and the start panel are shown and the button is labelled
    ''' for the first question. All result visuals, the countdown and all ten region images stay
    ''' hidden until a question is asked.
    ''' </summary>
    Private Sub PARegionCameroun_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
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

    Private Sub BtnSuivant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSuivant.Click
        ' Clearing the radio buttons raises CheckedChanged on the one that was checked, which runs
        ' its handler's miss branch and stops the timer. The lines that follow restart the timer
        ' and hide the miss visuals and Info1 again, so this reset must stay before them. Only
        ' radio buttons placed directly on the form are reached, not ones inside a container.
        For Each r In Controls.OfType(Of RadioButton)() : r.Checked = False : Next
        BtnSuivant.Text = "Next"
        ' Starting and then resetting the count works in this order because ticks run on the UI
        ' thread only after this handler returns. If the timer was already running, it keeps going
        ' from the fresh value.
        Timer1.Start()
        Chrono.Text = "180"
        enonce.Visible = True
        Chrono.Visible = True
        ' Info2 and Info3 are not cleared here, so they keep the facts of the last correctly found
        ' region until another correct answer overwrites them.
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
        ' This local i hides the class field and starts at 0, so the questions land in slots 1 to
        ' 10 and slot 0 stays empty.
        Dim i As Integer
        Dim str(100), str1(100) As String
        str(i + 1) = "Where is the Region of Far North"
        str(i + 2) = "Where is the Region of North"
        str(i + 3) = "Where is the Region of Adamawa"
        str(i + 4) = "Where is the Region of East"
        str(i + 5) = "Where is the Region of South "
        str(i + 6) = "Where is the Region of Littoral"
        str(i + 7) = "Where is the Region of Central"
        str(i + 8) = "Where is the Region of West"
        str(i + 9) = "Where is the Region of North West"
        str(i + 10) = "Where is the Region of South West"

        Randomize()
        ' Rnd returns a value in [0, 1), so Int(10 * Rnd()) is 0 to 9 and adding 1 gives 1 to 10,
        ' matching the filled slots. For example, Rnd() = 0.37 gives 3.7, then 3, then i = 4,
        ' which is the East question with key "Est". Randomize reseeds from the system timer, so
        ' separate runs draw different sequences.
        i = Int(10 * Rnd() + 0) + 1
        enonce.Text = str(i)
        ' Each number maps to the key its radio button handler tests for, and the mapping must
        ' follow the question slots above. For example, slot 4 (East) must store "Est" to be
        ' answerable by ChkEst.
        If i = 1 Then
            Tampon1.Text = "ExtremeNord"
        End If
        If i = 2 Then
            Tampon1.Text = "Nord"
        End If
        If i = 3 Then
            Tampon1.Text = "Adamaoua"
        End If
        If i = 4 Then
            Tampon1.Text = "Est"
        End If
        If i = 5 Then
            Tampon1.Text = "Sud"
        End If
        If i = 6 Then
            Tampon1.Text = "Littoral"
        End If
        If i = 7 Then
            Tampon1.Text = "Centre"
        End If
        If i = 8 Then
            Tampon1.Text = "Ouest"
        End If
        If i = 9 Then
            Tampon1.Text = "NordOuest"
        End If
        If i = 10 Then
            Tampon1.Text = "SudOuest"
        End If
    End Sub

    ''' <summary>
    ''' Counts down on each tick: the text is converted to a number, reduced by one and stored back,
    ''' so "180" becomes "179".
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        With Chrono
            .Text -= 1
        End With
        ' The comparison converts Chrono's text to a number, and the timer stops at zero so the
        ' count never goes negative. Only the miss image and the time-out notice are shown here,
        ' not TexteRater.
        If Chrono.Text = 0 Then
            Timer1.Stop()
            DepartCamerCacher.Visible = True
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Info1.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' CheckedChanged fires both when the button becomes checked and when it is cleared, so the
    ''' Checked test keeps a clearing from counting as an answer. Any change, right or wrong, stops
    ''' the countdown.
    ''' </summary>
    Private Sub ChkExtremeNord_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkExtremeNord.CheckedChanged
        Timer1.Stop()
        Info1.Visible = True
        ' A match needs the key in Tampon1 to be exactly "ExtremeNord". On a match, the miss and
        ' time-out visuals are hidden, Masquer2 is removed and the region's facts and image are
        ' shown.
        If Tampon1.Text = "ExtremeNord" And ChkExtremeNord.Checked = True Then
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            ' Info1 was made visible at the top of the handler, so this capital line shows
            ' together with the area and department lines, overwriting what the previous correct
            ' answer left.
            Info1.Text = "Regional capital : Maroua"
            Info2.Text = "Surface area: 34 263 km²"
            Info3.Text = "Departments : 06                             District : 47"
            ImageExtremeNord.Visible = True
        Else
            ' Any other case, including this button being unchecked, shows the miss visuals, puts
            ' Masquer2 back and replaces Info1 with the refusal message, while Info2 and Info3
            ' keep their earlier text.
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
    ''' Same pattern as the Far North handler, keyed on "Nord", which is drawn as 2. The handlers
    ''' below differ only in the key, the texts and the image they reveal.
    ''' </summary>
    Private Sub ChkNord_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkNord.CheckedChanged
        Timer1.Stop()
        Info1.Visible = True
        If Tampon1.Text = "Nord" And ChkNord.Checked = True Then
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Regional capital : Garoua"
            Info2.Text = "Surface area : 66 090 km²"
            Info3.Text = "Departments : 04                        District : 21"
            ImageNord.Visible = True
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
    ''' Answer check for the key "SudOuest", written into Tampon1 when the draw is 10, the last
    ''' question slot.
    ''' </summary>
    Private Sub ChkSudOuest_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkSudOuest.CheckedChanged
        Timer1.Stop()
        Info1.Visible = True
        If Tampon1.Text = "SudOuest" And ChkSudOuest.Checked = True Then
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Regional capital : Buéa"
            Info2.Text = "Surface area : 25 410 km²"
            Info3.Text = "Departments : 06                        District : 31"
            ImageSudOuest.Visible = True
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
    ''' Answer check for "Adamaoua", written into Tampon1 when the draw is 3.
    ''' </summary>
    Private Sub ChkAdamaoua_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkAdamaoua.CheckedChanged
        Timer1.Stop()
        Info1.Visible = True
        If Tampon1.Text = "Adamaoua" And ChkAdamaoua.Checked = True Then
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Regional capital : Ngaoundéré"
            Info2.Text = "Surface area : 63 701 km²"
            Info3.Text = "Departments : 05                             District : 21"
            ImageAdamaoua.Visible = True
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
    ''' Answer check for "Ouest", written into Tampon1 when the draw is 8.
    ''' </summary>
    Private Sub ChkOuest_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkOuest.CheckedChanged
        Timer1.Stop()
        Info1.Visible = True
        If Tampon1.Text = "Ouest" And ChkOuest.Checked = True Then
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Regional capital : Bafoussam"
            Info2.Text = "Surface area : 13 892 km²"
            Info3.Text = "Departments : 08                           District : 40"
            ImageOuest.Visible = True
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
    ''' Answer check for "NordOuest", drawn as 9. It reveals ImageNordOuest only on a match, leaving
    ''' the other region images as the question step set them.
    ''' </summary>
    Private Sub ChkNordOuest_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkNordOuest.CheckedChanged
        Timer1.Stop()
        Info1.Visible = True
        If Tampon1.Text = "NordOuest" And ChkNordOuest.Checked = True Then
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Regional capital : Bamenda"
            Info2.Text = "Surface area : 17 300 km²"
            Info3.Text = "Departments : 07                           District : 34"
            ImageNordOuest.Visible = True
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
    ''' Answer check for "Littoral", written into Tampon1 when the draw is 6.
    ''' </summary>
    Private Sub ChkLittoral_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkLittoral.CheckedChanged
        Timer1.Stop()
        Info1.Visible = True
        If Tampon1.Text = "Littoral" And ChkLittoral.Checked = True Then
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Regional capital : Douala"
            Info2.Text = "Surface area : 20 248 km²"
            Info3.Text = "Departments : 04                         District: 34"
            ImageLittoral.Visible = True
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
    ''' Answer check for "Centre", drawn as 7. The question text says Central, but the key stored
    ''' and tested is "Centre".
    ''' </summary>
    Private Sub ChkCentre_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkCentre.CheckedChanged
        Timer1.Stop()
        Info1.Visible = True
        If Tampon1.Text = "Centre" And ChkCentre.Checked = True Then
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Regional capital : Yaoundé"
            Info2.Text = "Surface area : 68 953 km²"
            Info3.Text = "Departments : 10                          District: 70"
            ImageCentre.Visible = True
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
    ''' Answer check for "Sud", drawn as 5. The trailing space in that question's text does not
    ''' affect the key, which is set separately.
    ''' </summary>
    Private Sub ChkSud_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkSud.CheckedChanged
        Timer1.Stop()
        Info1.Visible = True
        If Tampon1.Text = "Sud" And ChkSud.Checked = True Then
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Regional capital : Ebolowa"
            Info2.Text = "Surface area : 47 191 km²"
            Info3.Text = "Departments : 04                           District: 29"
            ImageSud.Visible = True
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
    ''' Answer check for "Est", drawn as 4, as in the worked draw in the question handler.
    ''' </summary>
    Private Sub ChkEst_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkEst.CheckedChanged
        Timer1.Stop()
        Info1.Visible = True
        If Tampon1.Text = "Est" And ChkEst.Checked = True Then
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Masquer2.Visible = False
            Info1.Text = "Regional capital : Bertoua"
            Info2.Text = "Surface area : 109 002 km²"
            Info3.Text = "Departments : 04                                    District: 33"
            ImageEst.Visible = True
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
